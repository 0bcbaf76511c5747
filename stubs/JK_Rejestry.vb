' Stand-in for JK_Bibliotekax_4.JK_Rejestry: settings kept as registry values in
' Software\JK\<product name>, under HKCU or, when globalny, under HKLM (Mono keeps them in files).
Imports Microsoft.Win32

Namespace JK_Bibliotekax_4
    Public Module JK_Rejestry
        Private Function Klucz(globalny As Boolean) As RegistryKey
            Return If(globalny, Registry.LocalMachine, Registry.CurrentUser).CreateSubKey("Software\JK\" & System.Windows.Forms.Application.ProductName)
        End Function

        Public Sub Rejestr_Zapisz(klucz As String, wartosc As String, Optional globalny As Boolean = False)
            Using _Klucz As RegistryKey = JK_Rejestry.Klucz(globalny)
                _Klucz.SetValue(klucz, wartosc)
            End Using
        End Sub

        Public Function Rejestr_Odczytaj(klucz As String, Optional globalny As Boolean = False) As String
            Using _Klucz As RegistryKey = JK_Rejestry.Klucz(globalny)
                Return CStr(_Klucz.GetValue(klucz, ""))
            End Using
        End Function

        Public Function Rejestr_Czy_jest(klucz As String, Optional globalny As Boolean = False) As Boolean
            Using _Klucz As RegistryKey = JK_Rejestry.Klucz(globalny)
                Return _Klucz.GetValue(klucz) IsNot Nothing
            End Using
        End Function

        ''' <summary>The ERP's folder: the setting "Ścieżka programu Optima", by default the program's folder.</summary>
        Public Function Rejestr_Odczytaj_Sciezka_Optima() As String
            If Not Rejestr_Czy_jest("Ścieżka programu Optima") Then Rejestr_Zapisz("Ścieżka programu Optima", AppDomain.CurrentDomain.BaseDirectory)
            Return Rejestr_Odczytaj("Ścieżka programu Optima")
        End Function
    End Module
End Namespace
