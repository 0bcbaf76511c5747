' Lets the user set how much of each line in the shared table Tab_Dokument is issued (Wydajesz),
' up to that line's DoWydania. The grid is bound to that table, and selecting a row loads its
' Wydajesz into NumericUpDown_DOK_Ilosc. Every change to that control, whether typed, from
' Plus/Minus or from the on-screen keyboard form, passes through ValueChanged, which writes the
' value back to the row or rolls it back. VScrollBar2 replaces the grid's own scrollbar, and the
' two are kept in step both ways. Most handlers reset the shared counter _Czas_Wylogowania to
' zero, and the form leaves by showing Form_WyborKontrahenta or Form_DokumentZapisz and closing
' itself.
Imports JK_Bibliotekax_4

Public Class Form_Dokument
    Private Sub Form_Dokument_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = "Magazyn 5 [ver." & My.Application.Info.Version.ToString & "]" & IIf(_Czy_Wersja_Demo = True, "  wersja demo", "")
        Me.WindowState = Wielkosc_Okna

        Label_Opis_BelkaGorna.Text = "Wypełnianie dokumentu"
        'Pasek dolny 
        SS_Dolny.Visible = True
        TSL_Status.Visible = True
        TSL_Status.Text = status
        Label_DOK_kontrahent.Text = Kontrahent_Nazwa1
        Label_DOKUMENT.Text = Dokument_NumerPelny

        Wczytaj_Elementy()

        _Czas_Wylogowania = 0
        ' The label is inserted one place before the last status-strip item, so that item stays at
        ' the end. It shows _Czas_Wylogowania_REG, not the counter that was just reset.
        Dim TSL_Wylogowanie As New ToolStripLabel With {.Name = "Wylogowanie", .Text = "Wylogowanie za " & _Czas_Wylogowania_REG, .Visible = True}
        SS_Dolny.Items.Insert(SS_Dolny.Items.Count - 1, TSL_Wylogowanie)

        SS_Dolny.Refresh()

        NumericUpDown_DOK_Ilosc.Refresh()

        ' Stores this form in the shared _Czas_Wylogowania_Form so that other code can reach the
        ' active form.
        _Czas_Wylogowania_Form = Me

    End Sub

    Private Sub Wczytaj_Elementy()
        DGV_DOK_ELEM.Columns("DGV_DOK_ELEM_Kod").HeaderText = "Kod towaru" & Chr(13) & "EAN"

        ' Turned off before binding, so that only the designer's columns appear and they pick
        ' their fields from the table.
        DGV_DOK_ELEM.AutoGenerateColumns = False
        DGV_DOK_ELEM.DataSource = Tab_Dokument
        DGV_DOK_ELEM.Refresh()

        _Czas_Wylogowania = 0

        ' The controls that edit quantities are enabled only when the table has rows. Minus is
        ' also switched on and off by ValueChanged, according to the current quantity.
        If DGV_DOK_ELEM.RowCount > 0 Then
            Button_WydajWszystko.Enabled = True
            Button_Klawiatura.Enabled = True
            Button_DOK_Minus.Enabled = True
            Button_DOK_Plus.Enabled = True
            NumericUpDown_DOK_Ilosc.Enabled = True
            Button_DOK_Zapisz.Enabled = True

        Else

            Button_WydajWszystko.Enabled = False
            Button_Klawiatura.Enabled = False
            NumericUpDown_DOK_Ilosc.Enabled = False
            Button_DOK_Zapisz.Enabled = False
        End If

    End Sub
    Private Sub Button_DOK_Cofnij_do_Dokumentu_Click(sender As Object, e As EventArgs) Handles Button_DOK_Cofnij_do_Dokumentu.Click
        _Czas_Wylogowania = 0
        _Czas_Wylogowania_Form = Me
        Form_WyborKontrahenta.Show()
        Me.Close()
    End Sub
    Private Sub Button_DOK_Zapisz_Click(sender As Object, e As EventArgs) Handles Button_DOK_Zapisz.Click
        Form_DokumentZapisz.Show()
        Me.Close()
        _Czas_Wylogowania = 0
    End Sub
    Private Sub Button_DOK_Plus_Click(sender As Object, e As EventArgs) Handles Button_DOK_Plus.Click
        ' Assigning Value raises ValueChanged. For example, with DoWydania 3 and a current value
        ' of 3, Plus gives 4, which is then rolled back to 3.
        NumericUpDown_DOK_Ilosc.Value = NumericUpDown_DOK_Ilosc.Value + 1
        _Czas_Wylogowania = 0
    End Sub
    Private Sub Button_DOK_Minus_Click(sender As Object, e As EventArgs) Handles Button_DOK_Minus.Click
        ' The inner check keeps fractional values from going negative: 0.5 − 1 = −0.5 becomes 0.
        If NumericUpDown_DOK_Ilosc.Value > 0 Then
            If NumericUpDown_DOK_Ilosc.Value - 1 < 0 Then
                NumericUpDown_DOK_Ilosc.Value = 0
            Else
                NumericUpDown_DOK_Ilosc.Value = NumericUpDown_DOK_Ilosc.Value - 1
            End If
        End If
        _Czas_Wylogowania = 0
    End Sub
    Private Sub NumericUpDown_DOK_Ilosc_KeyDown(sender As Object, e As KeyEventArgs) Handles NumericUpDown_DOK_Ilosc.KeyDown
        _Czas_Wylogowania = 0
    End Sub

    Private Sub NumericUpDown_DOK_Ilosc_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown_DOK_Ilosc.ValueChanged

        If NumericUpDown_DOK_Ilosc.Value > 0 Then
            Button_DOK_Minus.Enabled = True
        Else
            Button_DOK_Minus.Enabled = False
        End If

        If DGV_DOK_ELEM.SelectedRows.Count > 0 Then
            ' This is the DataRow behind the selected grid row, so writing to it changes
            ' Tab_Dokument itself.
            Dim Row As DataRow = CType(DGV_DOK_ELEM.SelectedRows(0).DataBoundItem, DataRowView).Row
            ' Dots are replaced by commas before CDbl, which parses using the current culture.
            If CDbl(DGV_DOK_ELEM.SelectedRows(0).Cells("DGV_DOK_ELEM_DoWydania").Value.ToString.Replace(".", ",")) >= CDbl(NumericUpDown_DOK_Ilosc.Value) Then
                ' Stored as text with four decimals, so 2.5 is stored as 2.5000, using the
                ' culture's decimal separator.
                Row("Wydajesz") = Format(NumericUpDown_DOK_Ilosc.Value, "########0.0000")
            Else
                ' Restores the row's previous Wydajesz, e.g. DoWydania 5 and input 6 gives back
                ' the last accepted value. Setting Value runs this handler again.
                ' An empty Wydajesz is read as 0, as in SelectionChanged.
                Dim _str As String = CStr(DGV_DOK_ELEM.SelectedRows(0).Cells("DGV_DOK_ELEM_Wydajesz").Value & "")
                NumericUpDown_DOK_Ilosc.Value = CDec(IIf(_str.Trim = "", 0, _str.Replace(".", ",")))
            End If
        End If

        _Czas_Wylogowania = 0

    End Sub
    Private Sub DGV_DOK_ELEM_RowPrePaint(sender As Object, e As DataGridViewRowPrePaintEventArgs) Handles DGV_DOK_ELEM.RowPrePaint

        ' Integer division equals real division only for even indices (4\2 = 2 = 4/2, but 5\2 = 2
        ' while 5/2 = 2.5), so only even rows are tinted.
        If (e.RowIndex \ 2) = (e.RowIndex / 2) Then
            For Each cell As DataGridViewCell In DGV_DOK_ELEM.Rows(e.RowIndex).Cells
                cell.Style.BackColor = Color.LightYellow
                cell.Style.ApplyStyle(cell.Style)
            Next
        End If
        _Czas_Wylogowania = 0
    End Sub
    Private Sub DGV_DOK_ELEM_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles DGV_DOK_ELEM.RowsAdded
    End Sub
    Private Sub DGV_DOK_ELEM_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DGV_DOK_ELEM.RowsRemoved
    End Sub

    Private Sub DGV_DOK_ELEM_SelectionChanged(sender As Object, e As EventArgs) Handles DGV_DOK_ELEM.SelectionChanged

        If DGV_DOK_ELEM.SelectedCells.Count > 0 Then
            ' The first selected cell decides the row. When the assigned Value differs from the
            ' current one, ValueChanged writes it back to that row in four-decimal form.
            Dim _str As String = CStr(DGV_DOK_ELEM.Rows(DGV_DOK_ELEM.SelectedCells(0).RowIndex).Cells("DGV_DOK_ELEM_Wydajesz").Value & "")
            If _str.Trim = "" Then
                NumericUpDown_DOK_Ilosc.Value = 0
            Else
                NumericUpDown_DOK_Ilosc.Value = CDec(_str.Replace(".", ","))
            End If
        Else
            NumericUpDown_DOK_Ilosc.Value = 0
        End If
        _Czas_Wylogowania = 0
    End Sub
    Private Sub Button_Klawiatura_Click(sender As Object, e As EventArgs) Handles Button_Klawiatura.Click

        Dim Klawiatura As New Form_Klwawiatura

        ' The keyboard form starts from the current quantity. On OK its text is parsed with CDec,
        ' and empty text counts as 0.
        Klawiatura.Label1.Text = CStr(NumericUpDown_DOK_Ilosc.Value)
        Klawiatura.ShowDialog(Me)

        If Klawiatura.DialogResult = DialogResult.OK Then
            ' This assignment also goes through ValueChanged, so a value above DoWydania is rolled
            ' back.
            NumericUpDown_DOK_Ilosc.Value = CDec(IIf(Klawiatura.Label1.Text.Trim = "", 0, Klawiatura.Label1.Text))
        End If

        _Czas_Wylogowania = 0

    End Sub
    Private Sub DGV_DOK_ELEM_Paint(sender As Object, e As PaintEventArgs) Handles DGV_DOK_ELEM.Paint
        ' The grid's first child control is hidden, and VScrollBar2 does its job instead.
        Dim vsb As ScrollBar = CType(DGV_DOK_ELEM.Controls(0), ScrollBar)

        vsb.Visible = False


        ' When no row can scroll, or when all rows fit, the custom bar is hidden and the grid is
        ' stretched to the parent's right edge.
        If DGV_DOK_ELEM.FirstDisplayedScrollingRowIndex = -1 Or DGV_DOK_ELEM.RowCount = DGV_DOK_ELEM.DisplayedRowCount(False) Then
            VScrollBar2.Visible = False
            DGV_DOK_ELEM.Width = DGV_DOK_ELEM.Parent.Width - DGV_DOK_ELEM.Left
        Else
            DGV_DOK_ELEM.Width = DGV_DOK_ELEM.Parent.Width - DGV_DOK_ELEM.Left - VScrollBar2.Width
            VScrollBar2.Visible = True
            ' With LargeChange 1, the bar can reach Maximum. For example, 20 rows with 8 shown
            ' gives a range of 0..12, which matches the possible first-row indices.
            VScrollBar2.Maximum = DGV_DOK_ELEM.RowCount - DGV_DOK_ELEM.DisplayedRowCount(False)
            VScrollBar2.SmallChange = 1
            VScrollBar2.LargeChange = 1
            VScrollBar2.Value = DGV_DOK_ELEM.FirstDisplayedScrollingRowIndex
        End If
        _Czas_Wylogowania = 0
    End Sub


    Private Sub DGV_DOK_ELEM_Scroll(sender As Object, e As ScrollEventArgs) Handles DGV_DOK_ELEM.Scroll
        ' The guard skips −1, which the grid reports when it has no rows.
        If DGV_DOK_ELEM.FirstDisplayedScrollingRowIndex >= 0 Then VScrollBar2.Value = DGV_DOK_ELEM.FirstDisplayedScrollingRowIndex
        _Czas_Wylogowania = 0
    End Sub
    Private Sub VScrollBar2_Scroll(sender As Object, e As ScrollEventArgs) Handles VScrollBar2.Scroll
        DGV_DOK_ELEM.FirstDisplayedScrollingRowIndex = e.NewValue
        _Czas_Wylogowania = 0
    End Sub
    Private Sub Button_WydajWszystko_Click(sender As Object, e As EventArgs) Handles Button_WydajWszystko.Click

        Dim T1 As DataTable = CType(DGV_DOK_ELEM.DataSource, DataTable)

        For Each wrs As DataRow In T1.Rows
            ' Copies the raw DoWydania value, not the four-decimal text that ValueChanged writes.
            wrs("Wydajesz") = wrs("DoWydania")
        Next

        ' Clearing the selection makes SelectionChanged set the quantity to 0. With no row
        ' selected, ValueChanged writes nothing, so the bulk values are kept.
        DGV_DOK_ELEM.ClearSelection()

    End Sub
End Class
