' Lets the operator pick a source document, and its customer, that still has items whose quantity
' is not yet matched by the sum of a configured attribute, then loads those items into
' Tab_Dokument and opens Form_Dokument. Load resolves the attribute and warehouse IDs from
' registry settings and falls back to Form_Logowanie if either is missing. In document mode
' Wczytaj_WZ fills DGV_DOK, and a document selection fills DGV_POZ and DGV_KNT. In customer mode a
' DGV_KNT selection sets GenerujDokumenty._Trn_podID and reloads DGV_DOK. Results pass through
' shared fields (id_Atrybutu, id_Magazynu, Kontrahent_*, Dokument_*, Tab_Dokument), and most
' handlers reset the idle counter _Czas_Wylogowania to 0.
Imports JK_Bibliotekax_4

Public Class Form_WyborKontrahenta

    ''' <summary>
    ''' Stays True until Load has resolved id_Atrybutu and id_Magazynu; both loaders and the
    ''' customer-mode radio handler exit while it is True, so events raised during setup run no
    ''' queries. If Load stops early on a missing attribute or warehouse, it stays True.
    ''' </summary>
    Private _Load As Boolean = True

    Private Sub Form_WyborKontrahenta_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = ("Magazyn 5 [ver." & My.Application.Info.Version.ToString & "]" & IIf(_Czy_Wersja_Demo = True, "  wersja demo", ""))

        Me.WindowState = Wielkosc_Okna

        SS_Dolny.Visible = True
        TSL_Status.Visible = True
        TSL_Status.Text = status
        Label_Opis_BelkaGorna.Text = "Lista kontrahentów / dokumentów"

        ' Reads the attribute definition ID by the code stored under "Kod atrybutu z ilością
        ' wydaną". Every query below sums that attribute's values per item and compares the sum
        ' with TrE_IloscJM.
        Dim _Tab As DataTable = Tabela_Select("DeA_DeAId", "CDN.DefAtrybuty", "(DeA_Kod = '" & JK_Rejestry.Rejestr_Odczytaj("Kod atrybutu z ilością wydaną", False) & "')", "", False, 0)
        If _Tab.Rows.Count = 0 Then
            JK_Komunikat(JK_Funkcje_Graficzne._Tlo.Czerwone, JK_Funkcje_Graficzne._Ikona.Stop1, "Błąd!", "||Nie znalazłem atrybutu o kodzie: " & JK_Rejestry.Rejestr_Odczytaj("Kod atrybutu z ilością wydaną", False) & "||Przerywam prace!", "", JK_Funkcje_Graficzne._Button_Ikona.OK, "", JK_Funkcje_Graficzne._Button_Ikona.Brak, True, -1, DialogResult.OK, -1, "", JK_Funkcje_Graficzne._Button_Ikona.Brak, Nothing)
            ' The back button shows Form_Logowanie and closes this form; Exit Sub keeps the rest
            ' of Load from running with an unset ID.
            Button_KNT_Cofnij.PerformClick()
            Exit Sub
        End If
        ' When several definitions share the code, only the first returned row is used.
        id_Atrybutu = _Tab.Rows(0).Item(0)

        Dim _TAb2 As DataTable = Tabela_Select("Mag_MagId", "CDN.Magazyny", "(Mag_Symbol = '" & JK_Rejestry.Rejestr_Odczytaj("Symbol magazynu", False) & "')", "", False, 0)
        If _TAb2.Rows.Count = 0 Then
            JK_Komunikat(JK_Funkcje_Graficzne._Tlo.Czerwone, JK_Funkcje_Graficzne._Ikona.Stop1, "Błąd!", "||Nie znalazłem magazynu o kodzie: " & JK_Rejestry.Rejestr_Odczytaj("Symbol magazynu", False) & "||Przerywam prace!", "", JK_Funkcje_Graficzne._Button_Ikona.OK, "", JK_Funkcje_Graficzne._Button_Ikona.Brak, True, -1, DialogResult.OK, -1, "", JK_Funkcje_Graficzne._Button_Ikona.Brak, Nothing)
            Button_KNT_Cofnij.PerformClick()
            Exit Sub
        End If
        id_Magazynu = _TAb2.Rows(0).Item(0)

        Me.RadioButton_SzukajDok.BackgroundImageLayout = ImageLayout.Stretch
        Me.RadioButton_SzukajDok.BackgroundImage = My.Resources.Resources.Zielony
        Me.RadioButton_SzukajKNT.BackgroundImageLayout = ImageLayout.Stretch
        Me.RadioButton_SzukajKNT.BackgroundImage = My.Resources.Resources.Grad_niebieski_Jasny31

        ' Starts in document-search mode; the green background marks the active panel and the
        ' light-blue one the inactive panel.
        Panel_KNT.Enabled = False

        Me.Panel_WZ.BackgroundImage = My.Resources.Resources.Zielony
        Me.Panel_KNT.BackgroundImage = My.Resources.Resources.Grad_niebieski_Jasny31

        ' Must be cleared before Wczytaj_WZ at the end of Load, or that call would return at once.
        _Load = False
        TextBox_WZ_Filtr.Focus()

        _Czas_Wylogowania = 0

        Dim TSL_Wylogowanie As New ToolStripLabel
        TSL_Wylogowanie.Name = "Wylogowanie"
        TSL_Wylogowanie.Text = "Wylogowanie za " & _Czas_Wylogowania_REG
        TSL_Wylogowanie.Visible = True

        ' Inserts just before the last existing item, so SS_Dolny must already hold at least one
        ' item (TSL_Status); an index of -1 would throw.
        SS_Dolny.Items.Insert(SS_Dolny.Items.Count - 1, TSL_Wylogowanie)
        SS_Dolny.Refresh()

        _Czas_Wylogowania_Form = Me

        ' Resets the shared selection so values from an earlier visit are not passed on to
        ' Form_Dokument.
        Kontrahent_ID = -1
        Kontrahent_Nazwa1 = "błąd"
        Dokument_ID = -1
        Dokument_NumerPelny = "błąd"

        Wczytaj_WZ()

    End Sub
    ''' <summary>
    ''' Lists customers that are the TrN_PodID of a document from the configured warehouse with a
    ''' definition in GenerujDokumenty.ID_Dokumentow and at least one unfinished item. Only the
    ''' customer filter button calls it.
    ''' </summary>
    Private Sub Wczytaj_Kontrahentow()


        If _Load = True Then Exit Sub

        Dim tabeli As String = "CDN.TraNag INNER JOIN CDN.TraElem ON CDN.TraNag.TrN_TrNID = CDN.TraElem.TrE_TrNId INNER JOIN CDN.Kontrahenci ON CDN.TraNag.TrN_PodID = CDN.Kontrahenci.Knt_KntId"
        Dim warunki As String = " (TrN_MagZrdId = " & id_Magazynu & " ) "
        ' The attribute is stored as text: commas become dots, each value is cast to
        ' decimal(10,4), and ISNULL gives 0 when an item has no rows. Quantity 10 with values
        ' "4,5" and "2" sums to 6.5, which is not 10, so the item counts; values summing to
        ' exactly 10 exclude it. A value that cannot be cast makes the query fail.
        warunki = warunki & " and ((SELECT ISNULL(SUM( CAST(REPLACE(TrA_Wartosc, ',', '.') AS decimal(10, 4))),0) AS Expr1 FROM (SELECT ISNULL(TrA_Wartosc, '0') AS TrA_Wartosc FROM CDN.TraElemAtr where (TrA_DeAId = " & id_Atrybutu & ") AND (TrA_TrEId = TrE_TrEId)) As aa) <> CDN.TraElem.TrE_IloscJM)"

        ' ID_Dokumentow is placed inside IN (...) as it stands, so it must already be a
        ' comma-separated list of numeric IDs.
        warunki = warunki & " AND (CDN.TraNag.TrN_DDfId in (" & GenerujDokumenty.ID_Dokumentow & ") ) "

        ' Matches a substring of code, name or tax number, skipping blank fields. Quotes are
        ' doubled for the SQL literal. For the tax number, dashes and spaces are also removed from
        ' the typed text, so "12-34" becomes "1234" before comparing.
        If TextBox_KNT_Filtr.Text.Trim <> "" Then warunki = warunki & " and ((Knt_Kod like '%" & TextBox_KNT_Filtr.Text.Trim.Replace("'", "''") & "%' and ltrim(rtrim(Knt_Kod))<>''  ) or (Knt_Nazwa1 like '%" & TextBox_KNT_Filtr.Text.Trim.Replace("'", "''") & "%' and ltrim(rtrim(Knt_Nazwa1))<>''  ) or (Knt_NIP like '%" & TextBox_KNT_Filtr.Text.Replace("-", "").Replace(" ", "").Trim.Replace("'", "''") & "%' and ltrim(rtrim(Knt_NIP))<>''  ) ) "

        ' Unlike Wczytaj_WZ, this also requires _Ope_Opis to appear in TrN_NumerString. The
        ' registry date is inserted as a string literal, so it must be in a form SQL Server can
        ' convert to a date.
        warunki = "( " & warunki & " ) and ( TrN_DataDok >= '" & JK_Rejestry.Rejestr_Odczytaj("Data od której wybierać dokumenty", False) & "' and CHARINDEX('" & _Ope_Opis & "', TrN_NumerString ) > 0 ) "
        ' The join yields one row per item; the GROUP BY appended to the condition string
        ' collapses them to one row per customer.
        Dim _TAb As DataTable = Tabela_Select(" Knt_Kod, Knt_Nazwa1, Knt_Nip, Knt_KntId ", tabeli, warunki & " GROUP BY CDN.Kontrahenci.Knt_Kod, CDN.Kontrahenci.Knt_Nazwa1, CDN.Kontrahenci.Knt_Nip, CDN.Kontrahenci.Knt_KntId ", "", False, 0)

        ' Without generated columns, only the designer columns bound by DataPropertyName are
        ' shown, and names such as DGV_KNT_KntID refer to those columns.
        Me.DGV_KNT.AutoGenerateColumns = False
        Me.DGV_KNT.DataSource = _TAb
        Me.DGV_KNT.Refresh()

        _Czas_Wylogowania = 0

    End Sub
    ''' <summary>
    ''' Each step wraps the whole condition in parentheses before adding more, so the order sets the
    ''' meaning. The steps are: base filters AND date; AND the registry extra filter; OR the "(or)"
    ''' filter when the checkbox is on; AND the type, the customer, and the "(and)" filter. Rows
    ''' admitted by the OR filter skip the warehouse, date and unfinished-item tests but still face
    ''' the later ones.
    ''' </summary>
    Private Sub Wczytaj_WZ()

        If _Load = True Then Exit Sub

        DGV_DOK.AutoGenerateColumns = False

        Dim tabeli As String = "CDN.TraNag INNER JOIN CDN.TraElem ON CDN.TraNag.TrN_TrNID = CDN.TraElem.TrE_TrNId "
        Dim warunki As String = "  (TrN_MagZrdId = " & id_Magazynu & " ) "
        warunki = warunki & " and ( ( SELECT ISNULL ( SUM ( CAST(REPLACE ( TrA_Wartosc, ',', '.' ) AS decimal(10, 4) ) ) ,0 ) AS Expr1 FROM ( SELECT ISNULL(TrA_Wartosc, '0') AS TrA_Wartosc FROM CDN.TraElemAtr where (TrA_DeAId = " & id_Atrybutu & ") AND (TrA_TrEId = TrE_TrEId) ) As aa ) <> CDN.TraElem.TrE_IloscJM )"

        warunki = warunki & " AND ( CDN.TraNag.TrN_DDfId in (" & GenerujDokumenty.ID_Dokumentow & ") ) "

        ' CONVERT style 126 renders the date in ISO form (year-month-day with a T and time), so
        ' typing part of a date in that dash-separated form also matches, besides any substring of
        ' the full number.
        If TextBox_WZ_Filtr.Text.Trim <> "" Then warunki = warunki & " and (Trn_NumerPelny like '%" & TextBox_WZ_Filtr.Text.Trim.Replace("'", "''") & "%' or ( CONVERT(nvarchar(30), TrN_DataDok, 126)  like '%" & TextBox_WZ_Filtr.Text.Trim.Replace("'", "''") & "%' and ( NOT ( TrN_DataDok IS NULL ) ) ) ) "

        warunki = "( " & warunki & " ) and ( TrN_DataDok >= '" & JK_Rejestry.Rejestr_Odczytaj("Data od której wybierać dokumenty", False) & "' )"

        Dim AA_Plus_Dodatkowy As String = ((JK_Rejestry.Rejestr_Odczytaj("Dodatkowy filtr dokumentów", False)).ToString).Trim

        ' Any text from this registry value is inserted as raw SQL, so it must be a valid boolean
        ' expression over TraNag/TraElem columns.
        If AA_Plus_Dodatkowy.Trim <> "" Then warunki = " ( " & warunki & " ) and ( " & AA_Plus_Dodatkowy & " ) "

        If CheckBox_Filtr_Dodatkowy.Checked = True Then
            Dim AA_Plus_Dodatkowy_or As String = ((JK_Rejestry.Rejestr_Odczytaj("Dodatkowy filtr dokumentów (or)", False)).ToString).Trim

            If AA_Plus_Dodatkowy_or.Trim <> "" Then warunki = " ( ( " & warunki & " ) or ( " & AA_Plus_Dodatkowy_or & " ) ) "
        End If

        ' Each radio button adds an equality test on TrN_TypDokumentu; with neither checked, no
        ' type restriction applies.
        If RadioButton_Tylko_WZ.Checked = True Then warunki = " ( " & warunki & " ) and ( TrN_TypDokumentu = 306 ) "
        If RadioButton_Tylko_RW.Checked = True Then warunki = " ( " & warunki & " ) and ( TrN_TypDokumentu = 304 ) "

        ' -999 is the "no customer" marker set by the clear button, by switching to document mode,
        ' and by deselecting in the customer grid.
        If GenerujDokumenty._Trn_podID > -999 Then warunki = " ( " & warunki & " ) and ( Trn_podID = " & GenerujDokumenty._Trn_podID & " ) "

        If CheckBox_Filtr_Dodatkowy.Checked = True Then
            Dim AA_Plus_Dodatkowy_and As String = ((JK_Rejestry.Rejestr_Odczytaj("Dodatkowy filtr dokumentów (and)", False)).ToString).Trim

            If AA_Plus_Dodatkowy_and.Trim <> "" Then warunki = " ( ( " & warunki & " ) and ( " & AA_Plus_Dodatkowy_and & " ) ) "
        End If

        ' As in the customer list, GROUP BY turns the per-item join rows into one row per
        ' document.
        DGV_DOK.DataSource = Tabela_Select("TrN_TrNID, TrN_NumerPelny, TrN_DataDok", tabeli, warunki & " GROUP BY  CDN.TraNag.TrN_TrNID, CDN.TraNag.TrN_NumerPelny, CDN.TraNag.TrN_DataDok", "", False, 0)
        DGV_DOK.Refresh()

        _Czas_Wylogowania = 0

        ' When exactly one document remains, it is chosen at once: Wybierz opens Form_Dokument and
        ' closes this form. This can happen straight from Load or from a customer selection.
        If DGV_DOK.RowCount = 1 Then Button_KNT_Wybierz.PerformClick()
    End Sub

    Private Sub Button_KNT_Filtruj_Click(sender As Object, e As EventArgs) Handles Button_KNT_Filtruj.Click

        ' Only this button loads customers; typing alone does not query.
        Wczytaj_Kontrahentow()
        _Czas_Wylogowania = 0

    End Sub
    ''' <summary>
    ''' Clears only the text; the grid keeps its rows until the next filter.
    ''' </summary>
    Private Sub Button_KNT_Filtruj_Kasuj_Click(sender As Object, e As EventArgs) Handles Button_KNT_Filtruj_Kasuj.Click

        TextBox_KNT_Filtr.Text = ""
        _Czas_Wylogowania = 0

    End Sub
    ''' <summary>
    ''' Returns to the login form. Load also uses it as its abort path.
    ''' </summary>
    Private Sub Button_KNT_Cofnij_Click(sender As Object, e As EventArgs) Handles Button_KNT_Cofnij.Click

        _Czas_Wylogowania = 0
        _Czas_Wylogowania_Form = Me
        Form_Logowanie.Show()
        Me.Close()

    End Sub
    ''' <summary>
    ''' Copies the selected customer and document into shared fields and builds Tab_Dokument for
    ''' Form_Dokument from the document's unfinished items.
    ''' </summary>
    Private Sub Button_KNT_Wybierz_Click(sender As Object, e As EventArgs) Handles Button_KNT_Wybierz.Click

        _Czas_Wylogowania = 0
        _Czas_Wylogowania_Form = Me

        ' Nothing opens without a selected row in DGV_DOK: the list stays, through the count
        ' check. With no customer row selected, Form_Dokument still opens with the -1 and "błąd"
        ' values set in Load.
        If DGV_DOK.SelectedRows.Count = 0 Then Exit Sub
        If DGV_KNT.SelectedRows.Count > 0 Then
            Kontrahent_ID = DGV_KNT.SelectedRows(0).Cells("DGV_KNT_KntID").Value
            Kontrahent_Nazwa1 = DGV_KNT.SelectedRows(0).Cells("DGV_KNT_Nazwa").Value

            Dokument_ID = DGV_DOK.SelectedRows(0).Cells("DGV_DOK_ID").Value
            Dokument_NumerPelny = DGV_DOK.SelectedRows(0).Cells("DGV_DOK_NumerPelny").Value

            ' Wydajesz starts as the text '0.0000' for every row. The product code and EAN are
            ' joined with CHAR(13), so they can appear on two lines in one cell.
            Dim POLA As String = "'0.0000' as Wydajesz, CDN.Towary.Twr_Kod + CHAR(13) + CDN.Towary.Twr_EAN AS TrE_TwrKod_Ean, CDN.TraElem.TrE_TwrId, CDN.TraElem.TrE_TwrNazwa, CDN.TraElem.TrE_Jm,  CDN.TraElem.TrE_IloscJM  , CDN.TraElem.TrE_TrEID, "

            ' DoWydania is the quantity minus the attribute sum, and Wydano is the sum itself,
            ' each formatted with four decimals; quantity 10 with a sum of 6.5 gives "3.5000" and
            ' "6.5000".
            POLA = POLA & " format( CDN.TraElem.TrE_IloscJM  -(SELECT ISNULL(SUM( CAST(REPLACE(TrA_Wartosc, ',', '.') AS decimal(10, 4))),0) AS Expr1 FROM (SELECT ISNULL(TrA_Wartosc, '0') AS TrA_Wartosc FROM CDN.TraElemAtr where (TrA_DeAId = " & id_Atrybutu & ") AND (TrA_TrEId = TrE_TrEId)) As aa) , '########0.0000' )  AS DoWydania,"
            POLA = POLA & " format(  (SELECT ISNULL(SUM( CAST(REPLACE(TrA_Wartosc, ',', '.') AS decimal(10, 4))),0) AS Expr1 FROM (SELECT ISNULL(TrA_Wartosc, '0') AS TrA_Wartosc FROM CDN.TraElemAtr where (TrA_DeAId = " & id_Atrybutu & ") AND (TrA_TrEId = TrE_TrEId)) As aa) , '########0.0000' )  AS Wydano, TrE_TrNId"

            Dim Tabela As String = "CDN.TraElem INNER JOIN CDN.Towary ON CDN.TraElem.TrE_TwrId = CDN.Towary.Twr_TwrId"
            Dim Warunki As String = " (CDN.TraElem.TrE_TrNId = " & Dokument_ID & ")"
            ' Same unfinished-item test as the lists, so items already fully covered are left out
            ' of Tab_Dokument.
            Warunki = Warunki & " and ((SELECT ISNULL(SUM( CAST(REPLACE(TrA_Wartosc, ',', '.') AS decimal(10, 4))),0) AS Expr1 FROM (SELECT ISNULL(TrA_Wartosc, '0') AS TrA_Wartosc FROM CDN.TraElemAtr where (TrA_DeAId = " & id_Atrybutu & ") AND (TrA_TrEId = TrE_TrEId)) As aa) <> CDN.TraElem.TrE_IloscJM)"

            Tab_Dokument = Tabela_Select(POLA, Tabela, Warunki, "", False, 0)


        End If

        ' Uses the default form instance, so the next screen reads the shared fields set above.
        Form_Dokument.Show()
        Me.Close()

    End Sub
    ''' <summary>
    ''' RowIndex / 2 is floating-point division and \ 2 is integer division; they agree only for
    ''' even rows (4/2 = 2 = 4\2, but 5/2 = 2.5 ≠ 2). Rows 0, 2, 4 and so on become light yellow.
    ''' The style is stored on the cells, and no branch resets it.
    ''' </summary>
    Private Sub DGV_KNT_RowPrePaint(sender As Object, e As DataGridViewRowPrePaintEventArgs) Handles DGV_KNT.RowPrePaint

        If e.RowIndex / 2 = e.RowIndex \ 2 Then
            For Each celka As DataGridViewCell In DGV_KNT.Rows(e.RowIndex).Cells
                celka.Style.BackColor = Color.LightYellow
                celka.Style.ApplyStyle(celka.Style)
            Next
        End If

        _Czas_Wylogowania = 0

    End Sub
    ''' <summary>
    ''' Only in customer mode does a customer selection drive the document list: it sets or clears
    ''' the customer restriction used by Wczytaj_WZ and enables Wybierz accordingly.
    ''' </summary>
    Private Sub DGV_KNT_SelectionChanged(sender As Object, e As EventArgs) Handles DGV_KNT.SelectionChanged

        If RadioButton_SzukajKNT.Checked = True Then
            Me.DGV_DOK.AutoGenerateColumns = False

            If DGV_KNT.SelectedCells.Count > 0 Then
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

    ''' <summary>
    ''' Both filter buttons are enabled only while the text is not blank.
    ''' </summary>
    Private Sub TextBox_KNT_Filtr_TextChanged(sender As Object, e As EventArgs) Handles TextBox_KNT_Filtr.TextChanged

        If TextBox_KNT_Filtr.Text.Trim <> "" Then
            Button_KNT_Filtruj.Enabled = True
            Button_KNT_Filtruj_Kasuj.Enabled = True
        Else
            Button_KNT_Filtruj.Enabled = False
            Button_KNT_Filtruj_Kasuj.Enabled = False
        End If

        _Czas_Wylogowania = 0

    End Sub
    ''' <summary>
    ''' Enter re-filters when the grid shows more than one row, selects when it shows exactly one,
    ''' and does nothing on an empty grid; Escape clears the text.
    ''' </summary>
    Private Sub TextBox_KNT_Filtr_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox_KNT_Filtr.KeyDown

        If e.KeyCode = Keys.Enter Then
            If DGV_KNT.Rows.Count > 1 Then
                Button_KNT_Filtruj.PerformClick()
            ElseIf DGV_KNT.Rows.Count = 1 Then
                Button_KNT_Wybierz.PerformClick()
            End If

            TextBox_KNT_Filtr.SelectAll()
        ElseIf e.KeyCode = Keys.Escape Then
            Button_KNT_Filtruj_Kasuj.PerformClick()
        End If

        _Czas_Wylogowania = 0

    End Sub
    ''' <summary>
    ''' The on-screen keyboard passes text in and out through Label1. Filtering runs even when the
    ''' dialog is cancelled, using the unchanged text.
    ''' </summary>
    Private Sub Button_Klawiatura_Click(sender As Object, e As EventArgs) Handles Button_Klawiatura.Click

        Dim _f As Form_Klwawiatura2 = New Form_Klwawiatura2

        _f.Label1.Text = TextBox_KNT_Filtr.Text
        _f.ShowDialog(Me)

        If _f.DialogResult = DialogResult.OK Then TextBox_KNT_Filtr.Text = _f.Label1.Text
        Me.Button_KNT_Filtruj.PerformClick()

        _Czas_Wylogowania = 0

    End Sub

    ''' <summary>
    ''' Hides the grid's own first child scroll bar and uses VScrollBar1 instead. When all rows fit,
    ''' or none are displayed, the grid is widened to the parent's edge. Otherwise it is narrowed by
    ''' the bar's width. Maximum is the count of rows that do not fit, so one step is one row: 30
    ''' rows with 10 displayed give Maximum 20. The late-bound sender calls need Option Strict Off.
    ''' </summary>
    Private Sub DGV_KNT_Paint(sender As Object, e As PaintEventArgs) Handles DGV_KNT.Paint

        Dim vsb As ScrollBar = sender.Controls(0)

        vsb.Visible = False
        If sender.FirstDisplayedScrollingRowIndex = -1 Or
            sender.RowCount = sender.DisplayedRowCount(False) Then
            VScrollBar1.Visible = False
            sender.Width = sender.Parent.Width - sender.Left
        Else
            '' Estimate the width of the vertical scroll bar.
            sender.Width = sender.Parent.Width - sender.Left -
                VScrollBar1.Width
            '' Display the vertical scroll bar.
            VScrollBar1.Visible = True

            '' Configure the vertical scroll bar parameters.
            VScrollBar1.Maximum = sender.RowCount - sender.DisplayedRowCount(False)
            VScrollBar1.SmallChange = 1
            VScrollBar1.LargeChange = 1
            VScrollBar1.Value = sender.FirstDisplayedScrollingRowIndex

        End If

        _Czas_Wylogowania = 0

    End Sub
    Private Sub DGV_KNT_Scroll(sender As Object, e As ScrollEventArgs) Handles DGV_KNT.Scroll
        ' Keeps VScrollBar1 in step with mouse or keyboard scrolling inside the grid; -1 means no
        ' rows are displayed.
        If sender.FirstDisplayedScrollingRowIndex >= 0 Then VScrollBar1.Value = sender.FirstDisplayedScrollingRowIndex
        _Czas_Wylogowania = 0
    End Sub

    Private Sub VScrollBar1_Scroll(sender As Object, e As ScrollEventArgs) Handles VScrollBar1.Scroll
        ' Reverse direction of the sync: the external bar's value becomes the first displayed row.
        DGV_KNT.FirstDisplayedScrollingRowIndex = e.NewValue
        _Czas_Wylogowania = 0
    End Sub

    ''' <summary>
    ''' Same external scroll-bar scheme as DGV_KNT_Paint, using VScrollBar4.
    ''' </summary>
    Private Sub DGV_DOK_Paint(sender As Object, e As PaintEventArgs) Handles DGV_DOK.Paint

        Dim vsb As ScrollBar = sender.Controls(0)

        vsb.Visible = False
        If sender.FirstDisplayedScrollingRowIndex = -1 Or _
            sender.RowCount = sender.DisplayedRowCount(False) Then
            VScrollBar4.Visible = False
            sender.Width = sender.Parent.Width - sender.Left
        Else
            '' Estimate the width of the vertical scroll bar.
            sender.Width = sender.Parent.Width - sender.Left - _
                VScrollBar4.Width
            '' Display the vertical scroll bar.
            VScrollBar4.Visible = True

            '' Configure the vertical scroll bar parameters.
            VScrollBar4.Maximum = sender.RowCount - sender.DisplayedRowCount(False)
            VScrollBar4.SmallChange = 1
            VScrollBar4.LargeChange = 1
            VScrollBar4.Value = sender.FirstDisplayedScrollingRowIndex

        End If

        _Czas_Wylogowania = 0

    End Sub
    ''' <summary>
    ''' Same even-row striping as DGV_KNT_RowPrePaint.
    ''' </summary>
    Private Sub DGV_DOK_RowPrePaint(sender As Object, e As DataGridViewRowPrePaintEventArgs) Handles DGV_DOK.RowPrePaint

        If e.RowIndex / 2 = e.RowIndex \ 2 Then
            For Each celka As DataGridViewCell In DGV_DOK.Rows(e.RowIndex).Cells
                celka.Style.BackColor = Color.LightYellow
                celka.Style.ApplyStyle(celka.Style)
            Next
        End If

        _Czas_Wylogowania = 0

    End Sub
    ''' <summary>
    ''' Fills DGV_POZ with the selected document's unfinished items, where pozostalo is the quantity
    ''' minus the attribute sum. In document mode it also loads that document's customer as the
    ''' single row of DGV_KNT.
    ''' </summary>
    Private Sub DGV_DOK_SelectionChanged(sender As Object, e As EventArgs) Handles DGV_DOK.SelectionChanged
        Me.DGV_POZ.AutoGenerateColumns = False

        If DGV_DOK.SelectedCells.Count > 0 Then

            Dim warunki As String = "(TrE_TrNId = " & DGV_DOK.Rows(DGV_DOK.SelectedCells(0).RowIndex).Cells("DGV_DOK_ID").Value.ToString.Trim & ") "
            warunki = warunki & " and ((SELECT ISNULL(SUM( CAST(REPLACE(TrA_Wartosc, ',', '.') AS decimal(10, 4))),0) AS Expr1 FROM (SELECT ISNULL(TrA_Wartosc, '0') AS TrA_Wartosc FROM CDN.TraElemAtr where (TrA_DeAId = " & id_Atrybutu & ") AND (TrA_TrEId = TrE_TrEId)) As aa) <> CDN.TraElem.TrE_IloscJM)"
            Me.DGV_POZ.DataSource = Tabela_Select("TrE_TwrId, TrE_TwrNazwa, TrE_TwrKod,  TrE_IloscJM - (SELECT ISNULL(SUM( CAST(REPLACE(TrA_Wartosc, ',', '.') AS decimal(10, 4))),0) AS Expr1 FROM (SELECT ISNULL(TrA_Wartosc, '0') AS TrA_Wartosc FROM CDN.TraElemAtr where (TrA_DeAId = " & id_Atrybutu & ") AND (TrA_TrEId = TrE_TrEId)) As aa) AS pozostalo, TrE_TrEID", "CDN.TraElem", warunki, "", False, 0)

        Else
            Me.DGV_POZ.DataSource = Nothing
        End If

        If RadioButton_SzukajDok.Checked = True Then

            If DGV_DOK.SelectedCells.Count > 0 Then

                Dim tabeli As String = "CDN.Kontrahenci INNER JOIN CDN.TraNag ON CDN.Kontrahenci.Knt_KntId = CDN.TraNag.TrN_PodID"
                Dim warunki As String = " (TrN_TrNID = " & DGV_DOK.Rows(DGV_DOK.SelectedCells(0).RowIndex).Cells("DGV_DOK_ID").Value.ToString.Trim & ") "

                Dim _TAb As DataTable = Tabela_Select(" Knt_Kod, Knt_Nazwa1, Knt_Nip, Knt_KntId ", tabeli, warunki, "", False, 0)

                Me.DGV_KNT.AutoGenerateColumns = False
                Me.DGV_KNT.DataSource = _TAb
                Me.DGV_KNT.Refresh()


            Else
                DGV_KNT.DataSource = Nothing
            End If
        End If

        _Czas_Wylogowania = 0

    End Sub

    ''' <summary>
    ''' Runs the full document query, with every other active filter, again.
    ''' </summary>
    Private Sub Button_WZ_Filtruj_Click(sender As Object, e As EventArgs) Handles Button_WZ_Filtruj.Click

        Wczytaj_WZ()
        _Czas_Wylogowania = 0

    End Sub
    ''' <summary>
    ''' Clearing also drops any customer restriction, so the full document list returns.
    ''' </summary>
    Private Sub Button_WZ_Filtruj_Kasuj_Click(sender As Object, e As EventArgs) Handles Button_WZ_Filtruj_Kasuj.Click

        TextBox_WZ_Filtr.Text = ""
        GenerujDokumenty._Trn_podID = -999
        Wczytaj_WZ()
        _Czas_Wylogowania = 0

    End Sub
    ''' <summary>
    ''' Same keyboard round trip as Button_Klawiatura_Click, for the document filter.
    ''' </summary>
    Private Sub Button_WZ_Klawiatura_Click(sender As Object, e As EventArgs) Handles Button_WZ_Klawiatura.Click

        Dim _f As Form_Klwawiatura2 = New Form_Klwawiatura2

        _f.Label1.Text = TextBox_WZ_Filtr.Text
        _f.ShowDialog(Me)

        If _f.DialogResult = DialogResult.OK Then TextBox_WZ_Filtr.Text = _f.Label1.Text

        Button_WZ_Filtruj.PerformClick()
        _Czas_Wylogowania = 0

    End Sub
    ''' <summary>
    ''' Enter with exactly one document selects it directly through Wybierz.
    ''' </summary>
    Private Sub TextBox_WZ_Filtr_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox_WZ_Filtr.KeyDown

        If e.KeyCode = Keys.Enter Then
            If DGV_DOK.Rows.Count > 1 Then
                Button_WZ_Filtruj.PerformClick()
            ElseIf DGV_DOK.Rows.Count = 1 Then
                Button_KNT_Wybierz.PerformClick()
            End If
            TextBox_WZ_Filtr.SelectAll()
        ElseIf e.KeyCode = Keys.Escape Then
            Button_WZ_Filtruj_Kasuj.PerformClick()
        End If
        _Czas_Wylogowania = 0

    End Sub
    ''' <summary>
    ''' Same enable rule as the customer filter box.
    ''' </summary>
    Private Sub TextBox_WZ_Filtr_TextChanged(sender As Object, e As EventArgs) Handles TextBox_WZ_Filtr.TextChanged

        If TextBox_WZ_Filtr.Text.Trim <> "" Then
            Button_WZ_Filtruj.Enabled = True
            Button_WZ_Filtruj_Kasuj.Enabled = True
        Else
            Button_WZ_Filtruj.Enabled = False
            Button_WZ_Filtruj_Kasuj.Enabled = False
        End If

        _Czas_Wylogowania = 0

    End Sub
    ''' <summary>
    ''' Switching to document mode clears both filter texts and the customer restriction, then
    ''' reloads documents. Unchecking the other button runs its handler, which acts only on Checked
    ''' = True.
    ''' </summary>
    Private Sub RadioButton_SzukajDok_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_SzukajDok.CheckedChanged

        If RadioButton_SzukajDok.Checked = True Then

            RadioButton_SzukajKNT.BackgroundImageLayout = ImageLayout.Stretch
            RadioButton_SzukajKNT.BackgroundImage = My.Resources.Resources.Grad_niebieski_Jasny31
            RadioButton_SzukajDok.BackgroundImageLayout = ImageLayout.Stretch
            RadioButton_SzukajDok.BackgroundImage = My.Resources.Resources.Zielony
            RadioButton_SzukajKNT.Checked = False

            Panel_KNT.Enabled = False
            Panel_WZ.Enabled = True
            Panel_WZ.BackgroundImage = My.Resources.Resources.Zielony
            Panel_KNT.BackgroundImage = My.Resources.Resources.Grad_niebieski_Jasny31

            TextBox_KNT_Filtr.Text = ""
            TextBox_WZ_Filtr.Text = ""
            GenerujDokumenty._Trn_podID = -999
            Wczytaj_WZ()

        End If

    End Sub
    ''' <summary>
    ''' Switching to customer mode empties the customer grid, so the operator must filter before any
    ''' customer appears. If emptying it raises SelectionChanged, that handler also clears DGV_DOK
    ''' and disables Wybierz, because this mode is already checked.
    ''' </summary>
    Private Sub RadioButton_SzukajKNT_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_SzukajKNT.CheckedChanged

        If _Load = True Then Exit Sub

        If RadioButton_SzukajKNT.Checked = True Then

            RadioButton_SzukajKNT.BackgroundImageLayout = ImageLayout.Stretch
            RadioButton_SzukajKNT.BackgroundImage = My.Resources.Resources.Zielony
            RadioButton_SzukajDok.BackgroundImageLayout = ImageLayout.Stretch
            RadioButton_SzukajDok.BackgroundImage = My.Resources.Resources.Grad_niebieski_Jasny31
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


    Private Sub DGV_POZ_Click(sender As Object, e As EventArgs) Handles DGV_POZ.Click

    End Sub

    ''' <summary>
    ''' Same external scroll-bar scheme as DGV_KNT_Paint, using VScrollBar5.
    ''' </summary>
    Private Sub DGV_POZ_Paint(sender As Object, e As PaintEventArgs) Handles DGV_POZ.Paint

        Dim vsb As ScrollBar = sender.Controls(0)

        vsb.Visible = False
        If sender.FirstDisplayedScrollingRowIndex = -1 Or _
            sender.RowCount = sender.DisplayedRowCount(False) Then
            VScrollBar5.Visible = False
            sender.Width = sender.Parent.Width - sender.Left
        Else
            '' Estimate the width of the vertical scroll bar.
            sender.Width = sender.Parent.Width - sender.Left - _
                VScrollBar5.Width
            '' Display the vertical scroll bar.
            VScrollBar5.Visible = True

            '' Configure the vertical scroll bar parameters.
            VScrollBar5.Maximum = sender.RowCount - sender.DisplayedRowCount(False)
            VScrollBar5.SmallChange = 1
            VScrollBar5.LargeChange = 1
            VScrollBar5.Value = sender.FirstDisplayedScrollingRowIndex

        End If

        _Czas_Wylogowania = 0

    End Sub

    ''' <summary>
    ''' Same even-row striping as DGV_KNT_RowPrePaint.
    ''' </summary>
    Private Sub DGV_POZ_RowPrePaint(sender As Object, e As DataGridViewRowPrePaintEventArgs) Handles DGV_POZ.RowPrePaint

        If e.RowIndex / 2 = e.RowIndex \ 2 Then
            For Each celka As DataGridViewCell In DGV_POZ.Rows(e.RowIndex).Cells
                celka.Style.BackColor = Color.LightYellow
                celka.Style.ApplyStyle(celka.Style)
            Next
        End If

        _Czas_Wylogowania = 0

    End Sub


    Private Sub VScrollBar4_Scroll(sender As Object, e As ScrollEventArgs) Handles VScrollBar4.Scroll
        ' Scrolls the document grid to the bar's new row index.
        DGV_DOK.FirstDisplayedScrollingRowIndex = e.NewValue
        _Czas_Wylogowania = 0
    End Sub

    Private Sub VScrollBar5_Scroll(sender As Object, e As ScrollEventArgs) Handles VScrollBar5.Scroll
        ' Scrolls the item grid to the bar's new row index.
        DGV_POZ.FirstDisplayedScrollingRowIndex = e.NewValue
        _Czas_Wylogowania = 0
    End Sub

    Private Sub DGV_POZ_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV_POZ.CellContentClick

    End Sub

    ''' <summary>
    ''' The checkbox state takes effect only on the next Wczytaj_WZ call, which reads it to add the
    ''' "(or)" and "(and)" registry filters.
    ''' </summary>
    Private Sub CheckBox_Filtr_Dodatkowy_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_Filtr_Dodatkowy.CheckedChanged

    End Sub

End Class
