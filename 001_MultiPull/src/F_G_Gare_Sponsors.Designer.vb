<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_G_Gare_Sponsors
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(114, 309)
        Me.TextBox9.MaxLength = 200
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(320, 20)
        Me.TextBox9.TabIndex = 44
        Me.TextBox9.Text = "AAAAAAAAAABBBBBBBBBBCCCCCCCCCCXXXXXXXXXXFFFFFFFFFF"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(23, 308)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 23)
        Me.Button8.TabIndex = 43
        Me.Button8.Text = "Sponsor 8"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(113, 270)
        Me.TextBox10.MaxLength = 200
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(320, 20)
        Me.TextBox10.TabIndex = 42
        Me.TextBox10.Text = "AAAAAAAAAABBBBBBBBBBCCCCCCCCCCXXXXXXXXXXFFFFFFFFFF"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(22, 269)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 23)
        Me.Button9.TabIndex = 41
        Me.Button9.Text = "Sponsor 7"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(113, 231)
        Me.TextBox11.MaxLength = 200
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(320, 20)
        Me.TextBox11.TabIndex = 40
        Me.TextBox11.Text = "AAAAAAAAAABBBBBBBBBBCCCCCCCCCCXXXXXXXXXXFFFFFFFFFF"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(22, 230)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(75, 23)
        Me.Button10.TabIndex = 39
        Me.Button10.Text = "Sponsor 6"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(113, 192)
        Me.TextBox12.MaxLength = 200
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(320, 20)
        Me.TextBox12.TabIndex = 38
        Me.TextBox12.Text = "AAAAAAAAAABBBBBBBBBBCCCCCCCCCCXXXXXXXXXXFFFFFFFFFF"
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(22, 191)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(75, 23)
        Me.Button11.TabIndex = 37
        Me.Button11.Text = "Sponsor 5"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(113, 153)
        Me.TextBox8.MaxLength = 200
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(320, 20)
        Me.TextBox8.TabIndex = 36
        Me.TextBox8.Text = "AAAAAAAAAABBBBBBBBBBCCCCCCCCCCXXXXXXXXXXFFFFFFFFFF"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(22, 152)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 23)
        Me.Button7.TabIndex = 35
        Me.Button7.Text = "Sponsor 4"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(112, 114)
        Me.TextBox7.MaxLength = 200
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(320, 20)
        Me.TextBox7.TabIndex = 34
        Me.TextBox7.Text = "AAAAAAAAAABBBBBBBBBBCCCCCCCCCCXXXXXXXXXXFFFFFFFFFF"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(21, 113)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.TabIndex = 33
        Me.Button6.Text = "Sponsor 3"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(112, 75)
        Me.TextBox6.MaxLength = 200
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(320, 20)
        Me.TextBox6.TabIndex = 32
        Me.TextBox6.Text = "AAAAAAAAAABBBBBBBBBBCCCCCCCCCCXXXXXXXXXXFFFFFFFFFF"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(21, 74)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 31
        Me.Button5.Text = "Sponsor 2"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(112, 36)
        Me.TextBox5.MaxLength = 200
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(320, 20)
        Me.TextBox5.TabIndex = 30
        Me.TextBox5.Text = "AAAAAAAAAABBBBBBBBBBCCCCCCCCCCXXXXXXXXXXFFFFFFFFFF"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(21, 35)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 29
        Me.Button4.Text = "Sponsor 1"
        Me.Button4.UseVisualStyleBackColor = True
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
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.InitialDirectory = "C:\"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = ""
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(114, 461)
        Me.TextBox13.MaxLength = 200
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(320, 20)
        Me.TextBox13.TabIndex = 53
        Me.TextBox13.Text = "AAAAAAAAAABBBBBBBBBBCCCCCCCCCCXXXXXXXXXXFFFFFFFFFF"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(23, 460)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(75, 23)
        Me.Button12.TabIndex = 52
        Me.Button12.Text = "Logo Fed"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(363, 389)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(71, 21)
        Me.ComboBox4.TabIndex = 51
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(114, 427)
        Me.TextBox3.MaxLength = 200
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(320, 20)
        Me.TextBox3.TabIndex = 50
        Me.TextBox3.Text = "AAAAAAAAAABBBBBBBBBBCCCCCCCCCCXXXXXXXXXXFFFFFFFFFF"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(23, 426)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 49
        Me.Button2.Text = "Logo Club"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(23, 393)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "Address:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(21, 357)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(79, 390)
        Me.TextBox2.MaxLength = 50
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(278, 20)
        Me.TextBox2.TabIndex = 46
        Me.TextBox2.Text = "AAAAAAAAAABBBBBBBBBBCCCCCCCCCCXXXXXXXXXXFFFFFFFFFF"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(79, 354)
        Me.TextBox1.MaxLength = 50
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(278, 20)
        Me.TextBox1.TabIndex = 45
        Me.TextBox1.Text = "AAAAAAAAAABBBBBBBBBBCCCCCCCCCCXXXXXXXXXXFFFFFFFFFF"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(363, 354)
        Me.TextBox4.MaxLength = 20
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(71, 20)
        Me.TextBox4.TabIndex = 54
        Me.TextBox4.Text = "AAAAAAAAb"
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button1.Location = New System.Drawing.Point(427, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 25)
        Me.Button1.TabIndex = 357
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(112, 10)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(69, 17)
        Me.CheckBox1.TabIndex = 358
        Me.CheckBox1.Text = "All InOne"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'F_G_Gare_Sponsors
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(455, 503)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.Button4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_G_Gare_Sponsors"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sponsors"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents Button8 As Button
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents Button9 As Button
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents Button10 As Button
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents Button11 As Button
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents Button7 As Button
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents Button6 As Button
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Button5 As Button
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Button4 As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents HelpProvider1 As HelpProvider
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents Button12 As Button
    Friend WithEvents ComboBox4 As ComboBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents CheckBox1 As CheckBox
End Class
