''' <summary>The automatic logout after the idle seconds of Czas_Wylogowania.</summary>
Public Class Wylogowanie
    ''' <summary>
    ''' With a 2-second timeout, the keypad left open and idle is closed together with the document
    ''' and the list. The login form ends up as the only visible form.
    ''' </summary>
    <Fact>
    Public Sub Bezczynnosc_wraca_do_logowania_i_zamyka_pozostale_okna()
        Na_Ekranie(Sub()
                       Start("Czas_Wylogowania", "2")
                       Zaloguj("100", "1234")
                       Filtruj("WZ/1/")
                       ' The keypad stays open, idle, until the logout closes it.
                       Otwarte(Of Form_Dokument)().Button_Klawiatura.PerformClick()
                       Czekaj(Function() Otwarte(Of Form_Logowanie)() IsNot Nothing)
                       Assert.Equal({"Form_Logowanie"}, Application.OpenForms.Cast(Of Form).Where(Function(o) o.Visible).Select(Function(o) o.Name))
                   End Sub)
    End Sub

    ''' <summary>
    ''' With a 4-second timeout, the list's status bar counts down to "Wylogowanie za 2". Opening
    ''' the document and pressing OK on the keypad each restart the count. The document then shows
    ''' "Wylogowanie za 2" again and is disposed when the time runs out, with the login form opened
    ''' in its place.
    ''' </summary>
    <Fact>
    Public Sub Kazda_czynnosc_liczy_od_nowa()
        Na_Ekranie(Sub()
                       Start("Czas_Wylogowania", "4")
                       Zaloguj("100", "1234")
                       Dim _Lista As Form_WyborKontrahenta = Otwarte(Of Form_WyborKontrahenta)()
                       Czekaj(Function() _Lista.SS_Dolny.Items("Wylogowanie").Text = "Wylogowanie za 2")
                       Assert.Equal("Wylogowanie za 2", _Lista.SS_Dolny.Items("Wylogowanie").Text)
                       ' Opening a document and the keypad's OK count anew, and the count goes on on the document.
                       Filtruj("WZ/1/")
                       Dim _Dokument As Form_Dokument = Otwarte(Of Form_Dokument)()
                       Gdy_Otwarte(Of Form_Klwawiatura)(Sub(k) Klikaj(k, "1", "OK"))
                       _Dokument.Button_Klawiatura.PerformClick()
                       Czekaj(Function() _Dokument.SS_Dolny.Items("Wylogowanie").Text = "Wylogowanie za 2", 3)
                       Assert.Equal("Wylogowanie za 2", _Dokument.SS_Dolny.Items("Wylogowanie").Text)
                       Czekaj(Function() _Dokument.IsDisposed)
                       Assert.NotNull(Otwarte(Of Form_Logowanie)())
                   End Sub)
    End Sub
End Class
