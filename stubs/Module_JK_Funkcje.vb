' Stand-in for JK_Bibliotekax_4.Module_JK_Funkcje: a one-way encoding and the highlight of the control
' under the mouse.
Namespace JK_Bibliotekax_4
    Public Module Module_JK_Funkcje
        ''' <summary>Encodes tekst with klucz one way (SHA-256, as hexadecimal digits).</summary>
        Public Function JK_Kr(tekst As String, koduj As Boolean, klucz As String) As String
            Using _Sha As System.Security.Cryptography.SHA256 = System.Security.Cryptography.SHA256.Create()
                Return BitConverter.ToString(_Sha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(klucz & tekst))).Replace("-", "")
            End Using
        End Function

        Public Sub JK_Dodaj_Handler_MouseEnter_Leave(forma As Control)
            For Each _Kontrolka As Control In forma.Controls
                Dim _Kolor As Color = _Kontrolka.BackColor
                AddHandler _Kontrolka.MouseEnter, Sub() _Kontrolka.BackColor = Color.LightSkyBlue
                AddHandler _Kontrolka.MouseLeave, Sub() _Kontrolka.BackColor = _Kolor
                JK_Dodaj_Handler_MouseEnter_Leave(_Kontrolka)
            Next
        End Sub
    End Module
End Namespace
