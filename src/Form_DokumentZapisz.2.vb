Imports JK_Magazyn5.JK_Towar_Magazyn
Imports JK_Bibliotekax_4.JK_Towar_ObslugaXML
Imports JK_Bibliotekax_4.JK_Dokument
Imports JK_Bibliotekax_4

Public Class Form_DokumentZapisz

    Dim down As Boolean = False
    Dim mybrush = Brushes.Black


    Public _ID_dokumentu_KOR As Integer = 0

    Private Sub Form_Dokument_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Text = "Magazyn 5" & " [ver." & My.Application.Info.Version.ToString & "]" & IIf(_Czy_Wersja_Demo = True, "  wersja demo", "")
        Me.WindowState = Wielkosc_Okna
        Me.Label_Opis_BelkaGorna.Text = "Zapis dokumentu"
        Me.SS_Dolny.Visible = True
        Me.TSL_Status.Visible = True
        Me.TSL_Status.Text = status
        Me.Label_DOK_kontrahent.Text = Kontrahent_Nazwa1
        Me.Label_DOKUMENT.Text = Dokument_NumerPelny
        Me.DGV_DOK_ELEM.Columns("DGV_DOK_ELEM_Kod").HeaderText = "Kod towaru" & Chr(13) & "EAN"

        ' Set before binding so only the designer columns appear.
        Me.DGV_DOK_ELEM.AutoGenerateColumns = False
        Me.DGV_DOK_ELEM.DataSource = Tab_Dokument
        Me.DGV_DOK_ELEM.Refresh()


        If Me.DGV_DOK_ELEM.Rows.Count > 0 Then
            Me.Button_DOK_Zapisz.Enabled = True
        Else
            Me.Button_DOK_Zapisz.Enabled = False
        End If

        ' LP has no bound property, so the 1-based numbers are filled in after binding.
        Dim i_n As Integer = 0
        For Each row As DataGridViewRow In Me.DGV_DOK_ELEM.Rows
            i_n = i_n + 1
            row.Cells("DGV_DOK_ELEM_LP").Value = i_n
        Next

        _Czas_Wylogowania = 0

        'Dodaje czas do listy 
        Dim TStripLabel_Czas As New ToolStripLabel
        TStripLabel_Czas.Name = "Wylogowanie"
        TStripLabel_Czas.Text = "Wylogowanie za " & _Czas_Wylogowania_REG
        TStripLabel_Czas.Visible = True
        ' Inserts before the last status strip item, so the strip must already hold at least one
        ' item.
        Me.SS_Dolny.Items.Insert(Me.SS_Dolny.Items.Count - 1, TStripLabel_Czas)
        Me.SS_Dolny.Refresh()
        _Czas_Wylogowania_Form = Me

    End Sub

    Private Sub Button_DOK_Zapisz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DOK_Zapisz.Click
        ' If generation throws, the form stays open.
        Generuj_Dokumenty()

        Form_WyborKontrahenta.Show()
        Me.Close()
        _Czas_Wylogowania = 0


    End Sub

    Private Sub DGV_DOK_ELEM_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles DGV_DOK_ELEM.RowPrePaint

        ' Integer division equals true division only for even indices: row 4 gives 2 = 2.0, row 5
        ' gives 2 vs 2.5. So rows 0, 2, 4… are tinted light yellow.
        If e.RowIndex \ 2 = e.RowIndex / 2 Then
            Dim cell As DataGridViewCell
            For Each cell In DGV_DOK_ELEM.Rows(e.RowIndex).Cells
                cell.Style.BackColor = Drawing.Color.LightYellow
                cell.Style.ApplyStyle(cell.Style)
            Next
        End If

        _Czas_Wylogowania = 0
    End Sub

    Private Sub Button_Anuluj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Anuluj.Click
        _Czas_Wylogowania = 0
        _Czas_Wylogowania_Form = Me
        Form_WyborKontrahenta.Show()
        Me.Close()
    End Sub

    Private Sub Button_PoprawDokument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_PoprawDokument.Click
        _Czas_Wylogowania = 0
        _Czas_Wylogowania_Form = Me
        Form_Dokument.Show()

        Me.Close()
    End Sub

    Private Sub DGV_Towary_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles DGV_DOK_ELEM.Paint
        ' This assumes the grid's first child control is a scroll bar. It is hidden so only
        ' VScrollBar1 shows.
        CType(sender.Controls(0), ScrollBar).Visible = False
        ' An index of -1 means no rows. With nothing hidden, the grid takes the scroll bar's
        ' width.
        If sender.FirstDisplayedScrollingRowIndex = -1 Or sender.RowCount = sender.DisplayedRowCount(False) Then
            VScrollBar1.Visible = False
            sender.Width = sender.Parent.Width - sender.Left
        Else
            sender.Width = sender.Parent.Width - sender.Left - VScrollBar1.Width
            VScrollBar1.Visible = True

            ' The bar's value equals the first displayed row. With 30 rows and 20 visible, Maximum
            ' is 10, and LargeChange 1 lets the user reach 10.
            VScrollBar1.Maximum = sender.RowCount - sender.DisplayedRowCount(False) 'Limit by how many rows display
            VScrollBar1.SmallChange = 1 'Make it scroll one at a time
            VScrollBar1.LargeChange = 1 'Due to the inaccurate (in my opinion) calculation of visible rows
            VScrollBar1.Value = sender.FirstDisplayedScrollingRowIndex
        End If
        _Czas_Wylogowania = 0
    End Sub

    Private Sub DGV_Towary_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles DGV_DOK_ELEM.Scroll
        VScrollBar1.Value = sender.FirstDisplayedScrollingRowIndex
        _Czas_Wylogowania = 0
    End Sub

    Private Sub VScrollBar1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar1.Scroll
        DGV_DOK_ELEM.FirstDisplayedScrollingRowIndex = e.NewValue
        _Czas_Wylogowania = 0
    End Sub
End Class
