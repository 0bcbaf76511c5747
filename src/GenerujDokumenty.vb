Imports JK_Bibliotekax_4

Module GenerujDokumenty
    Public ID_Dokumentow As String = ""
    Public ATR_OPE_MOD As String = ""
    ' -999: no contractor chosen, the document list is not limited to one.
    Public _Trn_podID As Long = -999

    ''' <summary>
    ''' Writes each quantity issued on Form_Dokument (Tab_Dokument's Wydajesz) as a new value of the
    ''' issued-quantity attribute of its line, adds the date and operator under the ATR_OPE_MOD
    ''' attribute where one exists, and appends a line for each to the day's log file.
    ''' </summary>
    Public Sub Generuj_Dokumenty()
        Dim _Ope_Mod As DataTable = Wykonaj_SQL("SELECT DeA_DeAId FROM CDN.DefAtrybuty WHERE DeA_Kod = @p0", ATR_OPE_MOD)
        Dim _Log As New System.Text.StringBuilder

        For Each _Wiersz As DataRow In Tab_Dokument.Rows
            If CDbl(_Wiersz("Wydajesz").ToString.Replace(".", ",")) > 0 Then
                Dim _Czas As String = Now.ToString("yyyy-MM-dd HH:mm:ss")
                Wykonaj_SQL("INSERT INTO CDN.TraElemAtr (TrA_TrEId, TrA_DeAId, TrA_Wartosc) VALUES (@p0, @p1, @p2)", _Wiersz("TrE_TrEID"), id_Atrybutu, _Wiersz("Wydajesz").ToString)
                If _Ope_Mod.Rows.Count > 0 Then
                    Wykonaj_SQL("INSERT INTO CDN.TraElemAtr (TrA_TrEId, TrA_DeAId, TrA_Wartosc) VALUES (@p0, @p1, @p2)", _Wiersz("TrE_TrEID"), _Ope_Mod.Rows(0).Item(0), _Czas & " " & _Ope_Akronim)
                End If
                _Log.AppendLine(Dokument_NumerPelny & vbTab & _Wiersz("TrE_TrEID") & vbTab & _Wiersz("TrE_TwrNazwa") & vbTab & _Wiersz("Wydajesz") & vbTab & _Ope_Akronim & vbTab & _Czas)
            End If
        Next

        If _Log.Length = 0 Then Exit Sub
        Dim _Folder As String = JK_Rejestry.Rejestr_Odczytaj("Folder plików LOG eksportu", False)
        IO.Directory.CreateDirectory(_Folder)
        IO.File.AppendAllText(IO.Path.Combine(_Folder, "Magazyn5_" & Now.ToString("yyyy-MM-dd") & ".log"), _Log.ToString)
    End Sub
End Module
