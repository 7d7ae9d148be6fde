Partial Class C_Maschera_Campo
    Inherits System.Windows.Forms.UserControl

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(C_Maschera_Campo))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape14 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape13 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape12 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape11 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape10 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape9 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Piattelli1 = New Multi_Pull.C_Piattelli()
        Me.Piattelli2 = New Multi_Pull.C_Piattelli()
        Me.Piattelli6 = New Multi_Pull.C_Piattelli()
        Me.Piattelli3 = New Multi_Pull.C_Piattelli()
        Me.Piattelli4 = New Multi_Pull.C_Piattelli()
        Me.Piattelli5 = New Multi_Pull.C_Piattelli()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape8, Me.LineShape14, Me.LineShape13, Me.LineShape12, Me.LineShape11, Me.LineShape10, Me.LineShape9, Me.LineShape7, Me.LineShape6, Me.LineShape5, Me.LineShape4, Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(506, 176)
        Me.ShapeContainer1.TabIndex = 7
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape8
        '
        Me.LineShape8.BorderColor = System.Drawing.Color.Gray
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.X1 = 1
        Me.LineShape8.X2 = 221
        Me.LineShape8.Y1 = 55
        Me.LineShape8.Y2 = 55
        '
        'LineShape14
        '
        Me.LineShape14.Name = "LineShape14"
        Me.LineShape14.X1 = 220
        Me.LineShape14.X2 = 475
        Me.LineShape14.Y1 = 55
        Me.LineShape14.Y2 = 55
        '
        'LineShape13
        '
        Me.LineShape13.Name = "LineShape13"
        Me.LineShape13.X1 = 220
        Me.LineShape13.X2 = 475
        Me.LineShape13.Y1 = 140
        Me.LineShape13.Y2 = 140
        '
        'LineShape12
        '
        Me.LineShape12.Name = "LineShape12"
        Me.LineShape12.X1 = 220
        Me.LineShape12.X2 = 475
        Me.LineShape12.Y1 = 123
        Me.LineShape12.Y2 = 123
        '
        'LineShape11
        '
        Me.LineShape11.Name = "LineShape11"
        Me.LineShape11.X1 = 220
        Me.LineShape11.X2 = 475
        Me.LineShape11.Y1 = 106
        Me.LineShape11.Y2 = 106
        '
        'LineShape10
        '
        Me.LineShape10.Name = "LineShape10"
        Me.LineShape10.X1 = 220
        Me.LineShape10.X2 = 475
        Me.LineShape10.Y1 = 89
        Me.LineShape10.Y2 = 89
        '
        'LineShape9
        '
        Me.LineShape9.Name = "LineShape9"
        Me.LineShape9.X1 = 220
        Me.LineShape9.X2 = 475
        Me.LineShape9.Y1 = 72
        Me.LineShape9.Y2 = 72
        '
        'LineShape7
        '
        Me.LineShape7.Name = "LineShape7"
        Me.LineShape7.X1 = 0
        Me.LineShape7.X2 = 475
        Me.LineShape7.Y1 = 157
        Me.LineShape7.Y2 = 157
        '
        'LineShape6
        '
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 220
        Me.LineShape6.X2 = 220
        Me.LineShape6.Y1 = 55
        Me.LineShape6.Y2 = 157
        '
        'LineShape5
        '
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 475
        Me.LineShape5.X2 = 475
        Me.LineShape5.Y1 = 55
        Me.LineShape5.Y2 = 157
        '
        'LineShape4
        '
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 424
        Me.LineShape4.X2 = 424
        Me.LineShape4.Y1 = 55
        Me.LineShape4.Y2 = 157
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 373
        Me.LineShape3.X2 = 373
        Me.LineShape3.Y1 = 55
        Me.LineShape3.Y2 = 157
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 322
        Me.LineShape2.X2 = 322
        Me.LineShape2.Y1 = 55
        Me.LineShape2.Y2 = 157
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 271
        Me.LineShape1.X2 = 271
        Me.LineShape1.Y1 = 55
        Me.LineShape1.Y2 = 157
        '
        'Label151
        '
        Me.Label151.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label151.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label151.Location = New System.Drawing.Point(476, 55)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(29, 16)
        Me.Label151.TabIndex = 152
        Me.Label151.Tag = "11"
        Me.Label151.Text = "25"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label152
        '
        Me.Label152.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label152.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label152.Location = New System.Drawing.Point(476, 72)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(29, 16)
        Me.Label152.TabIndex = 153
        Me.Label152.Tag = "12"
        Me.Label152.Text = "25"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label153
        '
        Me.Label153.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label153.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label153.Location = New System.Drawing.Point(476, 89)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(29, 16)
        Me.Label153.TabIndex = 154
        Me.Label153.Tag = "13"
        Me.Label153.Text = "25"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label154
        '
        Me.Label154.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label154.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label154.Location = New System.Drawing.Point(476, 106)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(29, 16)
        Me.Label154.TabIndex = 155
        Me.Label154.Tag = "14"
        Me.Label154.Text = "25"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label155
        '
        Me.Label155.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label155.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label155.Location = New System.Drawing.Point(476, 123)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(29, 16)
        Me.Label155.TabIndex = 156
        Me.Label155.Tag = "15"
        Me.Label155.Text = "25"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label156
        '
        Me.Label156.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label156.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label156.Location = New System.Drawing.Point(476, 140)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(29, 16)
        Me.Label156.TabIndex = 157
        Me.Label156.Tag = "16"
        Me.Label156.Text = "25"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label157
        '
        Me.Label157.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.Location = New System.Drawing.Point(8, 21)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(84, 13)
        Me.Label157.TabIndex = 159
        Me.Label157.Text = "Cancha:"
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label158
        '
        Me.Label158.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label158.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label158.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.Location = New System.Drawing.Point(76, 9)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(20, 15)
        Me.Label158.TabIndex = 160
        Me.Label158.Text = "1"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button3
        '
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(204, 19)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(20, 20)
        Me.Button3.TabIndex = 165
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label159
        '
        Me.Label159.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label159.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.Location = New System.Drawing.Point(153, 21)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(28, 15)
        Me.Label159.TabIndex = 164
        Me.Label159.Text = "1"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label160
        '
        Me.Label160.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.Location = New System.Drawing.Point(98, 21)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(55, 13)
        Me.Label160.TabIndex = 163
        Me.Label160.Text = "Batteria:"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(184, 19)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(20, 20)
        Me.Button4.TabIndex = 162
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label161
        '
        Me.Label161.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label161.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label161.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.Location = New System.Drawing.Point(337, 21)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(47, 15)
        Me.Label161.TabIndex = 167
        Me.Label161.Text = "157/5"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.Location = New System.Drawing.Point(245, 21)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(93, 13)
        Me.Label162.TabIndex = 166
        Me.Label162.Text = "Squadra/Serie:"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.Location = New System.Drawing.Point(6, 4)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(54, 13)
        Me.Label163.TabIndex = 168
        Me.Label163.Text = "Desgara"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.Location = New System.Drawing.Point(15, 159)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(32, 12)
        Me.Label165.TabIndex = 170
        Me.Label165.Text = "Delay:"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.Location = New System.Drawing.Point(56, 159)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(30, 12)
        Me.Label166.TabIndex = 171
        Me.Label166.Tag = "11111"
        Me.Label166.Text = "0,00 s"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.Location = New System.Drawing.Point(131, 159)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(67, 12)
        Me.Label167.TabIndex = 172
        Me.Label167.Text = "Reaction Time:"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.Location = New System.Drawing.Point(214, 159)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(55, 12)
        Me.Label168.TabIndex = 173
        Me.Label168.Tag = "22222"
        Me.Label168.Text = "0,00 / 0,00 s"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.Location = New System.Drawing.Point(376, 159)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(77, 12)
        Me.Label169.TabIndex = 174
        Me.Label169.Tag = "20"
        Me.Label169.Text = "Disciplina/piattelli"
        '
        'Label170
        '
        Me.Label170.BackColor = System.Drawing.Color.Lime
        Me.Label170.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label170.Location = New System.Drawing.Point(431, 3)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(70, 16)
        Me.Label170.TabIndex = 175
        Me.Label170.Text = "Allenamento"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label172
        '
        Me.Label172.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label172.Location = New System.Drawing.Point(221, 40)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(50, 15)
        Me.Label172.TabIndex = 177
        Me.Label172.Text = "5"
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label173
        '
        Me.Label173.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label173.Location = New System.Drawing.Point(272, 40)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(50, 15)
        Me.Label173.TabIndex = 178
        Me.Label173.Text = "10"
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label174
        '
        Me.Label174.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label174.Location = New System.Drawing.Point(323, 40)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(50, 15)
        Me.Label174.TabIndex = 179
        Me.Label174.Text = "15"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label175
        '
        Me.Label175.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label175.Location = New System.Drawing.Point(374, 40)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(50, 15)
        Me.Label175.TabIndex = 180
        Me.Label175.Text = "20"
        Me.Label175.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label176
        '
        Me.Label176.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label176.Location = New System.Drawing.Point(425, 40)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(50, 15)
        Me.Label176.TabIndex = 181
        Me.Label176.Text = "25"
        Me.Label176.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label177
        '
        Me.Label177.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label177.Location = New System.Drawing.Point(476, 40)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(29, 15)
        Me.Label177.TabIndex = 182
        Me.Label177.Text = "Tot"
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label171
        '
        Me.Label171.BackColor = System.Drawing.Color.Gainsboro
        Me.Label171.Location = New System.Drawing.Point(483, 22)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(14, 14)
        Me.Label171.TabIndex = 333
        Me.Label171.Tag = "200"
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeight = 16
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.Location = New System.Drawing.Point(0, 39)
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.RowTemplate.Height = 17
        Me.DataGridView1.RowTemplate.ReadOnly = True
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView1.ShowEditingIcon = False
        Me.DataGridView1.Size = New System.Drawing.Size(220, 120)
        Me.DataGridView1.TabIndex = 334
        Me.DataGridView1.Tag = "100"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(399, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 341
        Me.Label1.Text = "Giorno: 2"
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
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(63, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 15)
        Me.Label2.TabIndex = 342
        Me.Label2.Text = "1"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(41, 89)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(393, 15)
        Me.ProgressBar1.TabIndex = 343
        '
        'Piattelli1
        '
        Me.Piattelli1.Location = New System.Drawing.Point(221, 56)
        Me.Piattelli1.Margin = New System.Windows.Forms.Padding(4)
        Me.Piattelli1.Name = "Piattelli1"
        Me.Piattelli1.Size = New System.Drawing.Size(254, 16)
        Me.Piattelli1.TabIndex = 335
        Me.Piattelli1.Tag = "1"
        '
        'Piattelli2
        '
        Me.Piattelli2.Location = New System.Drawing.Point(221, 73)
        Me.Piattelli2.Margin = New System.Windows.Forms.Padding(4)
        Me.Piattelli2.Name = "Piattelli2"
        Me.Piattelli2.Size = New System.Drawing.Size(254, 16)
        Me.Piattelli2.TabIndex = 336
        Me.Piattelli2.Tag = "2"
        '
        'Piattelli6
        '
        Me.Piattelli6.Location = New System.Drawing.Point(221, 141)
        Me.Piattelli6.Margin = New System.Windows.Forms.Padding(4)
        Me.Piattelli6.Name = "Piattelli6"
        Me.Piattelli6.Size = New System.Drawing.Size(254, 16)
        Me.Piattelli6.TabIndex = 340
        Me.Piattelli6.Tag = "6"
        '
        'Piattelli3
        '
        Me.Piattelli3.Location = New System.Drawing.Point(221, 90)
        Me.Piattelli3.Margin = New System.Windows.Forms.Padding(4)
        Me.Piattelli3.Name = "Piattelli3"
        Me.Piattelli3.Size = New System.Drawing.Size(254, 16)
        Me.Piattelli3.TabIndex = 337
        Me.Piattelli3.Tag = "3"
        '
        'Piattelli4
        '
        Me.Piattelli4.Location = New System.Drawing.Point(221, 107)
        Me.Piattelli4.Margin = New System.Windows.Forms.Padding(4)
        Me.Piattelli4.Name = "Piattelli4"
        Me.Piattelli4.Size = New System.Drawing.Size(254, 16)
        Me.Piattelli4.TabIndex = 338
        Me.Piattelli4.Tag = "4"
        '
        'Piattelli5
        '
        Me.Piattelli5.Location = New System.Drawing.Point(221, 124)
        Me.Piattelli5.Margin = New System.Windows.Forms.Padding(4)
        Me.Piattelli5.Name = "Piattelli5"
        Me.Piattelli5.Size = New System.Drawing.Size(254, 16)
        Me.Piattelli5.TabIndex = 339
        Me.Piattelli5.Tag = "5"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(165, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 344
        Me.Label3.Text = "Desgara"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'C_Maschera_Campo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label171)
        Me.Controls.Add(Me.Label177)
        Me.Controls.Add(Me.Label176)
        Me.Controls.Add(Me.Label175)
        Me.Controls.Add(Me.Label174)
        Me.Controls.Add(Me.Label173)
        Me.Controls.Add(Me.Label172)
        Me.Controls.Add(Me.Label170)
        Me.Controls.Add(Me.Label169)
        Me.Controls.Add(Me.Label168)
        Me.Controls.Add(Me.Label167)
        Me.Controls.Add(Me.Label166)
        Me.Controls.Add(Me.Label165)
        Me.Controls.Add(Me.Label163)
        Me.Controls.Add(Me.Label161)
        Me.Controls.Add(Me.Label162)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label159)
        Me.Controls.Add(Me.Label160)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label158)
        Me.Controls.Add(Me.Label157)
        Me.Controls.Add(Me.Label156)
        Me.Controls.Add(Me.Label155)
        Me.Controls.Add(Me.Label154)
        Me.Controls.Add(Me.Label153)
        Me.Controls.Add(Me.Label152)
        Me.Controls.Add(Me.Label151)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Controls.Add(Me.Piattelli3)
        Me.Controls.Add(Me.Piattelli1)
        Me.Controls.Add(Me.Piattelli4)
        Me.Controls.Add(Me.Piattelli6)
        Me.Controls.Add(Me.Piattelli5)
        Me.Controls.Add(Me.Piattelli2)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "C_Maschera_Campo"
        Me.Size = New System.Drawing.Size(506, 176)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
