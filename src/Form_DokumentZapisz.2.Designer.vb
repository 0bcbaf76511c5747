<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_DokumentZapisz
    Inherits JK_Bibliotekax_4.Form_Pusta

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_DokumentZapisz))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel_Dokument = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_Anuluj = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label_DOKUMENT = New System.Windows.Forms.Label()
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label_DOK_kontrahent = New System.Windows.Forms.Label()
        Me.DGV_DOK_ELEM = New System.Windows.Forms.DataGridView()
        Me.DGV_DOK_ELEM_MAG4_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_DOK_ELEM_LP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_DOK_ELEM_TwrID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_DOK_ELEM_Kod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_DOK_ELEM_Nazwa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_DOK_ELEM_Cena = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_DOK_ELEM_Ilosc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button_DOK_Zapisz = New System.Windows.Forms.Button()
        Me.Button_PoprawDokument = New System.Windows.Forms.Button()
        Me.Label_Opis_BelkaGorna = New System.Windows.Forms.Label()
        Me.Panel_Dokument.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.DGV_DOK_ELEM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_Dokument
        '
        Me.Panel_Dokument.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Dokument.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Dokument.Controls.Add(Me.TableLayoutPanel4)
        Me.Panel_Dokument.Location = New System.Drawing.Point(12, 41)
        Me.Panel_Dokument.Name = "Panel_Dokument"
        Me.Panel_Dokument.Size = New System.Drawing.Size(992, 668)
        Me.Panel_Dokument.TabIndex = 20
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.Controls.Add(Me.Button_Anuluj, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel7, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Button_DOK_Zapisz, 2, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Button_PoprawDokument, 1, 2)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 3
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(992, 668)
        Me.TableLayoutPanel4.TabIndex = 4
        '
        'Button_Anuluj
        '
        Me.Button_Anuluj.AccessibleName = "Zamknij"
        Me.Button_Anuluj.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Anuluj.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_Anuluj.Image = CType(resources.GetObject("Button_Anuluj.Image"), System.Drawing.Image)
        Me.Button_Anuluj.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Anuluj.Location = New System.Drawing.Point(3, 591)
        Me.Button_Anuluj.Name = "Button_Anuluj"
        Me.Button_Anuluj.Size = New System.Drawing.Size(324, 74)
        Me.Button_Anuluj.TabIndex = 8
        Me.Button_Anuluj.Text = "Anuluj"
        Me.Button_Anuluj.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Anuluj.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.SetColumnSpan(Me.Panel7, 3)
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Controls.Add(Me.Label_DOKUMENT)
        Me.Panel7.Controls.Add(Me.VScrollBar1)
        Me.Panel7.Controls.Add(Me.Label14)
        Me.Panel7.Controls.Add(Me.Label_DOK_kontrahent)
        Me.Panel7.Controls.Add(Me.DGV_DOK_ELEM)
        Me.Panel7.Location = New System.Drawing.Point(3, 3)
        Me.Panel7.Name = "Panel7"
        Me.TableLayoutPanel4.SetRowSpan(Me.Panel7, 2)
        Me.Panel7.Size = New System.Drawing.Size(986, 582)
        Me.Panel7.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 105
        Me.Label1.Text = "Dokument:"
        '
        'Label_DOKUMENT
        '
        Me.Label_DOKUMENT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_DOKUMENT.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_DOKUMENT.Location = New System.Drawing.Point(71, 30)
        Me.Label_DOKUMENT.Name = "Label_DOKUMENT"
        Me.Label_DOKUMENT.Size = New System.Drawing.Size(912, 25)
        Me.Label_DOKUMENT.TabIndex = 104
        Me.Label_DOKUMENT.Text = "DOK"
        Me.Label_DOKUMENT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VScrollBar1
        '
        Me.VScrollBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VScrollBar1.LargeChange = 2
        Me.VScrollBar1.Location = New System.Drawing.Point(943, 60)
        Me.VScrollBar1.Maximum = 1
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(40, 517)
        Me.VScrollBar1.TabIndex = 103
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(3, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(62, 13)
        Me.Label14.TabIndex = 97
        Me.Label14.Text = "Kontrahent:"
        '
        'Label_DOK_kontrahent
        '
        Me.Label_DOK_kontrahent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_DOK_kontrahent.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_DOK_kontrahent.Location = New System.Drawing.Point(71, 3)
        Me.Label_DOK_kontrahent.Name = "Label_DOK_kontrahent"
        Me.Label_DOK_kontrahent.Size = New System.Drawing.Size(600, 25)
        Me.Label_DOK_kontrahent.TabIndex = 92
        Me.Label_DOK_kontrahent.Text = "KNT"
        Me.Label_DOK_kontrahent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DGV_DOK_ELEM
        '
        Me.DGV_DOK_ELEM.AccessibleName = ""
        Me.DGV_DOK_ELEM.AllowUserToAddRows = False
        Me.DGV_DOK_ELEM.AllowUserToDeleteRows = False
        Me.DGV_DOK_ELEM.AllowUserToResizeRows = False
        Me.DGV_DOK_ELEM.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_DOK_ELEM.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.DGV_DOK_ELEM.BackgroundColor = System.Drawing.Color.White
        Me.DGV_DOK_ELEM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DGV_DOK_ELEM.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_DOK_ELEM.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV_DOK_ELEM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_DOK_ELEM.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGV_DOK_ELEM_MAG4_ID, Me.DGV_DOK_ELEM_LP, Me.DGV_DOK_ELEM_TwrID, Me.DGV_DOK_ELEM_Kod, Me.DGV_DOK_ELEM_Nazwa, Me.DGV_DOK_ELEM_Cena, Me.DGV_DOK_ELEM_Ilosc})
        Me.DGV_DOK_ELEM.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGV_DOK_ELEM.EnableHeadersVisualStyles = False
        Me.DGV_DOK_ELEM.GridColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV_DOK_ELEM.Location = New System.Drawing.Point(0, 60)
        Me.DGV_DOK_ELEM.Margin = New System.Windows.Forms.Padding(15, 5, 15, 5)
        Me.DGV_DOK_ELEM.MultiSelect = False
        Me.DGV_DOK_ELEM.Name = "DGV_DOK_ELEM"
        Me.DGV_DOK_ELEM.ReadOnly = True
        Me.DGV_DOK_ELEM.RowHeadersVisible = False
        Me.DGV_DOK_ELEM.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DGV_DOK_ELEM.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DGV_DOK_ELEM.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.SandyBrown
        Me.DGV_DOK_ELEM.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DGV_DOK_ELEM.RowTemplate.Height = 18
        Me.DGV_DOK_ELEM.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DGV_DOK_ELEM.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_DOK_ELEM.Size = New System.Drawing.Size(942, 517)
        Me.DGV_DOK_ELEM.TabIndex = 86
        '
        'DGV_DOK_ELEM_MAG4_ID
        '
        Me.DGV_DOK_ELEM_MAG4_ID.DataPropertyName = "MAG4_ID"
        Me.DGV_DOK_ELEM_MAG4_ID.HeaderText = "Column1"
        Me.DGV_DOK_ELEM_MAG4_ID.Name = "DGV_DOK_ELEM_MAG4_ID"
        Me.DGV_DOK_ELEM_MAG4_ID.ReadOnly = True
        Me.DGV_DOK_ELEM_MAG4_ID.Visible = False
        '
        'DGV_DOK_ELEM_LP
        '
        Me.DGV_DOK_ELEM_LP.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGV_DOK_ELEM_LP.HeaderText = "Lp"
        Me.DGV_DOK_ELEM_LP.Name = "DGV_DOK_ELEM_LP"
        Me.DGV_DOK_ELEM_LP.ReadOnly = True
        Me.DGV_DOK_ELEM_LP.Width = 51
        '
        'DGV_DOK_ELEM_TwrID
        '
        Me.DGV_DOK_ELEM_TwrID.DataPropertyName = "TrE_TwrId"
        Me.DGV_DOK_ELEM_TwrID.HeaderText = "TwrID"
        Me.DGV_DOK_ELEM_TwrID.Name = "DGV_DOK_ELEM_TwrID"
        Me.DGV_DOK_ELEM_TwrID.ReadOnly = True
        Me.DGV_DOK_ELEM_TwrID.Visible = False
        '
        'DGV_DOK_ELEM_Kod
        '
        Me.DGV_DOK_ELEM_Kod.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGV_DOK_ELEM_Kod.DataPropertyName = "TrE_TwrKod_Ean"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_DOK_ELEM_Kod.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGV_DOK_ELEM_Kod.HeaderText = "Kod towaru  EAN"
        Me.DGV_DOK_ELEM_Kod.Name = "DGV_DOK_ELEM_Kod"
        Me.DGV_DOK_ELEM_Kod.ReadOnly = True
        Me.DGV_DOK_ELEM_Kod.Width = 82
        '
        'DGV_DOK_ELEM_Nazwa
        '
        Me.DGV_DOK_ELEM_Nazwa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DGV_DOK_ELEM_Nazwa.DataPropertyName = "TrE_TwrNazwa"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_DOK_ELEM_Nazwa.DefaultCellStyle = DataGridViewCellStyle3
        Me.DGV_DOK_ELEM_Nazwa.HeaderText = "Nazwa"
        Me.DGV_DOK_ELEM_Nazwa.Name = "DGV_DOK_ELEM_Nazwa"
        Me.DGV_DOK_ELEM_Nazwa.ReadOnly = True
        '
        'DGV_DOK_ELEM_Cena
        '
        Me.DGV_DOK_ELEM_Cena.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGV_DOK_ELEM_Cena.DataPropertyName = "TrE_JM"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.NullValue = "0"
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_DOK_ELEM_Cena.DefaultCellStyle = DataGridViewCellStyle4
        Me.DGV_DOK_ELEM_Cena.HeaderText = "JM"
        Me.DGV_DOK_ELEM_Cena.Name = "DGV_DOK_ELEM_Cena"
        Me.DGV_DOK_ELEM_Cena.ReadOnly = True
        Me.DGV_DOK_ELEM_Cena.Width = 54
        '
        'DGV_DOK_ELEM_Ilosc
        '
        Me.DGV_DOK_ELEM_Ilosc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGV_DOK_ELEM_Ilosc.DataPropertyName = "Wydajesz"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.NullValue = "0"
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_DOK_ELEM_Ilosc.DefaultCellStyle = DataGridViewCellStyle5
        Me.DGV_DOK_ELEM_Ilosc.HeaderText = "Ilość wydawana"
        Me.DGV_DOK_ELEM_Ilosc.Name = "DGV_DOK_ELEM_Ilosc"
        Me.DGV_DOK_ELEM_Ilosc.ReadOnly = True
        Me.DGV_DOK_ELEM_Ilosc.Width = 131
        '
        'Button_DOK_Zapisz
        '
        Me.Button_DOK_Zapisz.AccessibleName = "Zapisz"
        Me.Button_DOK_Zapisz.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_DOK_Zapisz.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_DOK_Zapisz.Enabled = False
        Me.Button_DOK_Zapisz.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_DOK_Zapisz.Image = CType(resources.GetObject("Button_DOK_Zapisz.Image"), System.Drawing.Image)
        Me.Button_DOK_Zapisz.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_DOK_Zapisz.Location = New System.Drawing.Point(663, 591)
        Me.Button_DOK_Zapisz.Name = "Button_DOK_Zapisz"
        Me.Button_DOK_Zapisz.Size = New System.Drawing.Size(326, 74)
        Me.Button_DOK_Zapisz.TabIndex = 4
        Me.Button_DOK_Zapisz.Text = "Zapisz"
        Me.Button_DOK_Zapisz.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_DOK_Zapisz.UseVisualStyleBackColor = True
        '
        'Button_PoprawDokument
        '
        Me.Button_PoprawDokument.AccessibleName = "Cofnij"
        Me.Button_PoprawDokument.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PoprawDokument.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_PoprawDokument.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_PoprawDokument.Image = Global.JK_Magazyn5.My.Resources.Resources.COFNIJ
        Me.Button_PoprawDokument.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_PoprawDokument.Location = New System.Drawing.Point(333, 591)
        Me.Button_PoprawDokument.Name = "Button_PoprawDokument"
        Me.Button_PoprawDokument.Size = New System.Drawing.Size(324, 74)
        Me.Button_PoprawDokument.TabIndex = 9
        Me.Button_PoprawDokument.Text = "Popraw dokument"
        Me.Button_PoprawDokument.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_PoprawDokument.UseVisualStyleBackColor = True
        '
        'Label_Opis_BelkaGorna
        '
        Me.Label_Opis_BelkaGorna.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Opis_BelkaGorna.BackColor = System.Drawing.Color.Transparent
        Me.Label_Opis_BelkaGorna.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Opis_BelkaGorna.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_Opis_BelkaGorna.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Opis_BelkaGorna.Location = New System.Drawing.Point(12, 9)
        Me.Label_Opis_BelkaGorna.Name = "Label_Opis_BelkaGorna"
        Me.Label_Opis_BelkaGorna.Size = New System.Drawing.Size(992, 29)
        Me.Label_Opis_BelkaGorna.TabIndex = 22
        Me.Label_Opis_BelkaGorna.Text = "Logowanie do systemu"
        Me.Label_Opis_BelkaGorna.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form_DokumentZapisz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.Controls.Add(Me.Label_Opis_BelkaGorna)
        Me.Controls.Add(Me.Panel_Dokument)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_DokumentZapisz"
        Me.Text = "Form_DokumentZapisz"
        Me.Controls.SetChildIndex(Me.Panel_Dokument, 0)
        Me.Controls.SetChildIndex(Me.Label_Opis_BelkaGorna, 0)
        Me.Panel_Dokument.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.DGV_DOK_ELEM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
