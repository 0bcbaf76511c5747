Imports JK_Bibliotekax_4

Public Class Form_Dokument
#Region " Zdarzenia formatki"
    Private Sub Form_Dokument_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = "Magazyn 5 [ver." & My.Application.Info.Version.ToString & "]" & IIf(Module_JK_Licencja._Czy_Wersja_Demo = True, "  wersja demo", "")
        WindowState = Wielkosc_Okna
        Label_Opis_BelkaGorna.Text = "Wypełnianie dokumentu"
        SS_Dolny.Visible = True
        TSL_Status.Visible = True
        TSL_Status.Text = status


        Label_DOK_kontrahent.Text = Kontrahent_Nazwa1
        Label_DOKUMENT.Text = Dokument_NumerPelny

        Wczytaj_Elementy()
        ' Every user action resets the idle counter that leads to logout.
        _Czas_Wylogowania = 0
        'Wyświetlaj Licznik
        Dim Licznik As New ToolStripLabel
        Licznik.Name = "Wylogowanie"
        Licznik.Text = "Wylogowanie za " & _Czas_Wylogowania_REG
        Licznik.Visible = True
        ' The counter is placed just before the status strip's last item.
        SS_Dolny.Items.Insert(SS_Dolny.Items.Count - 1, Licznik)
        SS_Dolny.Refresh()
        NumericUpDown_DOK_Ilosc.Refresh()
        Module2._Czas_Wylogowania_Form = Me

    End Sub
#End Region

#Region " Funkcje"
    Private Sub Wczytaj_Elementy()
        DGV_DOK_ELEM.Columns("DGV_DOK_ELEM_Kod").HeaderText = "Kod towaru" & Chr(13) & "EAN"
        ' Only the designer columns are shown, bound through their DataPropertyName.
        DGV_DOK_ELEM.AutoGenerateColumns = False
        DGV_DOK_ELEM.DataSource = Tab_Dokument
        DGV_DOK_ELEM.Refresh()
        _Czas_Wylogowania = 0
        ' The issuing controls are enabled only when the document has items.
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

#End Region

#Region " przyciski"

    Private Sub Button_DOK_Cofnij_do_Dokumentu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DOK_Cofnij_do_Dokumentu.Click
        _Czas_Wylogowania = 0
        _Czas_Wylogowania_Form = Me
        ' The next form is shown before this one closes.
        Form_WyborKontrahenta.Show()
        Me.Close()
    End Sub

    Private Sub Button_DOK_Zapisz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DOK_Zapisz.Click
        'Zapisanie dokumentu - etap pierwszy edycja headera
        Form_DokumentZapisz.Show()
        Me.Close()

        _Czas_Wylogowania = 0

    End Sub

    Private Sub Button_DOK_Plus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DOK_Plus.Click
        NumericUpDown_DOK_Ilosc.Value = NumericUpDown_DOK_Ilosc.Value + 1
        _Czas_Wylogowania = 0
    End Sub

    Private Sub Button_DOK_Minus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DOK_Minus.Click
        If NumericUpDown_DOK_Ilosc.Value > 0 Then
            ' Decimal values can sit below 1. For example, 0.5 minus 1 is clamped to 0 rather than
            ' going negative.
            If NumericUpDown_DOK_Ilosc.Value - 1 < 0 Then
                NumericUpDown_DOK_Ilosc.Value = 0
            Else
                NumericUpDown_DOK_Ilosc.Value = NumericUpDown_DOK_Ilosc.Value - 1
            End If
        End If
        _Czas_Wylogowania = 0
    End Sub
    Private Sub NumericUpDown_DOK_Ilosc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown_DOK_Ilosc.KeyDown
        _Czas_Wylogowania = 0
    End Sub

#End Region

    Private Sub NumericUpDown_DOK_Ilosc_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown_DOK_Ilosc.ValueChanged
        Dim DR As DataRow

        If NumericUpDown_DOK_Ilosc.Value > 0 Then
            Button_DOK_Minus.Enabled = True
        Else : Button_DOK_Minus.Enabled = False
        End If

        If DGV_DOK_ELEM.SelectedRows.Count > 0 Then
            DR = DirectCast(DGV_DOK_ELEM.SelectedRows(0).DataBoundItem, DataRowView).Row

            ' The dot becomes a comma so the cell text converts to a number under a comma-decimal
            ' culture. Only a quantity up to what is still to issue is written to the row.
            If DGV_DOK_ELEM.SelectedRows(0).Cells("DGV_DOK_ELEM_DoWydania").Value.ToString.Replace(".", ",") >= NumericUpDown_DOK_Ilosc.Value Then
                ' Four decimals, matching the spinner's DecimalPlaces.
                DR.Item("Wydajesz") = Format(NumericUpDown_DOK_Ilosc.Value, "########0.0000")
            Else
                ' A quantity above the remainder is undone by restoring the row's current value.
                ' This raises ValueChanged once more with a value that passes the check.
                NumericUpDown_DOK_Ilosc.Value = DGV_DOK_ELEM.SelectedRows(0).Cells("DGV_DOK_ELEM_Wydajesz").Value.ToString.Replace(".", ",")
            End If

        End If

        _Czas_Wylogowania = 0

    End Sub

    Private Sub DGV_DOK_ELEM_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles DGV_DOK_ELEM.RowPrePaint
        Dim cel As DataGridViewCell


        ' Integer and real division agree only for even indexes, so rows 0, 2, 4 are shaded. For
        ' row 3, 1.5 differs from 1.
        If e.RowIndex / 2 = e.RowIndex \ 2 Then
            For Each cel In Me.DGV_DOK_ELEM.Rows(e.RowIndex).Cells
                cel.Style.BackColor = Color.LightYellow
                cel.Style.ApplyStyle(cel.Style)
            Next
        End If
        _Czas_Wylogowania = 0
    End Sub

    Private Sub DGV_DOK_ELEM_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGV_DOK_ELEM.RowsAdded
    End Sub

    Private Sub DGV_DOK_ELEM_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DGV_DOK_ELEM.RowsRemoved
    End Sub

    Private Sub DGV_DOK_ELEM_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGV_DOK_ELEM.SelectionChanged
        Dim par As String
        If DGV_DOK_ELEM.SelectedCells.Count > 0 Then
            ' Appending an empty string turns a null cell into text that can be trimmed.
            par = DGV_DOK_ELEM.Rows(DGV_DOK_ELEM.SelectedCells(0).RowIndex).Cells("DGV_DOK_ELEM_Wydajesz").Value & ""

            If par.Trim = "" Then
                NumericUpDown_DOK_Ilosc.Value = 0
            Else
                NumericUpDown_DOK_Ilosc.Value = par.Replace(".", ",")
            End If
        Else
            NumericUpDown_DOK_Ilosc.Value = 0
        End If
        _Czas_Wylogowania = 0

    End Sub

    Private Sub Button_Klawiatura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Klawiatura.Click
        Dim _Forma As Form_Klwawiatura
        _Forma = New Form_Klwawiatura
        _Forma.Label1.Text = NumericUpDown_DOK_Ilosc.Value
        _Forma.ShowDialog(Me)
        If _Forma.DialogResult = Windows.Forms.DialogResult.OK Then
            ' An empty keypad entry counts as 0.
            NumericUpDown_DOK_Ilosc.Value = IIf(_Forma.Label1.Text.Trim = "", 0, _Forma.Label1.Text)
        End If
        _Czas_Wylogowania = 0
    End Sub

    Private Sub DGV_DOK_ELEM_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles DGV_DOK_ELEM.Paint
        Dim _scrollbar As ScrollBar
        ' The grid's own scrollbar is hidden on every paint, and VScrollBar2 stands in for it.
        _scrollbar = CType(DGV_DOK_ELEM.Controls(0), ScrollBar)
        _scrollbar.Visible = False
        If DGV_DOK_ELEM.FirstDisplayedScrollingRowIndex = -1 Or DGV_DOK_ELEM.RowCount = DGV_DOK_ELEM.DisplayedRowCount(False) Then
            VScrollBar2.Visible = False
            ' Without the outer bar, the grid takes its width back.
            DGV_DOK_ELEM.Width = DGV_DOK_ELEM.Parent.Width - DGV_DOK_ELEM.Left
        Else
            DGV_DOK_ELEM.Width = DGV_DOK_ELEM.Parent.Width - DGV_DOK_ELEM.Left - VScrollBar2.Width
            VScrollBar2.Visible = True
            ' The range covers only the rows off screen. For 20 rows with 12 shown, the top row
            ' runs 0 to 8.
            VScrollBar2.Maximum = DGV_DOK_ELEM.RowCount - DGV_DOK_ELEM.DisplayedRowCount(False)
            VScrollBar2.SmallChange = 1
            ' With LargeChange 1, a user scroll can reach Maximum, so the last row can be brought
            ' into view.
            VScrollBar2.LargeChange = 1
            VScrollBar2.Value = DGV_DOK_ELEM.FirstDisplayedScrollingRowIndex
        End If
        _Czas_Wylogowania = 0
    End Sub

    Private Sub DGV_DOK_ELEM_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles DGV_DOK_ELEM.Scroll
        VScrollBar2.Value = DGV_DOK_ELEM.FirstDisplayedScrollingRowIndex
        _Czas_Wylogowania = 0
    End Sub

    Private Sub VScrollBar2_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar2.Scroll
        DGV_DOK_ELEM.FirstDisplayedScrollingRowIndex = e.NewValue
        _Czas_Wylogowania = 0
    End Sub

    Private Sub Button_WydajWszystko_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_WydajWszystko.Click
        Dim DT As DataTable = DGV_DOK_ELEM.DataSource
        Dim DR As DataRow
        For Each DR In DT.Rows
            DR.Item("Wydajesz") = DR.Item("DoWydania")
        Next
        ' Clearing the selection sets the spinner to 0 while no row is selected, so the change is
        ' not written back into any row.
        DGV_DOK_ELEM.ClearSelection()
    End Sub
End Class
