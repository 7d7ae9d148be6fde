<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FullGraphicScoreboardManual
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
        Me.Button19 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.StatusMonitorLabel = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.C_Targets256 = New Multi_Pull.C_Targets25_FGS()
        Me.C_Targets255 = New Multi_Pull.C_Targets25_FGS()
        Me.C_Targets254 = New Multi_Pull.C_Targets25_FGS()
        Me.C_Targets253 = New Multi_Pull.C_Targets25_FGS()
        Me.C_Targets252 = New Multi_Pull.C_Targets25_FGS()
        Me.C_Targets251 = New Multi_Pull.C_Targets25_FGS()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CustomControl11 = New ShapeControl.CustomControl1()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BatteriaSelText = New Multi_Pull.C_Mask()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CampoSelText = New Multi_Pull.C_Mask()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CustomControl12 = New ShapeControl.CustomControl1()
        Me.CustomControl13 = New ShapeControl.CustomControl1()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button19
        '
        Me.Button19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button19.Location = New System.Drawing.Point(986, 11)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(25, 25)
        Me.Button19.TabIndex = 358
        Me.Button19.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Location = New System.Drawing.Point(18, 13)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(275, 83)
        Me.GroupBox3.TabIndex = 359
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Intestazione Finale"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(9, 34)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(244, 20)
        Me.TextBox1.TabIndex = 68
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.StatusMonitorLabel)
        Me.GroupBox1.Controls.Add(Me.Button10)
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Location = New System.Drawing.Point(299, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(402, 83)
        Me.GroupBox1.TabIndex = 360
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Invio al Remoto via LAN"
        '
        'StatusMonitorLabel
        '
        Me.StatusMonitorLabel.AutoSize = True
        Me.StatusMonitorLabel.Location = New System.Drawing.Point(26, 60)
        Me.StatusMonitorLabel.Name = "StatusMonitorLabel"
        Me.StatusMonitorLabel.Size = New System.Drawing.Size(75, 13)
        Me.StatusMonitorLabel.TabIndex = 89
        Me.StatusMonitorLabel.Text = "Status Monitor"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(274, 31)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(119, 23)
        Me.Button10.TabIndex = 88
        Me.Button10.Text = "Risultati"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(149, 31)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(119, 23)
        Me.Button9.TabIndex = 87
        Me.Button9.Text = "Nomi + Layout"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(24, 31)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(119, 23)
        Me.Button8.TabIndex = 86
        Me.Button8.Text = "Intestazione"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(2, 38)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(20, 20)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "1"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(2, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 20)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "2"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(2, 107)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(20, 20)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "3"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(2, 141)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 20)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "4"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(2, 176)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(20, 20)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = "5"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(2, 210)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(20, 20)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "6"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(79, 22)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(66, 13)
        Me.Label18.TabIndex = 44
        Me.Label18.Text = "Nomi Tiratori"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 13)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "Bib"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(228, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 13)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "Naz"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(783, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 59
        Me.Label4.Text = "Totale"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(864, 37)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(70, 20)
        Me.Button2.TabIndex = 33
        Me.Button2.Text = "Set/Reset"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(864, 106)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(70, 20)
        Me.Button4.TabIndex = 35
        Me.Button4.Text = "Set/Reset"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(864, 140)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(70, 20)
        Me.Button5.TabIndex = 36
        Me.Button5.Text = "Set/Reset"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(864, 175)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(70, 20)
        Me.Button6.TabIndex = 37
        Me.Button6.Text = "Set/Reset"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(864, 209)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(70, 20)
        Me.Button7.TabIndex = 38
        Me.Button7.Text = "Set/Reset"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(864, 71)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(70, 20)
        Me.Button3.TabIndex = 34
        Me.Button3.Text = "Set/Reset"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(269, 22)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(32, 13)
        Me.Label24.TabIndex = 66
        Me.Label24.Text = "Qual."
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(826, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(35, 13)
        Me.Label31.TabIndex = 73
        Me.Label31.Text = "Finale"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(378, 22)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(23, 13)
        Me.Label32.TabIndex = 74
        Me.Label32.Text = "5"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(472, 22)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(23, 13)
        Me.Label33.TabIndex = 75
        Me.Label33.Text = "10"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(568, 22)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(23, 13)
        Me.Label34.TabIndex = 76
        Me.Label34.Text = "15"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(661, 22)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(23, 13)
        Me.Label35.TabIndex = 77
        Me.Label35.Text = "20"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(756, 22)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(23, 13)
        Me.Label36.TabIndex = 78
        Me.Label36.Text = "25"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(940, 37)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(44, 20)
        Me.Button13.TabIndex = 39
        Me.Button13.Text = "Sius"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(940, 71)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(44, 20)
        Me.Button14.TabIndex = 40
        Me.Button14.Text = "Sius"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(940, 106)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(44, 20)
        Me.Button15.TabIndex = 41
        Me.Button15.Text = "Sius"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(940, 140)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(44, 20)
        Me.Button16.TabIndex = 42
        Me.Button16.Text = "Sius"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(940, 175)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(44, 20)
        Me.Button17.TabIndex = 43
        Me.Button17.Text = "Sius"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(940, 209)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(44, 20)
        Me.Button18.TabIndex = 44
        Me.Button18.Text = "Sius"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton1.Location = New System.Drawing.Point(303, 257)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(137, 20)
        Me.RadioButton1.TabIndex = 90
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Layout:  Qualification"
        Me.RadioButton1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton2.Location = New System.Drawing.Point(318, 288)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(122, 20)
        Me.RadioButton2.TabIndex = 91
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Layout:  Final"
        Me.RadioButton2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton3.Location = New System.Drawing.Point(484, 257)
        Me.RadioButton3.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(122, 20)
        Me.RadioButton3.TabIndex = 92
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Layout: Mixed Team"
        Me.RadioButton3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton4.Location = New System.Drawing.Point(484, 288)
        Me.RadioButton4.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(122, 20)
        Me.RadioButton4.TabIndex = 93
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Layout: Finali Team"
        Me.RadioButton4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.Button18)
        Me.GroupBox2.Controls.Add(Me.Button17)
        Me.GroupBox2.Controls.Add(Me.Button16)
        Me.GroupBox2.Controls.Add(Me.Button15)
        Me.GroupBox2.Controls.Add(Me.Button14)
        Me.GroupBox2.Controls.Add(Me.Button13)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.Button7)
        Me.GroupBox2.Controls.Add(Me.Button6)
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.C_Targets256)
        Me.GroupBox2.Controls.Add(Me.C_Targets255)
        Me.GroupBox2.Controls.Add(Me.C_Targets254)
        Me.GroupBox2.Controls.Add(Me.C_Targets253)
        Me.GroupBox2.Controls.Add(Me.C_Targets252)
        Me.GroupBox2.Controls.Add(Me.C_Targets251)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(18, 122)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(992, 321)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "2021"
        Me.GroupBox2.Text = "Nomi - Layout - Risultati"
        '
        'C_Targets256
        '
        Me.C_Targets256.Bib = Nothing
        Me.C_Targets256.Location = New System.Drawing.Point(18, 210)
        Me.C_Targets256.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.C_Targets256.n_piattelli = 0
        Me.C_Targets256.Name = "C_Targets256"
        Me.C_Targets256.Nazione = Nothing
        Me.C_Targets256.Nome = Nothing
        Me.C_Targets256.Pettorale = 0
        Me.C_Targets256.riga = 6
        Me.C_Targets256.Serie = Nothing
        Me.C_Targets256.Size = New System.Drawing.Size(841, 20)
        Me.C_Targets256.Squadra = 0
        Me.C_Targets256.TabIndex = 37
        Me.C_Targets256.Tag = "506"
        Me.C_Targets256.tipo_disciplina = 0
        '
        'C_Targets255
        '
        Me.C_Targets255.Bib = Nothing
        Me.C_Targets255.Location = New System.Drawing.Point(18, 176)
        Me.C_Targets255.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.C_Targets255.n_piattelli = 0
        Me.C_Targets255.Name = "C_Targets255"
        Me.C_Targets255.Nazione = Nothing
        Me.C_Targets255.Nome = Nothing
        Me.C_Targets255.Pettorale = 0
        Me.C_Targets255.riga = 5
        Me.C_Targets255.Serie = Nothing
        Me.C_Targets255.Size = New System.Drawing.Size(841, 20)
        Me.C_Targets255.Squadra = 0
        Me.C_Targets255.TabIndex = 36
        Me.C_Targets255.Tag = "505"
        Me.C_Targets255.tipo_disciplina = 0
        '
        'C_Targets254
        '
        Me.C_Targets254.Bib = Nothing
        Me.C_Targets254.Location = New System.Drawing.Point(18, 141)
        Me.C_Targets254.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.C_Targets254.n_piattelli = 0
        Me.C_Targets254.Name = "C_Targets254"
        Me.C_Targets254.Nazione = Nothing
        Me.C_Targets254.Nome = Nothing
        Me.C_Targets254.Pettorale = 0
        Me.C_Targets254.riga = 4
        Me.C_Targets254.Serie = Nothing
        Me.C_Targets254.Size = New System.Drawing.Size(841, 20)
        Me.C_Targets254.Squadra = 0
        Me.C_Targets254.TabIndex = 35
        Me.C_Targets254.Tag = "504"
        Me.C_Targets254.tipo_disciplina = 0
        '
        'C_Targets253
        '
        Me.C_Targets253.Bib = Nothing
        Me.C_Targets253.Location = New System.Drawing.Point(18, 107)
        Me.C_Targets253.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.C_Targets253.n_piattelli = 0
        Me.C_Targets253.Name = "C_Targets253"
        Me.C_Targets253.Nazione = Nothing
        Me.C_Targets253.Nome = Nothing
        Me.C_Targets253.Pettorale = 0
        Me.C_Targets253.riga = 3
        Me.C_Targets253.Serie = Nothing
        Me.C_Targets253.Size = New System.Drawing.Size(841, 20)
        Me.C_Targets253.Squadra = 0
        Me.C_Targets253.TabIndex = 34
        Me.C_Targets253.Tag = "503"
        Me.C_Targets253.tipo_disciplina = 0
        '
        'C_Targets252
        '
        Me.C_Targets252.Bib = Nothing
        Me.C_Targets252.Location = New System.Drawing.Point(18, 72)
        Me.C_Targets252.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.C_Targets252.n_piattelli = 0
        Me.C_Targets252.Name = "C_Targets252"
        Me.C_Targets252.Nazione = Nothing
        Me.C_Targets252.Nome = Nothing
        Me.C_Targets252.Pettorale = 0
        Me.C_Targets252.riga = 2
        Me.C_Targets252.Serie = Nothing
        Me.C_Targets252.Size = New System.Drawing.Size(841, 20)
        Me.C_Targets252.Squadra = 0
        Me.C_Targets252.TabIndex = 33
        Me.C_Targets252.Tag = "502"
        Me.C_Targets252.tipo_disciplina = 0
        '
        'C_Targets251
        '
        Me.C_Targets251.Bib = Nothing
        Me.C_Targets251.Location = New System.Drawing.Point(18, 38)
        Me.C_Targets251.Margin = New System.Windows.Forms.Padding(8, 7, 8, 7)
        Me.C_Targets251.n_piattelli = 0
        Me.C_Targets251.Name = "C_Targets251"
        Me.C_Targets251.Nazione = Nothing
        Me.C_Targets251.Nome = Nothing
        Me.C_Targets251.Pettorale = 0
        Me.C_Targets251.riga = 1
        Me.C_Targets251.Serie = Nothing
        Me.C_Targets251.Size = New System.Drawing.Size(841, 20)
        Me.C_Targets251.Squadra = 0
        Me.C_Targets251.TabIndex = 32
        Me.C_Targets251.Tag = "501"
        Me.C_Targets251.tipo_disciplina = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CustomControl11)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.BatteriaSelText)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.CampoSelText)
        Me.GroupBox4.Controls.Add(Me.Button1)
        Me.GroupBox4.Location = New System.Drawing.Point(717, 11)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(235, 85)
        Me.GroupBox4.TabIndex = 361
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Selezione "
        '
        'CustomControl11
        '
        Me.CustomControl11.AnimateBorder = False
        Me.CustomControl11.BackColor = System.Drawing.Color.Green
        Me.CustomControl11.Blink = False
        Me.CustomControl11.BorderColor = System.Drawing.Color.Green
        Me.CustomControl11.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.CustomControl11.BorderWidth = 1
        Me.CustomControl11.CenterColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CustomControl11.Connector = ShapeControl.ConnecterType.Rectangle
        Me.CustomControl11.Direction = ShapeControl.LineDirection.TopRight
        Me.CustomControl11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomControl11.ForeColor = System.Drawing.Color.White
        Me.CustomControl11.Location = New System.Drawing.Point(163, 0)
        Me.CustomControl11.Name = "CustomControl11"
        Me.CustomControl11.Shape = ShapeControl.ShapeType.Circle
        Me.CustomControl11.ShapeImage = Nothing
        Me.CustomControl11.ShapeImageRotation = 0
        Me.CustomControl11.ShapeImageTexture = Nothing
        Me.CustomControl11.ShapeStorageLoadFile = ""
        Me.CustomControl11.ShapeStorageSaveFile = ""
        Me.CustomControl11.Size = New System.Drawing.Size(20, 20)
        Me.CustomControl11.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomControl11.TabIndex = 95
        Me.CustomControl11.Tag2 = ""
        Me.CustomControl11.Text = "1"
        Me.CustomControl11.UseGradient = False
        Me.CustomControl11.Vibrate = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(9, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 17)
        Me.Label5.TabIndex = 94
        Me.Label5.Text = "N. Batteria:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BatteriaSelText
        '
        Me.BatteriaSelText.cifre_fisse = CType(0US, UShort)
        Me.BatteriaSelText.Location = New System.Drawing.Point(78, 55)
        Me.BatteriaSelText.Margin = New System.Windows.Forms.Padding(4)
        Me.BatteriaSelText.Name = "BatteriaSelText"
        Me.BatteriaSelText.ncifre_dec = CType(0US, UShort)
        Me.BatteriaSelText.ncifre_int = CType(2US, UShort)
        Me.BatteriaSelText.Size = New System.Drawing.Size(40, 20)
        Me.BatteriaSelText.TabIndex = 91
        Me.BatteriaSelText.tipo = CType(0US, UShort)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(6, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 17)
        Me.Label6.TabIndex = 93
        Me.Label6.Text = "N. Campo:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CampoSelText
        '
        Me.CampoSelText.cifre_fisse = CType(0US, UShort)
        Me.CampoSelText.Location = New System.Drawing.Point(78, 26)
        Me.CampoSelText.Margin = New System.Windows.Forms.Padding(4)
        Me.CampoSelText.Name = "CampoSelText"
        Me.CampoSelText.ncifre_dec = CType(0US, UShort)
        Me.CampoSelText.ncifre_int = CType(2US, UShort)
        Me.CampoSelText.Size = New System.Drawing.Size(40, 20)
        Me.CampoSelText.TabIndex = 90
        Me.CampoSelText.tipo = CType(0US, UShort)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(143, 41)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 23)
        Me.Button1.TabIndex = 92
        Me.Button1.Text = "Estrai"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'CustomControl12
        '
        Me.CustomControl12.AnimateBorder = False
        Me.CustomControl12.BackColor = System.Drawing.Color.Green
        Me.CustomControl12.Blink = False
        Me.CustomControl12.BorderColor = System.Drawing.Color.Green
        Me.CustomControl12.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.CustomControl12.BorderWidth = 1
        Me.CustomControl12.CenterColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CustomControl12.Connector = ShapeControl.ConnecterType.Rectangle
        Me.CustomControl12.Direction = ShapeControl.LineDirection.TopRight
        Me.CustomControl12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomControl12.ForeColor = System.Drawing.Color.White
        Me.CustomControl12.Location = New System.Drawing.Point(642, 120)
        Me.CustomControl12.Name = "CustomControl12"
        Me.CustomControl12.Shape = ShapeControl.ShapeType.Circle
        Me.CustomControl12.ShapeImage = Nothing
        Me.CustomControl12.ShapeImageRotation = 0
        Me.CustomControl12.ShapeImageTexture = Nothing
        Me.CustomControl12.ShapeStorageLoadFile = ""
        Me.CustomControl12.ShapeStorageSaveFile = ""
        Me.CustomControl12.Size = New System.Drawing.Size(20, 20)
        Me.CustomControl12.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomControl12.TabIndex = 96
        Me.CustomControl12.Tag2 = ""
        Me.CustomControl12.Text = "2"
        Me.CustomControl12.UseGradient = False
        Me.CustomControl12.Vibrate = False
        '
        'CustomControl13
        '
        Me.CustomControl13.AnimateBorder = False
        Me.CustomControl13.BackColor = System.Drawing.Color.Green
        Me.CustomControl13.Blink = False
        Me.CustomControl13.BorderColor = System.Drawing.Color.Green
        Me.CustomControl13.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.CustomControl13.BorderWidth = 1
        Me.CustomControl13.CenterColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CustomControl13.Connector = ShapeControl.ConnecterType.Rectangle
        Me.CustomControl13.Direction = ShapeControl.LineDirection.TopRight
        Me.CustomControl13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomControl13.ForeColor = System.Drawing.Color.White
        Me.CustomControl13.Location = New System.Drawing.Point(573, 11)
        Me.CustomControl13.Name = "CustomControl13"
        Me.CustomControl13.Shape = ShapeControl.ShapeType.Circle
        Me.CustomControl13.ShapeImage = Nothing
        Me.CustomControl13.ShapeImageRotation = 0
        Me.CustomControl13.ShapeImageTexture = Nothing
        Me.CustomControl13.ShapeStorageLoadFile = ""
        Me.CustomControl13.ShapeStorageSaveFile = ""
        Me.CustomControl13.Size = New System.Drawing.Size(20, 20)
        Me.CustomControl13.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomControl13.TabIndex = 97
        Me.CustomControl13.Tag2 = ""
        Me.CustomControl13.Text = "3"
        Me.CustomControl13.UseGradient = False
        Me.CustomControl13.Vibrate = False
        '
        'FullGraphicScoreboardManual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1019, 459)
        Me.Controls.Add(Me.CustomControl13)
        Me.Controls.Add(Me.CustomControl12)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FullGraphicScoreboardManual"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manual Control"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button19 As Button
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Button10 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents C_Targets251 As C_Targets25_FGS
    Friend WithEvents C_Targets252 As C_Targets25_FGS
    Friend WithEvents C_Targets253 As C_Targets25_FGS
    Friend WithEvents C_Targets254 As C_Targets25_FGS
    Friend WithEvents C_Targets255 As C_Targets25_FGS
    Friend WithEvents C_Targets256 As C_Targets25_FGS
    Friend WithEvents Label18 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Label24 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Button13 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Button15 As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents Button17 As Button
    Friend WithEvents Button18 As Button
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label5 As Label
    Friend WithEvents BatteriaSelText As C_Mask
    Friend WithEvents Label6 As Label
    Friend WithEvents CampoSelText As C_Mask
    Friend WithEvents Button1 As Button
    Friend WithEvents Timer1 As Timer
    Friend WithEvents StatusMonitorLabel As Label
    Friend WithEvents CustomControl11 As ShapeControl.CustomControl1
    Friend WithEvents CustomControl12 As ShapeControl.CustomControl1
    Friend WithEvents CustomControl13 As ShapeControl.CustomControl1
End Class
