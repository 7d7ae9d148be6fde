' Designer part of the rankings and finals screen: the controls F_G_Classifiche_Fitasc.vb declares.
Partial Public Class F_G_Classifiche_Fitasc

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.C_Mask1 = New Multi_Pull.C_Mask()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.C_Mask2 = New Multi_Pull.C_Mask()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ShowAlways = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = """Multi-Pull Help System"""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Size = New System.Drawing.Size(60, 18)
        Me.Label1.Text = "Gara"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Location = New System.Drawing.Point(78, 11)
        Me.ComboBox1.Size = New System.Drawing.Size(260, 21)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.TabIndex = 1
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(1150, 6)
        Me.Button10.Size = New System.Drawing.Size(25, 25)
        Me.Button10.UseVisualStyleBackColor = True
        Me.Button10.Name = "Button10"
        Me.Button10.TabIndex = 2
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(12, 40)
        Me.GroupBox3.Size = New System.Drawing.Size(330, 600)
        Me.GroupBox3.Text = "Classifiche"
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Location = New System.Drawing.Point(6, 19)
        Me.DataGridView2.Size = New System.Drawing.Size(318, 520)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(6, 548)
        Me.Label7.Size = New System.Drawing.Size(60, 18)
        Me.Label7.Text = "Monitor"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 5
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(70, 547)
        Me.TextBox2.MaxLength = 1
        Me.TextBox2.Size = New System.Drawing.Size(30, 20)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.TabIndex = 6
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(120, 547)
        Me.CheckBox2.Size = New System.Drawing.Size(80, 20)
        Me.CheckBox2.Text = "Web"
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(350, 40)
        Me.GroupBox1.Size = New System.Drawing.Size(825, 400)
        Me.GroupBox1.Text = ""
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Location = New System.Drawing.Point(6, 48)
        Me.DataGridView1.Size = New System.Drawing.Size(813, 346)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 20)
        Me.Label2.Size = New System.Drawing.Size(50, 18)
        Me.Label2.Text = "Serie"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 10
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(60, 17)
        Me.Button3.Size = New System.Drawing.Size(25, 23)
        Me.Button3.Text = "<"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Name = "Button3"
        Me.Button3.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(88, 19)
        Me.Label3.Size = New System.Drawing.Size(30, 20)
        Me.Label3.Text = "F"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 12
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(121, 17)
        Me.Button4.Size = New System.Drawing.Size(25, 23)
        Me.Button4.Text = ">"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Name = "Button4"
        Me.Button4.TabIndex = 13
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(170, 17)
        Me.Button1.Size = New System.Drawing.Size(90, 23)
        Me.Button1.Text = "Stampa"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 14
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(266, 17)
        Me.Button7.Size = New System.Drawing.Size(90, 23)
        Me.Button7.Text = "Approvata"
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Name = "Button7"
        Me.Button7.TabIndex = 15
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(362, 17)
        Me.Button9.Size = New System.Drawing.Size(90, 23)
        Me.Button9.Text = "Shoot-off"
        Me.Button9.UseVisualStyleBackColor = True
        Me.Button9.Name = "Button9"
        Me.Button9.TabIndex = 16
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(470, 19)
        Me.CheckBox1.Size = New System.Drawing.Size(120, 20)
        Me.CheckBox1.Text = "Finale"
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.TabIndex = 17
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(350, 446)
        Me.GroupBox4.Size = New System.Drawing.Size(825, 194)
        Me.GroupBox4.Text = "Finale"
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabIndex = 18
        Me.GroupBox4.TabStop = False
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.RowHeadersVisible = False
        Me.DataGridView3.Location = New System.Drawing.Point(6, 19)
        Me.DataGridView3.Size = New System.Drawing.Size(320, 168)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.TabIndex = 19
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(340, 22)
        Me.Label4.Size = New System.Drawing.Size(70, 18)
        Me.Label4.Text = "Campo:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 20
        '
        'C_Mask1
        '
        Me.C_Mask1.cifre_fisse = 0
        Me.C_Mask1.Location = New System.Drawing.Point(414, 21)
        Me.C_Mask1.ncifre_dec = 0
        Me.C_Mask1.ncifre_int = 2
        Me.C_Mask1.Size = New System.Drawing.Size(33, 19)
        Me.C_Mask1.tipo = 34
        Me.C_Mask1.Name = "C_Mask1"
        Me.C_Mask1.TabIndex = 21
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(340, 48)
        Me.Label5.Size = New System.Drawing.Size(70, 18)
        Me.Label5.Text = "Batteria:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 22
        '
        'C_Mask2
        '
        Me.C_Mask2.cifre_fisse = 0
        Me.C_Mask2.Location = New System.Drawing.Point(414, 47)
        Me.C_Mask2.ncifre_dec = 0
        Me.C_Mask2.ncifre_int = 3
        Me.C_Mask2.Size = New System.Drawing.Size(40, 19)
        Me.C_Mask2.tipo = 0
        Me.C_Mask2.Name = "C_Mask2"
        Me.C_Mask2.TabIndex = 23
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(340, 74)
        Me.Label6.Size = New System.Drawing.Size(70, 18)
        Me.Label6.Text = "Orario:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 24
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(414, 73)
        Me.TextBox1.MaxLength = 5
        Me.TextBox1.Size = New System.Drawing.Size(50, 20)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.TabIndex = 25
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(414, 100)
        Me.Button2.Size = New System.Drawing.Size(100, 23)
        Me.Button2.Text = "Conferma"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 26
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(340, 130)
        Me.Button8.Size = New System.Drawing.Size(70, 23)
        Me.Button8.Text = ">>"
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Name = "Button8"
        Me.Button8.TabIndex = 27
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(560, 20)
        Me.Button6.Size = New System.Drawing.Size(180, 23)
        Me.Button6.Text = "Crea finali"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Name = "Button6"
        Me.Button6.TabIndex = 28
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(560, 50)
        Me.Button5.Size = New System.Drawing.Size(180, 23)
        Me.Button5.Text = "Cancella finali"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Name = "Button5"
        Me.Button5.TabIndex = 29
        Me.GroupBox3.Controls.Add(Me.DataGridView2)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.TextBox2)
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.DataGridView1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox4.Controls.Add(Me.DataGridView3)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.C_Mask1)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.C_Mask2)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.TextBox1)
        Me.GroupBox4.Controls.Add(Me.Button2)
        Me.GroupBox4.Controls.Add(Me.Button8)
        Me.GroupBox4.Controls.Add(Me.Button6)
        Me.GroupBox4.Controls.Add(Me.Button5)
        '
        'F_G_Classifiche_Fitasc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 650)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "F_G_Classifiche_Fitasc"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Classifiche"
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
