Imports JK_Bibliotekax_4

Public Class Form_WyborKontrahenta
    ''' <summary>
    ''' This flag blocks the list loads and the contractor-mode switch while Load runs. If Load
    ''' exits early on a missing attribute or store, it stays True and nothing loads afterward.
    ''' </summary>
    Dim _Load As Boolean = True
    Private Sub Form_WyborKontrahenta_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = "Magazyn 5 [ver." & My.Application.Info.Version.ToString & "]" & IIf(_Czy_Wersja_Demo, "  wersja demo", "")
        Me.WindowState = Wielkosc_Okna
        SS_Dolny.Visible = True
        TSL_Status.Visible = True
        TSL_Status.Text = status
        Label_Opis_BelkaGorna.Text = "Lista kontrahentów / dokumentów"

        Dim Tab_Tmp As DataTable
        ' The attribute code comes from the registry, and its ID feeds every issued-quantity
        ' subquery. If it is not found, a message is shown and the user is sent back to login.
        Tab_Tmp = Module_JK_Tabele.Tabela_Select("DeA_DeAId", "CDN.DefAtrybuty", "(DeA_Kod = '" & JK_Rejestry.Rejestr_Odczytaj("Kod atrybutu z ilością wydaną", False) & "')", "", False, 0)
        If Tab_Tmp.Rows.Count = 0 Then
            JK_Komunikat(_Tlo.Czerwony, _Ikona.Wykrzyknik, "Błąd!", "||Nie znalazłem atrybutu o kodzie: " & JK_Rejestry.Rejestr_Odczytaj("Kod atrybutu z ilością wydaną", False) & "||Przerywam prace!", "", _Button_Ikona.OK, "", _Button_Ikona.Brak, True, -1, DialogResult.OK, -1, "", _Button_Ikona.Brak, Nothing)
            Button_KNT_Cofnij.PerformClick()
            Exit Sub
        End If
        id_Atrybutu = Tab_Tmp.Rows(0).Item(0)

        ' The store symbol comes from the registry. Both lists only show documents issued from
        ' this store.
        Tab_Tmp = Module_JK_Tabele.Tabela_Select("Mag_MagId", "CDN.Magazyny", "(Mag_Symbol = '" & JK_Rejestry.Rejestr_Odczytaj("Symbol magazynu", False) & "')", "", False, 0)
        If Tab_Tmp.Rows.Count = 0 Then
            JK_Komunikat(_Tlo.Czerwony, _Ikona.Wykrzyknik, "Błąd!", "||Nie znalazłem magazynu o kodzie: " & JK_Rejestry.Rejestr_Odczytaj("Symbol magazynu", False) & "||Przerywam prace!", "", _Button_Ikona.OK, "", _Button_Ikona.Brak, True, -1, DialogResult.OK, -1, "", _Button_Ikona.Brak, Nothing)
            Button_KNT_Cofnij.PerformClick()
            Exit Sub
        End If
        id_Magazynu = Tab_Tmp.Rows(0).Item(0)


        RadioButton_SzukajDok.BackgroundImageLayout = ImageLayout.Stretch
        RadioButton_SzukajDok.BackgroundImage = My.Resources.Resources.Zielony
        RadioButton_SzukajKNT.BackgroundImageLayout = ImageLayout.Stretch
        RadioButton_SzukajKNT.BackgroundImage = My.Resources.Resources.Grad_niebieski_Jasny31

        Panel_KNT.Enabled = False

        Panel_WZ.BackgroundImage = My.Resources.Resources.Zielony
        Panel_KNT.BackgroundImage = My.Resources.Resources.Grad_niebieski_Jasny31
        ' This is set only after the panels are prepared. From here on the mode and filter
        ' handlers run queries.
        _Load = False

        TextBox_WZ_Filtr.Focus()

        _Czas_Wylogowania = 0

        Dim LS_Tmp As New ToolStripLabel
        LS_Tmp.Name = "Wylogowanie"
        LS_Tmp.Text = "Wylogowanie za " & _Czas_Wylogowania_REG
        LS_Tmp.Visible = True
        ' The label is inserted before the last item, so SS_Dolny must already hold at least one
        ' item.
        SS_Dolny.Items.Insert(SS_Dolny.Items.Count - 1, LS_Tmp)
        SS_Dolny.Refresh()
        _Czas_Wylogowania_Form = Me

        ' These defaults stay in place if Wybierz is pressed with no contractor row selected.
        Kontrahent_ID = -1
        Kontrahent_Nazwa1 = "błąd"
        Dokument_ID = -1
        Dokument_NumerPelny = "błąd"

    End Sub

    Private Sub Wczytaj_Kontrahentow()
        If _Load = True Then Exit Sub

        Dim FROM_Str As String
        Dim WHERE_Str As String
        FROM_Str = "CDN.TraNag INNER JOIN CDN.TraElem ON CDN.TraNag.TrN_TrNID = CDN.TraElem.TrE_TrNId INNER JOIN CDN.Kontrahenci ON CDN.TraNag.TrN_PodID = CDN.Kontrahenci.Knt_KntId"
        WHERE_Str = " (TrN_MagZrdId = " & id_Magazynu & " ) "
        ' A line counts as still open when the sum of its issued-quantity attribute values differs
        ' from TrE_IloscJM. Comma decimals become dots, and a missing value counts as 0. For
        ' example, a quantity of 10 with attribute values "3,5" and "2" gives 5.5, so the line
        ' stays listed. Over-issued lines also differ from the quantity, so they are listed too. A
        ' value needing more than 6 integer digits does not fit decimal(10, 4), and the cast fails
        ' the whole query.
        WHERE_Str &= " and ((SELECT ISNULL(SUM( CAST(REPLACE(TrA_Wartosc, ',', '.') AS decimal(10, 4))),0) AS Expr1 FROM (SELECT ISNULL(TrA_Wartosc, '0') AS TrA_Wartosc FROM CDN.TraElemAtr where (TrA_DeAId = " & id_Atrybutu & ") AND (TrA_TrEId = TrE_TrEId)) As aa) <> CDN.TraElem.TrE_IloscJM)"
        ' ID_Dokumentow is pasted into IN (...), so it must be a non-empty, comma-separated list
        ' of IDs.
        WHERE_Str &= " AND (CDN.TraNag.TrN_DDfId in (" & GenerujDokumenty.ID_Dokumentow & ") ) "
        If TextBox_KNT_Filtr.Text.Trim <> "" Then
            ' The filter text is matched as a substring of the code, name or NIP. For the NIP,
            ' dashes and spaces are stripped from the input first.
            WHERE_Str &= " and ((Knt_Kod like '%" & TextBox_KNT_Filtr.Text.Trim.Replace("'", "''") & "%' and ltrim(rtrim(Knt_Kod))<>''  ) or (Knt_Nazwa1 like '%" & TextBox_KNT_Filtr.Text.Trim.Replace("'", "''") & "%' and ltrim(rtrim(Knt_Nazwa1))<>''  ) or (Knt_NIP like '%" & TextBox_KNT_Filtr.Text.Replace("-", "").Replace(" ", "").Trim.Replace("'", "''") & "%' and ltrim(rtrim(Knt_NIP))<>''  ) ) "
        End If
        ' Unlike the document list, this one also requires the operator's _Ope_Opis to appear
        ' inside TrN_NumerString. The start date comes from the registry as a string literal.
        WHERE_Str = "( " & WHERE_Str & " ) and ( TrN_DataDok >= '" & JK_Rejestry.Rejestr_Odczytaj("Data od której wybierać dokumenty", False) & "' and CHARINDEX('" & _Ope_Opis & "', TrN_NumerString ) > 0 ) "
        ' GROUP BY folds the joined document lines into one row per contractor.
        Dim TT_tmp As DataTable = Module_JK_Tabele.Tabela_Select(" Knt_Kod, Knt_Nazwa1, Knt_Nip, Knt_KntId ", FROM_Str, WHERE_Str & " GROUP BY CDN.Kontrahenci.Knt_Kod, CDN.Kontrahenci.Knt_Nazwa1, CDN.Kontrahenci.Knt_Nip, CDN.Kontrahenci.Knt_KntId ", "", False, 0)
        DGV_KNT.AutoGenerateColumns = False
        DGV_KNT.DataSource = TT_tmp
        DGV_KNT.Refresh()
        _Czas_Wylogowania = 0
    End Sub

    Private Sub Wczytaj_WZ()
        If _Load = True Then Exit Sub
        DGV_DOK.AutoGenerateColumns = False

        Dim FROM_Str As String
        Dim WHERE_Str As String
        WHERE_Str = "  (TrN_MagZrdId = " & id_Magazynu & " ) "

        WHERE_Str &= " and ( ( SELECT ISNULL ( SUM ( CAST(REPLACE ( TrA_Wartosc, ',', '.' ) AS decimal(10, 4) ) ) ,0 ) AS Expr1 FROM ( SELECT ISNULL(TrA_Wartosc, '0') AS TrA_Wartosc FROM CDN.TraElemAtr where (TrA_DeAId = " & id_Atrybutu & ") AND (TrA_TrEId = TrE_TrEId) ) As aa ) <> CDN.TraElem.TrE_IloscJM )"
        WHERE_Str &= " AND ( CDN.TraNag.TrN_DDfId in (" & GenerujDokumenty.ID_Dokumentow & ") ) "

        If TextBox_WZ_Filtr.Text.Trim <> "" Then
            WHERE_Str &= " and (Trn_NumerPelny like '%" & TextBox_WZ_Filtr.Text.Trim.Replace("'", "''") & "%' or ( CONVERT(nvarchar(30), TrN_DataDok, 126)  like '%" & TextBox_WZ_Filtr.Text.Trim.Replace("'", "''") & "%' and ( NOT ( TrN_DataDok IS NULL ) ) ) ) "
        End If
        ' The start date for documents comes from the registry and is compared as a string
        ' literal.
        WHERE_Str = "( " & WHERE_Str & " ) and ( TrN_DataDok >= '" & JK_Rejestry.Rejestr_Odczytaj("Data od której wybierać dokumenty", False) & "' )"
        FROM_Str = "CDN.TraNag INNER JOIN CDN.TraElem ON CDN.TraNag.TrN_TrNID = CDN.TraElem.TrE_TrNId "

        Dim Filtr1 As String
        Filtr1 = JK_Rejestry.Rejestr_Odczytaj("Dodatkowy filtr dokumentów", False).ToString.Trim
        If Filtr1.Trim <> "" Then
            ' The registry filter is raw SQL ANDed to the condition. An empty value adds nothing.
            WHERE_Str = " ( " & WHERE_Str & " ) and ( " & Filtr1 & " ) "
        End If

        If CheckBox_Filtr_Dodatkowy.Checked = True Then ' dodatkowy filtr dla poprzednich okresow
            Dim Filtr2 As String
            Filtr2 = JK_Rejestry.Rejestr_Odczytaj("Dodatkowy filtr dokumentów (or)", False).ToString.Trim
            If Filtr2.Trim <> "" Then
                ' "Poprz. okresy" ORs this filter around everything built so far, including the
                ' store, open-line and date conditions. A document matching it therefore passes
                ' those conditions. The type, contractor and "(and)" filters come after this point
                ' so that they still restrict such documents. Keep that order.
                WHERE_Str = " ( ( " & WHERE_Str & " ) or ( " & Filtr2 & " ) ) "
            End If
        End If

        If RadioButton_Tylko_WZ.Checked = True Then WHERE_Str = " ( " & WHERE_Str & " ) and ( TrN_TypDokumentu = 306 ) "
        If RadioButton_Tylko_RW.Checked = True Then WHERE_Str = " ( " & WHERE_Str & " ) and ( TrN_TypDokumentu = 304 ) "

        ' -999 means no contractor restriction. Clearing the filter and switching to document mode
        ' both set it back to -999.
        If GenerujDokumenty._Trn_podID > -999 Then
            WHERE_Str = " ( " & WHERE_Str & " ) and ( Trn_podID = " & GenerujDokumenty._Trn_podID & " ) "
        End If

        If CheckBox_Filtr_Dodatkowy.Checked = True Then ' dodatkowy filtr dla poprzednich okresow
            Dim Filtr2 As String
            Filtr2 = JK_Rejestry.Rejestr_Odczytaj("Dodatkowy filtr dokumentów (and)", False).ToString.Trim
            If Filtr2.Trim <> "" Then
                WHERE_Str = " ( ( " & WHERE_Str & " ) and ( " & Filtr2 & " ) ) "
            End If
        End If

        ' The join with TraElem keeps only documents that have at least one open line. GROUP BY
        ' folds them to one row per document.
        DGV_DOK.DataSource = Module_JK_Tabele.Tabela_Select("TrN_TrNID, TrN_NumerPelny, TrN_DataDok", FROM_Str, WHERE_Str & " GROUP BY  CDN.TraNag.TrN_TrNID, CDN.TraNag.TrN_NumerPelny, CDN.TraNag.TrN_DataDok", "", False, 0)
        DGV_DOK.Refresh()
        _Czas_Wylogowania = 0

        ' When exactly one document matches, it is opened straight away.
        If DGV_DOK.RowCount = 1 Then
            Button_KNT_Wybierz.PerformClick()
        End If

    End Sub

    Private Sub Button_KNT_Filtruj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_KNT_Filtruj.Click
        Wczytaj_Kontrahentow()
        _Czas_Wylogowania = 0
    End Sub

    Private Sub Button_KNT_Filtruj_Kasuj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_KNT_Filtruj_Kasuj.Click
        ' This only clears the text. TextChanged then disables both filter buttons, and the list
        ' is not reloaded.
        TextBox_KNT_Filtr.Text = ""
        _Czas_Wylogowania = 0
    End Sub

    Private Sub Button_KNT_Cofnij_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_KNT_Cofnij.Click
        ' Every handler resets _Czas_Wylogowania to 0, so any interaction restarts the logout
        ' countdown.
        _Czas_Wylogowania = 0
        _Czas_Wylogowania_Form = Me
        Form_Logowanie.Show()
        Me.Close()
    End Sub

    Private Sub Button_KNT_Wybierz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_KNT_Wybierz.Click
        _Czas_Wylogowania = 0
        _Czas_Wylogowania_Form = Me
        ' IDs are copied and Tab_Dokument is built only when a contractor row is selected.
        ' Otherwise Form_Dokument opens with the -1 / "błąd" defaults set in Load. A document row
        ' must also be selected here, because its SelectedRows(0) is read.
        If DGV_KNT.SelectedRows.Count > 0 Then
            Kontrahent_ID = DGV_KNT.SelectedRows(0).Cells("DGV_KNT_KntID").Value
            Kontrahent_Nazwa1 = DGV_KNT.SelectedRows(0).Cells("DGV_KNT_Nazwa").Value
            ' This reads the selected document row, so a document row must be selected whenever a
            ' contractor row is.
            Dokument_ID = DGV_DOK.SelectedRows(0).Cells("DGV_DOK_ID").Value
            Dokument_NumerPelny = DGV_DOK.SelectedRows(0).Cells("DGV_DOK_NumerPelny").Value

            Dim FROM_Str, Lista_Pol, Select_Str As String
            ' Wydajesz starts at the text '0.0000'. Code and EAN are joined with CHAR(13) into a
            ' single column.
            Lista_Pol = "'0.0000' as Wydajesz, CDN.Towary.Twr_Kod + CHAR(13) + CDN.Towary.Twr_EAN AS TrE_TwrKod_Ean, CDN.TraElem.TrE_TwrId, CDN.TraElem.TrE_TwrNazwa, CDN.TraElem.TrE_Jm,  CDN.TraElem.TrE_IloscJM " & _
              " , CDN.TraElem.TrE_TrEID, "
            ' DoWydania is the ordered quantity minus the issued sum, returned as text with 4
            ' decimals. For example, 10 - 5.5 gives "4.5000".
            Lista_Pol &= " format( CDN.TraElem.TrE_IloscJM " & _
              " -(SELECT ISNULL(SUM( CAST(REPLACE(TrA_Wartosc, ',', '.') AS decimal(10, 4))),0) AS Expr1 FROM (SELECT ISNULL(TrA_Wartosc, '0') AS TrA_Wartosc FROM CDN.TraElemAtr where (TrA_DeAId = " & id_Atrybutu & ") AND (TrA_TrEId = TrE_TrEId)) As aa) , '########0.0000' )  AS DoWydania,"

            Lista_Pol &= " format(  (SELECT ISNULL(SUM( CAST(REPLACE(TrA_Wartosc, ',', '.') AS decimal(10, 4))),0) AS Expr1 FROM (SELECT ISNULL(TrA_Wartosc, '0') AS TrA_Wartosc FROM CDN.TraElemAtr where (TrA_DeAId = " & id_Atrybutu & ") AND (TrA_TrEId = TrE_TrEId)) As aa) , '########0.0000' )  AS Wydano, TrE_TrNId"

            FROM_Str = "CDN.TraElem INNER JOIN CDN.Towary ON CDN.TraElem.TrE_TwrId = CDN.Towary.Twr_TwrId"
            ' Only lines that are not yet fully issued go into Tab_Dokument.
            Select_Str = " (CDN.TraElem.TrE_TrNId = " & Dokument_ID & ")"
            Select_Str &= " and ((SELECT ISNULL(SUM( CAST(REPLACE(TrA_Wartosc, ',', '.') AS decimal(10, 4))),0) AS Expr1 FROM (SELECT ISNULL(TrA_Wartosc, '0') AS TrA_Wartosc FROM CDN.TraElemAtr where (TrA_DeAId = " & id_Atrybutu & ") AND (TrA_TrEId = TrE_TrEId)) As aa) <> CDN.TraElem.TrE_IloscJM)"
            Tab_Dokument = Module_JK_Tabele.Tabela_Select(Lista_Pol, FROM_Str, Select_Str, "", False, 0)
        End If
        Form_Dokument.Show()
        Me.Close()
    End Sub

    Private Sub DGV_KNT_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles DGV_KNT.RowPrePaint

        ' Floating and integer halves are equal only for even indexes, for example 4/2 = 2 = 4\2
        ' but 5/2 = 2.5 and 5\2 = 2. Rows 0, 2, 4 and so on are painted LightYellow.
        If e.RowIndex / 2 = e.RowIndex \ 2 Then
            For Each ww As DataGridViewCell In DGV_KNT.Rows(e.RowIndex).Cells
                ww.Style.BackColor = Color.LightYellow
                ww.Style.ApplyStyle(ww.Style)
            Next
        End If
        _Czas_Wylogowania = 0
    End Sub

    Private Sub DGV_KNT_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGV_KNT.SelectionChanged

        If RadioButton_SzukajKNT.Checked = True Then
            DGV_DOK.AutoGenerateColumns = False
            If DGV_KNT.SelectedCells.Count > 0 Then
                ' Selecting a contractor in contractor mode restricts the document list to that
                ' contractor. With no selection, the documents are cleared and Wybierz is
                ' disabled.
                GenerujDokumenty._Trn_podID = DGV_KNT.Rows(DGV_KNT.SelectedCells(0).RowIndex).Cells("DGV_KNT_KntID").Value.ToString.Trim
                Wczytaj_WZ()
                Button_KNT_Wybierz.Enabled = True
            Else
                DGV_DOK.DataSource = Nothing
                Button_KNT_Wybierz.Enabled = False
                GenerujDokumenty._Trn_podID = -999
            End If
        End If
        _Czas_Wylogowania = 0
    End Sub

    Private Sub TextBox_KNT_Filtr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_KNT_Filtr.TextChanged

        ' The filter buttons are enabled only for non-blank text.
        If TextBox_KNT_Filtr.Text.Trim <> "" Then
            Button_KNT_Filtruj.Enabled = True
            Button_KNT_Filtruj_Kasuj.Enabled = True
        Else
            Button_KNT_Filtruj.Enabled = False
            Button_KNT_Filtruj_Kasuj.Enabled = False
        End If
        _Czas_Wylogowania = 0
    End Sub

    Private Sub TextBox_KNT_Filtr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_KNT_Filtr.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter Or e.KeyCode = System.Windows.Forms.Keys.Enter Then
            ' Enter applies the filter when the grid holds more than one row and picks directly
            ' when it holds exactly one. With no rows it does nothing. The count is taken before
            ' the filter runs.
            If DGV_KNT.Rows.Count > 1 Then
                Button_KNT_Filtruj.PerformClick()
            ElseIf DGV_KNT.Rows.Count = 1 Then
                Button_KNT_Wybierz.PerformClick()
            End If
            TextBox_KNT_Filtr.SelectAll()
        ElseIf e.KeyCode = System.Windows.Forms.Keys.Escape Then
            Button_KNT_Filtruj_Kasuj.PerformClick()
        End If
        _Czas_Wylogowania = 0
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Klawiatura.Click
        Dim Klawiatura As New Form_Klwawiatura2
        Klawiatura.Label1.Text = TextBox_KNT_Filtr.Text
        Klawiatura.ShowDialog(Me)
        If Klawiatura.DialogResult = Windows.Forms.DialogResult.OK Then
            TextBox_KNT_Filtr.Text = Klawiatura.Label1.Text
        End If
        ' The filter runs even when the keyboard dialog is cancelled.
        Button_KNT_Filtruj.PerformClick()
        _Czas_Wylogowania = 0
    End Sub

    Private Sub DGV_KNT_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles DGV_KNT.Paint
        Dim Pasek As ScrollBar = sender.Controls(0)
        Pasek.Visible = False
        ' FirstDisplayedScrollingRowIndex is -1 when the grid has no rows. The grid then takes the
        ' full width and the external bar is hidden.
        If sender.FirstDisplayedScrollingRowIndex = -1 Or sender.RowCount = sender.DisplayedRowCount(False) Then
            VScrollBar1.Visible = False
            sender.Width = sender.Parent.Width - sender.Left
        Else
            sender.Width = sender.Parent.Width - sender.Left - VScrollBar1.Width
            VScrollBar1.Visible = True
            ' The external bar's Value is the first displayed row, so its range is 0 to RowCount -
            ' DisplayedRowCount. For example, 25 rows with 10 visible give a Maximum of 15.
            ' LargeChange is 1 so the user can actually reach Maximum, since a scrollbar's top
            ' reachable value is Maximum - LargeChange + 1.
            VScrollBar1.Maximum = sender.RowCount - sender.DisplayedRowCount(False)
            VScrollBar1.SmallChange = 1
            VScrollBar1.LargeChange = 1
            VScrollBar1.Value = sender.FirstDisplayedScrollingRowIndex
        End If

        _Czas_Wylogowania = 0
    End Sub

    Private Sub DGV_Towary_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles DGV_KNT.Scroll
        VScrollBar1.Value = sender.FirstDisplayedScrollingRowIndex
        _Czas_Wylogowania = 0
    End Sub

    Private Sub VScrollBar1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar1.Scroll
        DGV_KNT.FirstDisplayedScrollingRowIndex = e.NewValue
        _Czas_Wylogowania = 0
    End Sub

    Private Sub DGV_DOK_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles DGV_DOK.Paint
        Dim Pasek As ScrollBar = sender.Controls(0)
        Pasek.Visible = False
        If sender.FirstDisplayedScrollingRowIndex = -1 Or sender.RowCount = sender.DisplayedRowCount(False) Then
            VScrollBar4.Visible = False
            sender.Width = sender.Parent.Width - sender.Left
        Else
            sender.Width = sender.Parent.Width - sender.Left - VScrollBar4.Width
            VScrollBar4.Visible = True
            ' Same range rule as the contractor grid: Maximum is RowCount - DisplayedRowCount,
            ' with LargeChange 1 so that Maximum can be reached.
            VScrollBar4.Maximum = sender.RowCount - sender.DisplayedRowCount(False)
            VScrollBar4.SmallChange = 1
            VScrollBar4.LargeChange = 1
            VScrollBar4.Value = sender.FirstDisplayedScrollingRowIndex
        End If

        _Czas_Wylogowania = 0
    End Sub

    Private Sub DGV_DOK_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles DGV_DOK.RowPrePaint

        If e.RowIndex / 2 = e.RowIndex \ 2 Then
            For Each ww As DataGridViewCell In DGV_DOK.Rows(e.RowIndex).Cells
                ww.Style.BackColor = Color.LightYellow
                ww.Style.ApplyStyle(ww.Style)
            Next
        End If
        _Czas_Wylogowania = 0
    End Sub

    Private Sub DGV_DOK_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGV_DOK.SelectionChanged
        DGV_POZ.AutoGenerateColumns = False
        Dim WHERE_Str As String
        If DGV_DOK.SelectedCells.Count > 0 Then
            WHERE_Str = "(TrE_TrNId = " & DGV_DOK.Rows(DGV_DOK.SelectedCells(0).RowIndex).Cells.Item("DGV_DOK_ID").Value.ToString.Trim & ") "
            WHERE_Str &= " and ((SELECT ISNULL(SUM( CAST(REPLACE(TrA_Wartosc, ',', '.') AS decimal(10, 4))),0) AS Expr1 FROM (SELECT ISNULL(TrA_Wartosc, '0') AS TrA_Wartosc FROM CDN.TraElemAtr where (TrA_DeAId = " & id_Atrybutu & ") AND (TrA_TrEId = TrE_TrEId)) As aa) <> CDN.TraElem.TrE_IloscJM)"
            ' pozostalo is the ordered quantity minus the issued sum. For example, 10 - 5.5 gives
            ' 5.5, shown as "6" by the N0 format.
            DGV_POZ.DataSource = Module_JK_Tabele.Tabela_Select("TrE_TwrId, TrE_TwrNazwa, TrE_TwrKod,  TrE_IloscJM - (SELECT ISNULL(SUM( CAST(REPLACE(TrA_Wartosc, ',', '.') AS decimal(10, 4))),0) AS Expr1 FROM (SELECT ISNULL(TrA_Wartosc, '0') AS TrA_Wartosc FROM CDN.TraElemAtr where (TrA_DeAId = " & id_Atrybutu & ") AND (TrA_TrEId = TrE_TrEId)) As aa) AS pozostalo, TrE_TrEID", "CDN.TraElem", WHERE_Str, "", False, 0)
        Else
            DGV_POZ.DataSource = Nothing
        End If
        ' In document mode the contractor grid holds just the selected document's contractor. That
        ' gives Wybierz a contractor row to read.
        If RadioButton_SzukajDok.Checked = True Then
            If DGV_DOK.SelectedCells.Count > 0 Then
                Dim Tab_tmp As DataTable
                Dim From, Where As String
                From = "CDN.Kontrahenci INNER JOIN CDN.TraNag ON CDN.Kontrahenci.Knt_KntId = CDN.TraNag.TrN_PodID"
                Where = " (TrN_TrNID = " & DGV_DOK.Rows(DGV_DOK.SelectedCells(0).RowIndex).Cells.Item("DGV_DOK_ID").Value.ToString.Trim & ") "
                Tab_tmp = Module_JK_Tabele.Tabela_Select(" Knt_Kod, Knt_Nazwa1, Knt_Nip, Knt_KntId ", From, Where, "", False, 0)
                DGV_KNT.AutoGenerateColumns = False
                DGV_KNT.DataSource = Tab_tmp
                DGV_KNT.Refresh()
            Else
                DGV_KNT.DataSource = Nothing
            End If
        End If
        _Czas_Wylogowania = 0
    End Sub

    Private Sub Button_WZ_Filtruj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_WZ_Filtruj.Click
        Wczytaj_WZ()
        _Czas_Wylogowania = 0
    End Sub

    Private Sub Button_WZ_Filtruj_Kasuj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_WZ_Filtruj_Kasuj.Click
        TextBox_WZ_Filtr.Text = ""
        ' Clearing the document filter also drops any contractor restriction before reloading.
        GenerujDokumenty._Trn_podID = -999
        Wczytaj_WZ()
        _Czas_Wylogowania = 0
    End Sub

    Private Sub Button_WZ_Klawiatura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_WZ_Klawiatura.Click
        Dim Klawiatura As New Form_Klwawiatura2
        Klawiatura.Label1.Text = TextBox_WZ_Filtr.Text
        Klawiatura.ShowDialog(Me)
        If Klawiatura.DialogResult = Windows.Forms.DialogResult.OK Then
            TextBox_WZ_Filtr.Text = Klawiatura.Label1.Text
        End If
        ' The filter runs even when the keyboard dialog is cancelled.
        Button_WZ_Filtruj.PerformClick()
        _Czas_Wylogowania = 0
    End Sub

    Private Sub TextBox_WZ_Filtr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_WZ_Filtr.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter Or e.KeyCode = System.Windows.Forms.Keys.Enter Then
            If DGV_DOK.Rows.Count > 1 Then
                Button_WZ_Filtruj.PerformClick()
            ElseIf DGV_DOK.Rows.Count = 1 Then
                Button_KNT_Wybierz.PerformClick()
            End If
            TextBox_WZ_Filtr.SelectAll()
        ElseIf e.KeyCode = System.Windows.Forms.Keys.Escape Then
            Button_WZ_Filtruj_Kasuj.PerformClick()
        End If
        _Czas_Wylogowania = 0
    End Sub

    Private Sub TextBox_WZ_Filtr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_WZ_Filtr.TextChanged
        ' The filter buttons are enabled only for non-blank text.
        If TextBox_WZ_Filtr.Text.Trim <> "" Then
            Button_WZ_Filtruj.Enabled = True
            Button_WZ_Filtruj_Kasuj.Enabled = True
        Else
            Button_WZ_Filtruj.Enabled = False
            Button_WZ_Filtruj_Kasuj.Enabled = False
        End If
        _Czas_Wylogowania = 0
    End Sub

    Private Sub RadioButton_SzukajDok_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_SzukajDok.CheckedChanged
        If RadioButton_SzukajDok.Checked = True Then
            RadioButton_SzukajKNT.BackgroundImageLayout = ImageLayout.Stretch
            RadioButton_SzukajKNT.BackgroundImage = My.Resources.Resources.Grad_niebieski_Jasny31

            RadioButton_SzukajDok.BackgroundImageLayout = ImageLayout.Stretch
            RadioButton_SzukajDok.BackgroundImage = My.Resources.Resources.Zielony
            ' The two mode buttons sit in different parent panels, so Windows Forms does not
            ' uncheck the other one automatically. It has to be done here.
            RadioButton_SzukajKNT.Checked = False

            Panel_KNT.Enabled = False
            Panel_WZ.Enabled = True
            Panel_WZ.BackgroundImage = My.Resources.Resources.Zielony
            Panel_KNT.BackgroundImage = My.Resources.Resources.Grad_niebieski_Jasny31
            TextBox_KNT_Filtr.Text = ""
            TextBox_WZ_Filtr.Text = ""
            ' Document mode always starts without a contractor restriction and reloads all open
            ' documents.
            GenerujDokumenty._Trn_podID = -999
            Wczytaj_WZ()
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_SzukajKNT.CheckedChanged
        If _Load = True Then Exit Sub
        If RadioButton_SzukajKNT.Checked = True Then
            RadioButton_SzukajKNT.BackgroundImageLayout = ImageLayout.Stretch
            RadioButton_SzukajKNT.BackgroundImage = My.Resources.Resources.Zielony

            RadioButton_SzukajDok.BackgroundImageLayout = ImageLayout.Stretch
            RadioButton_SzukajDok.BackgroundImage = My.Resources.Resources.Grad_niebieski_Jasny31
            ' The two mode buttons sit in different parent panels, so the other one is unchecked
            ' here by hand.
            RadioButton_SzukajDok.Checked = False

            Panel_WZ.Enabled = False
            Panel_KNT.Enabled = True
            Panel_KNT.BackgroundImage = My.Resources.Resources.Zielony
            Panel_WZ.BackgroundImage = My.Resources.Resources.Grad_niebieski_Jasny31

            DGV_KNT.DataSource = Nothing
            DGV_KNT.Refresh()
            TextBox_KNT_Filtr.Text = ""
            TextBox_WZ_Filtr.Text = ""
            _Czas_Wylogowania = 0
        End If
    End Sub

    Private Sub DGV_POZ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGV_POZ.Click

    End Sub

    Private Sub DGV_POZ_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles DGV_POZ.Paint
        Dim Pasek As ScrollBar = sender.Controls(0)
        Pasek.Visible = False
        If sender.FirstDisplayedScrollingRowIndex = -1 Or sender.RowCount = sender.DisplayedRowCount(False) Then
            VScrollBar5.Visible = False
            sender.Width = sender.Parent.Width - sender.Left
        Else
            sender.Width = sender.Parent.Width - sender.Left - VScrollBar5.Width
            VScrollBar5.Visible = True
            ' Same range rule as the contractor grid: Maximum is RowCount - DisplayedRowCount,
            ' with LargeChange 1 so that Maximum can be reached.
            VScrollBar5.Maximum = sender.RowCount - sender.DisplayedRowCount(False)
            VScrollBar5.SmallChange = 1
            VScrollBar5.LargeChange = 1
            VScrollBar5.Value = sender.FirstDisplayedScrollingRowIndex
        End If

        _Czas_Wylogowania = 0
    End Sub

    Private Sub DGV_POZ_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles DGV_POZ.RowPrePaint
        If e.RowIndex / 2 = e.RowIndex \ 2 Then
            For Each ww As DataGridViewCell In DGV_POZ.Rows(e.RowIndex).Cells
                ww.Style.BackColor = Color.LightYellow
                ww.Style.ApplyStyle(ww.Style)
            Next
        End If
        _Czas_Wylogowania = 0
    End Sub

    Private Sub VScrollBar4_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar4.Scroll
        DGV_DOK.FirstDisplayedScrollingRowIndex = e.NewValue
        _Czas_Wylogowania = 0
    End Sub

    Private Sub VScrollBar5_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar5.Scroll
        DGV_POZ.FirstDisplayedScrollingRowIndex = e.NewValue
        _Czas_Wylogowania = 0
    End Sub

    Private Sub DGV_POZ_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV_POZ.CellContentClick

    End Sub

    Private Sub CheckBox_Filtr_Dodatkowy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Filtr_Dodatkowy.CheckedChanged

    End Sub
End Class
