''' <summary>
''' Numeric keypad dialog: on load, every button placed directly on the form gets one handler that
''' builds a number in Label1, and every keypress resets _Czas_Wylogowania.
''' </summary>
Public Class Form_Klwawiatura
    Private Sub Form_Klwawiatura_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SS_Gorny.Visible = False
        For Each ctl As Control In Me.Controls
            If TypeOf ctl Is Button Then
                Dim btn As Button = DirectCast(ctl, Button)
                AddHandler btn.Click, AddressOf Button_Click
            End If

        Next

        _Czas_Wylogowania = 0
        _Czas_Wylogowania_Form = Me
    End Sub

    Private Sub Button_Click(sender As Button, e As EventArgs)



        Select Case sender.Text.ToUpper
            Case "C"
                Label1.Text = "0"
            Case ","
                ' Allows at most one comma; any later comma presses are ignored.
                If InStr(Label1.Text, ",") = 0 Then Label1.Text = Label1.Text & ","
            Case Else
                Label1.Text = Label1.Text & sender.Text

        End Select
        _Czas_Wylogowania = 0
    End Sub

    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click
        DialogResult = DialogResult.OK
        _Czas_Wylogowania = 0
        _Czas_Wylogowania_Form = Me
        Me.Close()
        ' After closing, _Czas_Wylogowania_Form is set to the form at index Count - 2 of
        ' OpenForms.
        _Czas_Wylogowania_Form = My.Application.OpenForms(My.Application.OpenForms.Count - 2)


    End Sub

    Private Sub Label1_TextChanged(sender As Object, e As EventArgs) Handles Label1.TextChanged
        If Label1.Text.Length > 1 Then
            ' Strips a leading zero unless a comma follows it, e.g. "0" then "5" gives "05", which
            ' is trimmed to "5".
            If Mid(Label1.Text, 1, 2) <> "0," And Mid(Label1.Text, 1, 1) = "0" Then Label1.Text = Mid(Label1.Text, 2)
        End If
        _Czas_Wylogowania = 0


    End Sub
End Class
