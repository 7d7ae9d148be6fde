Partial Class F_G_FormaSquadre_Fitasc
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.C_Mask1 = New Multi_Pull.C_Mask()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.C_Mask3 = New Multi_Pull.C_Mask()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.C_Mask2 = New Multi_Pull.C_Mask()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DataGridView11 = New System.Windows.Forms.DataGridView()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DataGridView12 = New System.Windows.Forms.DataGridView()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DataGridView13 = New System.Windows.Forms.DataGridView()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DataGridView14 = New System.Windows.Forms.DataGridView()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DataGridView15 = New System.Windows.Forms.DataGridView()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.DataGridView16 = New System.Windows.Forms.DataGridView()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.DataGridView17 = New System.Windows.Forms.DataGridView()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.DataGridView18 = New System.Windows.Forms.DataGridView()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.DataGridView19 = New System.Windows.Forms.DataGridView()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.DataGridView20 = New System.Windows.Forms.DataGridView()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.DataGridView21 = New System.Windows.Forms.DataGridView()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.DataGridView22 = New System.Windows.Forms.DataGridView()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.Button12)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(310, 110)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(90, 20)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(212, 21)
        Me.ComboBox1.TabIndex = 2
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 24)
        Me.Label2.TabIndex = 3
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(90, 50)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(30, 24)
        Me.Button3.TabIndex = 4
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Text = "<"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(124, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 24)
        Me.Label3.TabIndex = 5
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Text = "1"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(168, 50)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(30, 24)
        Me.Button4.TabIndex = 6
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Text = ">"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(270, 46)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(32, 32)
        Me.Button12.TabIndex = 7
        Me.Button12.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(90, 80)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox2.TabIndex = 8
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.DataGridView1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 120)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(310, 340)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(6, 18)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(298, 250)
        Me.DataGridView1.TabIndex = 10
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.MultiSelect = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(6, 274)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(170, 18)
        Me.Label4.TabIndex = 11
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(180, 274)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 18)
        Me.Label5.TabIndex = 12
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(6, 294)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(170, 18)
        Me.Label8.TabIndex = 13
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(180, 294)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 18)
        Me.Label6.TabIndex = 14
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(6, 314)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(170, 18)
        Me.Label9.TabIndex = 15
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(180, 314)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 18)
        Me.Label7.TabIndex = 16
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ProgressBar1)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Button11)
        Me.GroupBox3.Controls.Add(Me.Button1)
        Me.GroupBox3.Controls.Add(Me.Button2)
        Me.GroupBox3.Controls.Add(Me.C_Mask2)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.C_Mask3)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.C_Mask1)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 464)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(310, 230)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(6, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(200, 20)
        Me.Label11.TabIndex = 18
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'C_Mask1
        '
        Me.C_Mask1.cifre_fisse = 0
        Me.C_Mask1.Location = New System.Drawing.Point(212, 20)
        Me.C_Mask1.Name = "C_Mask1"
        Me.C_Mask1.ncifre_dec = 0
        Me.C_Mask1.ncifre_int = 2
        Me.C_Mask1.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask1.TabIndex = 19
        Me.C_Mask1.tipo = 17
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(6, 46)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(200, 20)
        Me.Label13.TabIndex = 20
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'C_Mask3
        '
        Me.C_Mask3.cifre_fisse = 0
        Me.C_Mask3.Location = New System.Drawing.Point(212, 46)
        Me.C_Mask3.Name = "C_Mask3"
        Me.C_Mask3.ncifre_dec = 0
        Me.C_Mask3.ncifre_int = 2
        Me.C_Mask3.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask3.TabIndex = 21
        Me.C_Mask3.tipo = 0
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(6, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(200, 20)
        Me.Label12.TabIndex = 22
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'C_Mask2
        '
        Me.C_Mask2.cifre_fisse = 0
        Me.C_Mask2.Location = New System.Drawing.Point(212, 72)
        Me.C_Mask2.Name = "C_Mask2"
        Me.C_Mask2.ncifre_dec = 0
        Me.C_Mask2.ncifre_int = 3
        Me.C_Mask2.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask2.TabIndex = 23
        Me.C_Mask2.tipo = 18
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(6, 102)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(145, 30)
        Me.Button2.TabIndex = 24
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(157, 102)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(145, 30)
        Me.Button1.TabIndex = 25
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(6, 140)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(145, 30)
        Me.Button11.TabIndex = 26
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(157, 140)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(145, 44)
        Me.Label26.TabIndex = 27
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Visible = False
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(6, 196)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(296, 20)
        Me.ProgressBar1.TabIndex = 28
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.DataGridView22)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label62)
        Me.GroupBox4.Controls.Add(Me.DataGridView21)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label61)
        Me.GroupBox4.Controls.Add(Me.DataGridView20)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.Label60)
        Me.GroupBox4.Controls.Add(Me.DataGridView19)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label59)
        Me.GroupBox4.Controls.Add(Me.DataGridView18)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label58)
        Me.GroupBox4.Controls.Add(Me.DataGridView17)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.Label57)
        Me.GroupBox4.Controls.Add(Me.DataGridView16)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Label56)
        Me.GroupBox4.Controls.Add(Me.DataGridView15)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label55)
        Me.GroupBox4.Controls.Add(Me.DataGridView14)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label54)
        Me.GroupBox4.Controls.Add(Me.DataGridView13)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label53)
        Me.GroupBox4.Controls.Add(Me.DataGridView12)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label52)
        Me.GroupBox4.Controls.Add(Me.DataGridView11)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label51)
        Me.GroupBox4.Location = New System.Drawing.Point(330, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(716, 720)
        Me.GroupBox4.TabIndex = 29
        Me.GroupBox4.TabStop = False
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(8, 18)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(60, 18)
        Me.Label51.TabIndex = 30
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(178, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 18)
        Me.Label14.TabIndex = 31
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'DataGridView11
        '
        Me.DataGridView11.AllowUserToAddRows = False
        Me.DataGridView11.AllowUserToDeleteRows = False
        Me.DataGridView11.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView11.Location = New System.Drawing.Point(8, 38)
        Me.DataGridView11.Name = "DataGridView11"
        Me.DataGridView11.ReadOnly = True
        Me.DataGridView11.RowHeadersVisible = False
        Me.DataGridView11.Size = New System.Drawing.Size(226, 150)
        Me.DataGridView11.TabIndex = 32
        Me.DataGridView11.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView11.MultiSelect = False
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(242, 18)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(60, 18)
        Me.Label52.TabIndex = 33
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(412, 18)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 18)
        Me.Label15.TabIndex = 34
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'DataGridView12
        '
        Me.DataGridView12.AllowUserToAddRows = False
        Me.DataGridView12.AllowUserToDeleteRows = False
        Me.DataGridView12.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView12.Location = New System.Drawing.Point(242, 38)
        Me.DataGridView12.Name = "DataGridView12"
        Me.DataGridView12.ReadOnly = True
        Me.DataGridView12.RowHeadersVisible = False
        Me.DataGridView12.Size = New System.Drawing.Size(226, 150)
        Me.DataGridView12.TabIndex = 35
        Me.DataGridView12.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView12.MultiSelect = False
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(476, 18)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(60, 18)
        Me.Label53.TabIndex = 36
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(646, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(50, 18)
        Me.Label16.TabIndex = 37
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'DataGridView13
        '
        Me.DataGridView13.AllowUserToAddRows = False
        Me.DataGridView13.AllowUserToDeleteRows = False
        Me.DataGridView13.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView13.Location = New System.Drawing.Point(476, 38)
        Me.DataGridView13.Name = "DataGridView13"
        Me.DataGridView13.ReadOnly = True
        Me.DataGridView13.RowHeadersVisible = False
        Me.DataGridView13.Size = New System.Drawing.Size(226, 150)
        Me.DataGridView13.TabIndex = 38
        Me.DataGridView13.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView13.MultiSelect = False
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(8, 192)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(60, 18)
        Me.Label54.TabIndex = 39
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(178, 192)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 18)
        Me.Label17.TabIndex = 40
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'DataGridView14
        '
        Me.DataGridView14.AllowUserToAddRows = False
        Me.DataGridView14.AllowUserToDeleteRows = False
        Me.DataGridView14.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView14.Location = New System.Drawing.Point(8, 212)
        Me.DataGridView14.Name = "DataGridView14"
        Me.DataGridView14.ReadOnly = True
        Me.DataGridView14.RowHeadersVisible = False
        Me.DataGridView14.Size = New System.Drawing.Size(226, 150)
        Me.DataGridView14.TabIndex = 41
        Me.DataGridView14.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView14.MultiSelect = False
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(242, 192)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(60, 18)
        Me.Label55.TabIndex = 42
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(412, 192)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(50, 18)
        Me.Label18.TabIndex = 43
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'DataGridView15
        '
        Me.DataGridView15.AllowUserToAddRows = False
        Me.DataGridView15.AllowUserToDeleteRows = False
        Me.DataGridView15.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView15.Location = New System.Drawing.Point(242, 212)
        Me.DataGridView15.Name = "DataGridView15"
        Me.DataGridView15.ReadOnly = True
        Me.DataGridView15.RowHeadersVisible = False
        Me.DataGridView15.Size = New System.Drawing.Size(226, 150)
        Me.DataGridView15.TabIndex = 44
        Me.DataGridView15.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView15.MultiSelect = False
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(476, 192)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(60, 18)
        Me.Label56.TabIndex = 45
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(646, 192)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(50, 18)
        Me.Label19.TabIndex = 46
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'DataGridView16
        '
        Me.DataGridView16.AllowUserToAddRows = False
        Me.DataGridView16.AllowUserToDeleteRows = False
        Me.DataGridView16.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView16.Location = New System.Drawing.Point(476, 212)
        Me.DataGridView16.Name = "DataGridView16"
        Me.DataGridView16.ReadOnly = True
        Me.DataGridView16.RowHeadersVisible = False
        Me.DataGridView16.Size = New System.Drawing.Size(226, 150)
        Me.DataGridView16.TabIndex = 47
        Me.DataGridView16.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView16.MultiSelect = False
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(8, 366)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(60, 18)
        Me.Label57.TabIndex = 48
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(178, 366)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(50, 18)
        Me.Label20.TabIndex = 49
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'DataGridView17
        '
        Me.DataGridView17.AllowUserToAddRows = False
        Me.DataGridView17.AllowUserToDeleteRows = False
        Me.DataGridView17.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView17.Location = New System.Drawing.Point(8, 386)
        Me.DataGridView17.Name = "DataGridView17"
        Me.DataGridView17.ReadOnly = True
        Me.DataGridView17.RowHeadersVisible = False
        Me.DataGridView17.Size = New System.Drawing.Size(226, 150)
        Me.DataGridView17.TabIndex = 50
        Me.DataGridView17.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView17.MultiSelect = False
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(242, 366)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(60, 18)
        Me.Label58.TabIndex = 51
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(412, 366)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(50, 18)
        Me.Label21.TabIndex = 52
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'DataGridView18
        '
        Me.DataGridView18.AllowUserToAddRows = False
        Me.DataGridView18.AllowUserToDeleteRows = False
        Me.DataGridView18.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView18.Location = New System.Drawing.Point(242, 386)
        Me.DataGridView18.Name = "DataGridView18"
        Me.DataGridView18.ReadOnly = True
        Me.DataGridView18.RowHeadersVisible = False
        Me.DataGridView18.Size = New System.Drawing.Size(226, 150)
        Me.DataGridView18.TabIndex = 53
        Me.DataGridView18.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView18.MultiSelect = False
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(476, 366)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(60, 18)
        Me.Label59.TabIndex = 54
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(646, 366)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(50, 18)
        Me.Label22.TabIndex = 55
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'DataGridView19
        '
        Me.DataGridView19.AllowUserToAddRows = False
        Me.DataGridView19.AllowUserToDeleteRows = False
        Me.DataGridView19.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView19.Location = New System.Drawing.Point(476, 386)
        Me.DataGridView19.Name = "DataGridView19"
        Me.DataGridView19.ReadOnly = True
        Me.DataGridView19.RowHeadersVisible = False
        Me.DataGridView19.Size = New System.Drawing.Size(226, 150)
        Me.DataGridView19.TabIndex = 56
        Me.DataGridView19.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView19.MultiSelect = False
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(8, 540)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(60, 18)
        Me.Label60.TabIndex = 57
        Me.Label60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(178, 540)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(50, 18)
        Me.Label23.TabIndex = 58
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'DataGridView20
        '
        Me.DataGridView20.AllowUserToAddRows = False
        Me.DataGridView20.AllowUserToDeleteRows = False
        Me.DataGridView20.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView20.Location = New System.Drawing.Point(8, 560)
        Me.DataGridView20.Name = "DataGridView20"
        Me.DataGridView20.ReadOnly = True
        Me.DataGridView20.RowHeadersVisible = False
        Me.DataGridView20.Size = New System.Drawing.Size(226, 150)
        Me.DataGridView20.TabIndex = 59
        Me.DataGridView20.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView20.MultiSelect = False
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(242, 540)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(60, 18)
        Me.Label61.TabIndex = 60
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(412, 540)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(50, 18)
        Me.Label24.TabIndex = 61
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'DataGridView21
        '
        Me.DataGridView21.AllowUserToAddRows = False
        Me.DataGridView21.AllowUserToDeleteRows = False
        Me.DataGridView21.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView21.Location = New System.Drawing.Point(242, 560)
        Me.DataGridView21.Name = "DataGridView21"
        Me.DataGridView21.ReadOnly = True
        Me.DataGridView21.RowHeadersVisible = False
        Me.DataGridView21.Size = New System.Drawing.Size(226, 150)
        Me.DataGridView21.TabIndex = 62
        Me.DataGridView21.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView21.MultiSelect = False
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(476, 540)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(60, 18)
        Me.Label62.TabIndex = 63
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(646, 540)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(50, 18)
        Me.Label25.TabIndex = 64
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'DataGridView22
        '
        Me.DataGridView22.AllowUserToAddRows = False
        Me.DataGridView22.AllowUserToDeleteRows = False
        Me.DataGridView22.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView22.Location = New System.Drawing.Point(476, 560)
        Me.DataGridView22.Name = "DataGridView22"
        Me.DataGridView22.ReadOnly = True
        Me.DataGridView22.RowHeadersVisible = False
        Me.DataGridView22.Size = New System.Drawing.Size(226, 150)
        Me.DataGridView22.TabIndex = 65
        Me.DataGridView22.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView22.MultiSelect = False
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(1054, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 40)
        Me.Label10.TabIndex = 66
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(1070, 60)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(60, 30)
        Me.Button9.TabIndex = 67
        Me.Button9.UseVisualStyleBackColor = True
        Me.Button9.Text = "|<"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(1070, 96)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(60, 30)
        Me.Button6.TabIndex = 68
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Text = "<<"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(1070, 132)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(60, 30)
        Me.Button7.TabIndex = 69
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Text = "<"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(1070, 168)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(60, 30)
        Me.Button8.TabIndex = 70
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Text = ">"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(1070, 204)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(60, 30)
        Me.Button5.TabIndex = 71
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Text = ">>"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(1070, 240)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(60, 30)
        Me.Button10.TabIndex = 72
        Me.Button10.UseVisualStyleBackColor = True
        Me.Button10.Text = ">|"
        '
        'F_G_FormaSquadre_Fitasc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1160, 734)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "F_G_FormaSquadre_Fitasc"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
