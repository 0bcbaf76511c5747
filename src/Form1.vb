' Acts as the startup form: the constructor registers the extra parameters with their defaults and
' sets up the connection, then Form1_Load reads those parameters back from the registry into
' shared settings and opens the login form. The process ends inside the constructor if Tag
' compares False after Ustal_Connection.
Imports System.Data.OleDb
Imports JK_Bibliotekax_4
Imports JK_Bibliotekax_4.Module_JK_Funkcje
Imports JK_Bibliotekax_4.JK_Rejestry
Imports JK_Bibliotekax_4.Module_JK_Licencja
Imports CDNBase
Imports JK_Bibliotekax_4.JK_Struktury.MyApp_Par_Dodatkowe_Class
Imports JK_Bibliotekax_4.Module_JK_Schowek
Imports JK_Bibliotekax_4.Module_JK_Tabele
Public Class Form1
    Inherits JK_Bibliotekax_4.Form_Pusta

    Dim Application As CDNBase.Application = Nothing
    Dim Login As CDNBase.ILogin

    Dim Sesja As CDNBase.AdoSession

    Public _load As Boolean = True

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        SS_Dolny.Visible = True
        TSL_Status.Visible = True
        TSL_Status.Text = ""

        ' The stored value is the current time text with 12345 appended, passed through JK_Kr
        ' twice.
        Rejestr_Zapisz("Parametry2", JK_Kr(JK_Kr(Now.ToString & 12345, True, ""), True, ""), False)

        Me.Text = "Magazyn 5 [ver." & My.Application.Info.Version.ToString & "]" & IIf(_Czy_Wersja_Demo = True, "  wersja demo", "")
        _load = False


        ' Trim and ToUpper let "tak", " Tak " and "TAK" all select a maximized window; any other
        ' value leaves Wielkosc_Okna unchanged.
        If Rejestr_Odczytaj("Czy okno zmaksymailozowane <tak/Nie>", False).ToString.Trim.ToUpper = "TAK" Then
            Wielkosc_Okna = FormWindowState.Maximized
        End If

        Form_Logowanie.Show()
        ' Close does not leave this handler, so the settings below are still read after the login
        ' form is shown.
        Me.Close()

        _Czas_Wylogowania = 0
        ' Writing the default first means the CLng conversion below never reads a missing value,
        ' though a non-numeric stored value would still make it throw.
        If Rejestr_Czy_jest("Czas_Wylogowania") = False Then
            Rejestr_Zapisz("Czas_Wylogowania", "60")
        End If

        _Czas_Wylogowania_REG = CLng(Rejestr_Odczytaj("Czas_Wylogowania"))

        _Czas_Wylogowania_Timer.Interval = 1000

        ID_Dokumentow = Rejestr_Odczytaj("ID obsługiwanych dokumentów", False).ToString.Trim

        ATR_OPE_MOD = Rejestr_Odczytaj("Kod atrybutu z informacją o dacie i operatorze modyfikującym").ToString.Trim.ToUpper
    End Sub

    Public Sub New()


        ' To wywołanie jest wymagane przez Projektanta.
        InitializeComponent()

        ' Dodaj wszelkie inicjowanie po wywołaniu InitializeComponent().
        MyApp_Par_Dodatkowe.AddNew(False, "Symbol magazynu", "MAGAZYN")
        MyApp_Par_Dodatkowe.AddNew(False, "Kod atrybutu z ilością wydaną", "ILOŚĆ WYDANA")
        MyApp_Par_Dodatkowe.AddNew(False, "Folder plików LOG eksportu", "c:\")
        ' Offered as an editable list with the choices Tak and Nie, which Form1_Load compares
        ' case-insensitively.
        MyApp_Par_Dodatkowe.AddNew(False, "Czy okno zmaksymailozowane <tak/Nie>", "Tak", "", Par_Dodatkowy.MyApp_Par_Dodatkowe_Enum_Typ_Elementow.TABLICA_Edytowana_lista, {"Tak", "Nie"})
        MyApp_Par_Dodatkowe.AddNew(False, "Data od której wybierać dokumenty", "2017-05-01")

        MyApp_Par_Dodatkowe.AddNew(False, "Czas_Wylogowania", "60")

        ' The default is a comma-separated list of five document IDs, read back as trimmed text
        ' into ID_Dokumentow.
        MyApp_Par_Dodatkowe.AddNew(False, "ID obsługiwanych dokumentów", "34,35,36,44,61")


        MyApp_Par_Dodatkowe.AddNew(False, "Dodatkowy filtr dokumentów", "exists(SELECT     t1.Twr_Typ FROM CDN.TraElem AS e1 INNER JOIN CDN.Towary as t1 ON e1.TrE_TwrId = t1.Twr_TwrId WHERE (t1.Twr_Typ = 1) and (e1.tre_treid  = tre_treid))")

        MyApp_Par_Dodatkowe.AddNew(False, "Dodatkowy filtr dokumentów (or)", "(tre_trnid in (123,234,456))")

        MyApp_Par_Dodatkowe.AddNew(False, "Dodatkowy filtr dokumentów (and)", "(TrE_DataDok < '2018-01-01')")
        MyApp_Par_Dodatkowe.AddNew(False, "Wymagane moduły Optimy <KB;KB+;HA;HA+;KP;KH;KH+>", "KB;HA")

        MyApp_Par_Dodatkowe.AddNew(False, "Kod atrybutu z informacją o dacie i operatorze modyfikującym", "OPE_MOD")

        JK_Dodaj_Handler_MouseEnter_Leave(Me)

        SS_Dolny.Visible = True

        _Czy_Sprawdzac = False
        Ustal_Connection(Me, True, "KB;KP", True)

        ' The whole process ends here, before the form is shown, unless Tag holds a value that
        ' compares True.
        If Tag = False Then End

    End Sub


End Class
