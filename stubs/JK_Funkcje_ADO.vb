' Stand-in for JK_Bibliotekax_4.JK_Funkcje_ADO: one SQL command with its values passed as parameters
' @p0, @p1, … on the database opened by Ustal_Connection.
Namespace JK_Bibliotekax_4
    Public Module JK_Funkcje_ADO
        Public Function Wykonaj_SQL(polecenie As String, ParamArray wartosci() As Object) As DataTable
            Dim _Tabela As New DataTable
            Using _Polaczenie As New Npgsql.NpgsqlConnection(Module_JK_Licencja._Polaczenie), _Polecenie As New Npgsql.NpgsqlCommand(polecenie, _Polaczenie)
                For _i As Integer = 0 To wartosci.Length - 1
                    _Polecenie.Parameters.AddWithValue("p" & _i, wartosci(_i))
                Next
                Using _Adapter As New Npgsql.NpgsqlDataAdapter(_Polecenie)
                    _Adapter.Fill(_Tabela)
                End Using
            End Using
            Return _Tabela
        End Function
    End Module
End Namespace
