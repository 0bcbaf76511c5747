' Lists the rows of the shared Tab_Dokument table and lets the user save the document, go back to
' editing it, or cancel to contractor selection. Every handler resets the shared _Czas_Wylogowania
' counter to zero, so any use of the form restarts that count. The grid's built-in vertical scroll
' bar is hidden and replaced by VScrollBar1, which the Paint and both Scroll handlers keep in step
' with the grid's first displayed row.
Imports JK_Bibliotekax_4
Imports System.Data.SqlClient


Public Class Form_DokumentZapisz

    Dim down As Boolean = False
    Dim mybrush As Object = Brushes.Black

    Public _ID_dokumentu_KOR As Integer = 0


    Private Sub Form_DokumentZapisz_Load(sender As Object, e As EventArgs) Handles Me.Load



        Me.Text = "Magazyn 5 [ver." & My.Application.Info.Version.ToString & "]" & IIf(_Czy_Wersja_Demo, "  wersja demo", "")

        Me.WindowState = Wielkosc_Okna

        Label_Opis_BelkaGorna.Text = "Zapis dokumentu"


        SS_Dolny.Visible = True
        TSL_Status.Visible = True
        TSL_Status.Text = status


        '=======================================================================
        '=== Ustawienia danych dokumentu
        '=======================================================================

        Label_DOK_kontrahent.Text = Kontrahent_Nazwa1
        Label_DOKUMENT.Text = Dokument_NumerPelny


        DGV_DOK_ELEM.Columns("DGV_DOK_ELEM_Kod").HeaderText = "Kod towaru" & vbCr & "EAN"

        ' Only the designer's columns are shown, because the grid adds no column of its own for
        ' each table field.
        DGV_DOK_ELEM.AutoGenerateColumns = False
        DGV_DOK_ELEM.DataSource = Tab_Dokument
        DGV_DOK_ELEM.Refresh()


        ' An empty table leaves nothing to save, so the save button stays disabled.
        If DGV_DOK_ELEM.Rows.Count > 0 Then
            Button_DOK_Zapisz.Enabled = True
        Else
            Button_DOK_Zapisz.Enabled = False
        End If

        Dim nr_wiersza = 0
        For Each wiersz_nagl As DataGridViewRow In DGV_DOK_ELEM.Rows
            nr_wiersza += 1
            wiersz_nagl.Cells("DGV_DOK_ELEM_LP").Value = nr_wiersza

        Next

        _Czas_Wylogowania = 0

        Dim TSL_Wylogowanie As New ToolStripLabel
        TSL_Wylogowanie.Name = "Wylogowanie"
        TSL_Wylogowanie.Text = "Wylogowanie za " & _Czas_Wylogowania_REG
        TSL_Wylogowanie.Visible = True
        ' The label goes before the last existing item, so that item stays at the end of the
        ' strip.
        SS_Dolny.Items.Insert(SS_Dolny.Items.Count - 1, TSL_Wylogowanie)

        SS_Dolny.Refresh()

        _Czas_Wylogowania_Form = Me


    End Sub


    Private Sub Button_DOK_Zapisz_Click(sender As Object, e As EventArgs) Handles Button_DOK_Zapisz.Click


        Generuj_Dokumenty()
        Form_WyborKontrahenta.Show()

        Me.Close()
        _Czas_Wylogowania = 0
    End Sub
    Private Sub DGV_DOK_ELEM_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles DGV_DOK_ELEM.RowPrePaint

        ' Integer and real division agree only for even indices. Row 4 gives 2 and 2.0, so it is
        ' tinted. Row 3 gives 1 and 1.5, so it is not.
        If e.RowIndex \ 2 = e.RowIndex / 2 Then
            For Each kk As DataGridViewCell In DGV_DOK_ELEM.Rows(e.RowIndex).Cells
                kk.Style.BackColor = Color.LightYellow

                kk.Style.ApplyStyle(kk.Style)
            Next
        End If
        _Czas_Wylogowania = 0

    End Sub

    Private Sub Button_Anuluj_Click(sender As Object, e As EventArgs) Handles Button_Anuluj.Click


        _Czas_Wylogowania = 0
        _Czas_Wylogowania_Form = Me
        Form_WyborKontrahenta.Show()
        Me.Close()

    End Sub

    Private Sub Button_PoprawDokument_Click(sender As Object, e As EventArgs) Handles Button_PoprawDokument.Click


        _Czas_Wylogowania = 0
        _Czas_Wylogowania_Form = Me
        Form_Dokument.Show()
        Me.Close()


    End Sub


    Private Sub DGV_DOK_ELEM_Paint(sender As Object, e As PaintEventArgs) Handles DGV_DOK_ELEM.Paint

        Dim ScrollBar_Wbudowany = CType(sender.Controls(0), ScrollBar)

        ScrollBar_Wbudowany.Visible = False
        ' No custom bar is needed when no row is shown (index -1) or all rows already fit, so the
        ' grid takes the full parent width.
        If sender.FirstDisplayedScrollingRowIndex = -1 Or sender.RowCount = sender.DisplayedRowCount(False) Then
            VScrollBar1.Visible = False
            sender.Width = sender.Parent.Width - sender.Left
        Else
            sender.Width = sender.Parent.Width - sender.Left - VScrollBar1.Width
            VScrollBar1.Visible = True
            ' With 30 rows and 10 visible, the maximum is 20, and with LargeChange 1 that is
            ' exactly the first-row index that shows rows 20 to 29.
            VScrollBar1.Maximum = sender.RowCount - sender.DisplayedRowCount(False)
            VScrollBar1.SmallChange = 1
            VScrollBar1.LargeChange = 1
            VScrollBar1.Value = sender.FirstDisplayedScrollingRowIndex
        End If

        _Czas_Wylogowania = 0
    End Sub
    Private Sub DGV_DOK_ELEM_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles DGV_DOK_ELEM.Scroll

        ' Index -1 means no row is displayed and is not a usable bar value, so it is skipped.
        If sender.FirstDisplayedScrollingRowIndex >= 0 Then VScrollBar1.Value = sender.FirstDisplayedScrollingRowIndex
        _Czas_Wylogowania = 0

    End Sub
    Private Sub VScrollBar1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar1.Scroll
        ' The bar's value becomes the grid's first displayed row, the reverse of the grid's own
        ' Scroll handler.
        DGV_DOK_ELEM.FirstDisplayedScrollingRowIndex = e.NewValue
        _Czas_Wylogowania = 0

    End Sub

End Class
