Imports Multi_Pull
Namespace Global.Multi_Pull
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Setup_system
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Setup_system))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.C_Mask1 = New C_Mask()
        Me.C_Combo_Setup_Tab3 = New C_Combo_Setup_Tab()
        Me.C_Combo_Setup_Tab10 = New C_Combo_Setup_Tab()
        Me.C_Combo_Setup_Tab11 = New C_Combo_Setup_Tab()
        Me.C_Combo_Setup_Tab5 = New C_Combo_Setup_Tab()
        Me.C_Combo_Setup_Tab2 = New C_Combo_Setup_Tab()
        Me.C_Combo_Setup_Tab4 = New C_Combo_Setup_Tab()
        Me.C_Combo_Setup_Tab7 = New C_Combo_Setup_Tab()
        Me.C_Combo_Setup_Tab9 = New C_Combo_Setup_Tab()
        Me.C_Combo_Setup_Tab1 = New C_Combo_Setup_Tab()
        Me.C_Combo_Setup_Tab8 = New C_Combo_Setup_Tab()
        Me.C_Combo_Setup_Tab12 = New C_Combo_Setup_Tab()
        Me.C_Combo_Setup_Tab6 = New C_Combo_Setup_Tab()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox7)
        Me.GroupBox1.Controls.Add(Me.RadioButton6)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.HelpProvider1.SetShowHelp(Me.GroupBox1, False)
        Me.GroupBox1.Size = New System.Drawing.Size(350, 160)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Data Concentrator"
        '
        'CheckBox7
        '
        Me.CheckBox7.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox7.Location = New System.Drawing.Point(199, 48)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(126, 17)
        Me.CheckBox7.TabIndex = 18
        Me.CheckBox7.Text = "Rev 9 e succ."
        Me.CheckBox7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton6.Location = New System.Drawing.Point(13, 98)
        Me.RadioButton6.Name = "RadioButton6"
        Me.HelpProvider1.SetShowHelp(Me.RadioButton6, False)
        Me.RadioButton6.Size = New System.Drawing.Size(146, 17)
        Me.RadioButton6.TabIndex = 17
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "Double Ranges: 6+6"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(13, 124)
        Me.Button3.Name = "Button3"
        Me.HelpProvider1.SetShowHelp(Me.Button3, False)
        Me.Button3.Size = New System.Drawing.Size(160, 23)
        Me.Button3.TabIndex = 16
        Me.Button3.Text = "Aggiorna Porte Seriali"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton3.Location = New System.Drawing.Point(13, 73)
        Me.RadioButton3.Name = "RadioButton3"
        Me.HelpProvider1.SetShowHelp(Me.RadioButton3, False)
        Me.RadioButton3.Size = New System.Drawing.Size(146, 17)
        Me.RadioButton3.TabIndex = 8
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Double Ranges: 4+4"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(214, 108)
        Me.Label16.Name = "Label16"
        Me.HelpProvider1.SetShowHelp(Me.Label16, True)
        Me.Label16.Size = New System.Drawing.Size(64, 13)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Serial Port 2"
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(209, 124)
        Me.ComboBox3.Name = "ComboBox3"
        Me.HelpProvider1.SetShowHelp(Me.ComboBox3, False)
        Me.ComboBox3.Size = New System.Drawing.Size(110, 21)
        Me.ComboBox3.TabIndex = 6
        '
        'RadioButton2
        '
        Me.RadioButton2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton2.Location = New System.Drawing.Point(13, 48)
        Me.RadioButton2.Name = "RadioButton2"
        Me.HelpProvider1.SetShowHelp(Me.RadioButton2, False)
        Me.RadioButton2.Size = New System.Drawing.Size(146, 17)
        Me.RadioButton2.TabIndex = 5
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Single Ranges: 8 usb"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton1.Location = New System.Drawing.Point(13, 23)
        Me.RadioButton1.Name = "RadioButton1"
        Me.HelpProvider1.SetShowHelp(Me.RadioButton1, False)
        Me.RadioButton1.Size = New System.Drawing.Size(146, 17)
        Me.RadioButton1.TabIndex = 4
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Single Ranges: 6"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "19200"})
        Me.ComboBox2.Location = New System.Drawing.Point(213, 31)
        Me.ComboBox2.Name = "ComboBox2"
        Me.HelpProvider1.SetShowHelp(Me.ComboBox2, False)
        Me.ComboBox2.Size = New System.Drawing.Size(93, 21)
        Me.ComboBox2.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(222, 15)
        Me.Label2.Name = "Label2"
        Me.HelpProvider1.SetShowHelp(Me.Label2, True)
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Baud Rate"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(214, 62)
        Me.Label1.Name = "Label1"
        Me.HelpProvider1.SetShowHelp(Me.Label1, True)
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Serial Port 1"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(209, 78)
        Me.ComboBox1.Name = "ComboBox1"
        Me.HelpProvider1.SetShowHelp(Me.ComboBox1, False)
        Me.ComboBox1.Size = New System.Drawing.Size(110, 21)
        Me.ComboBox1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboBox5)
        Me.GroupBox2.Controls.Add(Me.CheckBox6)
        Me.GroupBox2.Controls.Add(Me.CheckBox5)
        Me.GroupBox2.Controls.Add(Me.CheckBox4)
        Me.GroupBox2.Controls.Add(Me.CheckBox3)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.TextBox18)
        Me.GroupBox2.Controls.Add(Me.TextBox17)
        Me.GroupBox2.Controls.Add(Me.TextBox16)
        Me.GroupBox2.Controls.Add(Me.TextBox15)
        Me.GroupBox2.Controls.Add(Me.TextBox14)
        Me.GroupBox2.Controls.Add(Me.TextBox13)
        Me.GroupBox2.Controls.Add(Me.TextBox12)
        Me.GroupBox2.Controls.Add(Me.TextBox11)
        Me.GroupBox2.Controls.Add(Me.TextBox10)
        Me.GroupBox2.Controls.Add(Me.TextBox9)
        Me.GroupBox2.Controls.Add(Me.TextBox8)
        Me.GroupBox2.Controls.Add(Me.TextBox7)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.TextBox6)
        Me.GroupBox2.Controls.Add(Me.TextBox5)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.TextBox4)
        Me.GroupBox2.Controls.Add(Me.TextBox3)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 186)
        Me.GroupBox2.Name = "GroupBox2"
        Me.HelpProvider1.SetShowHelp(Me.GroupBox2, False)
        Me.GroupBox2.Size = New System.Drawing.Size(350, 350)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Monitor di Classifica                                                      "
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"Italiano", "English", "Français", "Spain", "Россия", "Português", "中文", "German", "Turkish"})
        Me.ComboBox5.Location = New System.Drawing.Point(114, 316)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(129, 21)
        Me.ComboBox5.TabIndex = 43
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(28, 65)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(94, 17)
        Me.CheckBox6.TabIndex = 42
        Me.CheckBox6.Text = "Mon. Rel. 8.xx"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(28, 111)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(94, 17)
        Me.CheckBox5.TabIndex = 41
        Me.CheckBox5.Text = "Mon. Rel. 8.xx"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(28, 157)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(94, 17)
        Me.CheckBox4.TabIndex = 40
        Me.CheckBox4.Text = "Mon. Rel. 8.xx"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(28, 203)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(94, 17)
        Me.CheckBox3.TabIndex = 39
        Me.CheckBox3.Text = "Mon. Rel. 8.xx"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(28, 249)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(94, 17)
        Me.CheckBox1.TabIndex = 38
        Me.CheckBox1.Text = "Mon. Rel. 8.xx"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(28, 295)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(94, 17)
        Me.CheckBox2.TabIndex = 37
        Me.CheckBox2.Text = "Mon. Rel. 8.xx"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(250, 314)
        Me.Button4.Name = "Button4"
        Me.HelpProvider1.SetShowHelp(Me.Button4, False)
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 36
        Me.Button4.Text = "Save"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(230, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(95, 18)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "lab21 duplicate #2"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(126, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(95, 18)
        Me.Label20.TabIndex = 34
        Me.Label20.Text = "lab20 duplicate #1"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(230, 272)
        Me.TextBox18.Name = "TextBox18"
        Me.HelpProvider1.SetShowHelp(Me.TextBox18, False)
        Me.TextBox18.Size = New System.Drawing.Size(95, 20)
        Me.TextBox18.TabIndex = 33
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(230, 226)
        Me.TextBox17.Name = "TextBox17"
        Me.HelpProvider1.SetShowHelp(Me.TextBox17, False)
        Me.TextBox17.Size = New System.Drawing.Size(95, 20)
        Me.TextBox17.TabIndex = 32
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(230, 180)
        Me.TextBox16.Name = "TextBox16"
        Me.HelpProvider1.SetShowHelp(Me.TextBox16, False)
        Me.TextBox16.Size = New System.Drawing.Size(95, 20)
        Me.TextBox16.TabIndex = 31
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(230, 134)
        Me.TextBox15.Name = "TextBox15"
        Me.HelpProvider1.SetShowHelp(Me.TextBox15, False)
        Me.TextBox15.Size = New System.Drawing.Size(95, 20)
        Me.TextBox15.TabIndex = 30
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(230, 88)
        Me.TextBox14.Name = "TextBox14"
        Me.HelpProvider1.SetShowHelp(Me.TextBox14, False)
        Me.TextBox14.Size = New System.Drawing.Size(95, 20)
        Me.TextBox14.TabIndex = 29
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(230, 42)
        Me.TextBox13.Name = "TextBox13"
        Me.HelpProvider1.SetShowHelp(Me.TextBox13, False)
        Me.TextBox13.Size = New System.Drawing.Size(95, 20)
        Me.TextBox13.TabIndex = 28
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(129, 272)
        Me.TextBox12.Name = "TextBox12"
        Me.HelpProvider1.SetShowHelp(Me.TextBox12, False)
        Me.TextBox12.Size = New System.Drawing.Size(95, 20)
        Me.TextBox12.TabIndex = 27
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(129, 226)
        Me.TextBox11.Name = "TextBox11"
        Me.HelpProvider1.SetShowHelp(Me.TextBox11, False)
        Me.TextBox11.Size = New System.Drawing.Size(95, 20)
        Me.TextBox11.TabIndex = 26
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(129, 180)
        Me.TextBox10.Name = "TextBox10"
        Me.HelpProvider1.SetShowHelp(Me.TextBox10, False)
        Me.TextBox10.Size = New System.Drawing.Size(95, 20)
        Me.TextBox10.TabIndex = 25
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(129, 134)
        Me.TextBox9.Name = "TextBox9"
        Me.HelpProvider1.SetShowHelp(Me.TextBox9, False)
        Me.TextBox9.Size = New System.Drawing.Size(95, 20)
        Me.TextBox9.TabIndex = 24
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(129, 88)
        Me.TextBox8.Name = "TextBox8"
        Me.HelpProvider1.SetShowHelp(Me.TextBox8, False)
        Me.TextBox8.Size = New System.Drawing.Size(95, 20)
        Me.TextBox8.TabIndex = 23
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(129, 42)
        Me.TextBox7.Name = "TextBox7"
        Me.HelpProvider1.SetShowHelp(Me.TextBox7, False)
        Me.TextBox7.Size = New System.Drawing.Size(95, 20)
        Me.TextBox7.TabIndex = 22
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(28, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(95, 18)
        Me.Label19.TabIndex = 21
        Me.Label19.Text = "label 19 Main"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label18.Location = New System.Drawing.Point(9, 275)
        Me.Label18.Name = "Label18"
        Me.HelpProvider1.SetShowHelp(Me.Label18, True)
        Me.Label18.Size = New System.Drawing.Size(13, 13)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "6"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label17.Location = New System.Drawing.Point(9, 229)
        Me.Label17.Name = "Label17"
        Me.HelpProvider1.SetShowHelp(Me.Label17, True)
        Me.Label17.Size = New System.Drawing.Size(13, 13)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "5"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(28, 272)
        Me.TextBox6.Name = "TextBox6"
        Me.HelpProvider1.SetShowHelp(Me.TextBox6, False)
        Me.TextBox6.Size = New System.Drawing.Size(95, 20)
        Me.TextBox6.TabIndex = 16
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(28, 226)
        Me.TextBox5.Name = "TextBox5"
        Me.HelpProvider1.SetShowHelp(Me.TextBox5, False)
        Me.TextBox5.Size = New System.Drawing.Size(95, 20)
        Me.TextBox5.TabIndex = 15
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label15.Location = New System.Drawing.Point(9, 183)
        Me.Label15.Name = "Label15"
        Me.HelpProvider1.SetShowHelp(Me.Label15, True)
        Me.Label15.Size = New System.Drawing.Size(13, 13)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "4"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label14.Location = New System.Drawing.Point(9, 137)
        Me.Label14.Name = "Label14"
        Me.HelpProvider1.SetShowHelp(Me.Label14, True)
        Me.Label14.Size = New System.Drawing.Size(13, 13)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "3"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label13.Location = New System.Drawing.Point(9, 91)
        Me.Label13.Name = "Label13"
        Me.HelpProvider1.SetShowHelp(Me.Label13, True)
        Me.Label13.Size = New System.Drawing.Size(13, 13)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "2"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label12.Location = New System.Drawing.Point(9, 45)
        Me.Label12.Name = "Label12"
        Me.HelpProvider1.SetShowHelp(Me.Label12, True)
        Me.Label12.Size = New System.Drawing.Size(13, 13)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "1"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(28, 180)
        Me.TextBox4.Name = "TextBox4"
        Me.HelpProvider1.SetShowHelp(Me.TextBox4, False)
        Me.TextBox4.Size = New System.Drawing.Size(95, 20)
        Me.TextBox4.TabIndex = 13
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(28, 134)
        Me.TextBox3.Name = "TextBox3"
        Me.HelpProvider1.SetShowHelp(Me.TextBox3, False)
        Me.TextBox3.Size = New System.Drawing.Size(95, 20)
        Me.TextBox3.TabIndex = 12
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(28, 88)
        Me.TextBox2.Name = "TextBox2"
        Me.HelpProvider1.SetShowHelp(Me.TextBox2, False)
        Me.TextBox2.Size = New System.Drawing.Size(95, 20)
        Me.TextBox2.TabIndex = 11
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(28, 42)
        Me.TextBox1.Name = "TextBox1"
        Me.HelpProvider1.SetShowHelp(Me.TextBox1, False)
        Me.TextBox1.Size = New System.Drawing.Size(95, 20)
        Me.TextBox1.TabIndex = 10
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button8)
        Me.GroupBox5.Controls.Add(Me.C_Combo_Setup_Tab3)
        Me.GroupBox5.Controls.Add(Me.C_Combo_Setup_Tab10)
        Me.GroupBox5.Controls.Add(Me.C_Combo_Setup_Tab11)
        Me.GroupBox5.Controls.Add(Me.C_Combo_Setup_Tab5)
        Me.GroupBox5.Controls.Add(Me.C_Combo_Setup_Tab2)
        Me.GroupBox5.Controls.Add(Me.C_Combo_Setup_Tab4)
        Me.GroupBox5.Controls.Add(Me.C_Combo_Setup_Tab7)
        Me.GroupBox5.Controls.Add(Me.C_Combo_Setup_Tab9)
        Me.GroupBox5.Controls.Add(Me.C_Combo_Setup_Tab1)
        Me.GroupBox5.Controls.Add(Me.C_Combo_Setup_Tab8)
        Me.GroupBox5.Controls.Add(Me.C_Combo_Setup_Tab12)
        Me.GroupBox5.Controls.Add(Me.C_Combo_Setup_Tab6)
        Me.GroupBox5.Controls.Add(Me.ShapeContainer1)
        Me.GroupBox5.Location = New System.Drawing.Point(379, 15)
        Me.GroupBox5.Name = "GroupBox5"
        Me.HelpProvider1.SetShowHelp(Me.GroupBox5, False)
        Me.GroupBox5.Size = New System.Drawing.Size(632, 521)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Scoreboards"
        '
        'Button8
        '
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(304, 0)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(20, 20)
        Me.Button8.TabIndex = 360
        Me.Button8.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3, Me.LineShape1, Me.LineShape2})
        Me.HelpProvider1.SetShowHelp(Me.ShapeContainer1, True)
        Me.ShapeContainer1.Size = New System.Drawing.Size(626, 502)
        Me.ShapeContainer1.TabIndex = 25
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape3
        '
        Me.LineShape3.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 9
        Me.LineShape3.X2 = 618
        Me.LineShape3.Y1 = 337
        Me.LineShape3.Y2 = 337
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 11
        Me.LineShape1.X2 = 618
        Me.LineShape1.Y1 = 155
        Me.LineShape1.Y2 = 155
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 310
        Me.LineShape2.X2 = 310
        Me.LineShape2.Y1 = 2
        Me.LineShape2.Y2 = 470
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.ComboBox4)
        Me.GroupBox6.Controls.Add(Me.Button1)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.C_Mask1)
        Me.GroupBox6.Location = New System.Drawing.Point(14, 540)
        Me.GroupBox6.Name = "GroupBox6"
        Me.HelpProvider1.SetShowHelp(Me.GroupBox6, False)
        Me.GroupBox6.Size = New System.Drawing.Size(350, 74)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "TCP/IP Connection"
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(122, 26)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox4.TabIndex = 15
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(256, 25)
        Me.Button1.Name = "Button1"
        Me.HelpProvider1.SetShowHelp(Me.Button1, False)
        Me.Button1.Size = New System.Drawing.Size(69, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Disconnetti"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(16, 30)
        Me.Label11.Name = "Label11"
        Me.HelpProvider1.SetShowHelp(Me.Label11, False)
        Me.Label11.Size = New System.Drawing.Size(47, 14)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Port:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(927, 571)
        Me.Button2.Name = "Button2"
        Me.HelpProvider1.SetShowHelp(Me.Button2, False)
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 15
        Me.Button2.Text = "Save"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.SystemColors.Control
        Me.ProgressBar1.Location = New System.Drawing.Point(383, 571)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.HelpProvider1.SetShowHelp(Me.ProgressBar1, False)
        Me.ProgressBar1.Size = New System.Drawing.Size(524, 23)
        Me.ProgressBar1.TabIndex = 13
        '
        'ToolTip1
        '
        Me.ToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolTip1.ForeColor = System.Drawing.Color.Blue
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ShowAlways = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = """BeldaDex Help System"""
        Me.ToolTip1.UseAnimation = False
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = ""
        '
        'Button5
        '
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button5.Location = New System.Drawing.Point(997, 601)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(25, 25)
        Me.Button5.TabIndex = 357
        Me.Button5.UseVisualStyleBackColor = True
        '
        'C_Mask1
        '
        Me.C_Mask1.cifre_fisse = 0
        Me.C_Mask1.Location = New System.Drawing.Point(64, 27)
        Me.C_Mask1.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Mask1.Name = "C_Mask1"
        Me.C_Mask1.ncifre_dec = 0
        Me.C_Mask1.ncifre_int = 4
        Me.HelpProvider1.SetShowHelp(Me.C_Mask1, False)
        Me.C_Mask1.Size = New System.Drawing.Size(42, 20)
        Me.C_Mask1.TabIndex = 14
        Me.C_Mask1.tipo = 0
        '
        'C_Combo_Setup_Tab3
        '
        Me.C_Combo_Setup_Tab3.Location = New System.Drawing.Point(13, 190)
        Me.C_Combo_Setup_Tab3.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Combo_Setup_Tab3.Name = "C_Combo_Setup_Tab3"
        Me.C_Combo_Setup_Tab3.NomeCampo = Nothing
        Me.C_Combo_Setup_Tab3.NomeCampo1 = Nothing
        Me.C_Combo_Setup_Tab3.NomeCampo2 = Nothing
        Me.C_Combo_Setup_Tab3.NomeCampo3 = Nothing
        Me.C_Combo_Setup_Tab3.NomeCampo4 = Nothing
        Me.C_Combo_Setup_Tab3.range = "3"
        Me.C_Combo_Setup_Tab3.sempre = Nothing
        Me.HelpProvider1.SetShowHelp(Me.C_Combo_Setup_Tab3, True)
        Me.C_Combo_Setup_Tab3.Size = New System.Drawing.Size(288, 146)
        Me.C_Combo_Setup_Tab3.TabCorrente = Nothing
        Me.C_Combo_Setup_Tab3.TabIndex = 4
        '
        'C_Combo_Setup_Tab10
        '
        Me.C_Combo_Setup_Tab10.Location = New System.Drawing.Point(329, 190)
        Me.C_Combo_Setup_Tab10.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Combo_Setup_Tab10.Name = "C_Combo_Setup_Tab10"
        Me.C_Combo_Setup_Tab10.NomeCampo = Nothing
        Me.C_Combo_Setup_Tab10.NomeCampo1 = Nothing
        Me.C_Combo_Setup_Tab10.NomeCampo2 = Nothing
        Me.C_Combo_Setup_Tab10.NomeCampo3 = Nothing
        Me.C_Combo_Setup_Tab10.NomeCampo4 = Nothing
        Me.C_Combo_Setup_Tab10.range = "10"
        Me.C_Combo_Setup_Tab10.sempre = Nothing
        Me.HelpProvider1.SetShowHelp(Me.C_Combo_Setup_Tab10, False)
        Me.C_Combo_Setup_Tab10.Size = New System.Drawing.Size(288, 146)
        Me.C_Combo_Setup_Tab10.TabCorrente = Nothing
        Me.C_Combo_Setup_Tab10.TabIndex = 10
        '
        'C_Combo_Setup_Tab11
        '
        Me.C_Combo_Setup_Tab11.Location = New System.Drawing.Point(13, 360)
        Me.C_Combo_Setup_Tab11.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Combo_Setup_Tab11.Name = "C_Combo_Setup_Tab11"
        Me.C_Combo_Setup_Tab11.NomeCampo = Nothing
        Me.C_Combo_Setup_Tab11.NomeCampo1 = Nothing
        Me.C_Combo_Setup_Tab11.NomeCampo2 = Nothing
        Me.C_Combo_Setup_Tab11.NomeCampo3 = Nothing
        Me.C_Combo_Setup_Tab11.NomeCampo4 = Nothing
        Me.C_Combo_Setup_Tab11.range = "11"
        Me.C_Combo_Setup_Tab11.sempre = Nothing
        Me.HelpProvider1.SetShowHelp(Me.C_Combo_Setup_Tab11, False)
        Me.C_Combo_Setup_Tab11.Size = New System.Drawing.Size(288, 146)
        Me.C_Combo_Setup_Tab11.TabCorrente = Nothing
        Me.C_Combo_Setup_Tab11.TabIndex = 11
        '
        'C_Combo_Setup_Tab5
        '
        Me.C_Combo_Setup_Tab5.Location = New System.Drawing.Point(13, 360)
        Me.C_Combo_Setup_Tab5.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Combo_Setup_Tab5.Name = "C_Combo_Setup_Tab5"
        Me.C_Combo_Setup_Tab5.NomeCampo = Nothing
        Me.C_Combo_Setup_Tab5.NomeCampo1 = Nothing
        Me.C_Combo_Setup_Tab5.NomeCampo2 = Nothing
        Me.C_Combo_Setup_Tab5.NomeCampo3 = Nothing
        Me.C_Combo_Setup_Tab5.NomeCampo4 = Nothing
        Me.C_Combo_Setup_Tab5.range = "5"
        Me.C_Combo_Setup_Tab5.sempre = Nothing
        Me.HelpProvider1.SetShowHelp(Me.C_Combo_Setup_Tab5, True)
        Me.C_Combo_Setup_Tab5.Size = New System.Drawing.Size(288, 146)
        Me.C_Combo_Setup_Tab5.TabCorrente = Nothing
        Me.C_Combo_Setup_Tab5.TabIndex = 6
        '
        'C_Combo_Setup_Tab2
        '
        Me.C_Combo_Setup_Tab2.Location = New System.Drawing.Point(329, 20)
        Me.C_Combo_Setup_Tab2.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Combo_Setup_Tab2.Name = "C_Combo_Setup_Tab2"
        Me.C_Combo_Setup_Tab2.NomeCampo = Nothing
        Me.C_Combo_Setup_Tab2.NomeCampo1 = Nothing
        Me.C_Combo_Setup_Tab2.NomeCampo2 = Nothing
        Me.C_Combo_Setup_Tab2.NomeCampo3 = Nothing
        Me.C_Combo_Setup_Tab2.NomeCampo4 = Nothing
        Me.C_Combo_Setup_Tab2.range = "2"
        Me.C_Combo_Setup_Tab2.sempre = Nothing
        Me.HelpProvider1.SetShowHelp(Me.C_Combo_Setup_Tab2, True)
        Me.C_Combo_Setup_Tab2.Size = New System.Drawing.Size(288, 146)
        Me.C_Combo_Setup_Tab2.TabCorrente = Nothing
        Me.C_Combo_Setup_Tab2.TabIndex = 3
        '
        'C_Combo_Setup_Tab4
        '
        Me.C_Combo_Setup_Tab4.Location = New System.Drawing.Point(329, 190)
        Me.C_Combo_Setup_Tab4.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Combo_Setup_Tab4.Name = "C_Combo_Setup_Tab4"
        Me.C_Combo_Setup_Tab4.NomeCampo = Nothing
        Me.C_Combo_Setup_Tab4.NomeCampo1 = Nothing
        Me.C_Combo_Setup_Tab4.NomeCampo2 = Nothing
        Me.C_Combo_Setup_Tab4.NomeCampo3 = Nothing
        Me.C_Combo_Setup_Tab4.NomeCampo4 = Nothing
        Me.C_Combo_Setup_Tab4.range = "4"
        Me.C_Combo_Setup_Tab4.sempre = Nothing
        Me.HelpProvider1.SetShowHelp(Me.C_Combo_Setup_Tab4, True)
        Me.C_Combo_Setup_Tab4.Size = New System.Drawing.Size(288, 146)
        Me.C_Combo_Setup_Tab4.TabCorrente = Nothing
        Me.C_Combo_Setup_Tab4.TabIndex = 5
        '
        'C_Combo_Setup_Tab7
        '
        Me.C_Combo_Setup_Tab7.Location = New System.Drawing.Point(13, 20)
        Me.C_Combo_Setup_Tab7.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Combo_Setup_Tab7.Name = "C_Combo_Setup_Tab7"
        Me.C_Combo_Setup_Tab7.NomeCampo = Nothing
        Me.C_Combo_Setup_Tab7.NomeCampo1 = Nothing
        Me.C_Combo_Setup_Tab7.NomeCampo2 = Nothing
        Me.C_Combo_Setup_Tab7.NomeCampo3 = Nothing
        Me.C_Combo_Setup_Tab7.NomeCampo4 = Nothing
        Me.C_Combo_Setup_Tab7.range = "7"
        Me.C_Combo_Setup_Tab7.sempre = Nothing
        Me.HelpProvider1.SetShowHelp(Me.C_Combo_Setup_Tab7, False)
        Me.C_Combo_Setup_Tab7.Size = New System.Drawing.Size(288, 146)
        Me.C_Combo_Setup_Tab7.TabCorrente = Nothing
        Me.C_Combo_Setup_Tab7.TabIndex = 8
        '
        'C_Combo_Setup_Tab9
        '
        Me.C_Combo_Setup_Tab9.Location = New System.Drawing.Point(13, 190)
        Me.C_Combo_Setup_Tab9.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Combo_Setup_Tab9.Name = "C_Combo_Setup_Tab9"
        Me.C_Combo_Setup_Tab9.NomeCampo = Nothing
        Me.C_Combo_Setup_Tab9.NomeCampo1 = Nothing
        Me.C_Combo_Setup_Tab9.NomeCampo2 = Nothing
        Me.C_Combo_Setup_Tab9.NomeCampo3 = Nothing
        Me.C_Combo_Setup_Tab9.NomeCampo4 = Nothing
        Me.C_Combo_Setup_Tab9.range = "9"
        Me.C_Combo_Setup_Tab9.sempre = Nothing
        Me.HelpProvider1.SetShowHelp(Me.C_Combo_Setup_Tab9, False)
        Me.C_Combo_Setup_Tab9.Size = New System.Drawing.Size(288, 146)
        Me.C_Combo_Setup_Tab9.TabCorrente = Nothing
        Me.C_Combo_Setup_Tab9.TabIndex = 9
        '
        'C_Combo_Setup_Tab1
        '
        Me.C_Combo_Setup_Tab1.Location = New System.Drawing.Point(13, 20)
        Me.C_Combo_Setup_Tab1.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Combo_Setup_Tab1.Name = "C_Combo_Setup_Tab1"
        Me.C_Combo_Setup_Tab1.NomeCampo = Nothing
        Me.C_Combo_Setup_Tab1.NomeCampo1 = Nothing
        Me.C_Combo_Setup_Tab1.NomeCampo2 = Nothing
        Me.C_Combo_Setup_Tab1.NomeCampo3 = Nothing
        Me.C_Combo_Setup_Tab1.NomeCampo4 = Nothing
        Me.C_Combo_Setup_Tab1.range = "1"
        Me.C_Combo_Setup_Tab1.sempre = Nothing
        Me.HelpProvider1.SetShowHelp(Me.C_Combo_Setup_Tab1, False)
        Me.C_Combo_Setup_Tab1.Size = New System.Drawing.Size(288, 146)
        Me.C_Combo_Setup_Tab1.TabCorrente = Nothing
        Me.C_Combo_Setup_Tab1.TabIndex = 2
        '
        'C_Combo_Setup_Tab8
        '
        Me.C_Combo_Setup_Tab8.Location = New System.Drawing.Point(329, 20)
        Me.C_Combo_Setup_Tab8.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Combo_Setup_Tab8.Name = "C_Combo_Setup_Tab8"
        Me.C_Combo_Setup_Tab8.NomeCampo = Nothing
        Me.C_Combo_Setup_Tab8.NomeCampo1 = Nothing
        Me.C_Combo_Setup_Tab8.NomeCampo2 = Nothing
        Me.C_Combo_Setup_Tab8.NomeCampo3 = Nothing
        Me.C_Combo_Setup_Tab8.NomeCampo4 = Nothing
        Me.C_Combo_Setup_Tab8.range = "8"
        Me.C_Combo_Setup_Tab8.sempre = Nothing
        Me.HelpProvider1.SetShowHelp(Me.C_Combo_Setup_Tab8, False)
        Me.C_Combo_Setup_Tab8.Size = New System.Drawing.Size(288, 146)
        Me.C_Combo_Setup_Tab8.TabCorrente = Nothing
        Me.C_Combo_Setup_Tab8.TabIndex = 9
        '
        'C_Combo_Setup_Tab12
        '
        Me.C_Combo_Setup_Tab12.Location = New System.Drawing.Point(329, 360)
        Me.C_Combo_Setup_Tab12.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Combo_Setup_Tab12.Name = "C_Combo_Setup_Tab12"
        Me.C_Combo_Setup_Tab12.NomeCampo = Nothing
        Me.C_Combo_Setup_Tab12.NomeCampo1 = Nothing
        Me.C_Combo_Setup_Tab12.NomeCampo2 = Nothing
        Me.C_Combo_Setup_Tab12.NomeCampo3 = Nothing
        Me.C_Combo_Setup_Tab12.NomeCampo4 = Nothing
        Me.C_Combo_Setup_Tab12.range = "12"
        Me.C_Combo_Setup_Tab12.sempre = Nothing
        Me.HelpProvider1.SetShowHelp(Me.C_Combo_Setup_Tab12, False)
        Me.C_Combo_Setup_Tab12.Size = New System.Drawing.Size(288, 146)
        Me.C_Combo_Setup_Tab12.TabCorrente = Nothing
        Me.C_Combo_Setup_Tab12.TabIndex = 12
        '
        'C_Combo_Setup_Tab6
        '
        Me.C_Combo_Setup_Tab6.Location = New System.Drawing.Point(329, 360)
        Me.C_Combo_Setup_Tab6.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Combo_Setup_Tab6.Name = "C_Combo_Setup_Tab6"
        Me.C_Combo_Setup_Tab6.NomeCampo = Nothing
        Me.C_Combo_Setup_Tab6.NomeCampo1 = Nothing
        Me.C_Combo_Setup_Tab6.NomeCampo2 = Nothing
        Me.C_Combo_Setup_Tab6.NomeCampo3 = Nothing
        Me.C_Combo_Setup_Tab6.NomeCampo4 = Nothing
        Me.C_Combo_Setup_Tab6.range = "6"
        Me.C_Combo_Setup_Tab6.sempre = Nothing
        Me.HelpProvider1.SetShowHelp(Me.C_Combo_Setup_Tab6, True)
        Me.C_Combo_Setup_Tab6.Size = New System.Drawing.Size(288, 146)
        Me.C_Combo_Setup_Tab6.TabCorrente = Nothing
        Me.C_Combo_Setup_Tab6.TabIndex = 7
        '
        'F_Setup_system
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1022, 630)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_Setup_system"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "System Setup"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents C_Mask1 As C_Mask
    Friend WithEvents Button2 As Button
    Friend WithEvents C_Combo_Setup_Tab8 As C_Combo_Setup_Tab
    Friend WithEvents C_Combo_Setup_Tab7 As C_Combo_Setup_Tab
    Friend WithEvents C_Combo_Setup_Tab6 As C_Combo_Setup_Tab
    Friend WithEvents C_Combo_Setup_Tab5 As C_Combo_Setup_Tab
    Friend WithEvents C_Combo_Setup_Tab4 As C_Combo_Setup_Tab
    Friend WithEvents C_Combo_Setup_Tab3 As C_Combo_Setup_Tab
    Friend WithEvents C_Combo_Setup_Tab2 As C_Combo_Setup_Tab
    Friend WithEvents C_Combo_Setup_Tab1 As C_Combo_Setup_Tab
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents ShapeContainer1 As PowerPacks.ShapeContainer
    Friend WithEvents LineShape3 As PowerPacks.LineShape
    Friend WithEvents LineShape1 As PowerPacks.LineShape
    Friend WithEvents LineShape2 As PowerPacks.LineShape
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents Label16 As Label
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents HelpProvider1 As HelpProvider
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Label19 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents TextBox18 As TextBox
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents C_Combo_Setup_Tab12 As C_Combo_Setup_Tab
    Friend WithEvents C_Combo_Setup_Tab11 As C_Combo_Setup_Tab
    Friend WithEvents C_Combo_Setup_Tab10 As C_Combo_Setup_Tab
    Friend WithEvents C_Combo_Setup_Tab9 As C_Combo_Setup_Tab
    Friend WithEvents Button8 As Button
    Friend WithEvents RadioButton6 As RadioButton
    Friend WithEvents Button4 As Button
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents ComboBox4 As ComboBox
    Friend WithEvents Button5 As Button
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents ComboBox5 As ComboBox
    Friend WithEvents CheckBox7 As CheckBox
End Class
End Namespace
