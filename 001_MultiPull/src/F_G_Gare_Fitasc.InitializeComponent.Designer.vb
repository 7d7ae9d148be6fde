Imports Multi_Pull
Namespace Global.Multi_Pull
Partial Class F_G_Gare_Fitasc
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_G_Gare_Fitasc))
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.DataGridView3 = New System.Windows.Forms.DataGridView
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.DataGridView4 = New System.Windows.Forms.DataGridView
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.GaraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InternazionaleDorsaleAutomaticToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DorsaleDaSoftwareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Da1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Da10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Da100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Da1000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DorsaleDaFederazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NazionaleCategoriaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DorsaleDaSoftwareToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.Da1ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Da10ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Da100ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Da1000ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DorsaleDaFederazioneToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.NazionaleQualificaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DorsaleDaSoftwareToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.Da1ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.Da10ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.Da100ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.Da1000ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.DorsaleDaFederazioneToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.NazionaleCategoriaQualificaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DorsaleDaSoftwareToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.Da1ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.Da10ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.Da100ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.Da1000ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.DorsaleDaFederazioneToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.GareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CompakToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CompakSporting2013ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SportingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HeliceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TrapMenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DTrapNewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SkeetMenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Trap3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Trap5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RangesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.EconomicalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClassificationToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.IndividualiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StandardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClassaltreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReservedPricesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TeamToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StandardToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SpecialiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TypeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CategoriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QualificationToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.NationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpecialToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TownToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.RegionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClubToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.YearToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.EvaluationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SponsorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WizardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.C_Mask2 = New C_Mask
        Me.C_Mask1 = New C_Mask
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.C_Mask12 = New C_Mask
        Me.C_Mask11 = New C_Mask
        Me.C_Mask10 = New C_Mask
        Me.C_Mask9 = New C_Mask
        Me.C_Mask8 = New C_Mask
        Me.C_Mask7 = New C_Mask
        Me.C_Mask6 = New C_Mask
        Me.C_Mask5 = New C_Mask
        Me.C_Mask4 = New C_Mask
        Me.C_Mask3 = New C_Mask
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox7.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.DataGridView3)
        Me.GroupBox7.Location = New System.Drawing.Point(15, 369)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(257, 136)
        Me.GroupBox7.TabIndex = 358
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Individual Classification"
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.AllowUserToOrderColumns = True
        Me.DataGridView3.AllowUserToResizeColumns = False
        Me.DataGridView3.AllowUserToResizeRows = False
        Me.DataGridView3.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView3.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView3.ColumnHeadersHeight = 20
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView3.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView3.Location = New System.Drawing.Point(15, 26)
        Me.DataGridView3.MultiSelect = False
        Me.DataGridView3.Name = "DataGridView3"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView3.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridView3.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView3.RowTemplate.Height = 18
        Me.DataGridView3.RowTemplate.ReadOnly = True
        Me.DataGridView3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridView3.ShowCellToolTips = False
        Me.DataGridView3.ShowEditingIcon = False
        Me.DataGridView3.Size = New System.Drawing.Size(227, 92)
        Me.DataGridView3.TabIndex = 339
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToOrderColumns = True
        Me.DataGridView2.AllowUserToResizeColumns = False
        Me.DataGridView2.AllowUserToResizeRows = False
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView2.ColumnHeadersHeight = 20
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView2.Location = New System.Drawing.Point(18, 26)
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.Name = "DataGridView2"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView2.RowHeadersVisible = False
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridView2.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView2.RowTemplate.Height = 18
        Me.DataGridView2.RowTemplate.ReadOnly = True
        Me.DataGridView2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridView2.ShowCellToolTips = False
        Me.DataGridView2.ShowEditingIcon = False
        Me.DataGridView2.Size = New System.Drawing.Size(374, 92)
        Me.DataGridView2.TabIndex = 338
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridView1.ColumnHeadersHeight = 20
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridView1.Location = New System.Drawing.Point(15, 26)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridView1.RowHeadersVisible = False
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridView1.RowTemplate.Height = 18
        Me.DataGridView1.RowTemplate.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridView1.ShowCellToolTips = False
        Me.DataGridView1.ShowEditingIcon = False
        Me.DataGridView1.Size = New System.Drawing.Size(365, 272)
        Me.DataGridView1.TabIndex = 337
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.DataGridView2)
        Me.GroupBox6.Location = New System.Drawing.Point(559, 369)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(411, 136)
        Me.GroupBox6.TabIndex = 357
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Economical"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(67, 68)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(27, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "222"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(67, 41)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(27, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "111"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.DataGridView1)
        Me.GroupBox5.Location = New System.Drawing.Point(15, 43)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(395, 316)
        Me.GroupBox5.TabIndex = 356
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Elenco Gare"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(186, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "yyyy"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(105, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "dd"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(353, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(186, 20)
        Me.Label6.TabIndex = 444
        Me.Label6.Text = "COMPAK SPORTING OnLine"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(148, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "mm"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Days"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(202, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(182, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Nº total de pratos da Competição"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.DataGridView4)
        Me.GroupBox8.Location = New System.Drawing.Point(287, 369)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(257, 136)
        Me.GroupBox8.TabIndex = 359
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Team Classification"
        '
        'DataGridView4
        '
        Me.DataGridView4.AllowUserToAddRows = False
        Me.DataGridView4.AllowUserToDeleteRows = False
        Me.DataGridView4.AllowUserToOrderColumns = True
        Me.DataGridView4.AllowUserToResizeColumns = False
        Me.DataGridView4.AllowUserToResizeRows = False
        Me.DataGridView4.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView4.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView4.ColumnHeadersHeight = 20
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView4.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridView4.Location = New System.Drawing.Point(15, 26)
        Me.DataGridView4.MultiSelect = False
        Me.DataGridView4.Name = "DataGridView4"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView4.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridView4.RowHeadersVisible = False
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridView4.RowsDefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridView4.RowTemplate.Height = 18
        Me.DataGridView4.RowTemplate.ReadOnly = True
        Me.DataGridView4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView4.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridView4.ShowCellToolTips = False
        Me.DataGridView4.ShowEditingIcon = False
        Me.DataGridView4.Size = New System.Drawing.Size(227, 92)
        Me.DataGridView4.TabIndex = 339
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(18, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Targets for Round:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(67, 93)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(27, 13)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "333"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(759, 536)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(123, 23)
        Me.Button2.TabIndex = 350
        Me.Button2.Text = "Nouvelle Compétition"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GaraToolStripMenuItem, Me.GareToolStripMenuItem, Me.RangesToolStripMenuItem1, Me.EconomicalToolStripMenuItem, Me.ClassificationToolStripMenuItem1, Me.TypeToolStripMenuItem1, Me.EvaluationToolStripMenuItem, Me.SponsorsToolStripMenuItem, Me.WizardToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(987, 24)
        Me.MenuStrip1.TabIndex = 349
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'GaraToolStripMenuItem
        '
        Me.GaraToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InternazionaleDorsaleAutomaticToolStripMenuItem, Me.NazionaleCategoriaToolStripMenuItem, Me.NazionaleQualificaToolStripMenuItem, Me.NazionaleCategoriaQualificaToolStripMenuItem})
        Me.GaraToolStripMenuItem.Name = "GaraToolStripMenuItem"
        Me.GaraToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.GaraToolStripMenuItem.Text = "Gara"
        '
        'InternazionaleDorsaleAutomaticToolStripMenuItem
        '
        Me.InternazionaleDorsaleAutomaticToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DorsaleDaSoftwareToolStripMenuItem, Me.DorsaleDaFederazioneToolStripMenuItem})
        Me.InternazionaleDorsaleAutomaticToolStripMenuItem.Name = "InternazionaleDorsaleAutomaticToolStripMenuItem"
        Me.InternazionaleDorsaleAutomaticToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.InternazionaleDorsaleAutomaticToolStripMenuItem.Text = "Internazionale"
        '
        'DorsaleDaSoftwareToolStripMenuItem
        '
        Me.DorsaleDaSoftwareToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Da1ToolStripMenuItem, Me.Da10ToolStripMenuItem, Me.Da100ToolStripMenuItem, Me.Da1000ToolStripMenuItem})
        Me.DorsaleDaSoftwareToolStripMenuItem.Name = "DorsaleDaSoftwareToolStripMenuItem"
        Me.DorsaleDaSoftwareToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.DorsaleDaSoftwareToolStripMenuItem.Text = "Dorsale da Software"
        '
        'Da1ToolStripMenuItem
        '
        Me.Da1ToolStripMenuItem.Name = "Da1ToolStripMenuItem"
        Me.Da1ToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.Da1ToolStripMenuItem.Text = "da 1"
        '
        'Da10ToolStripMenuItem
        '
        Me.Da10ToolStripMenuItem.Name = "Da10ToolStripMenuItem"
        Me.Da10ToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.Da10ToolStripMenuItem.Text = "da 10"
        '
        'Da100ToolStripMenuItem
        '
        Me.Da100ToolStripMenuItem.Name = "Da100ToolStripMenuItem"
        Me.Da100ToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.Da100ToolStripMenuItem.Text = "da 100"
        '
        'Da1000ToolStripMenuItem
        '
        Me.Da1000ToolStripMenuItem.Name = "Da1000ToolStripMenuItem"
        Me.Da1000ToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.Da1000ToolStripMenuItem.Text = "da 1000"
        '
        'DorsaleDaFederazioneToolStripMenuItem
        '
        Me.DorsaleDaFederazioneToolStripMenuItem.Name = "DorsaleDaFederazioneToolStripMenuItem"
        Me.DorsaleDaFederazioneToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.DorsaleDaFederazioneToolStripMenuItem.Text = "Dorsale da Federazione"
        '
        'NazionaleCategoriaToolStripMenuItem
        '
        Me.NazionaleCategoriaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DorsaleDaSoftwareToolStripMenuItem2, Me.DorsaleDaFederazioneToolStripMenuItem2})
        Me.NazionaleCategoriaToolStripMenuItem.Name = "NazionaleCategoriaToolStripMenuItem"
        Me.NazionaleCategoriaToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.NazionaleCategoriaToolStripMenuItem.Text = "Nazionale - Categoria"
        '
        'DorsaleDaSoftwareToolStripMenuItem2
        '
        Me.DorsaleDaSoftwareToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Da1ToolStripMenuItem1, Me.Da10ToolStripMenuItem1, Me.Da100ToolStripMenuItem1, Me.Da1000ToolStripMenuItem1})
        Me.DorsaleDaSoftwareToolStripMenuItem2.Name = "DorsaleDaSoftwareToolStripMenuItem2"
        Me.DorsaleDaSoftwareToolStripMenuItem2.Size = New System.Drawing.Size(195, 22)
        Me.DorsaleDaSoftwareToolStripMenuItem2.Text = "Dorsale da Software"
        '
        'Da1ToolStripMenuItem1
        '
        Me.Da1ToolStripMenuItem1.Name = "Da1ToolStripMenuItem1"
        Me.Da1ToolStripMenuItem1.Size = New System.Drawing.Size(114, 22)
        Me.Da1ToolStripMenuItem1.Text = "da 1"
        '
        'Da10ToolStripMenuItem1
        '
        Me.Da10ToolStripMenuItem1.Name = "Da10ToolStripMenuItem1"
        Me.Da10ToolStripMenuItem1.Size = New System.Drawing.Size(114, 22)
        Me.Da10ToolStripMenuItem1.Text = "da 10"
        '
        'Da100ToolStripMenuItem1
        '
        Me.Da100ToolStripMenuItem1.Name = "Da100ToolStripMenuItem1"
        Me.Da100ToolStripMenuItem1.Size = New System.Drawing.Size(114, 22)
        Me.Da100ToolStripMenuItem1.Text = "da 100"
        '
        'Da1000ToolStripMenuItem1
        '
        Me.Da1000ToolStripMenuItem1.Name = "Da1000ToolStripMenuItem1"
        Me.Da1000ToolStripMenuItem1.Size = New System.Drawing.Size(114, 22)
        Me.Da1000ToolStripMenuItem1.Text = "da 1000"
        '
        'DorsaleDaFederazioneToolStripMenuItem2
        '
        Me.DorsaleDaFederazioneToolStripMenuItem2.Name = "DorsaleDaFederazioneToolStripMenuItem2"
        Me.DorsaleDaFederazioneToolStripMenuItem2.Size = New System.Drawing.Size(195, 22)
        Me.DorsaleDaFederazioneToolStripMenuItem2.Text = "Dorsale da Federazione"
        '
        'NazionaleQualificaToolStripMenuItem
        '
        Me.NazionaleQualificaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DorsaleDaSoftwareToolStripMenuItem3, Me.DorsaleDaFederazioneToolStripMenuItem3})
        Me.NazionaleQualificaToolStripMenuItem.Name = "NazionaleQualificaToolStripMenuItem"
        Me.NazionaleQualificaToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.NazionaleQualificaToolStripMenuItem.Text = "Nazionale - Qualifica"
        '
        'DorsaleDaSoftwareToolStripMenuItem3
        '
        Me.DorsaleDaSoftwareToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Da1ToolStripMenuItem2, Me.Da10ToolStripMenuItem2, Me.Da100ToolStripMenuItem2, Me.Da1000ToolStripMenuItem2})
        Me.DorsaleDaSoftwareToolStripMenuItem3.Name = "DorsaleDaSoftwareToolStripMenuItem3"
        Me.DorsaleDaSoftwareToolStripMenuItem3.Size = New System.Drawing.Size(195, 22)
        Me.DorsaleDaSoftwareToolStripMenuItem3.Text = "Dorsale da Software"
        '
        'Da1ToolStripMenuItem2
        '
        Me.Da1ToolStripMenuItem2.Name = "Da1ToolStripMenuItem2"
        Me.Da1ToolStripMenuItem2.Size = New System.Drawing.Size(114, 22)
        Me.Da1ToolStripMenuItem2.Text = "da 1"
        '
        'Da10ToolStripMenuItem2
        '
        Me.Da10ToolStripMenuItem2.Name = "Da10ToolStripMenuItem2"
        Me.Da10ToolStripMenuItem2.Size = New System.Drawing.Size(114, 22)
        Me.Da10ToolStripMenuItem2.Text = "da 10"
        '
        'Da100ToolStripMenuItem2
        '
        Me.Da100ToolStripMenuItem2.Name = "Da100ToolStripMenuItem2"
        Me.Da100ToolStripMenuItem2.Size = New System.Drawing.Size(114, 22)
        Me.Da100ToolStripMenuItem2.Text = "da 100"
        '
        'Da1000ToolStripMenuItem2
        '
        Me.Da1000ToolStripMenuItem2.Name = "Da1000ToolStripMenuItem2"
        Me.Da1000ToolStripMenuItem2.Size = New System.Drawing.Size(114, 22)
        Me.Da1000ToolStripMenuItem2.Text = "da 1000"
        '
        'DorsaleDaFederazioneToolStripMenuItem3
        '
        Me.DorsaleDaFederazioneToolStripMenuItem3.Name = "DorsaleDaFederazioneToolStripMenuItem3"
        Me.DorsaleDaFederazioneToolStripMenuItem3.Size = New System.Drawing.Size(195, 22)
        Me.DorsaleDaFederazioneToolStripMenuItem3.Text = "Dorsale da Federazione"
        '
        'NazionaleCategoriaQualificaToolStripMenuItem
        '
        Me.NazionaleCategoriaQualificaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DorsaleDaSoftwareToolStripMenuItem4, Me.DorsaleDaFederazioneToolStripMenuItem4})
        Me.NazionaleCategoriaQualificaToolStripMenuItem.Name = "NazionaleCategoriaQualificaToolStripMenuItem"
        Me.NazionaleCategoriaQualificaToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.NazionaleCategoriaQualificaToolStripMenuItem.Text = "Nazionale - Categoria/Qualifica"
        '
        'DorsaleDaSoftwareToolStripMenuItem4
        '
        Me.DorsaleDaSoftwareToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Da1ToolStripMenuItem3, Me.Da10ToolStripMenuItem3, Me.Da100ToolStripMenuItem3, Me.Da1000ToolStripMenuItem3})
        Me.DorsaleDaSoftwareToolStripMenuItem4.Name = "DorsaleDaSoftwareToolStripMenuItem4"
        Me.DorsaleDaSoftwareToolStripMenuItem4.Size = New System.Drawing.Size(195, 22)
        Me.DorsaleDaSoftwareToolStripMenuItem4.Text = "Dorsale da Software"
        '
        'Da1ToolStripMenuItem3
        '
        Me.Da1ToolStripMenuItem3.Name = "Da1ToolStripMenuItem3"
        Me.Da1ToolStripMenuItem3.Size = New System.Drawing.Size(114, 22)
        Me.Da1ToolStripMenuItem3.Text = "da 1"
        '
        'Da10ToolStripMenuItem3
        '
        Me.Da10ToolStripMenuItem3.Name = "Da10ToolStripMenuItem3"
        Me.Da10ToolStripMenuItem3.Size = New System.Drawing.Size(114, 22)
        Me.Da10ToolStripMenuItem3.Text = "da 10"
        '
        'Da100ToolStripMenuItem3
        '
        Me.Da100ToolStripMenuItem3.Name = "Da100ToolStripMenuItem3"
        Me.Da100ToolStripMenuItem3.Size = New System.Drawing.Size(114, 22)
        Me.Da100ToolStripMenuItem3.Text = "da 100"
        '
        'Da1000ToolStripMenuItem3
        '
        Me.Da1000ToolStripMenuItem3.Name = "Da1000ToolStripMenuItem3"
        Me.Da1000ToolStripMenuItem3.Size = New System.Drawing.Size(114, 22)
        Me.Da1000ToolStripMenuItem3.Text = "da 1000"
        '
        'DorsaleDaFederazioneToolStripMenuItem4
        '
        Me.DorsaleDaFederazioneToolStripMenuItem4.Name = "DorsaleDaFederazioneToolStripMenuItem4"
        Me.DorsaleDaFederazioneToolStripMenuItem4.Size = New System.Drawing.Size(195, 22)
        Me.DorsaleDaFederazioneToolStripMenuItem4.Text = "Dorsale da Federazione"
        '
        'GareToolStripMenuItem
        '
        Me.GareToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompakToolStripMenuItem, Me.CompakSporting2013ToolStripMenuItem, Me.SportingToolStripMenuItem, Me.UTToolStripMenuItem, Me.HeliceToolStripMenuItem, Me.TrapMenToolStripMenuItem, Me.DTrapNewToolStripMenuItem, Me.SkeetMenToolStripMenuItem, Me.Trap3ToolStripMenuItem, Me.Trap5ToolStripMenuItem})
        Me.GareToolStripMenuItem.Name = "GareToolStripMenuItem"
        Me.GareToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.GareToolStripMenuItem.Text = "Discipline"
        '
        'CompakToolStripMenuItem
        '
        Me.CompakToolStripMenuItem.Name = "CompakToolStripMenuItem"
        Me.CompakToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.CompakToolStripMenuItem.Text = "Compak Sporting"
        '
        'CompakSporting2013ToolStripMenuItem
        '
        Me.CompakSporting2013ToolStripMenuItem.Name = "CompakSporting2013ToolStripMenuItem"
        Me.CompakSporting2013ToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.CompakSporting2013ToolStripMenuItem.Text = "Compak Sporting 2013"
        '
        'SportingToolStripMenuItem
        '
        Me.SportingToolStripMenuItem.Name = "SportingToolStripMenuItem"
        Me.SportingToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.SportingToolStripMenuItem.Text = "Sporting"
        '
        'UTToolStripMenuItem
        '
        Me.UTToolStripMenuItem.Name = "UTToolStripMenuItem"
        Me.UTToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.UTToolStripMenuItem.Text = "Universal Trap"
        '
        'HeliceToolStripMenuItem
        '
        Me.HeliceToolStripMenuItem.Name = "HeliceToolStripMenuItem"
        Me.HeliceToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.HeliceToolStripMenuItem.Text = "Helice"
        '
        'TrapMenToolStripMenuItem
        '
        Me.TrapMenToolStripMenuItem.Name = "TrapMenToolStripMenuItem"
        Me.TrapMenToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.TrapMenToolStripMenuItem.Text = "Trap"
        '
        'DTrapNewToolStripMenuItem
        '
        Me.DTrapNewToolStripMenuItem.Name = "DTrapNewToolStripMenuItem"
        Me.DTrapNewToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.DTrapNewToolStripMenuItem.Text = "D.Trap New"
        '
        'SkeetMenToolStripMenuItem
        '
        Me.SkeetMenToolStripMenuItem.Name = "SkeetMenToolStripMenuItem"
        Me.SkeetMenToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.SkeetMenToolStripMenuItem.Text = "Skeet"
        '
        'Trap3ToolStripMenuItem
        '
        Me.Trap3ToolStripMenuItem.Name = "Trap3ToolStripMenuItem"
        Me.Trap3ToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.Trap3ToolStripMenuItem.Text = "Trap 3"
        '
        'Trap5ToolStripMenuItem
        '
        Me.Trap5ToolStripMenuItem.Name = "Trap5ToolStripMenuItem"
        Me.Trap5ToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.Trap5ToolStripMenuItem.Text = "Trap5"
        '
        'RangesToolStripMenuItem1
        '
        Me.RangesToolStripMenuItem1.Name = "RangesToolStripMenuItem1"
        Me.RangesToolStripMenuItem1.Size = New System.Drawing.Size(57, 20)
        Me.RangesToolStripMenuItem1.Text = "Ranges"
        '
        'EconomicalToolStripMenuItem
        '
        Me.EconomicalToolStripMenuItem.Name = "EconomicalToolStripMenuItem"
        Me.EconomicalToolStripMenuItem.Size = New System.Drawing.Size(81, 20)
        Me.EconomicalToolStripMenuItem.Text = "Economical"
        '
        'ClassificationToolStripMenuItem1
        '
        Me.ClassificationToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IndividualiToolStripMenuItem, Me.TeamToolStripMenuItem})
        Me.ClassificationToolStripMenuItem1.Name = "ClassificationToolStripMenuItem1"
        Me.ClassificationToolStripMenuItem1.Size = New System.Drawing.Size(89, 20)
        Me.ClassificationToolStripMenuItem1.Text = "Classification"
        '
        'IndividualiToolStripMenuItem
        '
        Me.IndividualiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StandardToolStripMenuItem, Me.ClassaltreToolStripMenuItem, Me.ReservedPricesToolStripMenuItem})
        Me.IndividualiToolStripMenuItem.Name = "IndividualiToolStripMenuItem"
        Me.IndividualiToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.IndividualiToolStripMenuItem.Text = "Individuali"
        '
        'StandardToolStripMenuItem
        '
        Me.StandardToolStripMenuItem.Name = "StandardToolStripMenuItem"
        Me.StandardToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.StandardToolStripMenuItem.Text = "Standard"
        '
        'ClassaltreToolStripMenuItem
        '
        Me.ClassaltreToolStripMenuItem.Name = "ClassaltreToolStripMenuItem"
        Me.ClassaltreToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.ClassaltreToolStripMenuItem.Text = "Class_altre"
        '
        'ReservedPricesToolStripMenuItem
        '
        Me.ReservedPricesToolStripMenuItem.Name = "ReservedPricesToolStripMenuItem"
        Me.ReservedPricesToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.ReservedPricesToolStripMenuItem.Text = "Reserved Prices"
        '
        'TeamToolStripMenuItem
        '
        Me.TeamToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StandardToolStripMenuItem1, Me.SpecialiToolStripMenuItem})
        Me.TeamToolStripMenuItem.Name = "TeamToolStripMenuItem"
        Me.TeamToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.TeamToolStripMenuItem.Text = "Team"
        '
        'StandardToolStripMenuItem1
        '
        Me.StandardToolStripMenuItem1.Name = "StandardToolStripMenuItem1"
        Me.StandardToolStripMenuItem1.Size = New System.Drawing.Size(121, 22)
        Me.StandardToolStripMenuItem1.Text = "Standard"
        '
        'SpecialiToolStripMenuItem
        '
        Me.SpecialiToolStripMenuItem.Name = "SpecialiToolStripMenuItem"
        Me.SpecialiToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.SpecialiToolStripMenuItem.Text = "Speciali"
        '
        'TypeToolStripMenuItem1
        '
        Me.TypeToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CategoriesToolStripMenuItem, Me.QualificationToolStripMenuItem1, Me.NationToolStripMenuItem, Me.SpecialToolStripMenuItem1, Me.TownToolStripMenuItem1, Me.RegionToolStripMenuItem1, Me.ClubToolStripMenuItem1, Me.YearToolStripMenuItem1})
        Me.TypeToolStripMenuItem1.Name = "TypeToolStripMenuItem1"
        Me.TypeToolStripMenuItem1.Size = New System.Drawing.Size(43, 20)
        Me.TypeToolStripMenuItem1.Text = "Type"
        '
        'CategoriesToolStripMenuItem
        '
        Me.CategoriesToolStripMenuItem.Name = "CategoriesToolStripMenuItem"
        Me.CategoriesToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.CategoriesToolStripMenuItem.Text = "Categories"
        '
        'QualificationToolStripMenuItem1
        '
        Me.QualificationToolStripMenuItem1.Name = "QualificationToolStripMenuItem1"
        Me.QualificationToolStripMenuItem1.Size = New System.Drawing.Size(142, 22)
        Me.QualificationToolStripMenuItem1.Text = "Qualification"
        '
        'NationToolStripMenuItem
        '
        Me.NationToolStripMenuItem.Name = "NationToolStripMenuItem"
        Me.NationToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.NationToolStripMenuItem.Text = "Nation"
        '
        'SpecialToolStripMenuItem1
        '
        Me.SpecialToolStripMenuItem1.Name = "SpecialToolStripMenuItem1"
        Me.SpecialToolStripMenuItem1.Size = New System.Drawing.Size(142, 22)
        Me.SpecialToolStripMenuItem1.Text = "Special"
        '
        'TownToolStripMenuItem1
        '
        Me.TownToolStripMenuItem1.Name = "TownToolStripMenuItem1"
        Me.TownToolStripMenuItem1.Size = New System.Drawing.Size(142, 22)
        Me.TownToolStripMenuItem1.Text = "Town"
        '
        'RegionToolStripMenuItem1
        '
        Me.RegionToolStripMenuItem1.Name = "RegionToolStripMenuItem1"
        Me.RegionToolStripMenuItem1.Size = New System.Drawing.Size(142, 22)
        Me.RegionToolStripMenuItem1.Text = "Region"
        '
        'ClubToolStripMenuItem1
        '
        Me.ClubToolStripMenuItem1.Name = "ClubToolStripMenuItem1"
        Me.ClubToolStripMenuItem1.Size = New System.Drawing.Size(142, 22)
        Me.ClubToolStripMenuItem1.Text = "Club"
        '
        'YearToolStripMenuItem1
        '
        Me.YearToolStripMenuItem1.Name = "YearToolStripMenuItem1"
        Me.YearToolStripMenuItem1.Size = New System.Drawing.Size(142, 22)
        Me.YearToolStripMenuItem1.Text = "Year"
        '
        'EvaluationToolStripMenuItem
        '
        Me.EvaluationToolStripMenuItem.Name = "EvaluationToolStripMenuItem"
        Me.EvaluationToolStripMenuItem.Size = New System.Drawing.Size(74, 20)
        Me.EvaluationToolStripMenuItem.Text = "Evaluation"
        '
        'SponsorsToolStripMenuItem
        '
        Me.SponsorsToolStripMenuItem.Name = "SponsorsToolStripMenuItem"
        Me.SponsorsToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.SponsorsToolStripMenuItem.Text = "Sponsors"
        '
        'WizardToolStripMenuItem
        '
        Me.WizardToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WizardToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.WizardToolStripMenuItem.Name = "WizardToolStripMenuItem"
        Me.WizardToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.WizardToolStripMenuItem.Text = "Wizard"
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
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label100)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(15, 515)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(732, 60)
        Me.GroupBox9.TabIndex = 360
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Help"
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label100.Location = New System.Drawing.Point(25, 18)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(685, 27)
        Me.Label100.TabIndex = 0
        Me.Label100.Text = "help"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.SystemColors.Control
        Me.Button6.Location = New System.Drawing.Point(895, 536)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.TabIndex = 351
        Me.Button6.Text = "Copia..."
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(231, 51)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(20, 20)
        Me.Button4.TabIndex = 163
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(425, 305)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(273, 54)
        Me.GroupBox1.TabIndex = 352
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ranges"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(31, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(219, 18)
        Me.Label2.TabIndex = 555
        Me.Label2.Text = "1 - 2 - 3 - 4 - 5 - 6 - 7 - 8 - 9 - 10 - 11 - 12"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.C_Mask2)
        Me.GroupBox3.Controls.Add(Me.C_Mask1)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(425, 43)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(545, 115)
        Me.GroupBox3.TabIndex = 354
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Competition"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(174, 12)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(352, 20)
        Me.Label15.TabIndex = 448
        Me.Label15.Text = "Internazionale - Dorsale Automatico"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox1
        '
        Me.HelpProvider1.SetHelpString(Me.TextBox1, "")
        Me.TextBox1.Location = New System.Drawing.Point(21, 35)
        Me.TextBox1.MaxLength = 50
        Me.TextBox1.Name = "TextBox1"
        Me.HelpProvider1.SetShowHelp(Me.TextBox1, False)
        Me.TextBox1.Size = New System.Drawing.Size(326, 20)
        Me.TextBox1.TabIndex = 0
        '
        'C_Mask2
        '
        Me.C_Mask2.cifre_fisse = 0
        Me.HelpProvider1.SetHelpString(Me.C_Mask2, "")
        Me.C_Mask2.Location = New System.Drawing.Point(389, 72)
        Me.C_Mask2.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Mask2.Name = "C_Mask2"
        Me.C_Mask2.ncifre_dec = 0
        Me.C_Mask2.ncifre_int = 3
        Me.HelpProvider1.SetShowHelp(Me.C_Mask2, False)
        Me.C_Mask2.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask2.TabIndex = 2
        Me.C_Mask2.tipo = 2
        '
        'C_Mask1
        '
        Me.C_Mask1.cifre_fisse = 0
        Me.C_Mask1.Location = New System.Drawing.Point(145, 72)
        Me.C_Mask1.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Mask1.Name = "C_Mask1"
        Me.C_Mask1.ncifre_dec = 0
        Me.C_Mask1.ncifre_int = 2
        Me.C_Mask1.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask1.TabIndex = 1
        Me.C_Mask1.tipo = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(25, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Description"
        '
        'Button3
        '
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(231, 77)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(20, 20)
        Me.Button3.TabIndex = 166
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button3)
        Me.GroupBox4.Controls.Add(Me.Button4)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.C_Mask12)
        Me.GroupBox4.Controls.Add(Me.C_Mask11)
        Me.GroupBox4.Controls.Add(Me.C_Mask10)
        Me.GroupBox4.Controls.Add(Me.C_Mask9)
        Me.GroupBox4.Controls.Add(Me.C_Mask8)
        Me.GroupBox4.Controls.Add(Me.C_Mask7)
        Me.GroupBox4.Controls.Add(Me.C_Mask6)
        Me.GroupBox4.Controls.Add(Me.C_Mask5)
        Me.GroupBox4.Controls.Add(Me.C_Mask4)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.C_Mask3)
        Me.GroupBox4.Location = New System.Drawing.Point(425, 167)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(273, 135)
        Me.GroupBox4.TabIndex = 355
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Days"
        '
        'C_Mask12
        '
        Me.C_Mask12.cifre_fisse = 1
        Me.C_Mask12.Location = New System.Drawing.Point(181, 90)
        Me.C_Mask12.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Mask12.Name = "C_Mask12"
        Me.C_Mask12.ncifre_dec = 0
        Me.C_Mask12.ncifre_int = 4
        Me.C_Mask12.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask12.TabIndex = 13
        Me.C_Mask12.tipo = 6
        '
        'C_Mask11
        '
        Me.C_Mask11.cifre_fisse = 1
        Me.C_Mask11.Location = New System.Drawing.Point(138, 90)
        Me.C_Mask11.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Mask11.Name = "C_Mask11"
        Me.C_Mask11.ncifre_dec = 0
        Me.C_Mask11.ncifre_int = 2
        Me.C_Mask11.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask11.TabIndex = 12
        Me.C_Mask11.tipo = 6
        '
        'C_Mask10
        '
        Me.C_Mask10.cifre_fisse = 1
        Me.C_Mask10.Location = New System.Drawing.Point(95, 90)
        Me.C_Mask10.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Mask10.Name = "C_Mask10"
        Me.C_Mask10.ncifre_dec = 0
        Me.C_Mask10.ncifre_int = 2
        Me.C_Mask10.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask10.TabIndex = 11
        Me.C_Mask10.tipo = 6
        '
        'C_Mask9
        '
        Me.C_Mask9.cifre_fisse = 1
        Me.C_Mask9.Location = New System.Drawing.Point(181, 64)
        Me.C_Mask9.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Mask9.Name = "C_Mask9"
        Me.C_Mask9.ncifre_dec = 0
        Me.C_Mask9.ncifre_int = 4
        Me.C_Mask9.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask9.TabIndex = 10
        Me.C_Mask9.tipo = 5
        '
        'C_Mask8
        '
        Me.C_Mask8.cifre_fisse = 1
        Me.C_Mask8.Location = New System.Drawing.Point(138, 64)
        Me.C_Mask8.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Mask8.Name = "C_Mask8"
        Me.C_Mask8.ncifre_dec = 0
        Me.C_Mask8.ncifre_int = 2
        Me.C_Mask8.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask8.TabIndex = 9
        Me.C_Mask8.tipo = 5
        '
        'C_Mask7
        '
        Me.C_Mask7.cifre_fisse = 1
        Me.C_Mask7.Location = New System.Drawing.Point(95, 64)
        Me.C_Mask7.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Mask7.Name = "C_Mask7"
        Me.C_Mask7.ncifre_dec = 0
        Me.C_Mask7.ncifre_int = 2
        Me.C_Mask7.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask7.TabIndex = 8
        Me.C_Mask7.tipo = 5
        '
        'C_Mask6
        '
        Me.C_Mask6.cifre_fisse = 1
        Me.C_Mask6.Location = New System.Drawing.Point(181, 38)
        Me.C_Mask6.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Mask6.Name = "C_Mask6"
        Me.C_Mask6.ncifre_dec = 0
        Me.C_Mask6.ncifre_int = 4
        Me.C_Mask6.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask6.TabIndex = 7
        Me.C_Mask6.tipo = 4
        '
        'C_Mask5
        '
        Me.C_Mask5.cifre_fisse = 1
        Me.C_Mask5.Location = New System.Drawing.Point(138, 38)
        Me.C_Mask5.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Mask5.Name = "C_Mask5"
        Me.C_Mask5.ncifre_dec = 0
        Me.C_Mask5.ncifre_int = 2
        Me.C_Mask5.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask5.TabIndex = 6
        Me.C_Mask5.tipo = 4
        '
        'C_Mask4
        '
        Me.C_Mask4.cifre_fisse = 1
        Me.C_Mask4.Location = New System.Drawing.Point(95, 38)
        Me.C_Mask4.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Mask4.Name = "C_Mask4"
        Me.C_Mask4.ncifre_dec = 0
        Me.C_Mask4.ncifre_int = 2
        Me.C_Mask4.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask4.TabIndex = 5
        Me.C_Mask4.tipo = 4
        '
        'C_Mask3
        '
        Me.C_Mask3.cifre_fisse = 0
        Me.C_Mask3.Location = New System.Drawing.Point(18, 38)
        Me.C_Mask3.Margin = New System.Windows.Forms.Padding(4)
        Me.C_Mask3.Name = "C_Mask3"
        Me.C_Mask3.ncifre_dec = 0
        Me.C_Mask3.ncifre_int = 3
        Me.C_Mask3.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask3.TabIndex = 4
        Me.C_Mask3.tipo = 3
        '
        'CheckBox1
        '
        Me.CheckBox1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox1.Location = New System.Drawing.Point(26, 17)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(192, 28)
        Me.CheckBox1.TabIndex = 16
        Me.CheckBox1.Text = "Divisione Mattino/Pomeriggio:"
        Me.CheckBox1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox4)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.CheckBox3)
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(709, 167)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(255, 192)
        Me.GroupBox2.TabIndex = 353
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Type of Competition"
        '
        'CheckBox4
        '
        Me.CheckBox4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox4.Location = New System.Drawing.Point(26, 73)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(192, 28)
        Me.CheckBox4.TabIndex = 21
        Me.CheckBox4.Text = "Mostra Premi:"
        Me.CheckBox4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton2.Location = New System.Drawing.Point(72, 156)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(146, 24)
        Me.RadioButton2.TabIndex = 20
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Final Team:"
        Me.RadioButton2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton1.Location = New System.Drawing.Point(72, 132)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(146, 24)
        Me.RadioButton1.TabIndex = 19
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Mix Team:"
        Me.RadioButton1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox3.Location = New System.Drawing.Point(26, 106)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(192, 28)
        Me.CheckBox3.TabIndex = 18
        Me.CheckBox3.Text = "Team:"
        Me.CheckBox3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox2.Location = New System.Drawing.Point(26, 43)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(192, 28)
        Me.CheckBox2.TabIndex = 17
        Me.CheckBox2.Text = "Gara senza sorteggio:"
        Me.CheckBox2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(959, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 25)
        Me.Button1.TabIndex = 361
        Me.Button1.UseVisualStyleBackColor = True
        '
        'F_G_Gare_Fitasc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(987, 588)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider1.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_G_Gare_Fitasc"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Competition  --  FITASC"
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
