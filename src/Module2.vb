Module Module2
    Public Wielkosc_Okna As FormWindowState = FormWindowState.Normal
    Public status As String = ""

    Public _Ope_Akronim As String = ""
    Public _Ope_Opis As String = ""
    Public _Czy_Administrator As Boolean = False

    Public Kontrahent_ID As Integer = -1
    Public Kontrahent_Nazwa1 As String = ""
    Public Dokument_ID As Integer = -1
    Public Dokument_NumerPelny As String = ""
    Public Tab_Dokument As DataTable

    Public id_Atrybutu As Integer
    Public id_Magazynu As Integer

    ' The logout clock: seconds since the last action, the limit read from the setting
    ' Czas_Wylogowania, the one-second timer and the form in front.
    Public _Czas_Wylogowania As Long = 0
    Public _Czas_Wylogowania_REG As Long = 60
    Public WithEvents _Czas_Wylogowania_Timer As New Timer
    Public _Czas_Wylogowania_Form As Form
    Private _Wylogowanie As Boolean = False

    Private Sub _Czas_Wylogowania_Timer_Tick(sender As Object, e As EventArgs) Handles _Czas_Wylogowania_Timer.Tick
        _Czas_Wylogowania += 1

        ' A keypad's OK names the form below it in OpenForms, but under Mono the closed keypad has
        ' left OpenForms by then, so that form may be a hidden one: the last shown form takes its place.
        If _Czas_Wylogowania_Form Is Nothing OrElse Not _Czas_Wylogowania_Form.Visible Then _Czas_Wylogowania_Form = My.Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible)
        Dim _Forma As JK_Bibliotekax_4.Form_Pusta = TryCast(_Czas_Wylogowania_Form, JK_Bibliotekax_4.Form_Pusta)
        If _Forma IsNot Nothing AndAlso _Forma.SS_Dolny.Items.ContainsKey("Wylogowanie") Then
            _Forma.SS_Dolny.Items("Wylogowanie").Text = "Wylogowanie za " & (_Czas_Wylogowania_REG - _Czas_Wylogowania)
        End If
        If _Czas_Wylogowania < _Czas_Wylogowania_REG AndAlso Not _Wylogowanie Then Exit Sub

        ' An open keypad (a modal window) is closed first and the rest at the next tick, once its
        ' owner's handler has ended. The login screen opens before the others close, so the
        ' program does not end with its last form.
        Dim _Modalne As List(Of Form) = My.Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList
        _Wylogowanie = _Modalne.Count > 0
        If _Wylogowanie Then
            _Modalne.ForEach(Sub(f) f.Close())
            Exit Sub
        End If
        _Czas_Wylogowania_Timer.Enabled = False
        Form_Logowanie.Show()
        For Each _f As Form In My.Application.OpenForms.Cast(Of Form).ToList
            If _f IsNot Form_Logowanie Then _f.Close()
        Next
    End Sub
End Module
