' Stand-in for JK_Bibliotekax_4.Form_Pusta, the helper library's base form: a status strip at the top
' and one at the bottom holding the status label, and the options window that the designers set.
Namespace JK_Bibliotekax_4
    Public Class Form_Pusta
        Inherits Form

        Public SS_Gorny As New StatusStrip With {.Name = "SS_Gorny", .Dock = DockStyle.Top}
        Public SS_Dolny As New StatusStrip With {.Name = "SS_Dolny", .Dock = DockStyle.Bottom}
        Public TSL_Status As New ToolStripStatusLabel With {.Name = "TSL_Status", .Spring = True, .TextAlign = ContentAlignment.MiddleLeft}
        Public _Form_Opcje As New Form With {.Name = "_Form_Opcje", .ShowInTaskbar = False}

        Public Sub New()
            SS_Dolny.Items.Add(TSL_Status)
            Controls.Add(SS_Gorny)
            Controls.Add(SS_Dolny)
        End Sub

        ' On .NET a form may close itself in its Load; Mono then goes on to make the closed form's
        ' window and throws.
        Protected Overrides Sub SetVisibleCore(value As Boolean)
            Try
                MyBase.SetVisibleCore(value)
            Catch ex As ObjectDisposedException When IsDisposed
            End Try
        End Sub

        ' Mono's row auto-size (AutoSizeRowsMode) leaves rows lower than their text, and it draws no
        ' text in a row lower than its font: each row grows to its text before it is painted.
        Protected Overrides Sub OnLoad(e As EventArgs)
            Dopasuj_Wiersze(Me)
            MyBase.OnLoad(e)
        End Sub

        Private Sub Dopasuj_Wiersze(rodzic As Control)
            For Each _Kontrolka As Control In rodzic.Controls
                If TypeOf _Kontrolka Is DataGridView Then AddHandler CType(_Kontrolka, DataGridView).RowPrePaint, AddressOf Wiersz_RowPrePaint
                Dopasuj_Wiersze(_Kontrolka)
            Next
        End Sub

        Private Sub Wiersz_RowPrePaint(sender As Object, e As DataGridViewRowPrePaintEventArgs)
            Dim _Wiersz As DataGridViewRow = CType(sender, DataGridView).Rows(e.RowIndex)
            For Each _Komorka As DataGridViewCell In _Wiersz.Cells
                Dim _Wysokosc As Integer = TextRenderer.MeasureText(_Komorka.FormattedValue & "", _Komorka.InheritedStyle.Font).Height + 8
                If _Wiersz.Height < _Wysokosc Then _Wiersz.Height = _Wysokosc
            Next
        End Sub
    End Class
End Namespace
