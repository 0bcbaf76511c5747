''' <summary>
''' On-screen keyboard for the document and contractor filters: digits, letters, space, "-" and "/".
''' The caller puts the text in Label1 and reads it back after OK.
''' </summary>
Public Class Form_Klwawiatura2
    Inherits JK_Bibliotekax_4.Form_Pusta

    Friend WithEvents Label1 As New Label With {.Name = "Label1", .BackColor = Color.White, .Location = New Point(12, 9), .Size = New Size(676, 38), .TextAlign = ContentAlignment.MiddleRight, .Font = New Font("Microsoft Sans Serif", 21.75!)}
    Friend WithEvents Button_Kasuj As New Button With {.Name = "Button_Kasuj", .Text = "Kasuj", .Location = New Point(558, 334), .Size = New Size(130, 65)}
    Public WithEvents Button_OK As New Button With {.Name = "Button_OK", .Text = "OK", .Location = New Point(17, 405), .Size = New Size(671, 65)}

    Public Sub New()
        ' Each string is one row of keys: key k of row r sits at x = 17 + 68k, y = 50 + 71r, so
        ' "/" (row 3, key 7) lands at (493, 263), and row 0's tenth key ends at x = 694, inside
        ' the 700-wide client area.
        Dim _Rzedy() As String = {"1234567890", "QWERTYUIOP", "ASDFGHJKL-", "ZXCVBNM/"}
        For _r As Integer = 0 To _Rzedy.Length - 1
            For _k As Integer = 0 To _Rzedy(_r).Length - 1
                ' The character is both the caption and the Tag. Load hooks the typing handler to
                ' a button only through its Tag, and the tests find keys by this Text.
                Dim _Klawisz As New Button With {.Name = "Button_" & _r & "_" & _k, .Text = _Rzedy(_r)(_k), .Tag = _Rzedy(_r)(_k), .Location = New Point(17 + _k * 68, 50 + _r * 71), .Size = New Size(65, 65)}
                Controls.Add(_Klawisz)
            Next
        Next
        ' Spacja types through its Tag, like the letter keys. Kasuj and OK have no Tag, so they
        ' run only their own Handles methods.
        Controls.AddRange({New Button With {.Name = "Button_Spacja", .Text = "Spacja", .Tag = " ", .Location = New Point(17, 334), .Size = New Size(535, 65)}, Button_Kasuj, Button_OK})
        ' Label1 is added after this loop, so it keeps its own 21.75 font.
        For Each _Klawisz As Control In Controls
            _Klawisz.Font = New Font("Microsoft Sans Serif", 26.25!)
        Next
        Controls.Add(Label1)
        ClientSize = New Size(700, 477)
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        MaximizeBox = False
        Text = ""
    End Sub

    Private Sub Form_Klwawiatura2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SS_Gorny.Visible = False
        For Each ctl As Control In Me.Controls
            If TypeOf ctl Is Button AndAlso ctl.Tag IsNot Nothing Then AddHandler ctl.Click, AddressOf Button_Click
        Next
        ' Restarts the logout countdown and makes this keypad the form whose bottom strip
        ' Module2's timer updates.
        _Czas_Wylogowania = 0
        _Czas_Wylogowania_Form = Me
    End Sub

    Private Sub Button_Click(sender As Button, e As EventArgs)
        Label1.Text = Label1.Text & sender.Tag
        _Czas_Wylogowania = 0
    End Sub

    Private Sub Button_Kasuj_Click(sender As Object, e As EventArgs) Handles Button_Kasuj.Click
        Label1.Text = ""
        _Czas_Wylogowania = 0
    End Sub

    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click
        ' DialogResult is set before Close so that the caller's ShowDialog returns OK.
        DialogResult = DialogResult.OK
        _Czas_Wylogowania = 0
        Me.Close()
        ' Hands the logout display back to the form beneath, taken as the second-last open form.
        ' Module2's timer puts the last visible form in its place when this one is not visible.
        _Czas_Wylogowania_Form = My.Application.OpenForms(My.Application.OpenForms.Count - 2)
    End Sub
End Class
