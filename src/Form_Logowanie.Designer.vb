<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Logowanie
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
    Friend WithEvents Panel_Logowanie As System.Windows.Forms.Panel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Logowanie))
        Me.Panel_Logowanie = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TextBox_Operator = New System.Windows.Forms.TextBox()
        Me.Button_Klawiatura = New System.Windows.Forms.Button()
        Me.Button_Logowanie_Operator_WDol = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox_Logowanie_Operator = New System.Windows.Forms.ComboBox()
        Me.Button_Koniec1 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_Logowanie_haslo = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button_Zaloguj = New System.Windows.Forms.Button()
        Me.Label_Opis_BelkaGorna = New System.Windows.Forms.Label()
        Me.Panel_Logowanie.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_Logowanie
        '
        Me.Panel_Logowanie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Logowanie.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Logowanie.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel_Logowanie.Location = New System.Drawing.Point(12, 41)
        Me.Panel_Logowanie.Name = "Panel_Logowanie"
        Me.Panel_Logowanie.Size = New System.Drawing.Size(992, 668)
        Me.Panel_Logowanie.TabIndex = 18
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 42.74194!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 57.25806!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel2, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Button_Koniec1, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel3, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.PictureBox1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Button_Zaloguj, 1, 2)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(992, 668)
        Me.TableLayoutPanel2.TabIndex = 4
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.TextBox_Operator)
        Me.Panel2.Controls.Add(Me.Button_Klawiatura)
        Me.Panel2.Controls.Add(Me.Button_Logowanie_Operator_WDol)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.ComboBox_Logowanie_Operator)
        Me.Panel2.Location = New System.Drawing.Point(427, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(562, 288)
        Me.Panel2.TabIndex = 6
        '
        'TextBox_Operator
        '
        Me.TextBox_Operator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_Operator.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_Operator.Location = New System.Drawing.Point(35, 83)
        Me.TextBox_Operator.Name = "TextBox_Operator"
        Me.TextBox_Operator.Size = New System.Drawing.Size(432, 31)
        Me.TextBox_Operator.TabIndex = 101
        Me.TextBox_Operator.Visible = False
        '
        'Button_Klawiatura
        '
        Me.Button_Klawiatura.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Klawiatura.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Klawiatura.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_Klawiatura.Location = New System.Drawing.Point(467, 61)
        Me.Button_Klawiatura.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Button_Klawiatura.Name = "Button_Klawiatura"
        Me.Button_Klawiatura.Size = New System.Drawing.Size(75, 75)
        Me.Button_Klawiatura.TabIndex = 99
        Me.Button_Klawiatura.Text = "123"
        Me.Button_Klawiatura.UseVisualStyleBackColor = True
        '
        'Button_Logowanie_Operator_WDol
        '
        Me.Button_Logowanie_Operator_WDol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Logowanie_Operator_WDol.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Logowanie_Operator_WDol.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_Logowanie_Operator_WDol.Image = My.Resources.Resources.W_Dol2
        Me.Button_Logowanie_Operator_WDol.Location = New System.Drawing.Point(392, 61)
        Me.Button_Logowanie_Operator_WDol.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Button_Logowanie_Operator_WDol.Name = "Button_Logowanie_Operator_WDol"
        Me.Button_Logowanie_Operator_WDol.Size = New System.Drawing.Size(75, 75)
        Me.Button_Logowanie_Operator_WDol.TabIndex = 98
        Me.Button_Logowanie_Operator_WDol.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Location = New System.Drawing.Point(32, 142)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(498, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "( Wybierz operatora lub zeskanuj swój identyfikator )"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Operator"
        '
        'ComboBox_Logowanie_Operator
        '
        Me.ComboBox_Logowanie_Operator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_Logowanie_Operator.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox_Logowanie_Operator.FormattingEnabled = True
        Me.ComboBox_Logowanie_Operator.Location = New System.Drawing.Point(35, 83)
        Me.ComboBox_Logowanie_Operator.Name = "ComboBox_Logowanie_Operator"
        Me.ComboBox_Logowanie_Operator.Size = New System.Drawing.Size(375, 33)
        Me.ComboBox_Logowanie_Operator.TabIndex = 0
        '
        'Button_Koniec1
        '
        Me.Button_Koniec1.AccessibleName = "ZAMKNIJ"
        Me.Button_Koniec1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Koniec1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Koniec1.Enabled = False
        Me.Button_Koniec1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_Koniec1.Image = CType(resources.GetObject("Button_Koniec1.Image"), System.Drawing.Image)
        Me.Button_Koniec1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Koniec1.Location = New System.Drawing.Point(3, 591)
        Me.Button_Koniec1.Name = "Button_Koniec1"
        Me.Button_Koniec1.Size = New System.Drawing.Size(418, 74)
        Me.Button_Koniec1.TabIndex = 5
        Me.Button_Koniec1.Text = "Koniec programu"
        Me.Button_Koniec1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Koniec1.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.TextBox_Logowanie_haslo)
        Me.Panel3.Location = New System.Drawing.Point(427, 297)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(562, 288)
        Me.Panel3.TabIndex = 7
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button1.Location = New System.Drawing.Point(467, 60)
        Me.Button1.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 75)
        Me.Button1.TabIndex = 100
        Me.Button1.Text = "123"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Location = New System.Drawing.Point(32, 157)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(498, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "( Wprowadź hasło operatora )"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(30, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 25)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Hasło"
        '
        'TextBox_Logowanie_haslo
        '
        Me.TextBox_Logowanie_haslo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_Logowanie_haslo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_Logowanie_haslo.Location = New System.Drawing.Point(35, 82)
        Me.TextBox_Logowanie_haslo.Name = "TextBox_Logowanie_haslo"
        Me.TextBox_Logowanie_haslo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_Logowanie_haslo.Size = New System.Drawing.Size(432, 31)
        Me.TextBox_Logowanie_haslo.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.connected_data_big
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.TableLayoutPanel2.SetRowSpan(Me.PictureBox1, 2)
        Me.PictureBox1.Size = New System.Drawing.Size(418, 582)
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'Button_Zaloguj
        '
        Me.Button_Zaloguj.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Zaloguj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Zaloguj.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_Zaloguj.Image = CType(resources.GetObject("Button_Zaloguj.Image"), System.Drawing.Image)
        Me.Button_Zaloguj.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Zaloguj.Location = New System.Drawing.Point(427, 591)
        Me.Button_Zaloguj.Name = "Button_Zaloguj"
        Me.Button_Zaloguj.Size = New System.Drawing.Size(562, 74)
        Me.Button_Zaloguj.TabIndex = 4
        Me.Button_Zaloguj.Text = "Zaloguj się"
        Me.Button_Zaloguj.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Zaloguj.UseVisualStyleBackColor = True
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
        'Form_Logowanie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.Controls.Add(Me.Label_Opis_BelkaGorna)
        Me.Controls.Add(Me.Panel_Logowanie)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_Logowanie"
        Me.Text = "Form_Logowanie"
        Me.Controls.SetChildIndex(Me.Panel_Logowanie, 0)
        Me.Controls.SetChildIndex(Me.Label_Opis_BelkaGorna, 0)
        Me.Panel_Logowanie.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Button_Logowanie_Operator_WDol As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBox_Logowanie_Operator As ComboBox
    Friend WithEvents Button_Koniec1 As Button
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox_Logowanie_haslo As TextBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Button_Zaloguj As Button
    Friend WithEvents Label_Opis_BelkaGorna As Label
    Friend WithEvents Button_Klawiatura As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents TextBox_Operator As TextBox
End Class
