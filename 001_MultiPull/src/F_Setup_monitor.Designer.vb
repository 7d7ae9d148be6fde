<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Setup_monitor
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.vb6_control = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.MaskedTextBox4 = New System.Windows.Forms.MaskedTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MaskedTextBox3 = New System.Windows.Forms.MaskedTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MaskedTextBox2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.MaskedTextBox7 = New System.Windows.Forms.MaskedTextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.MaskedTextBox6 = New System.Windows.Forms.MaskedTextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.MaskedTextBox5 = New System.Windows.Forms.MaskedTextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ClassSelectionComboBox = New System.Windows.Forms.ComboBox()
        Me.uwp_control = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.vb6_control.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uwp_control.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(195, 25)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(185, 21)
        Me.ComboBox1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(177, 18)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Monitores de classificação"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(403, 23)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(132, 23)
        Me.Button2.TabIndex = 18
        Me.Button2.Text = "Lesen aus dem Monitor"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button4.Location = New System.Drawing.Point(558, 5)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(25, 25)
        Me.Button4.TabIndex = 357
        Me.Button4.UseVisualStyleBackColor = True
        '
        'vb6_control
        '
        Me.vb6_control.Controls.Add(Me.Label11)
        Me.vb6_control.Controls.Add(Me.Label10)
        Me.vb6_control.Controls.Add(Me.Button1)
        Me.vb6_control.Controls.Add(Me.Label9)
        Me.vb6_control.Controls.Add(Me.MaskedTextBox4)
        Me.vb6_control.Controls.Add(Me.Label8)
        Me.vb6_control.Controls.Add(Me.Label7)
        Me.vb6_control.Controls.Add(Me.MaskedTextBox3)
        Me.vb6_control.Controls.Add(Me.Label6)
        Me.vb6_control.Controls.Add(Me.Label5)
        Me.vb6_control.Controls.Add(Me.MaskedTextBox2)
        Me.vb6_control.Controls.Add(Me.Label4)
        Me.vb6_control.Controls.Add(Me.MaskedTextBox1)
        Me.vb6_control.Controls.Add(Me.Label3)
        Me.vb6_control.Controls.Add(Me.Label2)
        Me.vb6_control.Controls.Add(Me.TrackBar1)
        Me.vb6_control.Location = New System.Drawing.Point(15, 52)
        Me.vb6_control.Name = "vb6_control"
        Me.vb6_control.Size = New System.Drawing.Size(552, 262)
        Me.vb6_control.TabIndex = 358
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(402, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 13)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "100%"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(239, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(21, 13)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "1%"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(405, 217)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 31
        Me.Button1.Text = "UpDate"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(81, 217)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(152, 18)
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "Tiratori in primo piano "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MaskedTextBox4
        '
        Me.MaskedTextBox4.Location = New System.Drawing.Point(239, 217)
        Me.MaskedTextBox4.Name = "MaskedTextBox4"
        Me.MaskedTextBox4.Size = New System.Drawing.Size(58, 20)
        Me.MaskedTextBox4.TabIndex = 29
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(78, 174)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(155, 18)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "Final Pause"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(303, 174)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 18)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "sec."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MaskedTextBox3
        '
        Me.MaskedTextBox3.Location = New System.Drawing.Point(239, 174)
        Me.MaskedTextBox3.Name = "MaskedTextBox3"
        Me.MaskedTextBox3.Size = New System.Drawing.Size(58, 20)
        Me.MaskedTextBox3.TabIndex = 26
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(303, 131)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 18)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "sec."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(78, 131)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(155, 18)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Initial Pause"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MaskedTextBox2
        '
        Me.MaskedTextBox2.Location = New System.Drawing.Point(239, 131)
        Me.MaskedTextBox2.Name = "MaskedTextBox2"
        Me.MaskedTextBox2.Size = New System.Drawing.Size(58, 20)
        Me.MaskedTextBox2.TabIndex = 23
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(303, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 18)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "sec."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.Location = New System.Drawing.Point(239, 88)
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.Size = New System.Drawing.Size(58, 20)
        Me.MaskedTextBox1.TabIndex = 21
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(75, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(158, 18)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Pausa tra 2 Classifiche"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(72, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(161, 18)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Velocità di scorrimento"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TrackBar1
        '
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.LargeChange = 50
        Me.TrackBar1.Location = New System.Drawing.Point(239, 41)
        Me.TrackBar1.Maximum = 6000
        Me.TrackBar1.Minimum = 1
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TrackBar1.Size = New System.Drawing.Size(185, 32)
        Me.TrackBar1.SmallChange = 30
        Me.TrackBar1.TabIndex = 18
        Me.TrackBar1.TickFrequency = 100
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar1.Value = 300
        '
        'TrackBar3
        '
        Me.TrackBar3.AutoSize = False
        Me.TrackBar3.LargeChange = 1
        Me.TrackBar3.Location = New System.Drawing.Point(201, 84)
        Me.TrackBar3.Minimum = 1
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TrackBar3.Size = New System.Drawing.Size(185, 32)
        Me.TrackBar3.TabIndex = 362
        Me.TrackBar3.TickFrequency = 100
        Me.TrackBar3.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar3.Value = 1
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(34, 74)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(161, 18)
        Me.Label22.TabIndex = 363
        Me.Label22.Text = "Velocità di scorrimento"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MaskedTextBox7
        '
        Me.MaskedTextBox7.Location = New System.Drawing.Point(201, 162)
        Me.MaskedTextBox7.Name = "MaskedTextBox7"
        Me.MaskedTextBox7.Size = New System.Drawing.Size(58, 20)
        Me.MaskedTextBox7.TabIndex = 364
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(40, 162)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(155, 18)
        Me.Label21.TabIndex = 365
        Me.Label21.Text = "Initial Pause"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(265, 162)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 18)
        Me.Label20.TabIndex = 366
        Me.Label20.Text = "sec."
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MaskedTextBox6
        '
        Me.MaskedTextBox6.Location = New System.Drawing.Point(201, 198)
        Me.MaskedTextBox6.Name = "MaskedTextBox6"
        Me.MaskedTextBox6.Size = New System.Drawing.Size(58, 20)
        Me.MaskedTextBox6.TabIndex = 367
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(265, 198)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 18)
        Me.Label19.TabIndex = 368
        Me.Label19.Text = "sec."
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(40, 198)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(155, 18)
        Me.Label18.TabIndex = 369
        Me.Label18.Text = "Final Pause"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MaskedTextBox5
        '
        Me.MaskedTextBox5.Location = New System.Drawing.Point(201, 231)
        Me.MaskedTextBox5.Name = "MaskedTextBox5"
        Me.MaskedTextBox5.Size = New System.Drawing.Size(58, 20)
        Me.MaskedTextBox5.TabIndex = 370
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(43, 231)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(152, 18)
        Me.Label17.TabIndex = 371
        Me.Label17.Text = "Tiratori in primo piano "
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(446, 229)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 372
        Me.Button3.Text = "UpDate"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(201, 63)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(34, 13)
        Me.Label16.TabIndex = 373
        Me.Label16.Text = "Lento"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(364, 63)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 13)
        Me.Label15.TabIndex = 374
        Me.Label15.Text = "Veloce"
        '
        'TrackBar2
        '
        Me.TrackBar2.AutoSize = False
        Me.TrackBar2.LargeChange = 1
        Me.TrackBar2.Location = New System.Drawing.Point(203, 129)
        Me.TrackBar2.Maximum = 30
        Me.TrackBar2.Minimum = 5
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TrackBar2.Size = New System.Drawing.Size(182, 32)
        Me.TrackBar2.TabIndex = 375
        Me.TrackBar2.TickFrequency = 100
        Me.TrackBar2.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar2.Value = 12
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(34, 122)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(161, 18)
        Me.Label12.TabIndex = 376
        Me.Label12.Text = "Dimensione carattere"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(202, 112)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 13)
        Me.Label13.TabIndex = 377
        Me.Label13.Text = "Piccolo"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(365, 113)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 13)
        Me.Label14.TabIndex = 378
        Me.Label14.Text = "Grande"
        '
        'ClassSelectionComboBox
        '
        Me.ClassSelectionComboBox.FormattingEnabled = True
        Me.ClassSelectionComboBox.Location = New System.Drawing.Point(76, 14)
        Me.ClassSelectionComboBox.Name = "ClassSelectionComboBox"
        Me.ClassSelectionComboBox.Size = New System.Drawing.Size(290, 21)
        Me.ClassSelectionComboBox.TabIndex = 379
        '
        'uwp_control
        '
        Me.uwp_control.Controls.Add(Me.GroupBox1)
        Me.uwp_control.Controls.Add(Me.ClassSelectionComboBox)
        Me.uwp_control.Controls.Add(Me.Label14)
        Me.uwp_control.Controls.Add(Me.Label13)
        Me.uwp_control.Controls.Add(Me.Label12)
        Me.uwp_control.Controls.Add(Me.TrackBar2)
        Me.uwp_control.Controls.Add(Me.Label15)
        Me.uwp_control.Controls.Add(Me.Label16)
        Me.uwp_control.Controls.Add(Me.Button3)
        Me.uwp_control.Controls.Add(Me.Label17)
        Me.uwp_control.Controls.Add(Me.MaskedTextBox5)
        Me.uwp_control.Controls.Add(Me.Label18)
        Me.uwp_control.Controls.Add(Me.Label19)
        Me.uwp_control.Controls.Add(Me.MaskedTextBox6)
        Me.uwp_control.Controls.Add(Me.Label20)
        Me.uwp_control.Controls.Add(Me.Label21)
        Me.uwp_control.Controls.Add(Me.MaskedTextBox7)
        Me.uwp_control.Controls.Add(Me.Label22)
        Me.uwp_control.Controls.Add(Me.TrackBar3)
        Me.uwp_control.Location = New System.Drawing.Point(14, 52)
        Me.uwp_control.Name = "uwp_control"
        Me.uwp_control.Size = New System.Drawing.Size(562, 594)
        Me.uwp_control.TabIndex = 363
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Button12)
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Controls.Add(Me.Button10)
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Location = New System.Drawing.Point(25, 273)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(512, 301)
        Me.GroupBox1.TabIndex = 391
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Font and Colors"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(243, 247)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(103, 23)
        Me.Button13.TabIndex = 409
        Me.Button13.Text = "BackColor"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.GreenYellow
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Location = New System.Drawing.Point(33, 247)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(193, 22)
        Me.Label33.TabIndex = 408
        Me.Label33.Text = "7.....   Tiratore"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.GreenYellow
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Location = New System.Drawing.Point(33, 225)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(193, 22)
        Me.Label32.TabIndex = 407
        Me.Label32.Text = "7.....   Tiratore"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.GreenYellow
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Location = New System.Drawing.Point(33, 203)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(193, 22)
        Me.Label31.TabIndex = 406
        Me.Label31.Text = "7.....   Tiratore"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(352, 157)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(144, 15)
        Me.Label27.TabIndex = 405
        Me.Label27.Text = "Label27"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(372, 246)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(103, 23)
        Me.Button12.TabIndex = 404
        Me.Button12.Text = "Preset"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(372, 127)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(103, 23)
        Me.Button9.TabIndex = 403
        Me.Button9.Text = "Font"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(243, 187)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(103, 23)
        Me.Button10.TabIndex = 402
        Me.Button10.Text = "Fore Color"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(243, 218)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(103, 23)
        Me.Button11.TabIndex = 401
        Me.Button11.Text = "BackColor"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(243, 112)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(103, 23)
        Me.Button7.TabIndex = 400
        Me.Button7.Text = "Fore Color"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(243, 143)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(103, 23)
        Me.Button8.TabIndex = 399
        Me.Button8.Text = "BackColor"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(243, 37)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(103, 23)
        Me.Button6.TabIndex = 398
        Me.Button6.Text = "Vordergrundfarbe"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(243, 68)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(103, 23)
        Me.Button5.TabIndex = 397
        Me.Button5.Text = "BackColor"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.GreenYellow
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Location = New System.Drawing.Point(33, 181)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(193, 22)
        Me.Label30.TabIndex = 396
        Me.Label30.Text = "7.....   Tiratore"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.GreenYellow
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Location = New System.Drawing.Point(33, 150)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(193, 22)
        Me.Label29.TabIndex = 395
        Me.Label29.Text = "6   Tiratore"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.GreenYellow
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Location = New System.Drawing.Point(33, 128)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(193, 22)
        Me.Label28.TabIndex = 394
        Me.Label28.Text = "5   Tiratore"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.GreenYellow
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(33, 106)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(193, 22)
        Me.Label24.TabIndex = 393
        Me.Label24.Text = "4   Tiratore"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.GreenYellow
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Location = New System.Drawing.Point(33, 75)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(193, 22)
        Me.Label26.TabIndex = 392
        Me.Label26.Text = "3   Tiratore"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.GreenYellow
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Location = New System.Drawing.Point(33, 53)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(193, 22)
        Me.Label25.TabIndex = 391
        Me.Label25.Text = "2   Tiratore"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.GreenYellow
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(33, 31)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(193, 22)
        Me.Label23.TabIndex = 389
        Me.Label23.Text = "1   Tiratore"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'F_Setup_monitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(586, 658)
        Me.Controls.Add(Me.uwp_control)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.vb6_control)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_Setup_monitor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Monitor Setup"
        Me.vb6_control.ResumeLayout(False)
        Me.vb6_control.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uwp_control.ResumeLayout(False)
        Me.uwp_control.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents HelpProvider1 As HelpProvider
    Friend WithEvents Button2 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents vb6_control As Panel
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents MaskedTextBox4 As MaskedTextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents MaskedTextBox3 As MaskedTextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents MaskedTextBox2 As MaskedTextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents MaskedTextBox1 As MaskedTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TrackBar1 As TrackBar
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents TrackBar3 As TrackBar
    Friend WithEvents Label22 As Label
    Friend WithEvents MaskedTextBox7 As MaskedTextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents MaskedTextBox6 As MaskedTextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents MaskedTextBox5 As MaskedTextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents TrackBar2 As TrackBar
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents ClassSelectionComboBox As ComboBox
    Friend WithEvents uwp_control As Panel
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Button12 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Label30 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Button13 As Button
    Friend WithEvents Label33 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label31 As Label
End Class
