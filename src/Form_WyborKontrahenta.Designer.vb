<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_WyborKontrahenta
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
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_WyborKontrahenta))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel_Wybor_Kontrahenta = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel_Lista_Kontrahentow = New System.Windows.Forms.Panel()
        Me.Panel_KNT = New System.Windows.Forms.Panel()
        Me.Button_Klawiatura = New System.Windows.Forms.Button()
        Me.TextBox_KNT_Filtr = New System.Windows.Forms.TextBox()
        Me.Button_KNT_Filtruj = New System.Windows.Forms.Button()
        Me.Button_KNT_Filtruj_Kasuj = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RadioButton_SzukajKNT = New System.Windows.Forms.RadioButton()
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar()
        Me.DGV_KNT = New System.Windows.Forms.DataGridView()
        Me.DGV_KNT_KntID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_KNT_KOD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_KNT_Nazwa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_KNT_NIP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button_KNT_Wybierz = New System.Windows.Forms.Button()
        Me.Button_KNT_Cofnij = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_Filtr_Dodatkowy = New System.Windows.Forms.CheckBox()
        Me.RadioButton_Tylko_WZ = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Tylko_RW = New System.Windows.Forms.RadioButton()
        Me.Panel_WZ = New System.Windows.Forms.Panel()
        Me.Button_WZ_Klawiatura = New System.Windows.Forms.Button()
        Me.TextBox_WZ_Filtr = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button_WZ_Filtruj = New System.Windows.Forms.Button()
        Me.Button_WZ_Filtruj_Kasuj = New System.Windows.Forms.Button()
        Me.RadioButton_SzukajDok = New System.Windows.Forms.RadioButton()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.VScrollBar4 = New System.Windows.Forms.VScrollBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DGV_DOK = New System.Windows.Forms.DataGridView()
        Me.DGV_DOK_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_DOK_NumerPelny = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_DOK_Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.VScrollBar5 = New System.Windows.Forms.VScrollBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DGV_POZ = New System.Windows.Forms.DataGridView()
        Me.DGV_POZ_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_POZ_TWRID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_POZ_Kod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_POZ_pozostalo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label_Opis_BelkaGorna = New System.Windows.Forms.Label()
        Me.Panel_Wybor_Kontrahenta.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel_Lista_Kontrahentow.SuspendLayout()
        Me.Panel_KNT.SuspendLayout()
        CType(Me.DGV_KNT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel_WZ.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DGV_DOK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.DGV_POZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_Form_Opcje
        '
        Me._Form_Opcje.ClientSize = New System.Drawing.Size(0, 0)
        Me._Form_Opcje.Location = New System.Drawing.Point(-32000, -32000)
        Me._Form_Opcje.WindowState = System.Windows.Forms.FormWindowState.Minimized
        '
        'Panel_Wybor_Kontrahenta
        '
        Me.Panel_Wybor_Kontrahenta.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Wybor_Kontrahenta.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Wybor_Kontrahenta.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel_Wybor_Kontrahenta.Location = New System.Drawing.Point(12, 41)
        Me.Panel_Wybor_Kontrahenta.Name = "Panel_Wybor_Kontrahenta"
        Me.Panel_Wybor_Kontrahenta.Size = New System.Drawing.Size(992, 668)
        Me.Panel_Wybor_Kontrahenta.TabIndex = 19
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_Lista_Kontrahentow, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Button_KNT_Wybierz, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Button_KNT_Cofnij, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel1, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(992, 668)
        Me.TableLayoutPanel3.TabIndex = 4
        '
        'Panel_Lista_Kontrahentow
        '
        Me.Panel_Lista_Kontrahentow.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Lista_Kontrahentow.Controls.Add(Me.Panel_KNT)
        Me.Panel_Lista_Kontrahentow.Controls.Add(Me.RadioButton_SzukajKNT)
        Me.Panel_Lista_Kontrahentow.Controls.Add(Me.VScrollBar1)
        Me.Panel_Lista_Kontrahentow.Controls.Add(Me.DGV_KNT)
        Me.Panel_Lista_Kontrahentow.Controls.Add(Me.Label5)
        Me.Panel_Lista_Kontrahentow.Location = New System.Drawing.Point(3, 3)
        Me.Panel_Lista_Kontrahentow.Name = "Panel_Lista_Kontrahentow"
        Me.Panel_Lista_Kontrahentow.Size = New System.Drawing.Size(490, 582)
        Me.Panel_Lista_Kontrahentow.TabIndex = 6
        '
        'Panel_KNT
        '
        Me.Panel_KNT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_KNT.Controls.Add(Me.Button_Klawiatura)
        Me.Panel_KNT.Controls.Add(Me.TextBox_KNT_Filtr)
        Me.Panel_KNT.Controls.Add(Me.Button_KNT_Filtruj)
        Me.Panel_KNT.Controls.Add(Me.Button_KNT_Filtruj_Kasuj)
        Me.Panel_KNT.Controls.Add(Me.Label6)
        Me.Panel_KNT.Location = New System.Drawing.Point(3, 499)
        Me.Panel_KNT.Name = "Panel_KNT"
        Me.Panel_KNT.Size = New System.Drawing.Size(484, 80)
        Me.Panel_KNT.TabIndex = 106
        '
        'Button_Klawiatura
        '
        Me.Button_Klawiatura.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Klawiatura.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Klawiatura.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_Klawiatura.Location = New System.Drawing.Point(406, 5)
        Me.Button_Klawiatura.Name = "Button_Klawiatura"
        Me.Button_Klawiatura.Size = New System.Drawing.Size(75, 75)
        Me.Button_Klawiatura.TabIndex = 100
        Me.Button_Klawiatura.Text = "123" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ABC"
        Me.Button_Klawiatura.UseVisualStyleBackColor = True
        '
        'TextBox_KNT_Filtr
        '
        Me.TextBox_KNT_Filtr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_KNT_Filtr.BackColor = System.Drawing.Color.White
        Me.TextBox_KNT_Filtr.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_KNT_Filtr.Location = New System.Drawing.Point(10, 27)
        Me.TextBox_KNT_Filtr.Name = "TextBox_KNT_Filtr"
        Me.TextBox_KNT_Filtr.Size = New System.Drawing.Size(215, 38)
        Me.TextBox_KNT_Filtr.TabIndex = 2
        '
        'Button_KNT_Filtruj
        '
        Me.Button_KNT_Filtruj.AccessibleName = "Filtruj"
        Me.Button_KNT_Filtruj.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_KNT_Filtruj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_KNT_Filtruj.Enabled = False
        Me.Button_KNT_Filtruj.Image = Global.JK_Magazyn5.My.Resources.Resources.FILTRUJ
        Me.Button_KNT_Filtruj.Location = New System.Drawing.Point(244, 5)
        Me.Button_KNT_Filtruj.Name = "Button_KNT_Filtruj"
        Me.Button_KNT_Filtruj.Size = New System.Drawing.Size(75, 75)
        Me.Button_KNT_Filtruj.TabIndex = 3
        Me.Button_KNT_Filtruj.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button_KNT_Filtruj.UseVisualStyleBackColor = True
        '
        'Button_KNT_Filtruj_Kasuj
        '
        Me.Button_KNT_Filtruj_Kasuj.AccessibleName = "Filtruj_Kasuj"
        Me.Button_KNT_Filtruj_Kasuj.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_KNT_Filtruj_Kasuj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_KNT_Filtruj_Kasuj.Enabled = False
        Me.Button_KNT_Filtruj_Kasuj.Image = Global.JK_Magazyn5.My.Resources.Resources.FILTR_SKASUJ
        Me.Button_KNT_Filtruj_Kasuj.Location = New System.Drawing.Point(325, 5)
        Me.Button_KNT_Filtruj_Kasuj.Name = "Button_KNT_Filtruj_Kasuj"
        Me.Button_KNT_Filtruj_Kasuj.Size = New System.Drawing.Size(75, 75)
        Me.Button_KNT_Filtruj_Kasuj.TabIndex = 4
        Me.Button_KNT_Filtruj_Kasuj.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button_KNT_Filtruj_Kasuj.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(197, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Filtruj kontrahentów (kod, nazwa lub nip)"
        '
        'RadioButton_SzukajKNT
        '
        Me.RadioButton_SzukajKNT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioButton_SzukajKNT.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_SzukajKNT.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton_SzukajKNT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton_SzukajKNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RadioButton_SzukajKNT.Location = New System.Drawing.Point(239, 3)
        Me.RadioButton_SzukajKNT.Name = "RadioButton_SzukajKNT"
        Me.RadioButton_SzukajKNT.Size = New System.Drawing.Size(248, 42)
        Me.RadioButton_SzukajKNT.TabIndex = 105
        Me.RadioButton_SzukajKNT.Text = "Szukaj wg kontrahentów"
        Me.RadioButton_SzukajKNT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_SzukajKNT.UseVisualStyleBackColor = True
        '
        'VScrollBar1
        '
        Me.VScrollBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VScrollBar1.LargeChange = 2
        Me.VScrollBar1.Location = New System.Drawing.Point(447, 48)
        Me.VScrollBar1.Maximum = 1
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(40, 448)
        Me.VScrollBar1.TabIndex = 104
        '
        'DGV_KNT
        '
        Me.DGV_KNT.AccessibleName = ""
        Me.DGV_KNT.AllowUserToAddRows = False
        Me.DGV_KNT.AllowUserToDeleteRows = False
        Me.DGV_KNT.AllowUserToResizeColumns = False
        Me.DGV_KNT.AllowUserToResizeRows = False
        Me.DGV_KNT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_KNT.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.DGV_KNT.BackgroundColor = System.Drawing.Color.White
        Me.DGV_KNT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DGV_KNT.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_KNT.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV_KNT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_KNT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGV_KNT_KntID, Me.DGV_KNT_KOD, Me.DGV_KNT_Nazwa, Me.DGV_KNT_NIP})
        Me.DGV_KNT.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGV_KNT.EnableHeadersVisualStyles = False
        Me.DGV_KNT.GridColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV_KNT.Location = New System.Drawing.Point(16, 48)
        Me.DGV_KNT.Margin = New System.Windows.Forms.Padding(15, 5, 15, 5)
        Me.DGV_KNT.MultiSelect = False
        Me.DGV_KNT.Name = "DGV_KNT"
        Me.DGV_KNT.ReadOnly = True
        Me.DGV_KNT.RowHeadersVisible = False
        Me.DGV_KNT.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DGV_KNT.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.DGV_KNT.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.SandyBrown
        Me.DGV_KNT.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DGV_KNT.RowTemplate.Height = 18
        Me.DGV_KNT.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DGV_KNT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_KNT.Size = New System.Drawing.Size(429, 448)
        Me.DGV_KNT.TabIndex = 87
        '
        'DGV_KNT_KntID
        '
        Me.DGV_KNT_KntID.DataPropertyName = "Knt_KntId"
        Me.DGV_KNT_KntID.HeaderText = "KNTID"
        Me.DGV_KNT_KntID.Name = "DGV_KNT_KntID"
        Me.DGV_KNT_KntID.ReadOnly = True
        Me.DGV_KNT_KntID.Visible = False
        '
        'DGV_KNT_KOD
        '
        Me.DGV_KNT_KOD.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGV_KNT_KOD.DataPropertyName = "Knt_Kod"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_KNT_KOD.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGV_KNT_KOD.FillWeight = 80.0!
        Me.DGV_KNT_KOD.HeaderText = "Kod kontrahenta"
        Me.DGV_KNT_KOD.Name = "DGV_KNT_KOD"
        Me.DGV_KNT_KOD.ReadOnly = True
        Me.DGV_KNT_KOD.Width = 138
        '
        'DGV_KNT_Nazwa
        '
        Me.DGV_KNT_Nazwa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DGV_KNT_Nazwa.DataPropertyName = "Knt_Nazwa1"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_KNT_Nazwa.DefaultCellStyle = DataGridViewCellStyle3
        Me.DGV_KNT_Nazwa.HeaderText = "Nazwa"
        Me.DGV_KNT_Nazwa.Name = "DGV_KNT_Nazwa"
        Me.DGV_KNT_Nazwa.ReadOnly = True
        '
        'DGV_KNT_NIP
        '
        Me.DGV_KNT_NIP.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGV_KNT_NIP.DataPropertyName = "Knt_Nip"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_KNT_NIP.DefaultCellStyle = DataGridViewCellStyle4
        Me.DGV_KNT_NIP.HeaderText = "NIP"
        Me.DGV_KNT_NIP.Name = "DGV_KNT_NIP"
        Me.DGV_KNT_NIP.ReadOnly = True
        Me.DGV_KNT_NIP.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Lista kontrahentów"
        '
        'Button_KNT_Wybierz
        '
        Me.Button_KNT_Wybierz.AccessibleName = "OK"
        Me.Button_KNT_Wybierz.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_KNT_Wybierz.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_KNT_Wybierz.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_KNT_Wybierz.Image = CType(resources.GetObject("Button_KNT_Wybierz.Image"), System.Drawing.Image)
        Me.Button_KNT_Wybierz.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_KNT_Wybierz.Location = New System.Drawing.Point(499, 591)
        Me.Button_KNT_Wybierz.Name = "Button_KNT_Wybierz"
        Me.Button_KNT_Wybierz.Size = New System.Drawing.Size(490, 74)
        Me.Button_KNT_Wybierz.TabIndex = 4
        Me.Button_KNT_Wybierz.Text = "Wybierz"
        Me.Button_KNT_Wybierz.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_KNT_Wybierz.UseVisualStyleBackColor = True
        '
        'Button_KNT_Cofnij
        '
        Me.Button_KNT_Cofnij.AccessibleName = "Cofnij"
        Me.Button_KNT_Cofnij.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_KNT_Cofnij.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_KNT_Cofnij.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_KNT_Cofnij.Image = Global.JK_Magazyn5.My.Resources.Resources.COFNIJ
        Me.Button_KNT_Cofnij.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_KNT_Cofnij.Location = New System.Drawing.Point(3, 591)
        Me.Button_KNT_Cofnij.Name = "Button_KNT_Cofnij"
        Me.Button_KNT_Cofnij.Size = New System.Drawing.Size(490, 74)
        Me.Button_KNT_Cofnij.TabIndex = 5
        Me.Button_KNT_Cofnij.Text = "Zmiana operatora / wylogowanie"
        Me.Button_KNT_Cofnij.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_KNT_Cofnij.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Panel_WZ)
        Me.Panel1.Controls.Add(Me.RadioButton_SzukajDok)
        Me.Panel1.Controls.Add(Me.SplitContainer2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(499, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(490, 582)
        Me.Panel1.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CheckBox_Filtr_Dodatkowy)
        Me.GroupBox1.Controls.Add(Me.RadioButton_Tylko_WZ)
        Me.GroupBox1.Controls.Add(Me.RadioButton_Tylko_RW)
        Me.GroupBox1.Location = New System.Drawing.Point(254, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(230, 42)
        Me.GroupBox1.TabIndex = 113
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pokaż tylko"
        '
        'CheckBox_Filtr_Dodatkowy
        '
        Me.CheckBox_Filtr_Dodatkowy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox_Filtr_Dodatkowy.AutoSize = True
        Me.CheckBox_Filtr_Dodatkowy.Location = New System.Drawing.Point(167, 10)
        Me.CheckBox_Filtr_Dodatkowy.Name = "CheckBox_Filtr_Dodatkowy"
        Me.CheckBox_Filtr_Dodatkowy.Size = New System.Drawing.Size(57, 30)
        Me.CheckBox_Filtr_Dodatkowy.TabIndex = 114
        Me.CheckBox_Filtr_Dodatkowy.Text = "Poprz." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "okresy"
        Me.CheckBox_Filtr_Dodatkowy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox_Filtr_Dodatkowy.UseVisualStyleBackColor = True
        '
        'RadioButton_Tylko_WZ
        '
        Me.RadioButton_Tylko_WZ.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Tylko_WZ.Checked = True
        Me.RadioButton_Tylko_WZ.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RadioButton_Tylko_WZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton_Tylko_WZ.Location = New System.Drawing.Point(6, 15)
        Me.RadioButton_Tylko_WZ.Name = "RadioButton_Tylko_WZ"
        Me.RadioButton_Tylko_WZ.Size = New System.Drawing.Size(66, 24)
        Me.RadioButton_Tylko_WZ.TabIndex = 111
        Me.RadioButton_Tylko_WZ.TabStop = True
        Me.RadioButton_Tylko_WZ.Text = "WZ"
        Me.RadioButton_Tylko_WZ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Tylko_WZ.UseVisualStyleBackColor = True
        '
        'RadioButton_Tylko_RW
        '
        Me.RadioButton_Tylko_RW.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Tylko_RW.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RadioButton_Tylko_RW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton_Tylko_RW.Location = New System.Drawing.Point(78, 15)
        Me.RadioButton_Tylko_RW.Name = "RadioButton_Tylko_RW"
        Me.RadioButton_Tylko_RW.Size = New System.Drawing.Size(66, 24)
        Me.RadioButton_Tylko_RW.TabIndex = 112
        Me.RadioButton_Tylko_RW.Text = "RW"
        Me.RadioButton_Tylko_RW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Tylko_RW.UseVisualStyleBackColor = True
        '
        'Panel_WZ
        '
        Me.Panel_WZ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_WZ.Controls.Add(Me.Button_WZ_Klawiatura)
        Me.Panel_WZ.Controls.Add(Me.TextBox_WZ_Filtr)
        Me.Panel_WZ.Controls.Add(Me.Label1)
        Me.Panel_WZ.Controls.Add(Me.Button_WZ_Filtruj)
        Me.Panel_WZ.Controls.Add(Me.Button_WZ_Filtruj_Kasuj)
        Me.Panel_WZ.Location = New System.Drawing.Point(3, 499)
        Me.Panel_WZ.Name = "Panel_WZ"
        Me.Panel_WZ.Size = New System.Drawing.Size(484, 83)
        Me.Panel_WZ.TabIndex = 110
        '
        'Button_WZ_Klawiatura
        '
        Me.Button_WZ_Klawiatura.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_WZ_Klawiatura.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_WZ_Klawiatura.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_WZ_Klawiatura.Location = New System.Drawing.Point(406, 5)
        Me.Button_WZ_Klawiatura.Name = "Button_WZ_Klawiatura"
        Me.Button_WZ_Klawiatura.Size = New System.Drawing.Size(75, 75)
        Me.Button_WZ_Klawiatura.TabIndex = 108
        Me.Button_WZ_Klawiatura.Text = "123" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ABC"
        Me.Button_WZ_Klawiatura.UseVisualStyleBackColor = True
        '
        'TextBox_WZ_Filtr
        '
        Me.TextBox_WZ_Filtr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_WZ_Filtr.BackColor = System.Drawing.Color.White
        Me.TextBox_WZ_Filtr.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_WZ_Filtr.Location = New System.Drawing.Point(10, 27)
        Me.TextBox_WZ_Filtr.Name = "TextBox_WZ_Filtr"
        Me.TextBox_WZ_Filtr.Size = New System.Drawing.Size(215, 38)
        Me.TextBox_WZ_Filtr.TabIndex = 104
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 107
        Me.Label1.Text = "Filtruj dokumenty"
        '
        'Button_WZ_Filtruj
        '
        Me.Button_WZ_Filtruj.AccessibleName = "Filtruj"
        Me.Button_WZ_Filtruj.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_WZ_Filtruj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_WZ_Filtruj.Enabled = False
        Me.Button_WZ_Filtruj.Image = Global.JK_Magazyn5.My.Resources.Resources.FILTRUJ
        Me.Button_WZ_Filtruj.Location = New System.Drawing.Point(244, 5)
        Me.Button_WZ_Filtruj.Name = "Button_WZ_Filtruj"
        Me.Button_WZ_Filtruj.Size = New System.Drawing.Size(75, 75)
        Me.Button_WZ_Filtruj.TabIndex = 105
        Me.Button_WZ_Filtruj.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button_WZ_Filtruj.UseVisualStyleBackColor = True
        '
        'Button_WZ_Filtruj_Kasuj
        '
        Me.Button_WZ_Filtruj_Kasuj.AccessibleName = "Filtruj_Kasuj"
        Me.Button_WZ_Filtruj_Kasuj.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_WZ_Filtruj_Kasuj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_WZ_Filtruj_Kasuj.Enabled = False
        Me.Button_WZ_Filtruj_Kasuj.Image = Global.JK_Magazyn5.My.Resources.Resources.FILTR_SKASUJ
        Me.Button_WZ_Filtruj_Kasuj.Location = New System.Drawing.Point(325, 5)
        Me.Button_WZ_Filtruj_Kasuj.Name = "Button_WZ_Filtruj_Kasuj"
        Me.Button_WZ_Filtruj_Kasuj.Size = New System.Drawing.Size(75, 75)
        Me.Button_WZ_Filtruj_Kasuj.TabIndex = 106
        Me.Button_WZ_Filtruj_Kasuj.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button_WZ_Filtruj_Kasuj.UseVisualStyleBackColor = True
        '
        'RadioButton_SzukajDok
        '
        Me.RadioButton_SzukajDok.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_SzukajDok.Checked = True
        Me.RadioButton_SzukajDok.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton_SzukajDok.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RadioButton_SzukajDok.Location = New System.Drawing.Point(0, 3)
        Me.RadioButton_SzukajDok.Name = "RadioButton_SzukajDok"
        Me.RadioButton_SzukajDok.Size = New System.Drawing.Size(248, 42)
        Me.RadioButton_SzukajDok.TabIndex = 109
        Me.RadioButton_SzukajDok.TabStop = True
        Me.RadioButton_SzukajDok.Text = "Szukaj wg dokumentów"
        Me.RadioButton_SzukajDok.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_SzukajDok.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 48)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel3)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel4)
        Me.SplitContainer2.Size = New System.Drawing.Size(484, 448)
        Me.SplitContainer2.SplitterDistance = 261
        Me.SplitContainer2.TabIndex = 103
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.VScrollBar4)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.DGV_DOK)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(484, 261)
        Me.Panel3.TabIndex = 1
        '
        'VScrollBar4
        '
        Me.VScrollBar4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VScrollBar4.LargeChange = 2
        Me.VScrollBar4.Location = New System.Drawing.Point(444, 16)
        Me.VScrollBar4.Maximum = 1
        Me.VScrollBar4.Name = "VScrollBar4"
        Me.VScrollBar4.Size = New System.Drawing.Size(40, 240)
        Me.VScrollBar4.TabIndex = 103
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 13)
        Me.Label3.TabIndex = 101
        Me.Label3.Text = "Lista dokumentów"
        '
        'DGV_DOK
        '
        Me.DGV_DOK.AccessibleName = ""
        Me.DGV_DOK.AllowUserToAddRows = False
        Me.DGV_DOK.AllowUserToDeleteRows = False
        Me.DGV_DOK.AllowUserToResizeColumns = False
        Me.DGV_DOK.AllowUserToResizeRows = False
        Me.DGV_DOK.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_DOK.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.DGV_DOK.BackgroundColor = System.Drawing.Color.White
        Me.DGV_DOK.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DGV_DOK.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_DOK.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DGV_DOK.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_DOK.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGV_DOK_ID, Me.DGV_DOK_NumerPelny, Me.DGV_DOK_Data})
        Me.DGV_DOK.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGV_DOK.EnableHeadersVisualStyles = False
        Me.DGV_DOK.GridColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV_DOK.Location = New System.Drawing.Point(0, 16)
        Me.DGV_DOK.Margin = New System.Windows.Forms.Padding(15, 5, 15, 5)
        Me.DGV_DOK.MultiSelect = False
        Me.DGV_DOK.Name = "DGV_DOK"
        Me.DGV_DOK.ReadOnly = True
        Me.DGV_DOK.RowHeadersVisible = False
        Me.DGV_DOK.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DGV_DOK.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.DGV_DOK.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.SandyBrown
        Me.DGV_DOK.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DGV_DOK.RowTemplate.Height = 14
        Me.DGV_DOK.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DGV_DOK.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_DOK.Size = New System.Drawing.Size(443, 240)
        Me.DGV_DOK.TabIndex = 100
        '
        'DGV_DOK_ID
        '
        Me.DGV_DOK_ID.DataPropertyName = "TrN_TrNID"
        Me.DGV_DOK_ID.HeaderText = "TrnId"
        Me.DGV_DOK_ID.Name = "DGV_DOK_ID"
        Me.DGV_DOK_ID.ReadOnly = True
        Me.DGV_DOK_ID.Visible = False
        '
        'DGV_DOK_NumerPelny
        '
        Me.DGV_DOK_NumerPelny.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DGV_DOK_NumerPelny.DataPropertyName = "TrN_NumerPelny"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_DOK_NumerPelny.DefaultCellStyle = DataGridViewCellStyle6
        Me.DGV_DOK_NumerPelny.HeaderText = "Nr dokumentu"
        Me.DGV_DOK_NumerPelny.Name = "DGV_DOK_NumerPelny"
        Me.DGV_DOK_NumerPelny.ReadOnly = True
        '
        'DGV_DOK_Data
        '
        Me.DGV_DOK_Data.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGV_DOK_Data.DataPropertyName = "TrN_DataDok"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "d"
        DataGridViewCellStyle7.NullValue = Nothing
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_DOK_Data.DefaultCellStyle = DataGridViewCellStyle7
        Me.DGV_DOK_Data.HeaderText = "Data"
        Me.DGV_DOK_Data.Name = "DGV_DOK_Data"
        Me.DGV_DOK_Data.ReadOnly = True
        Me.DGV_DOK_Data.Width = 68
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.VScrollBar5)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.DGV_POZ)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(484, 183)
        Me.Panel4.TabIndex = 0
        '
        'VScrollBar5
        '
        Me.VScrollBar5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VScrollBar5.LargeChange = 2
        Me.VScrollBar5.Location = New System.Drawing.Point(444, 23)
        Me.VScrollBar5.Maximum = 1
        Me.VScrollBar5.Name = "VScrollBar5"
        Me.VScrollBar5.Size = New System.Drawing.Size(40, 160)
        Me.VScrollBar5.TabIndex = 103
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Pozycje dokumentu"
        '
        'DGV_POZ
        '
        Me.DGV_POZ.AccessibleName = ""
        Me.DGV_POZ.AllowUserToAddRows = False
        Me.DGV_POZ.AllowUserToDeleteRows = False
        Me.DGV_POZ.AllowUserToResizeColumns = False
        Me.DGV_POZ.AllowUserToResizeRows = False
        Me.DGV_POZ.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_POZ.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.DGV_POZ.BackgroundColor = System.Drawing.Color.White
        Me.DGV_POZ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DGV_POZ.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DGV_POZ.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_POZ.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGV_POZ_ID, Me.DGV_POZ_TWRID, Me.DGV_POZ_Kod, Me.DataGridViewTextBoxColumn12, Me.DGV_POZ_pozostalo})
        Me.DGV_POZ.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGV_POZ.EnableHeadersVisualStyles = False
        Me.DGV_POZ.GridColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV_POZ.Location = New System.Drawing.Point(0, 23)
        Me.DGV_POZ.Margin = New System.Windows.Forms.Padding(15, 5, 15, 5)
        Me.DGV_POZ.MultiSelect = False
        Me.DGV_POZ.Name = "DGV_POZ"
        Me.DGV_POZ.ReadOnly = True
        Me.DGV_POZ.RowHeadersVisible = False
        Me.DGV_POZ.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DGV_POZ.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DGV_POZ.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.SandyBrown
        Me.DGV_POZ.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DGV_POZ.RowTemplate.Height = 14
        Me.DGV_POZ.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DGV_POZ.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_POZ.Size = New System.Drawing.Size(443, 160)
        Me.DGV_POZ.TabIndex = 87
        '
        'DGV_POZ_ID
        '
        Me.DGV_POZ_ID.DataPropertyName = "tre_treid"
        Me.DGV_POZ_ID.HeaderText = "tre_treid"
        Me.DGV_POZ_ID.Name = "DGV_POZ_ID"
        Me.DGV_POZ_ID.ReadOnly = True
        Me.DGV_POZ_ID.Visible = False
        '
        'DGV_POZ_TWRID
        '
        Me.DGV_POZ_TWRID.DataPropertyName = "tre_TwrID"
        Me.DGV_POZ_TWRID.HeaderText = "TwrID"
        Me.DGV_POZ_TWRID.Name = "DGV_POZ_TWRID"
        Me.DGV_POZ_TWRID.ReadOnly = True
        Me.DGV_POZ_TWRID.Visible = False
        '
        'DGV_POZ_Kod
        '
        Me.DGV_POZ_Kod.DataPropertyName = "TrE_TwrKod"
        Me.DGV_POZ_Kod.HeaderText = "Kod"
        Me.DGV_POZ_Kod.Name = "DGV_POZ_Kod"
        Me.DGV_POZ_Kod.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "TrE_TwrNazwa"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn12.HeaderText = "Nazwa"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DGV_POZ_pozostalo
        '
        Me.DGV_POZ_pozostalo.DataPropertyName = "pozostalo"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N0"
        DataGridViewCellStyle9.NullValue = Nothing
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_POZ_pozostalo.DefaultCellStyle = DataGridViewCellStyle9
        Me.DGV_POZ_pozostalo.HeaderText = "Do wydania"
        Me.DGV_POZ_pozostalo.Name = "DGV_POZ_pozostalo"
        Me.DGV_POZ_pozostalo.ReadOnly = True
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
        Me.Label_Opis_BelkaGorna.TabIndex = 21
        Me.Label_Opis_BelkaGorna.Text = "Logowanie do systemu"
        Me.Label_Opis_BelkaGorna.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form_WyborKontrahenta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label_Opis_BelkaGorna)
        Me.Controls.Add(Me.Panel_Wybor_Kontrahenta)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_WyborKontrahenta"
        Me.Text = "Form_WyborKontrahenta"
        Me.Controls.SetChildIndex(Me.Panel_Wybor_Kontrahenta, 0)
        Me.Controls.SetChildIndex(Me.Label_Opis_BelkaGorna, 0)
        Me.Panel_Wybor_Kontrahenta.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.Panel_Lista_Kontrahentow.ResumeLayout(False)
        Me.Panel_Lista_Kontrahentow.PerformLayout()
        Me.Panel_KNT.ResumeLayout(False)
        Me.Panel_KNT.PerformLayout()
        CType(Me.DGV_KNT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel_WZ.ResumeLayout(False)
        Me.Panel_WZ.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.DGV_DOK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.DGV_POZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Wybor_Kontrahenta As Panel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents Panel_Lista_Kontrahentow As Panel
    Friend WithEvents DGV_KNT As DataGridView
    Friend WithEvents Label6 As Label
    Friend WithEvents Button_KNT_Filtruj_Kasuj As Button
    Friend WithEvents Button_KNT_Filtruj As Button
    Friend WithEvents TextBox_KNT_Filtr As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label_Opis_BelkaGorna As Label
    Friend WithEvents Button_Klawiatura As Button
    Friend WithEvents VScrollBar1 As VScrollBar
    Public WithEvents Button_KNT_Wybierz As Button
    Public WithEvents Button_KNT_Cofnij As Button
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents Panel3 As Panel
    Friend WithEvents VScrollBar4 As VScrollBar
    Friend WithEvents Label3 As Label
    Friend WithEvents DGV_DOK As DataGridView
    Friend WithEvents Panel4 As Panel
    Friend WithEvents VScrollBar5 As VScrollBar
    Friend WithEvents Label4 As Label
    Friend WithEvents DGV_POZ As DataGridView
    Friend WithEvents Panel1 As Panel
    Friend WithEvents DGV_KNT_KntID As DataGridViewTextBoxColumn
    Friend WithEvents DGV_KNT_KOD As DataGridViewTextBoxColumn
    Friend WithEvents DGV_KNT_Nazwa As DataGridViewTextBoxColumn
    Friend WithEvents DGV_KNT_NIP As DataGridViewTextBoxColumn
    Friend WithEvents DGV_DOK_ID As DataGridViewTextBoxColumn
    Friend WithEvents DGV_DOK_NumerPelny As DataGridViewTextBoxColumn
    Friend WithEvents DGV_DOK_Data As DataGridViewTextBoxColumn
    Friend WithEvents DGV_POZ_ID As DataGridViewTextBoxColumn
    Friend WithEvents DGV_POZ_TWRID As DataGridViewTextBoxColumn
    Friend WithEvents DGV_POZ_Kod As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents DGV_POZ_pozostalo As DataGridViewTextBoxColumn
    Friend WithEvents Button_WZ_Klawiatura As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Button_WZ_Filtruj_Kasuj As Button
    Friend WithEvents Button_WZ_Filtruj As Button
    Friend WithEvents TextBox_WZ_Filtr As TextBox
    Friend WithEvents RadioButton_SzukajKNT As RadioButton
    Friend WithEvents RadioButton_SzukajDok As RadioButton
    Friend WithEvents Panel_KNT As Panel
    Friend WithEvents Panel_WZ As Panel
    Friend WithEvents RadioButton_Tylko_RW As RadioButton
    Friend WithEvents RadioButton_Tylko_WZ As RadioButton
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents CheckBox_Filtr_Dodatkowy As CheckBox
End Class
