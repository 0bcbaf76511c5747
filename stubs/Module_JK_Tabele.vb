' Stand-in for JK_Bibliotekax_4.Module_JK_Tabele: runs the program's SELECT text on the PostgreSQL
' database that stands in for the ERP's SQL Server.
Namespace JK_Bibliotekax_4
    Public Module Module_JK_Tabele
        ''' <summary>SELECT pola FROM tabela [WHERE warunki] [ORDER BY sortowanie], at most top rows when top > 0.</summary>
        Public Function Tabela_Select(pola As String, tabela As String, warunki As String, sortowanie As String, Optional pokaz_blad As Boolean = True, Optional top As Integer = 0) As DataTable
            Dim _Sql As String = "SELECT " & pola & " FROM " & tabela
            If warunki.Trim <> "" Then _Sql &= " WHERE " & warunki
            If sortowanie.Trim <> "" Then _Sql &= " ORDER BY " & sortowanie
            If top > 0 Then _Sql &= " LIMIT " & top
            ' PostgreSQL reads CHAR(13) as a type; CHR(13) is its character function.
            _Sql = System.Text.RegularExpressions.Regex.Replace(_Sql, "\bCHAR\(", "CHR(", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            Try
                Return Wykonaj_SQL(_Sql)
            Catch ex As Exception
                JK_Komunikat(_Tlo.Czerwone, _Ikona.Stop1, "Błąd!", "||" & ex.Message, "", _Button_Ikona.OK, "", _Button_Ikona.Brak, True, -1, DialogResult.OK, -1, "", _Button_Ikona.Brak, Nothing)
                Return New DataTable
            End Try
        End Function
    End Module
End Namespace
