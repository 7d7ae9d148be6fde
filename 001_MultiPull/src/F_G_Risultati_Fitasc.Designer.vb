<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_G_Risultati_Fitasc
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.C_Mask1 = New Multi_Pull.C_Mask()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LabelBib1 = New System.Windows.Forms.Label()
        Me.LabelNome1 = New System.Windows.Forms.Label()
        Me.LabelNaz1 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.C_Targets251 = New Multi_Pull.C_Targets25()
        Me.C_Mask3 = New Multi_Pull.C_Mask()
        Me.LabelBib2 = New System.Windows.Forms.Label()
        Me.LabelNome2 = New System.Windows.Forms.Label()
        Me.LabelNaz2 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.C_Targets252 = New Multi_Pull.C_Targets25()
        Me.C_Mask4 = New Multi_Pull.C_Mask()
        Me.LabelBib3 = New System.Windows.Forms.Label()
        Me.LabelNome3 = New System.Windows.Forms.Label()
        Me.LabelNaz3 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.C_Targets253 = New Multi_Pull.C_Targets25()
        Me.C_Mask5 = New Multi_Pull.C_Mask()
        Me.LabelBib4 = New System.Windows.Forms.Label()
        Me.LabelNome4 = New System.Windows.Forms.Label()
        Me.LabelNaz4 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.C_Targets254 = New Multi_Pull.C_Targets25()
        Me.C_Mask6 = New Multi_Pull.C_Mask()
        Me.LabelBib5 = New System.Windows.Forms.Label()
        Me.LabelNome5 = New System.Windows.Forms.Label()
        Me.LabelNaz5 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.C_Targets255 = New Multi_Pull.C_Targets25()
        Me.C_Mask7 = New Multi_Pull.C_Mask()
        Me.LabelBib6 = New System.Windows.Forms.Label()
        Me.LabelNome6 = New System.Windows.Forms.Label()
        Me.LabelNaz6 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.C_Targets256 = New Multi_Pull.C_Targets25()
        Me.C_Mask8 = New Multi_Pull.C_Mask()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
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
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(40, 40)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(163, 21)
        Me.ComboBox1.TabIndex = 6
        '
        'C_Mask1
        '
        Me.C_Mask1.cifre_fisse = 0
        Me.C_Mask1.Location = New System.Drawing.Point(303, 30)
        Me.C_Mask1.Name = "C_Mask1"
        Me.C_Mask1.ncifre_dec = 0
        Me.C_Mask1.ncifre_int = 3
        Me.C_Mask1.Size = New System.Drawing.Size(45, 19)
        Me.C_Mask1.TabIndex = 1
        Me.C_Mask1.tipo = 32
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(303, 60)
        Me.TextBox1.MaxLength = 2
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(30, 20)
        Me.TextBox1.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(811, 40)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Ricerca"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(738, 16)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(114, 20)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Set/Reset"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button4.Location = New System.Drawing.Point(921, 2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(25, 25)
        Me.Button4.TabIndex = 357
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Bib"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(69, 22)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 40
        Me.Label18.Text = "Nome"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(229, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "Naz"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(776, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "Serie"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(812, 22)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 40
        Me.Label24.Text = "Totale"
        '
        'LabelBib1
        '
        Me.LabelBib1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelBib1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelBib1.Location = New System.Drawing.Point(24, 44)
        Me.LabelBib1.Name = "LabelBib1"
        Me.LabelBib1.Size = New System.Drawing.Size(33, 20)
        Me.LabelBib1.TabIndex = 51
        Me.LabelBib1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelNome1
        '
        Me.LabelNome1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNome1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNome1.Location = New System.Drawing.Point(57, 44)
        Me.LabelNome1.Name = "LabelNome1"
        Me.LabelNome1.Size = New System.Drawing.Size(168, 20)
        Me.LabelNome1.TabIndex = 61
        Me.LabelNome1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelNaz1
        '
        Me.LabelNaz1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNaz1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNaz1.Location = New System.Drawing.Point(225, 44)
        Me.LabelNaz1.Name = "LabelNaz1"
        Me.LabelNaz1.Size = New System.Drawing.Size(40, 20)
        Me.LabelNaz1.TabIndex = 71
        Me.LabelNaz1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Location = New System.Drawing.Point(738, 44)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 20)
        Me.Label15.TabIndex = 81
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.Location = New System.Drawing.Point(812, 44)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 20)
        Me.Label25.TabIndex = 91
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'C_Targets251
        '
        Me.C_Targets251.Location = New System.Drawing.Point(269, 44)
        Me.C_Targets251.n_piattelli = 0
        Me.C_Targets251.Name = "C_Targets251"
        Me.C_Targets251.riga = 1
        Me.C_Targets251.Size = New System.Drawing.Size(465, 20)
        Me.C_Targets251.stringa_macchine = Nothing
        Me.C_Targets251.stringa_piattelli = Nothing
        Me.C_Targets251.TabIndex = 101
        Me.C_Targets251.Tag = "501"
        Me.C_Targets251.tipo_disciplina = 0
        '
        'C_Mask3
        '
        Me.C_Mask3.cifre_fisse = 0
        Me.C_Mask3.Location = New System.Drawing.Point(776, 44)
        Me.C_Mask3.Name = "C_Mask3"
        Me.C_Mask3.ncifre_dec = 0
        Me.C_Mask3.ncifre_int = 2
        Me.C_Mask3.Size = New System.Drawing.Size(33, 19)
        Me.C_Mask3.TabIndex = 1
        Me.C_Mask3.tipo = 21
        '
        'LabelBib2
        '
        Me.LabelBib2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelBib2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelBib2.Location = New System.Drawing.Point(24, 70)
        Me.LabelBib2.Name = "LabelBib2"
        Me.LabelBib2.Size = New System.Drawing.Size(33, 20)
        Me.LabelBib2.TabIndex = 52
        Me.LabelBib2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelNome2
        '
        Me.LabelNome2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNome2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNome2.Location = New System.Drawing.Point(57, 70)
        Me.LabelNome2.Name = "LabelNome2"
        Me.LabelNome2.Size = New System.Drawing.Size(168, 20)
        Me.LabelNome2.TabIndex = 62
        Me.LabelNome2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelNaz2
        '
        Me.LabelNaz2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNaz2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNaz2.Location = New System.Drawing.Point(225, 70)
        Me.LabelNaz2.Name = "LabelNaz2"
        Me.LabelNaz2.Size = New System.Drawing.Size(40, 20)
        Me.LabelNaz2.TabIndex = 72
        Me.LabelNaz2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Location = New System.Drawing.Point(738, 70)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 20)
        Me.Label19.TabIndex = 82
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.Location = New System.Drawing.Point(812, 70)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(40, 20)
        Me.Label26.TabIndex = 92
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'C_Targets252
        '
        Me.C_Targets252.Location = New System.Drawing.Point(269, 70)
        Me.C_Targets252.n_piattelli = 0
        Me.C_Targets252.Name = "C_Targets252"
        Me.C_Targets252.riga = 2
        Me.C_Targets252.Size = New System.Drawing.Size(465, 20)
        Me.C_Targets252.stringa_macchine = Nothing
        Me.C_Targets252.stringa_piattelli = Nothing
        Me.C_Targets252.TabIndex = 102
        Me.C_Targets252.Tag = "502"
        Me.C_Targets252.tipo_disciplina = 0
        '
        'C_Mask4
        '
        Me.C_Mask4.cifre_fisse = 0
        Me.C_Mask4.Location = New System.Drawing.Point(776, 70)
        Me.C_Mask4.Name = "C_Mask4"
        Me.C_Mask4.ncifre_dec = 0
        Me.C_Mask4.ncifre_int = 2
        Me.C_Mask4.Size = New System.Drawing.Size(33, 19)
        Me.C_Mask4.TabIndex = 2
        Me.C_Mask4.tipo = 22
        '
        'LabelBib3
        '
        Me.LabelBib3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelBib3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelBib3.Location = New System.Drawing.Point(24, 96)
        Me.LabelBib3.Name = "LabelBib3"
        Me.LabelBib3.Size = New System.Drawing.Size(33, 20)
        Me.LabelBib3.TabIndex = 53
        Me.LabelBib3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelNome3
        '
        Me.LabelNome3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNome3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNome3.Location = New System.Drawing.Point(57, 96)
        Me.LabelNome3.Name = "LabelNome3"
        Me.LabelNome3.Size = New System.Drawing.Size(168, 20)
        Me.LabelNome3.TabIndex = 63
        Me.LabelNome3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelNaz3
        '
        Me.LabelNaz3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNaz3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNaz3.Location = New System.Drawing.Point(225, 96)
        Me.LabelNaz3.Name = "LabelNaz3"
        Me.LabelNaz3.Size = New System.Drawing.Size(40, 20)
        Me.LabelNaz3.TabIndex = 73
        Me.LabelNaz3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Location = New System.Drawing.Point(738, 96)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(35, 20)
        Me.Label20.TabIndex = 83
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.Location = New System.Drawing.Point(812, 96)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(40, 20)
        Me.Label27.TabIndex = 93
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'C_Targets253
        '
        Me.C_Targets253.Location = New System.Drawing.Point(269, 96)
        Me.C_Targets253.n_piattelli = 0
        Me.C_Targets253.Name = "C_Targets253"
        Me.C_Targets253.riga = 3
        Me.C_Targets253.Size = New System.Drawing.Size(465, 20)
        Me.C_Targets253.stringa_macchine = Nothing
        Me.C_Targets253.stringa_piattelli = Nothing
        Me.C_Targets253.TabIndex = 103
        Me.C_Targets253.Tag = "503"
        Me.C_Targets253.tipo_disciplina = 0
        '
        'C_Mask5
        '
        Me.C_Mask5.cifre_fisse = 0
        Me.C_Mask5.Location = New System.Drawing.Point(776, 96)
        Me.C_Mask5.Name = "C_Mask5"
        Me.C_Mask5.ncifre_dec = 0
        Me.C_Mask5.ncifre_int = 2
        Me.C_Mask5.Size = New System.Drawing.Size(33, 19)
        Me.C_Mask5.TabIndex = 3
        Me.C_Mask5.tipo = 23
        '
        'LabelBib4
        '
        Me.LabelBib4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelBib4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelBib4.Location = New System.Drawing.Point(24, 122)
        Me.LabelBib4.Name = "LabelBib4"
        Me.LabelBib4.Size = New System.Drawing.Size(33, 20)
        Me.LabelBib4.TabIndex = 54
        Me.LabelBib4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelNome4
        '
        Me.LabelNome4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNome4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNome4.Location = New System.Drawing.Point(57, 122)
        Me.LabelNome4.Name = "LabelNome4"
        Me.LabelNome4.Size = New System.Drawing.Size(168, 20)
        Me.LabelNome4.TabIndex = 64
        Me.LabelNome4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelNaz4
        '
        Me.LabelNaz4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNaz4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNaz4.Location = New System.Drawing.Point(225, 122)
        Me.LabelNaz4.Name = "LabelNaz4"
        Me.LabelNaz4.Size = New System.Drawing.Size(40, 20)
        Me.LabelNaz4.TabIndex = 74
        Me.LabelNaz4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Location = New System.Drawing.Point(738, 122)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(35, 20)
        Me.Label21.TabIndex = 84
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.Location = New System.Drawing.Point(812, 122)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(40, 20)
        Me.Label28.TabIndex = 94
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'C_Targets254
        '
        Me.C_Targets254.Location = New System.Drawing.Point(269, 122)
        Me.C_Targets254.n_piattelli = 0
        Me.C_Targets254.Name = "C_Targets254"
        Me.C_Targets254.riga = 4
        Me.C_Targets254.Size = New System.Drawing.Size(465, 20)
        Me.C_Targets254.stringa_macchine = Nothing
        Me.C_Targets254.stringa_piattelli = Nothing
        Me.C_Targets254.TabIndex = 104
        Me.C_Targets254.Tag = "504"
        Me.C_Targets254.tipo_disciplina = 0
        '
        'C_Mask6
        '
        Me.C_Mask6.cifre_fisse = 0
        Me.C_Mask6.Location = New System.Drawing.Point(776, 122)
        Me.C_Mask6.Name = "C_Mask6"
        Me.C_Mask6.ncifre_dec = 0
        Me.C_Mask6.ncifre_int = 2
        Me.C_Mask6.Size = New System.Drawing.Size(33, 19)
        Me.C_Mask6.TabIndex = 4
        Me.C_Mask6.tipo = 24
        '
        'LabelBib5
        '
        Me.LabelBib5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelBib5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelBib5.Location = New System.Drawing.Point(24, 148)
        Me.LabelBib5.Name = "LabelBib5"
        Me.LabelBib5.Size = New System.Drawing.Size(33, 20)
        Me.LabelBib5.TabIndex = 55
        Me.LabelBib5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelNome5
        '
        Me.LabelNome5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNome5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNome5.Location = New System.Drawing.Point(57, 148)
        Me.LabelNome5.Name = "LabelNome5"
        Me.LabelNome5.Size = New System.Drawing.Size(168, 20)
        Me.LabelNome5.TabIndex = 65
        Me.LabelNome5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelNaz5
        '
        Me.LabelNaz5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNaz5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNaz5.Location = New System.Drawing.Point(225, 148)
        Me.LabelNaz5.Name = "LabelNaz5"
        Me.LabelNaz5.Size = New System.Drawing.Size(40, 20)
        Me.LabelNaz5.TabIndex = 75
        Me.LabelNaz5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Location = New System.Drawing.Point(738, 148)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(35, 20)
        Me.Label22.TabIndex = 85
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.Location = New System.Drawing.Point(812, 148)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(40, 20)
        Me.Label29.TabIndex = 95
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'C_Targets255
        '
        Me.C_Targets255.Location = New System.Drawing.Point(269, 148)
        Me.C_Targets255.n_piattelli = 0
        Me.C_Targets255.Name = "C_Targets255"
        Me.C_Targets255.riga = 5
        Me.C_Targets255.Size = New System.Drawing.Size(465, 20)
        Me.C_Targets255.stringa_macchine = Nothing
        Me.C_Targets255.stringa_piattelli = Nothing
        Me.C_Targets255.TabIndex = 105
        Me.C_Targets255.Tag = "505"
        Me.C_Targets255.tipo_disciplina = 0
        '
        'C_Mask7
        '
        Me.C_Mask7.cifre_fisse = 0
        Me.C_Mask7.Location = New System.Drawing.Point(776, 148)
        Me.C_Mask7.Name = "C_Mask7"
        Me.C_Mask7.ncifre_dec = 0
        Me.C_Mask7.ncifre_int = 2
        Me.C_Mask7.Size = New System.Drawing.Size(33, 19)
        Me.C_Mask7.TabIndex = 5
        Me.C_Mask7.tipo = 25
        '
        'LabelBib6
        '
        Me.LabelBib6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelBib6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelBib6.Location = New System.Drawing.Point(24, 174)
        Me.LabelBib6.Name = "LabelBib6"
        Me.LabelBib6.Size = New System.Drawing.Size(33, 20)
        Me.LabelBib6.TabIndex = 56
        Me.LabelBib6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelNome6
        '
        Me.LabelNome6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNome6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNome6.Location = New System.Drawing.Point(57, 174)
        Me.LabelNome6.Name = "LabelNome6"
        Me.LabelNome6.Size = New System.Drawing.Size(168, 20)
        Me.LabelNome6.TabIndex = 66
        Me.LabelNome6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelNaz6
        '
        Me.LabelNaz6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNaz6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNaz6.Location = New System.Drawing.Point(225, 174)
        Me.LabelNaz6.Name = "LabelNaz6"
        Me.LabelNaz6.Size = New System.Drawing.Size(40, 20)
        Me.LabelNaz6.TabIndex = 76
        Me.LabelNaz6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Location = New System.Drawing.Point(738, 174)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 20)
        Me.Label23.TabIndex = 86
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label30.Location = New System.Drawing.Point(812, 174)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(40, 20)
        Me.Label30.TabIndex = 96
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'C_Targets256
        '
        Me.C_Targets256.Location = New System.Drawing.Point(269, 174)
        Me.C_Targets256.n_piattelli = 0
        Me.C_Targets256.Name = "C_Targets256"
        Me.C_Targets256.riga = 6
        Me.C_Targets256.Size = New System.Drawing.Size(465, 20)
        Me.C_Targets256.stringa_macchine = Nothing
        Me.C_Targets256.stringa_piattelli = Nothing
        Me.C_Targets256.TabIndex = 106
        Me.C_Targets256.Tag = "506"
        Me.C_Targets256.tipo_disciplina = 0
        '
        'C_Mask8
        '
        Me.C_Mask8.cifre_fisse = 0
        Me.C_Mask8.Location = New System.Drawing.Point(776, 174)
        Me.C_Mask8.Name = "C_Mask8"
        Me.C_Mask8.ncifre_dec = 0
        Me.C_Mask8.ncifre_int = 2
        Me.C_Mask8.Size = New System.Drawing.Size(33, 19)
        Me.C_Mask8.TabIndex = 6
        Me.C_Mask8.tipo = 26
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(40, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(163, 18)
        Me.Label7.TabIndex = 300
        Me.Label7.Text = "Gara"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(210, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 18)
        Me.Label8.TabIndex = 300
        Me.Label8.Text = "Squadra:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(210, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 18)
        Me.Label1.TabIndex = 300
        Me.Label1.Text = "Serie:"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(545, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 18)
        Me.Label11.TabIndex = 300
        Me.Label11.Text = "Squadra:"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(439, 63)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 18)
        Me.Label16.TabIndex = 300
        Me.Label16.Text = "Giorno:"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(545, 63)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(130, 18)
        Me.Label17.TabIndex = 300
        Me.Label17.Text = "N. Piattelli:"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(676, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 18)
        Me.Label5.TabIndex = 300
        Me.Label5.Text = "Campo:"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(676, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 18)
        Me.Label6.TabIndex = 300
        Me.Label6.Text = "Batteria:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.C_Mask1)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 26)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(917, 100)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ricerca"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.LabelBib1)
        Me.GroupBox2.Controls.Add(Me.LabelNome1)
        Me.GroupBox2.Controls.Add(Me.LabelNaz1)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.C_Targets251)
        Me.GroupBox2.Controls.Add(Me.C_Mask3)
        Me.GroupBox2.Controls.Add(Me.LabelBib2)
        Me.GroupBox2.Controls.Add(Me.LabelNome2)
        Me.GroupBox2.Controls.Add(Me.LabelNaz2)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.C_Targets252)
        Me.GroupBox2.Controls.Add(Me.C_Mask4)
        Me.GroupBox2.Controls.Add(Me.LabelBib3)
        Me.GroupBox2.Controls.Add(Me.LabelNome3)
        Me.GroupBox2.Controls.Add(Me.LabelNaz3)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.C_Targets253)
        Me.GroupBox2.Controls.Add(Me.C_Mask5)
        Me.GroupBox2.Controls.Add(Me.LabelBib4)
        Me.GroupBox2.Controls.Add(Me.LabelNome4)
        Me.GroupBox2.Controls.Add(Me.LabelNaz4)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.C_Targets254)
        Me.GroupBox2.Controls.Add(Me.C_Mask6)
        Me.GroupBox2.Controls.Add(Me.LabelBib5)
        Me.GroupBox2.Controls.Add(Me.LabelNome5)
        Me.GroupBox2.Controls.Add(Me.LabelNaz5)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.C_Targets255)
        Me.GroupBox2.Controls.Add(Me.C_Mask7)
        Me.GroupBox2.Controls.Add(Me.LabelBib6)
        Me.GroupBox2.Controls.Add(Me.LabelNome6)
        Me.GroupBox2.Controls.Add(Me.LabelNaz6)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.C_Targets256)
        Me.GroupBox2.Controls.Add(Me.C_Mask8)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 135)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(917, 208)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Risultati"
        '
        'F_G_Risultati_Fitasc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(949, 360)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_G_Risultati_Fitasc"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Squad's Results"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents C_Mask1 As Multi_Pull.C_Mask
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents LabelBib1 As System.Windows.Forms.Label
    Friend WithEvents LabelNome1 As System.Windows.Forms.Label
    Friend WithEvents LabelNaz1 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents C_Targets251 As Multi_Pull.C_Targets25
    Friend WithEvents C_Mask3 As Multi_Pull.C_Mask
    Friend WithEvents LabelBib2 As System.Windows.Forms.Label
    Friend WithEvents LabelNome2 As System.Windows.Forms.Label
    Friend WithEvents LabelNaz2 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents C_Targets252 As Multi_Pull.C_Targets25
    Friend WithEvents C_Mask4 As Multi_Pull.C_Mask
    Friend WithEvents LabelBib3 As System.Windows.Forms.Label
    Friend WithEvents LabelNome3 As System.Windows.Forms.Label
    Friend WithEvents LabelNaz3 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents C_Targets253 As Multi_Pull.C_Targets25
    Friend WithEvents C_Mask5 As Multi_Pull.C_Mask
    Friend WithEvents LabelBib4 As System.Windows.Forms.Label
    Friend WithEvents LabelNome4 As System.Windows.Forms.Label
    Friend WithEvents LabelNaz4 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents C_Targets254 As Multi_Pull.C_Targets25
    Friend WithEvents C_Mask6 As Multi_Pull.C_Mask
    Friend WithEvents LabelBib5 As System.Windows.Forms.Label
    Friend WithEvents LabelNome5 As System.Windows.Forms.Label
    Friend WithEvents LabelNaz5 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents C_Targets255 As Multi_Pull.C_Targets25
    Friend WithEvents C_Mask7 As Multi_Pull.C_Mask
    Friend WithEvents LabelBib6 As System.Windows.Forms.Label
    Friend WithEvents LabelNome6 As System.Windows.Forms.Label
    Friend WithEvents LabelNaz6 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents C_Targets256 As Multi_Pull.C_Targets25
    Friend WithEvents C_Mask8 As Multi_Pull.C_Mask
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
