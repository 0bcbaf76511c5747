''' <summary>The document list, the contractor list and the text keyboard.</summary>
Public Class Lista
    ''' <summary>
    ''' With default settings, operator 100 sees three WZ documents. Numery sorts by the number
    ''' text, so the 2017 document comes last.
    ''' </summary>
    <Fact>
    Public Sub Lista_pokazuje_otwarte_dokumenty_magazynu_i_otwiera_jedyny_pasujacy()
        Na_Ekranie(Sub()
                       Start()
                       Zaloguj("100", "1234")
                       Dim _Lista As Form_WyborKontrahenta = Otwarte(Of Form_WyborKontrahenta)()
                       Assert.Equal({"WZ/1/2025/MAG", "WZ/2/2025/MAG", "WZ/9/2017/MAG"}, Numery(_Lista))

                       ' The date filter leaves a single match, so the list closes itself and that
                       ' document opens straight away, with its two lines in Tab_Dokument.
                       Filtruj("2025-04")
                       Assert.Null(Otwarte(Of Form_WyborKontrahenta)())
                       Dim _Dokument As Form_Dokument = Otwarte(Of Form_Dokument)()
                       Assert.Equal("WZ/2/2025/MAG", _Dokument.Label_DOKUMENT.Text)
                       Assert.Equal("Beta Handel", _Dokument.Label_DOK_kontrahent.Text)
                       Assert.Equal(2, Tab_Dokument.Rows.Count)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Filtry_numeru_rodzaju_i_poprzednich_okresow()
        Na_Ekranie(Sub()
                       Start()
                       Zaloguj("100", "1234")
                       Dim _Lista As Form_WyborKontrahenta = Otwarte(Of Form_WyborKontrahenta)()
                       ' The expectation has the number filter matching anywhere in the number,
                       ' whatever the case.
                       Filtruj("/2025/mag")
                       Assert.Equal({"WZ/1/2025/MAG", "WZ/2/2025/MAG"}, Numery(_Lista))

                       ' Switching the kind to RW lists RW documents, here including one that ends
                       ' in ADM.
                       _Lista.RadioButton_Tylko_RW.Checked = True
                       Filtruj("/2025/")
                       Assert.Equal({"RW/1/2025/MAG", "RW/2/2025/ADM"}, Numery(_Lista))

                       _Lista.RadioButton_Tylko_WZ.Checked = True
                       ' With the extra checkbox on, only the 2017 documents are expected: one of
                       ' them is from MAG2, and none are from 2025.
                       _Lista.CheckBox_Filtr_Dodatkowy.Checked = True
                       Filtruj("WZ/")
                       Assert.Equal({"WZ/4/2017/MAG2", "WZ/9/2017/MAG"}, Numery(_Lista))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Brak_magazynu_wraca_do_logowania()
        Na_Ekranie(Sub()
                       ' The warehouse code is missing from the demo data, so login must show that
                       ' message and return to the login screen. Czekaj waits because the switch
                       ' happens in later events, and Komunikaty holds the texts of the message
                       ' windows closed automatically.
                       Start("Symbol magazynu", "BRAK")
                       Zaloguj("100", "1234")
                       Czekaj(Function() Otwarte(Of Form_Logowanie)() IsNot Nothing AndAlso Otwarte(Of Form_WyborKontrahenta)() Is Nothing)
                       Assert.Contains(Komunikaty, Function(k) k.Contains("Nie znalazłem magazynu o kodzie: BRAK"))
                       Assert.Null(Otwarte(Of Form_WyborKontrahenta)())
                       Assert.NotNull(Otwarte(Of Form_Logowanie)())
                   End Sub)
    End Sub

    <Fact>
    Public Sub Kontrahenci_wg_NIP_kodu_i_nazwy_a_wybrany_pokazuje_swoje_dokumenty()
        Na_Ekranie(Sub()
                       ' The setting is an SQL condition added to the document query, and it hides
                       ' WZ/2/2025/MAG from every list in this test.
                       Start("Dodatkowy filtr dokumentów", "TrN_NumerPelny <> 'WZ/2/2025/MAG'")
                       Zaloguj("100", "1234")
                       Dim _Lista As Form_WyborKontrahenta = Otwarte(Of Form_WyborKontrahenta)()
                       _Lista.RadioButton_SzukajKNT.Checked = True

                       ' The tax-number search is expected to ignore the dashes and spaces. With
                       ' one contractor found, the document list shows only ALFA's documents.
                       _Lista.TextBox_KNT_Filtr.Text = "525-12 3"
                       _Lista.Button_KNT_Filtruj.PerformClick()
                       Assert.Equal({"ALFA"}, Kody(_Lista))
                       Assert.Equal({"WZ/1/2025/MAG", "WZ/9/2017/MAG"}, Numery(_Lista))

                       ' Part of a code, written in a different case, still finds the contractor.
                       _Lista.TextBox_KNT_Filtr.Text = "gam"
                       _Lista.Button_KNT_Filtruj.PerformClick()
                       Assert.Equal({"GAMMA"}, Kody(_Lista))

                       _Lista.TextBox_KNT_Filtr.Text = "BETA HANDEL"
                       _Lista.Button_KNT_Filtruj.PerformClick()
                       Assert.Equal({"BETA"}, Kody(_Lista))
                       ' Its only document is left out by the extra filter: there is nothing to open.
                       Assert.Empty(Numery(_Lista))
                       ' With no document to open, Wybierz leaves the same list on screen.
                       _Lista.Button_KNT_Wybierz.PerformClick()
                       Assert.Same(_Lista, Otwarte(Of Form_WyborKontrahenta)())
                   End Sub)
    End Sub

    <Fact>
    Public Sub Kontrahenci_tylko_z_dokumentami_operatora()
        Na_Ekranie(Sub()
                       Start()
                       ' For ADMIN, the filter "A" is expected to return GAMMA alone, as the only
                       ' contractor with that operator's documents.
                       Zaloguj("ADMIN", "1111")
                       Dim _Lista As Form_WyborKontrahenta = Otwarte(Of Form_WyborKontrahenta)()
                       _Lista.RadioButton_SzukajKNT.Checked = True
                       _Lista.TextBox_KNT_Filtr.Text = "A"
                       _Lista.Button_KNT_Filtruj.PerformClick()
                       Assert.Equal({"GAMMA"}, Kody(_Lista))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Klawiatura_tekstowa_filtruje_dokumenty()
        Na_Ekranie(Sub()
                       Start()
                       Zaloguj("100", "1234")
                       Dim _Lista As Form_WyborKontrahenta = Otwarte(Of Form_WyborKontrahenta)()
                       ' Text already in the filter is passed to the keyboard's Label1, which
                       ' _Podany checks.
                       _Lista.TextBox_WZ_Filtr.Text = "ABC"
                       Dim _Podany As String = Nothing
                       ' This is registered before the click because the keyboard is modal.
                       ' PerformClick does not return until the keyboard closes, and this timer
                       ' keeps ticking in the modal loop.
                       Gdy_Otwarte(Of Form_Klwawiatura2)(Sub(k)
                                                              _Podany = k.Label1.Text
                                                              ' Kasuj first clears the passed "ABC", and Spacja
                                                              ' leaves a trailing space.
                                                              Klikaj(k, "Kasuj", "W", "Z", "/", "9", "Spacja")
                                                              Assert.Equal("WZ/9 ", k.Label1.Text)
                                                              Klikaj(k, "OK")
                                                          End Sub)
                       _Lista.Button_WZ_Klawiatura.PerformClick()
                       Assert.Equal("ABC", _Podany)
                       ' Even with the trailing space, the text is expected to match WZ/9/2017/MAG
                       ' alone, which then opens directly.
                       Assert.Equal("WZ/9/2017/MAG", Otwarte(Of Form_Dokument)().Label_DOKUMENT.Text)
                   End Sub)
    End Sub
End Class
