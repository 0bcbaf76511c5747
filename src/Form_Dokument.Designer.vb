<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form_Dokument
    Inherits JK_Bibliotekax_4.Form_Pusta

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Dokument))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel_Dokument = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_DOK_Cofnij_do_Dokumentu = New System.Windows.Forms.Button()
        Me.Button_DOK_Zapisz = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button_WydajWszystko = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label_DOKUMENT = New System.Windows.Forms.Label()
        Me.VScrollBar2 = New System.Windows.Forms.VScrollBar()
        Me.Button_Klawiatura = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button_DOK_Minus = New System.Windows.Forms.Button()
        Me.Button_DOK_Plus = New System.Windows.Forms.Button()
        Me.Label_DOK_kontrahent = New System.Windows.Forms.Label()
        Me.DGV_DOK_ELEM = New System.Windows.Forms.DataGridView()
        Me.DGV_DOK_ELEM_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_DOK_ELEM_TwrID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_DOK_ELEM_Kod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_DOK_ELEM_Nazwa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_DOK_ELEM_Cena = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_DOK_ELEM_Ilosc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_DOK_ELEM_IloscWydana = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_DOK_ELEM_DoWydania = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_DOK_ELEM_Wydajesz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumericUpDown_DOK_Ilosc = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label_Opis_BelkaGorna = New System.Windows.Forms.Label()
        Me.Panel_Dokument.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.DGV_DOK_ELEM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_DOK_Ilosc, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.11236!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 59.88764!))
        Me.TableLayoutPanel4.Controls.Add(Me.Button_DOK_Cofnij_do_Dokumentu, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Button_DOK_Zapisz, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel7, 0, 0)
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
        'Button_DOK_Cofnij_do_Dokumentu
        '
        Me.Button_DOK_Cofnij_do_Dokumentu.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_DOK_Cofnij_do_Dokumentu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_DOK_Cofnij_do_Dokumentu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_DOK_Cofnij_do_Dokumentu.Image = My.Resources.Resources.COFNIJ
        Me.Button_DOK_Cofnij_do_Dokumentu.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_DOK_Cofnij_do_Dokumentu.Location = New System.Drawing.Point(3, 591)
        Me.Button_DOK_Cofnij_do_Dokumentu.Name = "Button_DOK_Cofnij_do_Dokumentu"
        Me.Button_DOK_Cofnij_do_Dokumentu.Size = New System.Drawing.Size(391, 74)
        Me.Button_DOK_Cofnij_do_Dokumentu.TabIndex = 7
        Me.Button_DOK_Cofnij_do_Dokumentu.Text = "Wybór dokumentu"
        Me.Button_DOK_Cofnij_do_Dokumentu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_DOK_Cofnij_do_Dokumentu.UseVisualStyleBackColor = True
        '
        'Button_DOK_Zapisz
        '
        Me.Button_DOK_Zapisz.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_DOK_Zapisz.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_DOK_Zapisz.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_DOK_Zapisz.Image = CType(resources.GetObject("Button_DOK_Zapisz.Image"), System.Drawing.Image)
        Me.Button_DOK_Zapisz.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_DOK_Zapisz.Location = New System.Drawing.Point(400, 591)
        Me.Button_DOK_Zapisz.Name = "Button_DOK_Zapisz"
        Me.Button_DOK_Zapisz.Size = New System.Drawing.Size(589, 74)
        Me.Button_DOK_Zapisz.TabIndex = 4
        Me.Button_DOK_Zapisz.Text = "Zapisz dokument"
        Me.Button_DOK_Zapisz.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_DOK_Zapisz.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.SetColumnSpan(Me.Panel7, 2)
        Me.Panel7.Controls.Add(Me.Button_WydajWszystko)
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Controls.Add(Me.Label_DOKUMENT)
        Me.Panel7.Controls.Add(Me.VScrollBar2)
        Me.Panel7.Controls.Add(Me.Button_Klawiatura)
        Me.Panel7.Controls.Add(Me.Label14)
        Me.Panel7.Controls.Add(Me.Button_DOK_Minus)
        Me.Panel7.Controls.Add(Me.Button_DOK_Plus)
        Me.Panel7.Controls.Add(Me.Label_DOK_kontrahent)
        Me.Panel7.Controls.Add(Me.DGV_DOK_ELEM)
        Me.Panel7.Controls.Add(Me.NumericUpDown_DOK_Ilosc)
        Me.Panel7.Controls.Add(Me.Label15)
        Me.Panel7.Location = New System.Drawing.Point(3, 3)
        Me.Panel7.Name = "Panel7"
        Me.TableLayoutPanel4.SetRowSpan(Me.Panel7, 2)
        Me.Panel7.Size = New System.Drawing.Size(986, 582)
        Me.Panel7.TabIndex = 7
        '
        'Button_WydajWszystko
        '
        Me.Button_WydajWszystko.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_WydajWszystko.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_WydajWszystko.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_WydajWszystko.Image = CType(resources.GetObject("Button_WydajWszystko.Image"), System.Drawing.Image)
        Me.Button_WydajWszystko.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_WydajWszystko.Location = New System.Drawing.Point(0, 503)
        Me.Button_WydajWszystko.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Button_WydajWszystko.Name = "Button_WydajWszystko"
        Me.Button_WydajWszystko.Size = New System.Drawing.Size(391, 75)
        Me.Button_WydajWszystko.TabIndex = 104
        Me.Button_WydajWszystko.Text = "Wydaj wszystko"
        Me.Button_WydajWszystko.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_WydajWszystko.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 103
        Me.Label1.Text = "Dokument:"
        '
        'Label_DOKUMENT
        '
        Me.Label_DOKUMENT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_DOKUMENT.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_DOKUMENT.Location = New System.Drawing.Point(71, 28)
        Me.Label_DOKUMENT.Name = "Label_DOKUMENT"
        Me.Label_DOKUMENT.Size = New System.Drawing.Size(912, 25)
        Me.Label_DOKUMENT.TabIndex = 102
        Me.Label_DOKUMENT.Text = "DOK"
        Me.Label_DOKUMENT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VScrollBar2
        '
        Me.VScrollBar2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VScrollBar2.LargeChange = 2
        Me.VScrollBar2.Location = New System.Drawing.Point(943, 58)
        Me.VScrollBar2.Maximum = 1
        Me.VScrollBar2.Name = "VScrollBar2"
        Me.VScrollBar2.Size = New System.Drawing.Size(40, 441)
        Me.VScrollBar2.TabIndex = 101
        '
        'Button_Klawiatura
        '
        Me.Button_Klawiatura.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Klawiatura.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Klawiatura.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_Klawiatura.Location = New System.Drawing.Point(908, 507)
        Me.Button_Klawiatura.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Button_Klawiatura.Name = "Button_Klawiatura"
        Me.Button_Klawiatura.Size = New System.Drawing.Size(75, 75)
        Me.Button_Klawiatura.TabIndex = 98
        Me.Button_Klawiatura.Text = "123"
        Me.Button_Klawiatura.UseVisualStyleBackColor = True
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
        'Button_DOK_Minus
        '
        Me.Button_DOK_Minus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_DOK_Minus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_DOK_Minus.Enabled = False
        Me.Button_DOK_Minus.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_DOK_Minus.Location = New System.Drawing.Point(827, 507)
        Me.Button_DOK_Minus.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Button_DOK_Minus.Name = "Button_DOK_Minus"
        Me.Button_DOK_Minus.Size = New System.Drawing.Size(75, 75)
        Me.Button_DOK_Minus.TabIndex = 94
        Me.Button_DOK_Minus.Text = "-"
        Me.Button_DOK_Minus.UseVisualStyleBackColor = True
        '
        'Button_DOK_Plus
        '
        Me.Button_DOK_Plus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_DOK_Plus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_DOK_Plus.Enabled = False
        Me.Button_DOK_Plus.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_DOK_Plus.Location = New System.Drawing.Point(752, 507)
        Me.Button_DOK_Plus.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Button_DOK_Plus.Name = "Button_DOK_Plus"
        Me.Button_DOK_Plus.Size = New System.Drawing.Size(75, 75)
        Me.Button_DOK_Plus.TabIndex = 93
        Me.Button_DOK_Plus.Text = "+"
        Me.Button_DOK_Plus.UseVisualStyleBackColor = True
        '
        'Label_DOK_kontrahent
        '
        Me.Label_DOK_kontrahent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_DOK_kontrahent.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_DOK_kontrahent.Location = New System.Drawing.Point(71, 3)
        Me.Label_DOK_kontrahent.Name = "Label_DOK_kontrahent"
        Me.Label_DOK_kontrahent.Size = New System.Drawing.Size(912, 25)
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
        Me.DGV_DOK_ELEM.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGV_DOK_ELEM_ID, Me.DGV_DOK_ELEM_TwrID, Me.DGV_DOK_ELEM_Kod, Me.DGV_DOK_ELEM_Nazwa, Me.DGV_DOK_ELEM_Cena, Me.DGV_DOK_ELEM_Ilosc, Me.DGV_DOK_ELEM_IloscWydana, Me.DGV_DOK_ELEM_DoWydania, Me.DGV_DOK_ELEM_Wydajesz})
        Me.DGV_DOK_ELEM.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGV_DOK_ELEM.EnableHeadersVisualStyles = False
        Me.DGV_DOK_ELEM.GridColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV_DOK_ELEM.Location = New System.Drawing.Point(0, 58)
        Me.DGV_DOK_ELEM.Margin = New System.Windows.Forms.Padding(15, 5, 15, 5)
        Me.DGV_DOK_ELEM.MultiSelect = False
        Me.DGV_DOK_ELEM.Name = "DGV_DOK_ELEM"
        Me.DGV_DOK_ELEM.ReadOnly = True
        Me.DGV_DOK_ELEM.RowHeadersVisible = False
        Me.DGV_DOK_ELEM.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DGV_DOK_ELEM.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DGV_DOK_ELEM.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.SandyBrown
        Me.DGV_DOK_ELEM.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DGV_DOK_ELEM.RowTemplate.Height = 18
        Me.DGV_DOK_ELEM.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DGV_DOK_ELEM.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_DOK_ELEM.Size = New System.Drawing.Size(943, 441)
        Me.DGV_DOK_ELEM.TabIndex = 86
        '
        'DGV_DOK_ELEM_ID
        '
        Me.DGV_DOK_ELEM_ID.DataPropertyName = "Tre_TreID"
        Me.DGV_DOK_ELEM_ID.HeaderText = "Column1"
        Me.DGV_DOK_ELEM_ID.Name = "DGV_DOK_ELEM_ID"
        Me.DGV_DOK_ELEM_ID.ReadOnly = True
        Me.DGV_DOK_ELEM_ID.Visible = False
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
        Me.DGV_DOK_ELEM_Kod.Width = 140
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
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_DOK_ELEM_Cena.DefaultCellStyle = DataGridViewCellStyle4
        Me.DGV_DOK_ELEM_Cena.HeaderText = "JM"
        Me.DGV_DOK_ELEM_Cena.Name = "DGV_DOK_ELEM_Cena"
        Me.DGV_DOK_ELEM_Cena.ReadOnly = True
        Me.DGV_DOK_ELEM_Cena.Width = 54
        '
        'DGV_DOK_ELEM_Ilosc
        '
        Me.DGV_DOK_ELEM_Ilosc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGV_DOK_ELEM_Ilosc.DataPropertyName = "TrE_IloscJM"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.NullValue = "0"
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_DOK_ELEM_Ilosc.DefaultCellStyle = DataGridViewCellStyle5
        Me.DGV_DOK_ELEM_Ilosc.HeaderText = "Ilość z WZ"
        Me.DGV_DOK_ELEM_Ilosc.Name = "DGV_DOK_ELEM_Ilosc"
        Me.DGV_DOK_ELEM_Ilosc.ReadOnly = True
        Me.DGV_DOK_ELEM_Ilosc.Width = 76
        '
        'DGV_DOK_ELEM_IloscWydana
        '
        Me.DGV_DOK_ELEM_IloscWydana.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGV_DOK_ELEM_IloscWydana.DataPropertyName = "Wydano"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.NullValue = "0"
        Me.DGV_DOK_ELEM_IloscWydana.DefaultCellStyle = DataGridViewCellStyle6
        Me.DGV_DOK_ELEM_IloscWydana.HeaderText = "Już wydano"
        Me.DGV_DOK_ELEM_IloscWydana.Name = "DGV_DOK_ELEM_IloscWydana"
        Me.DGV_DOK_ELEM_IloscWydana.ReadOnly = True
        Me.DGV_DOK_ELEM_IloscWydana.Width = 106
        '
        'DGV_DOK_ELEM_DoWydania
        '
        Me.DGV_DOK_ELEM_DoWydania.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGV_DOK_ELEM_DoWydania.DataPropertyName = "DoWydania"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.NullValue = "0"
        Me.DGV_DOK_ELEM_DoWydania.DefaultCellStyle = DataGridViewCellStyle7
        Me.DGV_DOK_ELEM_DoWydania.HeaderText = "Do wydania"
        Me.DGV_DOK_ELEM_DoWydania.Name = "DGV_DOK_ELEM_DoWydania"
        Me.DGV_DOK_ELEM_DoWydania.ReadOnly = True
        Me.DGV_DOK_ELEM_DoWydania.Width = 105
        '
        'DGV_DOK_ELEM_Wydajesz
        '
        Me.DGV_DOK_ELEM_Wydajesz.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGV_DOK_ELEM_Wydajesz.DataPropertyName = "Wydajesz"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.NullValue = "0"
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_DOK_ELEM_Wydajesz.DefaultCellStyle = DataGridViewCellStyle8
        Me.DGV_DOK_ELEM_Wydajesz.HeaderText = "Chcesz wydać"
        Me.DGV_DOK_ELEM_Wydajesz.Name = "DGV_DOK_ELEM_Wydajesz"
        Me.DGV_DOK_ELEM_Wydajesz.ReadOnly = True
        Me.DGV_DOK_ELEM_Wydajesz.Width = 122
        '
        'NumericUpDown_DOK_Ilosc
        '
        Me.NumericUpDown_DOK_Ilosc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDown_DOK_Ilosc.BackColor = System.Drawing.Color.White
        Me.NumericUpDown_DOK_Ilosc.DecimalPlaces = 4
        Me.NumericUpDown_DOK_Ilosc.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown_DOK_Ilosc.Location = New System.Drawing.Point(472, 529)
        Me.NumericUpDown_DOK_Ilosc.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDown_DOK_Ilosc.Name = "NumericUpDown_DOK_Ilosc"
        Me.NumericUpDown_DOK_Ilosc.Size = New System.Drawing.Size(298, 38)
        Me.NumericUpDown_DOK_Ilosc.TabIndex = 17
        Me.NumericUpDown_DOK_Ilosc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(478, 512)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(83, 13)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "Ilość wydawana"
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
        'Form_Dokument
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.Controls.Add(Me.Label_Opis_BelkaGorna)
        Me.Controls.Add(Me.Panel_Dokument)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_Dokument"
        Me.Text = "Form_Dokument"
        Me.Controls.SetChildIndex(Me.Panel_Dokument, 0)
        Me.Controls.SetChildIndex(Me.Label_Opis_BelkaGorna, 0)
        Me.Panel_Dokument.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.DGV_DOK_ELEM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_DOK_Ilosc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Dokument As Panel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Label14 As Label
    Friend WithEvents Button_DOK_Minus As Button
    Friend WithEvents Button_DOK_Plus As Button
    Friend WithEvents Label_DOK_kontrahent As Label
    Friend WithEvents DGV_DOK_ELEM As DataGridView
    Friend WithEvents NumericUpDown_DOK_Ilosc As NumericUpDown
    Friend WithEvents Label15 As Label
    Friend WithEvents Button_DOK_Zapisz As Button
    Friend WithEvents Label_Opis_BelkaGorna As Label
    Friend WithEvents Button_Klawiatura As Button
    Friend WithEvents VScrollBar2 As VScrollBar
    Public WithEvents Button_DOK_Cofnij_do_Dokumentu As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label_DOKUMENT As Label
    Friend WithEvents Button_WydajWszystko As Button
    Friend WithEvents DGV_DOK_ELEM_ID As DataGridViewTextBoxColumn
    Friend WithEvents DGV_DOK_ELEM_TwrID As DataGridViewTextBoxColumn
    Friend WithEvents DGV_DOK_ELEM_Kod As DataGridViewTextBoxColumn
    Friend WithEvents DGV_DOK_ELEM_Nazwa As DataGridViewTextBoxColumn
    Friend WithEvents DGV_DOK_ELEM_Cena As DataGridViewTextBoxColumn
    Friend WithEvents DGV_DOK_ELEM_Ilosc As DataGridViewTextBoxColumn
    Friend WithEvents DGV_DOK_ELEM_IloscWydana As DataGridViewTextBoxColumn
    Friend WithEvents DGV_DOK_ELEM_DoWydania As DataGridViewTextBoxColumn
    Friend WithEvents DGV_DOK_ELEM_Wydajesz As DataGridViewTextBoxColumn
End Class
