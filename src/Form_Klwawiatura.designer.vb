<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form_Klwawiatura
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Klwawiatura))
        Me.Button_1 = New System.Windows.Forms.Button()
        Me.Button_2 = New System.Windows.Forms.Button()
        Me.Button_3 = New System.Windows.Forms.Button()
        Me.Button_4 = New System.Windows.Forms.Button()
        Me.Button_5 = New System.Windows.Forms.Button()
        Me.Button_6 = New System.Windows.Forms.Button()
        Me.Button_7 = New System.Windows.Forms.Button()
        Me.Button_8 = New System.Windows.Forms.Button()
        Me.Button_9 = New System.Windows.Forms.Button()
        Me.Button_C = New System.Windows.Forms.Button()
        Me.Button_P = New System.Windows.Forms.Button()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button_0 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        '_Form_Opcje
        '
        Me._Form_Opcje.Location = New System.Drawing.Point(44, 44)
        '
        'Button_1
        '
        Me.Button_1.BackgroundImage = CType(resources.GetObject("Button_1.BackgroundImage"), System.Drawing.Image)
        Me.Button_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_1.Location = New System.Drawing.Point(17, 50)
        Me.Button_1.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Button_1.Name = "Button_1"
        Me.Button_1.Size = New System.Drawing.Size(65, 65)
        Me.Button_1.TabIndex = 99
        Me.Button_1.Text = "1"
        Me.Button_1.UseVisualStyleBackColor = True
        '
        'Button_2
        '
        Me.Button_2.BackgroundImage = CType(resources.GetObject("Button_2.BackgroundImage"), System.Drawing.Image)
        Me.Button_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_2.Location = New System.Drawing.Point(85, 50)
        Me.Button_2.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Button_2.Name = "Button_2"
        Me.Button_2.Size = New System.Drawing.Size(65, 65)
        Me.Button_2.TabIndex = 100
        Me.Button_2.Text = "2"
        Me.Button_2.UseVisualStyleBackColor = True
        '
        'Button_3
        '
        Me.Button_3.BackgroundImage = CType(resources.GetObject("Button_3.BackgroundImage"), System.Drawing.Image)
        Me.Button_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_3.Location = New System.Drawing.Point(153, 50)
        Me.Button_3.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Button_3.Name = "Button_3"
        Me.Button_3.Size = New System.Drawing.Size(65, 65)
        Me.Button_3.TabIndex = 101
        Me.Button_3.Text = "3"
        Me.Button_3.UseVisualStyleBackColor = True
        '
        'Button_4
        '
        Me.Button_4.BackgroundImage = CType(resources.GetObject("Button_4.BackgroundImage"), System.Drawing.Image)
        Me.Button_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_4.Location = New System.Drawing.Point(17, 121)
        Me.Button_4.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Button_4.Name = "Button_4"
        Me.Button_4.Size = New System.Drawing.Size(65, 65)
        Me.Button_4.TabIndex = 102
        Me.Button_4.Text = "4"
        Me.Button_4.UseVisualStyleBackColor = True
        '
        'Button_5
        '
        Me.Button_5.BackgroundImage = CType(resources.GetObject("Button_5.BackgroundImage"), System.Drawing.Image)
        Me.Button_5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_5.Location = New System.Drawing.Point(85, 121)
        Me.Button_5.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Button_5.Name = "Button_5"
        Me.Button_5.Size = New System.Drawing.Size(65, 65)
        Me.Button_5.TabIndex = 103
        Me.Button_5.Text = "5"
        Me.Button_5.UseVisualStyleBackColor = True
        '
        'Button_6
        '
        Me.Button_6.BackgroundImage = CType(resources.GetObject("Button_6.BackgroundImage"), System.Drawing.Image)
        Me.Button_6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_6.Location = New System.Drawing.Point(153, 121)
        Me.Button_6.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Button_6.Name = "Button_6"
        Me.Button_6.Size = New System.Drawing.Size(65, 65)
        Me.Button_6.TabIndex = 104
        Me.Button_6.Text = "6"
        Me.Button_6.UseVisualStyleBackColor = True
        '
        'Button_7
        '
        Me.Button_7.BackgroundImage = CType(resources.GetObject("Button_7.BackgroundImage"), System.Drawing.Image)
        Me.Button_7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_7.Location = New System.Drawing.Point(17, 192)
        Me.Button_7.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Button_7.Name = "Button_7"
        Me.Button_7.Size = New System.Drawing.Size(65, 65)
        Me.Button_7.TabIndex = 105
        Me.Button_7.Text = "7"
        Me.Button_7.UseVisualStyleBackColor = True
        '
        'Button_8
        '
        Me.Button_8.BackgroundImage = CType(resources.GetObject("Button_8.BackgroundImage"), System.Drawing.Image)
        Me.Button_8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_8.Location = New System.Drawing.Point(85, 192)
        Me.Button_8.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Button_8.Name = "Button_8"
        Me.Button_8.Size = New System.Drawing.Size(65, 65)
        Me.Button_8.TabIndex = 106
        Me.Button_8.Text = "8"
        Me.Button_8.UseVisualStyleBackColor = True
        '
        'Button_9
        '
        Me.Button_9.BackgroundImage = CType(resources.GetObject("Button_9.BackgroundImage"), System.Drawing.Image)
        Me.Button_9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_9.Location = New System.Drawing.Point(153, 192)
        Me.Button_9.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Button_9.Name = "Button_9"
        Me.Button_9.Size = New System.Drawing.Size(65, 65)
        Me.Button_9.TabIndex = 107
        Me.Button_9.Text = "9"
        Me.Button_9.UseVisualStyleBackColor = True
        '
        'Button_C
        '
        Me.Button_C.BackgroundImage = CType(resources.GetObject("Button_C.BackgroundImage"), System.Drawing.Image)
        Me.Button_C.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_C.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_C.Location = New System.Drawing.Point(17, 263)
        Me.Button_C.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Button_C.Name = "Button_C"
        Me.Button_C.Size = New System.Drawing.Size(65, 65)
        Me.Button_C.TabIndex = 108
        Me.Button_C.Text = "C"
        Me.Button_C.UseVisualStyleBackColor = True
        '
        'Button_P
        '
        Me.Button_P.BackgroundImage = CType(resources.GetObject("Button_P.BackgroundImage"), System.Drawing.Image)
        Me.Button_P.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_P.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_P.Location = New System.Drawing.Point(153, 263)
        Me.Button_P.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Button_P.Name = "Button_P"
        Me.Button_P.Size = New System.Drawing.Size(65, 65)
        Me.Button_P.TabIndex = 109
        Me.Button_P.Text = ","
        Me.Button_P.UseVisualStyleBackColor = True
        '
        'Button_OK
        '
        Me.Button_OK.AccessibleName = "OK"
        Me.Button_OK.BackgroundImage = CType(resources.GetObject("Button_OK.BackgroundImage"), System.Drawing.Image)
        Me.Button_OK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_OK.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_OK.Image = CType(resources.GetObject("Button_OK.Image"), System.Drawing.Image)
        Me.Button_OK.Location = New System.Drawing.Point(17, 334)
        Me.Button_OK.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(201, 65)
        Me.Button_OK.TabIndex = 110
        Me.Button_OK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(212, 38)
        Me.Label1.TabIndex = 111
        Me.Label1.Text = "0"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button_0
        '
        Me.Button_0.BackgroundImage = CType(resources.GetObject("Button_0.BackgroundImage"), System.Drawing.Image)
        Me.Button_0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button_0.Location = New System.Drawing.Point(85, 263)
        Me.Button_0.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Button_0.Name = "Button_0"
        Me.Button_0.Size = New System.Drawing.Size(65, 65)
        Me.Button_0.TabIndex = 112
        Me.Button_0.Text = "0"
        Me.Button_0.UseVisualStyleBackColor = True
        '
        'Form_Klwawiatura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(236, 406)
        Me.Controls.Add(Me.Button_0)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_P)
        Me.Controls.Add(Me.Button_C)
        Me.Controls.Add(Me.Button_9)
        Me.Controls.Add(Me.Button_8)
        Me.Controls.Add(Me.Button_7)
        Me.Controls.Add(Me.Button_6)
        Me.Controls.Add(Me.Button_5)
        Me.Controls.Add(Me.Button_4)
        Me.Controls.Add(Me.Button_3)
        Me.Controls.Add(Me.Button_2)
        Me.Controls.Add(Me.Button_1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form_Klwawiatura"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
        Me.Text = ""
        Me.Controls.SetChildIndex(Me.Button_1, 0)
        Me.Controls.SetChildIndex(Me.Button_2, 0)
        Me.Controls.SetChildIndex(Me.Button_3, 0)
        Me.Controls.SetChildIndex(Me.Button_4, 0)
        Me.Controls.SetChildIndex(Me.Button_5, 0)
        Me.Controls.SetChildIndex(Me.Button_6, 0)
        Me.Controls.SetChildIndex(Me.Button_7, 0)
        Me.Controls.SetChildIndex(Me.Button_8, 0)
        Me.Controls.SetChildIndex(Me.Button_9, 0)
        Me.Controls.SetChildIndex(Me.Button_C, 0)
        Me.Controls.SetChildIndex(Me.Button_P, 0)
        Me.Controls.SetChildIndex(Me.Button_OK, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.Button_0, 0)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Button_1 As Button
    Friend WithEvents Button_2 As Button
    Friend WithEvents Button_3 As Button
    Friend WithEvents Button_4 As Button
    Friend WithEvents Button_5 As Button
    Friend WithEvents Button_6 As Button
    Friend WithEvents Button_7 As Button
    Friend WithEvents Button_8 As Button
    Friend WithEvents Button_9 As Button
    Friend WithEvents Button_C As Button
    Friend WithEvents Button_P As Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button_0 As System.Windows.Forms.Button
    Public WithEvents Button_OK As System.Windows.Forms.Button
End Class
