Imports JK_Bibliotekax_4.JK_Funkcje_ADO
Imports JK_Bibliotekax_4.Module_JK_Tabele
Imports JK_Bibliotekax_4.JK_Funkcje_Graficzne
Imports JK_Bibliotekax_4.JK_Module1
Imports JK_Bibliotekax_4.Module_JK_Licencja
Imports JK_Bibliotekax_4.Module_JK_Funkcje
Imports JK_Bibliotekax_4.JK_Rejestry
Imports JK_Bibliotekax_4.JK_Struktury
Public Class Form1
    Private Application As CDNBase.Application = Nothing

    Private Login As CDNBase.ILogin
    Private Sesja As CDNBase.AdoSession
    Public _load As Boolean = True

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        SS_Dolny.Visible = True
        TSL_Status.Visible = True
        TSL_Status.Text = ""
        Dim jjj As String = JK_Kr(JK_Kr(Now.ToString & 12345, True), True)
        Rejestr_Zapisz("Parametry2", jjj, False)
        Text = "Magazyn 5 [ver." & My.Application.Info.Version.ToString & "]" & IIf(_Czy_Wersja_Demo, "  wersja demo", "")
        _load = False

        ' Trim and ToUpper make both " tak" and "TAK" maximise the window; any other value keeps
        ' the default state.
        If (Rejestr_Odczytaj("Czy okno zmaksymailozowane <tak/Nie>", False)).ToString.Trim.ToUpper = "TAK" Then
            Wielkosc_Okna = FormWindowState.Maximized
        End If

        ' The lines after Close still run, so the settings below are read after the login window
        ' opens.
        Form_Logowanie.Show()
        Close()
        _Czas_Wylogowania = 0
        ' The default of 60 is written only when the key is missing, so a value the user set is
        ' kept.
        If Not Rejestr_Czy_jest("Czas_Wylogowania", False) Then
            Rejestr_Zapisz("Czas_Wylogowania", "60", False)
        End If
        _Czas_Wylogowania_REG = Rejestr_Odczytaj("Czas_Wylogowania", False)
        _Czas_Wylogowania_Timer.Interval = 1000


        ' This is a comma-separated list, by default "34,35,36,44,61"; only the surrounding spaces
        ' are trimmed.
        GenerujDokumenty.ID_Dokumentow = (Rejestr_Odczytaj("ID obsługiwanych dokumentów", False)).ToString.Trim
        ' The code is stored upper-cased, so "ope_mod" becomes "OPE_MOD".
        GenerujDokumenty.ATR_OPE_MOD = (Rejestr_Odczytaj("Kod atrybutu z informacją o dacie i operatorze modyfikującym", False)).ToString.Trim.ToUpper
    End Sub

    Sub New()
        MyBase.new()
        InitializeComponent()

        ' Each key text must match, character for character, the key read with Rejestr_Odczytaj in
        ' Form1_Load.
        MyApp_Par_Dodatkowe.AddNew("Symbol magazynu", "MAGAZYN")
        MyApp_Par_Dodatkowe.AddNew("Kod atrybutu z ilością wydaną", "ILOŚĆ WYDANA")

        MyApp_Par_Dodatkowe.AddNew("Folder plików LOG eksportu", "c:\")

        MyApp_Par_Dodatkowe.AddNew("Czy okno zmaksymailozowane <tak/Nie>", "Tak", , {"Tak", "Nie"})


        MyApp_Par_Dodatkowe.AddNew("Data od której wybierać dokumenty", "2017-05-01")
        MyApp_Par_Dodatkowe.AddNew("Czas_Wylogowania", "60")
        MyApp_Par_Dodatkowe.AddNew("ID obsługiwanych dokumentów", "34,35,36,44,61")

        MyApp_Par_Dodatkowe.AddNew("Dodatkowy filtr dokumentów", "exists(SELECT     t1.Twr_Typ FROM CDN.TraElem AS e1 INNER JOIN CDN.Towary as t1 ON e1.TrE_TwrId = t1.Twr_TwrId WHERE (t1.Twr_Typ = 1) and (e1.tre_treid  = tre_treid))")
        MyApp_Par_Dodatkowe.AddNew("Dodatkowy filtr dokumentów (or)", "(tre_trnid in (123,234,456))")
        MyApp_Par_Dodatkowe.AddNew("Dodatkowy filtr dokumentów (and)", "(TrE_DataDok < '2018-01-01')")
        MyApp_Par_Dodatkowe.AddNew("Wymagane moduły Optimy <KB;KB+;HA;HA+;KP;KH;KH+>", "KB;HA")

        MyApp_Par_Dodatkowe.AddNew("Kod atrybutu z informacją o dacie i operatorze modyfikującym", "OPE_MOD")

        JK_Dodaj_Handler_MouseEnter_Leave(Me)
        SS_Dolny.Visible = True

        _Czy_Sprawdzac = False

        Ustal_Connection(Me, "KB;KP")
        ' End stops the whole process at once, so nothing else runs after a failed connection or
        ' licence check.
        If Tag = False Then
            End
        End If
    End Sub

#Region "RIB"

#End Region
End Class
