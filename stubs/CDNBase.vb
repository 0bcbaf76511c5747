' Stand-in for the ERP's COM API CDNBase: the login of an operator, checked against CDN.Operatorzy
' (an active operator whose password matches).
Imports JK_Bibliotekax_4

Namespace CDNBase
    Public Interface ILogin
    End Interface

    Public Class AdoSession
    End Class

    Public Class Application
        Private Class Logowanie
            Implements ILogin
        End Class

        Public Function Login(operator_kod As String, haslo As String, firma As String) As ILogin
            If Wykonaj_SQL("SELECT Ope_OpeID FROM CDN.Operatorzy WHERE Ope_Kod = @p0 AND Ope_Haslo = @p1 AND Ope_Nieaktywny = 0", operator_kod, haslo).Rows.Count = 0 Then
                Throw New Exception("Nieprawidłowy operator lub hasło (" & operator_kod & ").")
            End If
            Return New Logowanie
        End Function

        Public Sub UnlockApp()
        End Sub
    End Class
End Namespace
