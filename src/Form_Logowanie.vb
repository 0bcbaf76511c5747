' Lets an operator log in to the warehouse program. On load it fills a list of active operators
' from CDN.Operatorzy; the login button then checks the credentials by opening a CDNBase session
' and dropping it at once. It copies the operator's code, description and administrator flag into
' shared module variables and opens the contractor selection form. Every handler resets the shared
' inactivity counter _Czas_Wylogowania, and the inactivity timer is switched off during load and
' on again only after a good login.
Imports JK_Bibliotekax_4
Imports JK_Bibliotekax_4.JK_Rejestry
Imports JK_Bibliotekax_4.Module_JK_Licencja
Imports JK_Bibliotekax_4.Module_JK_Tabele
Imports JK_Magazyn5.Module_OPT
Imports JK_Magazyn5.Module2

Public Class Form_Logowanie
    Private Sub Form_Logowanie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The textbox is shown and the combo and its arrow button hidden; further down, the
        ' combo's Visible flag decides which control supplies the operator code.
        TextBox_Operator.Visible = True
        ComboBox_Logowanie_Operator.Visible = Not TextBox_Operator.Visible
        Button_Logowanie_Operator_WDol.Visible = Not TextBox_Operator.Visible

        Me.Text = "Magazyn 5 [ver." & My.Application.Info.Version.ToString() & "]" & IIf(_Czy_Wersja_Demo, "  wersja demo", "")
        Me.WindowState = Wielkosc_Okna
        Me.SS_Dolny.Visible = True
        Me.TSL_Status.Visible = True
        Me.TSL_Status.Text = "Zaloguj się ..."
        Me.Label_Opis_BelkaGorna.Text = "Logowanie do systemu"

        ' The display column reads as "[code] surname", which is the format that
        ' Button_Zaloguj_Click parses to get the code back.
        Dim dt As DataTable = Tabela_Select("Ope_OpeID, Ope_Kod, Ope_Nazwisko, '[' + RTRIM(Ope_Kod) + '] ' + Ope_Nazwisko as oper", "CDN.Operatorzy", "Ope_Nieaktywny = 0", "Ope_Kod", True, 0)

        Me.ComboBox_Logowanie_Operator.DataSource = dt
        Me.ComboBox_Logowanie_Operator.DisplayMember = "oper"
        Me.ComboBox_Logowanie_Operator.ValueMember = "Ope_OpeID"

        ' Uses whatever administrator flag the previous login left, so after a logout only an
        ' administrator keeps the exit button.
        Me.Button_Koniec1.Enabled = _Czy_Administrator

        _Czas_Wylogowania = 0
        _Czas_Wylogowania_Timer.Enabled = False
    End Sub

    ''' <summary>
    ''' End stops the whole process at once without closing the other forms normally.
    ''' </summary>
    Private Sub Button_Koniec1_Click(sender As Object, e As EventArgs) Handles Button_Koniec1.Click
        End
    End Sub

    Private Sub Button_Zaloguj_Click(sender As Object, e As EventArgs) Handles Button_Zaloguj.Click
        Dim _poprawne_logowanie As Boolean = False
        Try
            Me.TSL_Status.Text = "Logowanie do Opt!my..."
            JK_OPT_Application = New CDNBase.Application
            ' Login runs with the current directory set to the program path read from the
            ' registry.
            System.Environment.CurrentDirectory = Rejestr_Odczytaj_Sciezka_Optima() 'ścieżka programu optima
            My.Computer.FileSystem.CurrentDirectory = System.Environment.CurrentDirectory 'ścieżka programu
            Dim _operator_opt As String = Me.TextBox_Operator.Text.Trim()
            If Me.ComboBox_Logowanie_Operator.Visible Then
                ' Takes the text between the brackets, e.g. "[ADM] Smith": "]" is at position 5,
                ' so Mid(text, 2, 3) gives "ADM".
                _operator_opt = Mid(Me.ComboBox_Logowanie_Operator.Text.Trim(), 2, InStr(Me.ComboBox_Logowanie_Operator.Text, "]") - 2)
            End If
            ' A wrong password throws and goes to Catch. The company is the registry database name
            ' minus "CDN_", e.g. "CDN_FIRMA" becomes "FIRMA".
            JK_OPT_Login = JK_OPT_Application.Login(_operator_opt, Me.TextBox_Logowanie_haslo.Text, Replace(Rejestr_Odczytaj("Serwer_Baza_Akronim", False), "CDN_", ""))
            ' The session serves only to check the credentials, so both references are released
            ' straight away.
            JK_OPT_Login = Nothing
            JK_OPT_Application = Nothing
            'aktualizacja zmiennych operatora
            Dim dt As DataTable = Tabela_Select("Ope_Administrator, Ope_Opis ", "CDN.Operatorzy", "(Ope_Kod = '" & Replace(_operator_opt, "'", "''") & "')", "", True, 0)
            ' An operator with no matching row gets an empty code and no administrator rights.
            If dt.Rows.Count > 0 Then
                _Ope_Akronim = _operator_opt
                _Ope_Opis = dt.Rows(0).Item("Ope_Opis")
                _Czy_Administrator = dt.Rows(0).Item("Ope_Administrator") = 1
            Else
                _Ope_Akronim = ""
                _Ope_Opis = ""
                _Czy_Administrator = False
            End If

            ' A blank description is replaced by a placeholder, so later code never gets an empty
            ' string.
            If _Ope_Opis.Trim = "" Then _Ope_Opis = "xxxx"

            Me.Button_Koniec1.Enabled = _Czy_Administrator
            _poprawne_logowanie = True
            Me.TSL_Status.Text = "Logowanie do Opt!my poprawne."
            _Czas_Wylogowania_Timer.Enabled = True
        Catch ex As Exception
            JK_OPT_Login = Nothing
            ' The ?. skips the unlock when no application object exists.
            JK_OPT_Application?.UnlockApp()
            JK_OPT_Application = Nothing
            Me.TSL_Status.Text = "Błąd logowania do Optimy: " & ex.Message
        End Try
        If _poprawne_logowanie Then
            ' The status line shows the full combo entry when the list is in use.
            status = "Operator: " & Me.TextBox_Operator.Text.Trim
            If Me.ComboBox_Logowanie_Operator.Visible Then
                status = "Operator: " & Me.ComboBox_Logowanie_Operator.Text
            End If
            Form_WyborKontrahenta.Show()
            ' A list that went back to login in its Load (no warehouse or attribute) leaves it open.
            If Form_WyborKontrahenta.Visible Then Me.Close()
        End If
        ' The counter is reset whether or not the login succeeded.
        _Czas_Wylogowania = 0
    End Sub

    Private Sub Button_Logowanie_Operator_WDol_Click(sender As Object, e As EventArgs) Handles Button_Logowanie_Operator_WDol.Click
        Me.ComboBox_Logowanie_Operator.DroppedDown = True
        _Czas_Wylogowania = 0
    End Sub

    Private Sub Button_Klawiatura_Click(sender As Object, e As EventArgs) Handles Button_Klawiatura.Click
        ' The on-screen keyboard returns its typed text in Label1 when it closes with OK.
        Dim f1 = New Form_Klwawiatura
        f1.Label1.Text = ""
        f1.Button_P.Enabled = False
        f1.ShowDialog(Me)
        If f1.DialogResult = DialogResult.OK Then
            Me.ComboBox_Logowanie_Operator.Text = f1.Label1.Text
            Me.TextBox_Operator.Text = f1.Label1.Text
        End If
        _Czas_Wylogowania = 0
    End Sub

    ''' <summary>
    ''' The same keyboard dialog fills the password field.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim f1 = New Form_Klwawiatura
        f1.Label1.Text = ""
        f1.Button_P.Enabled = False
        f1.ShowDialog(Me)
        If f1.DialogResult = DialogResult.OK Then
            Me.TextBox_Logowanie_haslo.Text = f1.Label1.Text
        End If
        _Czas_Wylogowania = 0
    End Sub

End Class
