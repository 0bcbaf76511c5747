' Stand-in for JK_Bibliotekax_4.JK_Funkcje_Graficzne: the modal message window JK_Komunikat.
Namespace JK_Bibliotekax_4
    Public Module JK_Funkcje_Graficzne
        Public Enum _Tlo
            Biale
            Czerwone
        End Enum
        Public Enum _Ikona
            Stop1
        End Enum
        Public Enum _Button_Ikona
            Brak
            OK
        End Enum

        ''' <summary>Shows tytul and tekst ("|" breaks a line) with one button that returns wynik.</summary>
        Public Function JK_Komunikat(tlo As _Tlo, ikona As _Ikona, tytul As String, tekst As String, przycisk1 As String, przycisk1_ikona As _Button_Ikona, przycisk2 As String, przycisk2_ikona As _Button_Ikona, modalny As Boolean, czas As Integer, wynik As DialogResult, szerokosc As Integer, przycisk3 As String, przycisk3_ikona As _Button_Ikona, wlasciciel As Object) As DialogResult
            Using _Okno As New Form With {.Name = "JK_Komunikat", .Text = tytul, .ClientSize = New Size(520, 260), .StartPosition = FormStartPosition.CenterScreen, .BackColor = If(tlo = _Tlo.Czerwone, Color.LightCoral, Color.White)}
                Dim _Przycisk As New Button With {.Text = If(przycisk1 = "", "OK", przycisk1), .DialogResult = wynik, .Dock = DockStyle.Bottom, .Height = 60}
                _Okno.Controls.Add(New Label With {.Text = tekst.Replace("|", vbCrLf), .Dock = DockStyle.Fill, .Font = New Font("Microsoft Sans Serif", 14.0!)})
                _Okno.Controls.Add(_Przycisk)
                _Okno.AcceptButton = _Przycisk
                Return _Okno.ShowDialog()
            End Using
        End Function
    End Module
End Namespace
