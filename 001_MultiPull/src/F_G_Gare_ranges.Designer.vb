Partial Class F_G_Gare_ranges
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_G_Gare_ranges))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.C_Schema251 = New Multi_Pull.C_Schema25()
        Me.C_Schema252 = New Multi_Pull.C_Schema25()
        Me.C_Schema253 = New Multi_Pull.C_Schema25()
        Me.C_Schema254 = New Multi_Pull.C_Schema25()
        Me.C_Schema255 = New Multi_Pull.C_Schema25()
        Me.C_Schema256 = New Multi_Pull.C_Schema25()
        Me.C_Schema257 = New Multi_Pull.C_Schema25()
        Me.C_Schema258 = New Multi_Pull.C_Schema25()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.C_Schema259 = New Multi_Pull.C_Schema25()
        Me.C_Schema2510 = New Multi_Pull.C_Schema25()
        Me.C_Schema2511 = New Multi_Pull.C_Schema25()
        Me.C_Schema2512 = New Multi_Pull.C_Schema25()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolTip1.ForeColor = System.Drawing.Color.Blue
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ShowAlways = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = """Multi-Pull Help System"""
        Me.ToolTip1.UseAnimation = False
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label100.Location = New System.Drawing.Point(18, 633)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(585, 56)
        Me.Label100.TabIndex = 36
        Me.Label100.Text = "help"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 13)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 13)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(18, 147)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 13)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 197)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 13)
        Me.Label4.TabIndex = 47
        Me.Label4.Text = "4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(18, 247)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 13)
        Me.Label5.TabIndex = 48
        Me.Label5.Text = "5"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(18, 297)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 13)
        Me.Label6.TabIndex = 49
        Me.Label6.Text = "6"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(18, 347)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(14, 13)
        Me.Label7.TabIndex = 50
        Me.Label7.Text = "7"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(18, 397)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(14, 13)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "8"
        '
        'C_Schema251
        '
        Me.C_Schema251.Location = New System.Drawing.Point(42, 43)
        Me.C_Schema251.n_campo = 1
        Me.C_Schema251.Name = "C_Schema251"
        Me.C_Schema251.Size = New System.Drawing.Size(449, 32)
        Me.C_Schema251.TabIndex = 1
        '
        'C_Schema252
        '
        Me.C_Schema252.Location = New System.Drawing.Point(42, 93)
        Me.C_Schema252.n_campo = 2
        Me.C_Schema252.Name = "C_Schema252"
        Me.C_Schema252.Size = New System.Drawing.Size(441, 32)
        Me.C_Schema252.TabIndex = 2
        '
        'C_Schema253
        '
        Me.C_Schema253.Location = New System.Drawing.Point(42, 143)
        Me.C_Schema253.n_campo = 3
        Me.C_Schema253.Name = "C_Schema253"
        Me.C_Schema253.Size = New System.Drawing.Size(441, 32)
        Me.C_Schema253.TabIndex = 3
        '
        'C_Schema254
        '
        Me.C_Schema254.Location = New System.Drawing.Point(42, 193)
        Me.C_Schema254.n_campo = 4
        Me.C_Schema254.Name = "C_Schema254"
        Me.C_Schema254.Size = New System.Drawing.Size(441, 32)
        Me.C_Schema254.TabIndex = 4
        '
        'C_Schema255
        '
        Me.C_Schema255.Location = New System.Drawing.Point(42, 243)
        Me.C_Schema255.n_campo = 5
        Me.C_Schema255.Name = "C_Schema255"
        Me.C_Schema255.Size = New System.Drawing.Size(441, 32)
        Me.C_Schema255.TabIndex = 5
        '
        'C_Schema256
        '
        Me.C_Schema256.Location = New System.Drawing.Point(42, 293)
        Me.C_Schema256.n_campo = 6
        Me.C_Schema256.Name = "C_Schema256"
        Me.C_Schema256.Size = New System.Drawing.Size(441, 32)
        Me.C_Schema256.TabIndex = 6
        '
        'C_Schema257
        '
        Me.C_Schema257.Location = New System.Drawing.Point(42, 343)
        Me.C_Schema257.n_campo = 7
        Me.C_Schema257.Name = "C_Schema257"
        Me.C_Schema257.Size = New System.Drawing.Size(441, 32)
        Me.C_Schema257.TabIndex = 7
        '
        'C_Schema258
        '
        Me.C_Schema258.Location = New System.Drawing.Point(42, 393)
        Me.C_Schema258.n_campo = 8
        Me.C_Schema258.Name = "C_Schema258"
        Me.C_Schema258.Size = New System.Drawing.Size(441, 32)
        Me.C_Schema258.TabIndex = 8
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(507, 44)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(96, 21)
        Me.ComboBox1.TabIndex = 13
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(507, 94)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(96, 21)
        Me.ComboBox2.TabIndex = 14
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(507, 144)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(96, 21)
        Me.ComboBox3.TabIndex = 15
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(507, 194)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(96, 21)
        Me.ComboBox4.TabIndex = 16
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(507, 244)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(96, 21)
        Me.ComboBox5.TabIndex = 17
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(507, 294)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(96, 21)
        Me.ComboBox6.TabIndex = 18
        '
        'ComboBox7
        '
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(507, 344)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(96, 21)
        Me.ComboBox7.TabIndex = 19
        '
        'ComboBox8
        '
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(507, 394)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(96, 21)
        Me.ComboBox8.TabIndex = 20
        '
        'C_Schema259
        '
        Me.C_Schema259.Location = New System.Drawing.Point(42, 443)
        Me.C_Schema259.n_campo = 9
        Me.C_Schema259.Name = "C_Schema259"
        Me.C_Schema259.Size = New System.Drawing.Size(441, 32)
        Me.C_Schema259.TabIndex = 9
        '
        'C_Schema2510
        '
        Me.C_Schema2510.Location = New System.Drawing.Point(42, 493)
        Me.C_Schema2510.n_campo = 10
        Me.C_Schema2510.Name = "C_Schema2510"
        Me.C_Schema2510.Size = New System.Drawing.Size(441, 32)
        Me.C_Schema2510.TabIndex = 10
        '
        'C_Schema2511
        '
        Me.C_Schema2511.Location = New System.Drawing.Point(42, 543)
        Me.C_Schema2511.n_campo = 11
        Me.C_Schema2511.Name = "C_Schema2511"
        Me.C_Schema2511.Size = New System.Drawing.Size(441, 32)
        Me.C_Schema2511.TabIndex = 11
        '
        'C_Schema2512
        '
        Me.C_Schema2512.Location = New System.Drawing.Point(42, 593)
        Me.C_Schema2512.n_campo = 12
        Me.C_Schema2512.Name = "C_Schema2512"
        Me.C_Schema2512.Size = New System.Drawing.Size(441, 32)
        Me.C_Schema2512.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(18, 447)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(14, 13)
        Me.Label9.TabIndex = 65
        Me.Label9.Text = "9"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(14, 497)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(21, 13)
        Me.Label10.TabIndex = 66
        Me.Label10.Text = "10"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(14, 547)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(21, 13)
        Me.Label11.TabIndex = 67
        Me.Label11.Text = "11"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(14, 597)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(21, 13)
        Me.Label12.TabIndex = 68
        Me.Label12.Text = "12"
        '
        'ComboBox9
        '
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(507, 444)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(96, 21)
        Me.ComboBox9.TabIndex = 21
        '
        'ComboBox10
        '
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(507, 494)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(96, 21)
        Me.ComboBox10.TabIndex = 22
        '
        'ComboBox11
        '
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Location = New System.Drawing.Point(507, 544)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(96, 21)
        Me.ComboBox11.TabIndex = 23
        '
        'ComboBox12
        '
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Location = New System.Drawing.Point(507, 594)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(96, 21)
        Me.ComboBox12.TabIndex = 24
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button4.Location = New System.Drawing.Point(597, 3)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(25, 25)
        Me.Button4.TabIndex = 357
        Me.Button4.UseVisualStyleBackColor = True
        '
        'F_G_Gare_ranges
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(625, 698)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.ComboBox12)
        Me.Controls.Add(Me.ComboBox11)
        Me.Controls.Add(Me.ComboBox10)
        Me.Controls.Add(Me.ComboBox9)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.C_Schema2512)
        Me.Controls.Add(Me.C_Schema2511)
        Me.Controls.Add(Me.C_Schema2510)
        Me.Controls.Add(Me.C_Schema259)
        Me.Controls.Add(Me.ComboBox8)
        Me.Controls.Add(Me.ComboBox7)
        Me.Controls.Add(Me.ComboBox6)
        Me.Controls.Add(Me.ComboBox5)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.C_Schema258)
        Me.Controls.Add(Me.C_Schema257)
        Me.Controls.Add(Me.C_Schema256)
        Me.Controls.Add(Me.C_Schema255)
        Me.Controls.Add(Me.C_Schema254)
        Me.Controls.Add(Me.C_Schema253)
        Me.Controls.Add(Me.C_Schema252)
        Me.Controls.Add(Me.C_Schema251)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label100)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_G_Gare_ranges"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Competiton Range's"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents C_Schema251 As C_Schema25
    Friend WithEvents C_Schema252 As C_Schema25
    Friend WithEvents C_Schema253 As C_Schema25
    Friend WithEvents C_Schema254 As C_Schema25
    Friend WithEvents C_Schema255 As C_Schema25
    Friend WithEvents C_Schema256 As C_Schema25
    Friend WithEvents C_Schema257 As C_Schema25
    Friend WithEvents C_Schema258 As C_Schema25
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents ComboBox4 As ComboBox
    Friend WithEvents ComboBox5 As ComboBox
    Friend WithEvents ComboBox6 As ComboBox
    Friend WithEvents ComboBox7 As ComboBox
    Friend WithEvents ComboBox8 As ComboBox
    Friend WithEvents C_Schema259 As C_Schema25
    Friend WithEvents C_Schema2510 As C_Schema25
    Friend WithEvents C_Schema2511 As C_Schema25
    Friend WithEvents C_Schema2512 As C_Schema25
    Friend WithEvents Label9 As Label
End Class
