<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C_Maschera_Campo_TMC
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(C_Maschera_Campo_TMC))
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.C_Piattelli6 = New Multi_Pull.C_Piattelli()
        Me.C_Piattelli5 = New Multi_Pull.C_Piattelli()
        Me.C_Piattelli4 = New Multi_Pull.C_Piattelli()
        Me.C_Piattelli3 = New Multi_Pull.C_Piattelli()
        Me.C_Piattelli2 = New Multi_Pull.C_Piattelli()
        Me.C_Piattelli1 = New Multi_Pull.C_Piattelli()
        Me.Label169 = New System.Windows.Forms.Label()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label177
        '
        Me.Label177.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label177.Location = New System.Drawing.Point(445, 39)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(29, 15)
        Me.Label177.TabIndex = 347
        Me.Label177.Text = "Tot"
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label176
        '
        Me.Label176.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label176.Location = New System.Drawing.Point(394, 39)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(50, 15)
        Me.Label176.TabIndex = 346
        Me.Label176.Text = "25"
        Me.Label176.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label175
        '
        Me.Label175.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label175.Location = New System.Drawing.Point(343, 39)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(50, 15)
        Me.Label175.TabIndex = 345
        Me.Label175.Text = "20"
        Me.Label175.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label174
        '
        Me.Label174.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label174.Location = New System.Drawing.Point(292, 39)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(50, 15)
        Me.Label174.TabIndex = 344
        Me.Label174.Text = "15"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label173
        '
        Me.Label173.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label173.Location = New System.Drawing.Point(241, 39)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(50, 15)
        Me.Label173.TabIndex = 343
        Me.Label173.Text = "10"
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label172
        '
        Me.Label172.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label172.Location = New System.Drawing.Point(190, 39)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(50, 15)
        Me.Label172.TabIndex = 342
        Me.Label172.Text = "5"
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label156
        '
        Me.Label156.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label156.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label156.Location = New System.Drawing.Point(445, 141)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(29, 16)
        Me.Label156.TabIndex = 341
        Me.Label156.Tag = "16"
        Me.Label156.Text = "25"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label155
        '
        Me.Label155.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label155.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label155.Location = New System.Drawing.Point(445, 124)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(29, 16)
        Me.Label155.TabIndex = 340
        Me.Label155.Tag = "15"
        Me.Label155.Text = "25"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label154
        '
        Me.Label154.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label154.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label154.Location = New System.Drawing.Point(445, 107)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(29, 16)
        Me.Label154.TabIndex = 339
        Me.Label154.Tag = "14"
        Me.Label154.Text = "25"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label153
        '
        Me.Label153.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label153.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label153.Location = New System.Drawing.Point(445, 90)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(29, 16)
        Me.Label153.TabIndex = 338
        Me.Label153.Tag = "13"
        Me.Label153.Text = "25"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label152
        '
        Me.Label152.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label152.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label152.Location = New System.Drawing.Point(445, 73)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(29, 16)
        Me.Label152.TabIndex = 337
        Me.Label152.Tag = "12"
        Me.Label152.Text = "25"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label151
        '
        Me.Label151.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label151.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label151.Location = New System.Drawing.Point(445, 56)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(29, 16)
        Me.Label151.TabIndex = 336
        Me.Label151.Tag = "11"
        Me.Label151.Text = "25"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.DataGridView1.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.RowTemplate.Height = 17
        Me.DataGridView1.RowTemplate.ReadOnly = True
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView1.ShowEditingIcon = False
        Me.DataGridView1.Size = New System.Drawing.Size(190, 120)
        Me.DataGridView1.TabIndex = 334
        Me.DataGridView1.Tag = "100"
        '
        'Button3
        '
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(122, 18)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(20, 20)
        Me.Button3.TabIndex = 351
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label159
        '
        Me.Label159.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label159.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.Location = New System.Drawing.Point(71, 20)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(28, 15)
        Me.Label159.TabIndex = 350
        Me.Label159.Text = "1"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label160
        '
        Me.Label160.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.Location = New System.Drawing.Point(16, 20)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(55, 13)
        Me.Label160.TabIndex = 349
        Me.Label160.Text = "Batteria:"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(102, 18)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(20, 20)
        Me.Button4.TabIndex = 348
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.Location = New System.Drawing.Point(10, 2)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(54, 13)
        Me.Label163.TabIndex = 352
        Me.Label163.Text = "Desgara"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label161
        '
        Me.Label161.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label161.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label161.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.Location = New System.Drawing.Point(270, 20)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(47, 15)
        Me.Label161.TabIndex = 354
        Me.Label161.Text = "157/5"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.Location = New System.Drawing.Point(178, 20)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(93, 13)
        Me.Label162.TabIndex = 353
        Me.Label162.Text = "Squadra/Serie:"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LineShape8
        '
        Me.LineShape8.BorderColor = System.Drawing.Color.Gray
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.X1 = -2
        Me.LineShape8.X2 = 190
        Me.LineShape8.Y1 = 55
        Me.LineShape8.Y2 = 55
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape8})
        Me.ShapeContainer1.Size = New System.Drawing.Size(474, 163)
        Me.ShapeContainer1.TabIndex = 360
        Me.ShapeContainer1.TabStop = False
        '
        'C_Piattelli6
        '
        Me.C_Piattelli6.Location = New System.Drawing.Point(190, 141)
        Me.C_Piattelli6.Name = "C_Piattelli6"
        Me.C_Piattelli6.Size = New System.Drawing.Size(254, 16)
        Me.C_Piattelli6.TabIndex = 359
        '
        'C_Piattelli5
        '
        Me.C_Piattelli5.Location = New System.Drawing.Point(190, 124)
        Me.C_Piattelli5.Name = "C_Piattelli5"
        Me.C_Piattelli5.Size = New System.Drawing.Size(254, 16)
        Me.C_Piattelli5.TabIndex = 358
        '
        'C_Piattelli4
        '
        Me.C_Piattelli4.Location = New System.Drawing.Point(190, 107)
        Me.C_Piattelli4.Name = "C_Piattelli4"
        Me.C_Piattelli4.Size = New System.Drawing.Size(254, 16)
        Me.C_Piattelli4.TabIndex = 357
        '
        'C_Piattelli3
        '
        Me.C_Piattelli3.Location = New System.Drawing.Point(190, 90)
        Me.C_Piattelli3.Name = "C_Piattelli3"
        Me.C_Piattelli3.Size = New System.Drawing.Size(254, 16)
        Me.C_Piattelli3.TabIndex = 356
        '
        'C_Piattelli2
        '
        Me.C_Piattelli2.Location = New System.Drawing.Point(190, 73)
        Me.C_Piattelli2.Name = "C_Piattelli2"
        Me.C_Piattelli2.Size = New System.Drawing.Size(254, 16)
        Me.C_Piattelli2.TabIndex = 355
        '
        'C_Piattelli1
        '
        Me.C_Piattelli1.Location = New System.Drawing.Point(190, 56)
        Me.C_Piattelli1.Name = "C_Piattelli1"
        Me.C_Piattelli1.Size = New System.Drawing.Size(254, 16)
        Me.C_Piattelli1.TabIndex = 335
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.Location = New System.Drawing.Point(341, 23)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(77, 12)
        Me.Label169.TabIndex = 361
        Me.Label169.Tag = "20"
        Me.Label169.Text = "Disciplina/piattelli"
        '
        'C_Maschera_Campo_TMC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.Label169)
        Me.Controls.Add(Me.C_Piattelli3)
        Me.Controls.Add(Me.C_Piattelli6)
        Me.Controls.Add(Me.C_Piattelli2)
        Me.Controls.Add(Me.C_Piattelli4)
        Me.Controls.Add(Me.Label161)
        Me.Controls.Add(Me.Label162)
        Me.Controls.Add(Me.Label163)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label159)
        Me.Controls.Add(Me.Label160)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label177)
        Me.Controls.Add(Me.Label176)
        Me.Controls.Add(Me.Label175)
        Me.Controls.Add(Me.Label174)
        Me.Controls.Add(Me.Label173)
        Me.Controls.Add(Me.Label172)
        Me.Controls.Add(Me.Label156)
        Me.Controls.Add(Me.Label155)
        Me.Controls.Add(Me.Label154)
        Me.Controls.Add(Me.Label153)
        Me.Controls.Add(Me.Label152)
        Me.Controls.Add(Me.Label151)
        Me.Controls.Add(Me.C_Piattelli1)
        Me.Controls.Add(Me.C_Piattelli5)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "C_Maschera_Campo_TMC"
        Me.Size = New System.Drawing.Size(474, 163)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LineShape4 As PowerPacks.LineShape
    Friend WithEvents C_Piattelli1 As C_Piattelli
    Friend WithEvents Label177 As Label
    Friend WithEvents Label176 As Label
    Friend WithEvents Label175 As Label
    Friend WithEvents Label174 As Label
    Friend WithEvents Label173 As Label
    Friend WithEvents Label172 As Label
    Friend WithEvents Label156 As Label
    Friend WithEvents Label155 As Label
    Friend WithEvents Label154 As Label
    Friend WithEvents Label153 As Label
    Friend WithEvents Label152 As Label
    Friend WithEvents Label151 As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Button3 As Button
    Friend WithEvents Label159 As Label
    Friend WithEvents Label160 As Label
    Friend WithEvents Button4 As Button
    Friend WithEvents Label163 As Label
    Friend WithEvents Label161 As Label
    Friend WithEvents Label162 As Label
    Friend WithEvents C_Piattelli2 As C_Piattelli
    Friend WithEvents C_Piattelli3 As C_Piattelli
    Friend WithEvents C_Piattelli4 As C_Piattelli
    Friend WithEvents C_Piattelli5 As C_Piattelli
    Friend WithEvents C_Piattelli6 As C_Piattelli
    Friend WithEvents LineShape8 As PowerPacks.LineShape
    Friend WithEvents ShapeContainer1 As PowerPacks.ShapeContainer
    Friend WithEvents Label169 As Label
End Class
