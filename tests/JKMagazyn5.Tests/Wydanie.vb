''' <summary>Issue quantities on a document and save them.</summary>
Public Class Wydanie
    ''' <summary>
    ''' Makes current the first grid row whose name cell equals the given text; First throws if no
    ''' row matches. The later keypad, plus and minus clicks act on the position selected this way.
    ''' </summary>
    Private Shared Sub Wybierz(dokument As Form_Dokument, nazwa As String)
        Dim _Wiersz As DataGridViewRow = dokument.DGV_DOK_ELEM.Rows.Cast(Of DataGridViewRow).First(Function(w) CStr(w.Cells("DGV_DOK_ELEM_Nazwa").Value) = nazwa)
        dokument.DGV_DOK_ELEM.CurrentCell = _Wiersz.Cells("DGV_DOK_ELEM_Nazwa")
    End Sub

    ''' <summary>
    ''' Returns each attribute row as "treid;deaid;wartosc" built in SQL and ordered by tra_traid.
    ''' Rows with tra_traid of 3 or less never appear, so an empty result means no rows above that
    ''' id were written.
    ''' </summary>
    Private Shared Function Atrybuty() As String()
        Return Wykonaj_SQL("SELECT tra_treid || ';' || tra_deaid || ';' || tra_wartosc FROM cdn.traelematr WHERE tra_traid > 3 ORDER BY tra_traid").Rows.Cast(Of DataRow).Select(Function(w) CStr(w(0))).ToArray
    End Function

    ''' <summary>
    ''' Document WZ/1/ has two positions. On "Śruba M8", typing 9 leaves the quantity at 0, while C
    ''' then "2,5" sets 2.5. On "Nakrętka M8", six plus clicks end at 5, so the count stops there.
    ''' Saving writes attributes and log lines for both positions, and the document stays on the
    ''' list with one position partly left.
    ''' </summary>
    <Fact>
    Public Sub Wydanie_czesci_i_calosci_pozycji_zapisuje_reszta_zostaje_na_liscie()
        Na_Ekranie(Sub()
                       ' The folder name is unique for each run and is passed to Start as the log
                       ' export folder. The log file read later therefore holds only this run's
                       ' lines.
                       Dim _Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "Magazyn5_" & Guid.NewGuid.ToString("N"))
                       Start("Folder plików LOG eksportu", _Folder)
                       Zaloguj("100", "1234")
                       Filtruj("WZ/1/")
                       Dim _Dokument As Form_Dokument = Otwarte(Of Form_Dokument)()
                       Assert.Equal(2, _Dokument.DGV_DOK_ELEM.RowCount)

                       Wybierz(_Dokument, "Śruba M8")
                       Gdy_Otwarte(Of Form_Klwawiatura)(Sub(k) Klikaj(k, "9", "OK"))
                       _Dokument.Button_Klawiatura.PerformClick()
                       Assert.Equal(0D, _Dokument.NumericUpDown_DOK_Ilosc.Value)
                       Gdy_Otwarte(Of Form_Klwawiatura)(Sub(k) Klikaj(k, "C", "2", ",", "5", "OK"))
                       _Dokument.Button_Klawiatura.PerformClick()
                       Assert.Equal(2.5D, _Dokument.NumericUpDown_DOK_Ilosc.Value)

                       Wybierz(_Dokument, "Nakrętka M8")
                       For _i As Integer = 1 To 6
                           _Dokument.Button_DOK_Plus.PerformClick()
                       Next
                       Assert.Equal(5D, _Dokument.NumericUpDown_DOK_Ilosc.Value)

                       _Dokument.Button_DOK_Zapisz.PerformClick()
                       Dim _Zapis As Form_DokumentZapisz = Otwarte(Of Form_DokumentZapisz)()
                       ' The save form lists both positions, numbered 1 and 2, since each has a
                       ' nonzero quantity.
                       Assert.Equal({1, 2}, _Zapis.DGV_DOK_ELEM.Rows.Cast(Of DataGridViewRow).Select(Function(w) CInt(w.Cells("DGV_DOK_ELEM_LP").Value)))
                       _Zapis.Button_DOK_Zapisz.PerformClick()

                       ' Each saved position writes attribute rows. Rows with deaid 1 hold the
                       ' quantity to four decimals, and a deaid 2 row holds a date and time
                       ' followed by operator 100.
                       Dim _Atrybuty As String() = Atrybuty()
                       Assert.Equal(4, _Atrybuty.Length)
                       Assert.Equal("1;1;2,5000", _Atrybuty(0))
                       Assert.Matches("^1;2;\d{4}-\d\d-\d\d \d\d:\d\d:\d\d 100$", _Atrybuty(1))
                       Assert.Equal("2;1;5,0000", _Atrybuty(2))
                       ' The log file is named from today's date and has one line per saved
                       ' position. Its fields are separated by tabs: full number, position, name,
                       ' quantity, operator.
                       Dim _Log As String() = IO.File.ReadAllLines(IO.Path.Combine(_Folder, "Magazyn5_" & Now.ToString("yyyy-MM-dd") & ".log"))
                       Assert.Equal(2, _Log.Length)
                       Assert.StartsWith("WZ/1/2025/MAG" & vbTab & "1" & vbTab & "Śruba M8" & vbTab & "2,5000" & vbTab & "100" & vbTab, _Log(0))

                       Dim _Lista As Form_WyborKontrahenta = Otwarte(Of Form_WyborKontrahenta)()
                       ' Selecting the document on the list fills DGV_POZ with its remaining
                       ' positions. Only one is left there, with 2 still to issue.
                       Dim _Wiersz As DataGridViewRow = _Lista.DGV_DOK.Rows.Cast(Of DataGridViewRow).First(Function(w) CStr(w.Cells("DGV_DOK_NumerPelny").Value) = "WZ/1/2025/MAG")
                       _Lista.DGV_DOK.CurrentCell = _Wiersz.Cells("DGV_DOK_NumerPelny")
                       Assert.Equal(1, _Lista.DGV_POZ.RowCount)
                       Assert.Equal(2D, CDec(_Lista.DGV_POZ.Rows(0).Cells("DGV_POZ_pozostalo").Value))
                   End Sub)
    End Sub

    ''' <summary>
    ''' On WZ/2/, ",5" gives 0.5, and two minus clicks stop at 0 rather than going below it. Saving
    ''' with nothing issued, whether after PoprawDokument returns to the document or not, writes no
    ''' attributes and keeps the document listed. WydajWszystko followed by Anuluj writes nothing
    ''' either. Only WydajWszystko followed by saving writes the quantities and removes
    ''' WZ/2/2025/MAG from the list.
    ''' </summary>
    <Fact>
    Public Sub Minus_do_zera_nic_nie_zapisuje_a_wydaj_wszystko_zamyka_dokument()
        Na_Ekranie(Sub()
                       Start()
                       Zaloguj("100", "1234")
                       Filtruj("WZ/2/")
                       Dim _Dokument As Form_Dokument = Otwarte(Of Form_Dokument)()
                       Wybierz(_Dokument, "Podkładka 8 mm")
                       Gdy_Otwarte(Of Form_Klwawiatura)(Sub(k) Klikaj(k, ",", "5", "OK"))
                       _Dokument.Button_Klawiatura.PerformClick()
                       Assert.Equal(0.5D, _Dokument.NumericUpDown_DOK_Ilosc.Value)
                       _Dokument.Button_DOK_Minus.PerformClick()
                       _Dokument.Button_DOK_Minus.PerformClick()
                       Assert.Equal(0D, _Dokument.NumericUpDown_DOK_Ilosc.Value)

                       _Dokument.Button_DOK_Zapisz.PerformClick()
                       Otwarte(Of Form_DokumentZapisz)().Button_PoprawDokument.PerformClick()
                       Otwarte(Of Form_Dokument)().Button_DOK_Zapisz.PerformClick()
                       Otwarte(Of Form_DokumentZapisz)().Button_DOK_Zapisz.PerformClick()
                       Assert.Empty(Atrybuty())
                       Assert.Contains("WZ/2/2025/MAG", Numery(Otwarte(Of Form_WyborKontrahenta)()))

                       Filtruj("WZ/2/")
                       Otwarte(Of Form_Dokument)().Button_WydajWszystko.PerformClick()
                       Otwarte(Of Form_Dokument)().Button_DOK_Zapisz.PerformClick()
                       Otwarte(Of Form_DokumentZapisz)().Button_Anuluj.PerformClick()
                       Assert.Empty(Atrybuty())

                       Filtruj("WZ/2/")
                       Otwarte(Of Form_Dokument)().Button_WydajWszystko.PerformClick()
                       Otwarte(Of Form_Dokument)().Button_DOK_Zapisz.PerformClick()
                       Otwarte(Of Form_DokumentZapisz)().Button_DOK_Zapisz.PerformClick()
                       ' Only entries containing ";1;", the quantity rows, are compared, so the
                       ' date-and-operator rows are left out.
                       Assert.Equal({"3;1;7.5000", "4;1;1.0000"}, Atrybuty().Where(Function(a) a.Contains(";1;")))
                       Assert.Equal({"WZ/1/2025/MAG", "WZ/9/2017/MAG"}, Numery(Otwarte(Of Form_WyborKontrahenta)()))
                   End Sub)
    End Sub
End Class
