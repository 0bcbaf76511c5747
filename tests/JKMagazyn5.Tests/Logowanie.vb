''' <summary>Start, log in, the numeric keypad, leave.</summary>
Public Class Logowanie
    ''' <summary>
    ''' Runs Start with no settings passed and checks what it leaves behind. The start form is
    ''' hidden with True in its Tag, and the login form's title ends with the demo suffix. It also
    ''' checks the registry values, the logout time of 60 and the document settings read from shared
    ''' fields.
    ''' </summary>
    <Fact>
    Public Sub Start_zapisuje_ustawienia_laczy_i_otwiera_logowanie()
        Na_Ekranie(Sub()
                       Dim _Start As Form1 = Start()
                       Assert.True(_Start.Tag)
                       Assert.False(_Start.Visible)
                       Assert.EndsWith("  wersja demo", Otwarte(Of Form_Logowanie)().Text)
                       ' The registry value is looked up by the full key text, with its
                       ' angle-bracketed list included, and must equal exactly "KB;HA".
                       Assert.Equal("KB;HA", JK_Rejestry.Rejestr_Odczytaj("Wymagane moduły Optimy <KB;KB+;HA;HA+;KP;KH;KH+>"))
                       Assert.Equal("MAGAZYN", JK_Rejestry.Rejestr_Odczytaj("Symbol magazynu"))
                       Assert.Equal(60, _Czas_Wylogowania_REG)
                       Assert.Equal("34,35,36,44,61", GenerujDokumenty.ID_Dokumentow)
                       Assert.Equal("OPE_MOD", GenerujDokumenty.ATR_OPE_MOD)
                   End Sub)
    End Sub

    ''' <summary>
    ''' Four login attempts run in order, and only the last opens the contractor list. Operator 100
    ''' with a wrong password leaves a status starting with the Optima login error. Operator STARY
    ''' opens nothing. ADMIN fails after the database change below, and operator 100 with 1234
    ''' succeeds.
    ''' </summary>
    <Fact>
    Public Sub Logowanie_otwiera_liste_a_bledne_haslo_zostawia_ekran()
        Na_Ekranie(Sub()
                       Start()
                       Zaloguj("100", "9999")
                       Assert.StartsWith("Błąd logowania do Optimy: ", Otwarte(Of Form_Logowanie)().TSL_Status.Text)
                       Assert.Null(Otwarte(Of Form_WyborKontrahenta)())

                       Zaloguj("STARY", "0000")
                       Assert.Null(Otwarte(Of Form_WyborKontrahenta)())

                       ' Clearing Ope_Opis for ADMIN in CDN.Operatorzy is what makes ADMIN's
                       ' correct password fail here, with the same status prefix as a wrong
                       ' password.
                       Wykonaj_SQL("UPDATE CDN.Operatorzy SET Ope_Opis = NULL WHERE Ope_Kod = @p0", "ADMIN")
                       Zaloguj("ADMIN", "1111")
                       Assert.StartsWith("Błąd logowania do Optimy: ", Otwarte(Of Form_Logowanie)().TSL_Status.Text)

                       ' A successful login closes the login form and opens the contractor list in
                       ' its place. The shared fields then hold the operator code "100" and "MAG",
                       ' the value expected for its description.
                       Zaloguj("100", "1234")
                       Assert.NotNull(Otwarte(Of Form_WyborKontrahenta)())
                       Assert.Null(Otwarte(Of Form_Logowanie)())
                       Assert.Equal("100", _Ope_Akronim)
                       Assert.Equal("MAG", _Ope_Opis)
                   End Sub)
    End Sub

    ''' <summary>
    ''' Button_Koniec1 stays disabled at start and after operator 100 goes back from the list with
    ''' Cofnij. It becomes enabled only after ADMIN logs in and goes back, so ending the program
    ''' depends on which operator was last logged in.
    ''' </summary>
    <Fact>
    Public Sub Koniec_programu_tylko_po_zalogowaniu_administratora()
        Na_Ekranie(Sub()
                       Start()
                       Assert.False(Otwarte(Of Form_Logowanie)().Button_Koniec1.Enabled)
                       Zaloguj("100", "1234")
                       ' Cofnij closes the contractor list and brings the login form back, which
                       ' the next Otwarte call relies on.
                       Otwarte(Of Form_WyborKontrahenta)().Button_KNT_Cofnij.PerformClick()
                       Assert.False(Otwarte(Of Form_Logowanie)().Button_Koniec1.Enabled)
                       Zaloguj("ADMIN", "1111")
                       Otwarte(Of Form_WyborKontrahenta)().Button_KNT_Cofnij.PerformClick()
                       Assert.Null(Otwarte(Of Form_WyborKontrahenta)())
                       Assert.True(Otwarte(Of Form_Logowanie)().Button_Koniec1.Enabled)
                   End Sub)
    End Sub

    ''' <summary>
    ''' The keypad script is registered before each click, so it acts on the keypad that click
    ''' opens. Button_Klawiatura fills the operator box and Button1 fills the password box.
    ''' Button_Zaloguj then logs in with the values typed.
    ''' </summary>
    <Fact>
    Public Sub Klawiatura_numeryczna_podaje_operatora_i_haslo()
        Na_Ekranie(Sub()
                       Start()
                       Dim _Logowanie As Form_Logowanie = Otwarte(Of Form_Logowanie)()
                       Gdy_Otwarte(Of Form_Klwawiatura)(Sub(k) Klikaj(k, "1", "0", "0", "OK"))
                       _Logowanie.Button_Klawiatura.PerformClick()
                       Gdy_Otwarte(Of Form_Klwawiatura)(Sub(k) Klikaj(k, "1", "2", "3", "4", "OK"))
                       _Logowanie.Button1.PerformClick()
                       Assert.Equal("100", _Logowanie.TextBox_Operator.Text)
                       Assert.Equal("1234", _Logowanie.TextBox_Logowanie_haslo.Text)
                       _Logowanie.Button_Zaloguj.PerformClick()
                       Assert.NotNull(Otwarte(Of Form_WyborKontrahenta)())
                   End Sub)
    End Sub

    ''' <summary>
    ''' The keypad keeps one comma, drops leading zeros and clears on C. Typing "005" shows "5".
    ''' Appending ",2,5" gives "5,25" because the second comma is ignored. After C, a comma starts
    ''' from zero, so ",7" shows "0,7".
    ''' </summary>
    <Fact>
    Public Sub Klawiatura_numeryczna_jeden_przecinek_C_i_zera_wiodace()
        Na_Ekranie(Sub()
                       ' The keypad is shown with Show, which is not modal, so the clicks below
                       ' run directly without a Gdy_Otwarte script.
                       Dim _Klawiatura As New Form_Klwawiatura
                       _Klawiatura.Show()
                       Klikaj(_Klawiatura, "0", "0", "5")
                       Assert.Equal("5", _Klawiatura.Label1.Text)
                       Klikaj(_Klawiatura, ",", "2", ",", "5")
                       Assert.Equal("5,25", _Klawiatura.Label1.Text)
                       Klikaj(_Klawiatura, "C", ",", "7")
                       Assert.Equal("0,7", _Klawiatura.Label1.Text)
                       _Klawiatura.Close()
                   End Sub)
    End Sub
End Class
