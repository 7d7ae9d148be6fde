<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Chip_Compak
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
        Me.Label19 = New System.Windows.Forms.Label()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape12 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape11 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape10 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape9 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Compak_sel25 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel24 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel23 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel22 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel21 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel20 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel19 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel18 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel17 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel16 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel15 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel14 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel13 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel12 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel11 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel10 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel9 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel8 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel7 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel5 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel4 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel3 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel2 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel1 = New Multi_Pull.C_Compak_sel()
        Me.Compak_sel6 = New Multi_Pull.C_Compak_sel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(194, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(76, 18)
        Me.Label19.TabIndex = 148
        Me.Label19.Text = "Rounds:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Location = New System.Drawing.Point(270, 24)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown3.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown3.TabIndex = 2
        Me.NumericUpDown3.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(700, 22)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 23
        Me.Button2.Text = "Salva"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(786, 22)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(180, 23)
        Me.Button1.TabIndex = 24
        Me.Button1.Text = "trasmissione alla chip card"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(130, 70)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 18)
        Me.Label8.TabIndex = 90
        Me.Label8.Text = "Stand1"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 121)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 18)
        Me.Label3.TabIndex = 79
        Me.Label3.Text = "Round1:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 18)
        Me.Label1.TabIndex = 75
        Me.Label1.Text = "Schema:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(110, 24)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(71, 20)
        Me.NumericUpDown1.TabIndex = 1
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LineShape1
        '
        Me.LineShape1.BorderWidth = 3
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 32
        Me.LineShape1.X2 = 948
        Me.LineShape1.Y1 = 97
        Me.LineShape1.Y2 = 97
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape12, Me.LineShape11, Me.LineShape10, Me.LineShape9, Me.LineShape8, Me.LineShape7, Me.LineShape6, Me.LineShape5, Me.LineShape4, Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1014, 729)
        Me.ShapeContainer1.TabIndex = 188
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape12
        '
        Me.LineShape12.Name = "LineShape12"
        Me.LineShape12.X1 = 36
        Me.LineShape12.X2 = 952
        Me.LineShape12.Y1 = 697
        Me.LineShape12.Y2 = 697
        '
        'LineShape11
        '
        Me.LineShape11.Name = "LineShape11"
        Me.LineShape11.X1 = 32
        Me.LineShape11.X2 = 948
        Me.LineShape11.Y1 = 577
        Me.LineShape11.Y2 = 577
        '
        'LineShape10
        '
        Me.LineShape10.Name = "LineShape10"
        Me.LineShape10.X1 = 32
        Me.LineShape10.X2 = 948
        Me.LineShape10.Y1 = 457
        Me.LineShape10.Y2 = 457
        '
        'LineShape9
        '
        Me.LineShape9.Name = "LineShape9"
        Me.LineShape9.X1 = 32
        Me.LineShape9.X2 = 948
        Me.LineShape9.Y1 = 337
        Me.LineShape9.Y2 = 337
        '
        'LineShape8
        '
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.X1 = 32
        Me.LineShape8.X2 = 948
        Me.LineShape8.Y1 = 217
        Me.LineShape8.Y2 = 217
        '
        'LineShape7
        '
        Me.LineShape7.Name = "LineShape7"
        Me.LineShape7.X1 = 923
        Me.LineShape7.X2 = 923
        Me.LineShape7.Y1 = 70
        Me.LineShape7.Y2 = 704
        '
        'LineShape6
        '
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 759
        Me.LineShape6.X2 = 759
        Me.LineShape6.Y1 = 70
        Me.LineShape6.Y2 = 704
        '
        'LineShape5
        '
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 595
        Me.LineShape5.X2 = 595
        Me.LineShape5.Y1 = 70
        Me.LineShape5.Y2 = 704
        '
        'LineShape4
        '
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 431
        Me.LineShape4.X2 = 431
        Me.LineShape4.Y1 = 70
        Me.LineShape4.Y2 = 704
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 267
        Me.LineShape3.X2 = 267
        Me.LineShape3.Y1 = 70
        Me.LineShape3.Y2 = 704
        '
        'LineShape2
        '
        Me.LineShape2.BorderWidth = 3
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 103
        Me.LineShape2.X2 = 103
        Me.LineShape2.Y1 = 70
        Me.LineShape2.Y2 = 704
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(294, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 18)
        Me.Label9.TabIndex = 236
        Me.Label9.Text = "Stand1"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(458, 70)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(113, 18)
        Me.Label10.TabIndex = 237
        Me.Label10.Text = "Stand1"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(622, 70)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(113, 18)
        Me.Label11.TabIndex = 238
        Me.Label11.Text = "Stand1"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(786, 70)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(113, 18)
        Me.Label12.TabIndex = 239
        Me.Label12.Text = "Stand1"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(12, 243)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(82, 18)
        Me.Label61.TabIndex = 290
        Me.Label61.Text = "Round1:"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(12, 358)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(82, 18)
        Me.Label62.TabIndex = 291
        Me.Label62.Text = "Round1:"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(12, 476)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(82, 18)
        Me.Label63.TabIndex = 292
        Me.Label63.Text = "Round1:"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(12, 593)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(82, 18)
        Me.Label64.TabIndex = 293
        Me.Label64.Text = "Round1:"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Location = New System.Drawing.Point(408, 24)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumericUpDown4.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown4.TabIndex = 321
        Me.NumericUpDown4.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(326, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 18)
        Me.Label5.TabIndex = 322
        Me.Label5.Text = "Shots:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(495, 26)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(190, 17)
        Me.CheckBox1.TabIndex = 323
        Me.CheckBox1.Text = "Пользовательская задержка"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Compak_sel25
        '
        Me.Compak_sel25.Location = New System.Drawing.Point(766, 583)
        Me.Compak_sel25.Name = "Compak_sel25"
        Me.Compak_sel25.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel25.TabIndex = 318
        '
        'Compak_sel24
        '
        Me.Compak_sel24.Location = New System.Drawing.Point(602, 583)
        Me.Compak_sel24.Name = "Compak_sel24"
        Me.Compak_sel24.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel24.TabIndex = 317
        '
        'Compak_sel23
        '
        Me.Compak_sel23.Location = New System.Drawing.Point(438, 583)
        Me.Compak_sel23.Name = "Compak_sel23"
        Me.Compak_sel23.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel23.TabIndex = 316
        '
        'Compak_sel22
        '
        Me.Compak_sel22.Location = New System.Drawing.Point(274, 583)
        Me.Compak_sel22.Name = "Compak_sel22"
        Me.Compak_sel22.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel22.TabIndex = 315
        '
        'Compak_sel21
        '
        Me.Compak_sel21.Location = New System.Drawing.Point(110, 583)
        Me.Compak_sel21.Name = "Compak_sel21"
        Me.Compak_sel21.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel21.TabIndex = 314
        '
        'Compak_sel20
        '
        Me.Compak_sel20.Location = New System.Drawing.Point(766, 463)
        Me.Compak_sel20.Name = "Compak_sel20"
        Me.Compak_sel20.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel20.TabIndex = 22
        '
        'Compak_sel19
        '
        Me.Compak_sel19.Location = New System.Drawing.Point(602, 463)
        Me.Compak_sel19.Name = "Compak_sel19"
        Me.Compak_sel19.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel19.TabIndex = 21
        '
        'Compak_sel18
        '
        Me.Compak_sel18.Location = New System.Drawing.Point(438, 463)
        Me.Compak_sel18.Name = "Compak_sel18"
        Me.Compak_sel18.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel18.TabIndex = 20
        '
        'Compak_sel17
        '
        Me.Compak_sel17.Location = New System.Drawing.Point(274, 463)
        Me.Compak_sel17.Name = "Compak_sel17"
        Me.Compak_sel17.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel17.TabIndex = 19
        '
        'Compak_sel16
        '
        Me.Compak_sel16.Location = New System.Drawing.Point(110, 463)
        Me.Compak_sel16.Name = "Compak_sel16"
        Me.Compak_sel16.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel16.TabIndex = 18
        '
        'Compak_sel15
        '
        Me.Compak_sel15.Location = New System.Drawing.Point(766, 343)
        Me.Compak_sel15.Name = "Compak_sel15"
        Me.Compak_sel15.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel15.TabIndex = 17
        '
        'Compak_sel14
        '
        Me.Compak_sel14.Location = New System.Drawing.Point(602, 343)
        Me.Compak_sel14.Name = "Compak_sel14"
        Me.Compak_sel14.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel14.TabIndex = 16
        '
        'Compak_sel13
        '
        Me.Compak_sel13.Location = New System.Drawing.Point(438, 343)
        Me.Compak_sel13.Name = "Compak_sel13"
        Me.Compak_sel13.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel13.TabIndex = 15
        '
        'Compak_sel12
        '
        Me.Compak_sel12.Location = New System.Drawing.Point(274, 343)
        Me.Compak_sel12.Name = "Compak_sel12"
        Me.Compak_sel12.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel12.TabIndex = 14
        '
        'Compak_sel11
        '
        Me.Compak_sel11.Location = New System.Drawing.Point(110, 343)
        Me.Compak_sel11.Name = "Compak_sel11"
        Me.Compak_sel11.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel11.TabIndex = 13
        '
        'Compak_sel10
        '
        Me.Compak_sel10.Location = New System.Drawing.Point(766, 223)
        Me.Compak_sel10.Name = "Compak_sel10"
        Me.Compak_sel10.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel10.TabIndex = 12
        '
        'Compak_sel9
        '
        Me.Compak_sel9.Location = New System.Drawing.Point(602, 223)
        Me.Compak_sel9.Name = "Compak_sel9"
        Me.Compak_sel9.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel9.TabIndex = 11
        '
        'Compak_sel8
        '
        Me.Compak_sel8.Location = New System.Drawing.Point(438, 223)
        Me.Compak_sel8.Name = "Compak_sel8"
        Me.Compak_sel8.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel8.TabIndex = 10
        '
        'Compak_sel7
        '
        Me.Compak_sel7.Location = New System.Drawing.Point(274, 223)
        Me.Compak_sel7.Name = "Compak_sel7"
        Me.Compak_sel7.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel7.TabIndex = 9
        '
        'Compak_sel5
        '
        Me.Compak_sel5.Location = New System.Drawing.Point(766, 103)
        Me.Compak_sel5.Name = "Compak_sel5"
        Me.Compak_sel5.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel5.TabIndex = 7
        '
        'Compak_sel4
        '
        Me.Compak_sel4.Location = New System.Drawing.Point(602, 103)
        Me.Compak_sel4.Name = "Compak_sel4"
        Me.Compak_sel4.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel4.TabIndex = 6
        '
        'Compak_sel3
        '
        Me.Compak_sel3.Location = New System.Drawing.Point(438, 103)
        Me.Compak_sel3.Name = "Compak_sel3"
        Me.Compak_sel3.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel3.TabIndex = 5
        '
        'Compak_sel2
        '
        Me.Compak_sel2.Location = New System.Drawing.Point(274, 103)
        Me.Compak_sel2.Name = "Compak_sel2"
        Me.Compak_sel2.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel2.TabIndex = 4
        '
        'Compak_sel1
        '
        Me.Compak_sel1.Location = New System.Drawing.Point(110, 103)
        Me.Compak_sel1.Name = "Compak_sel1"
        Me.Compak_sel1.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel1.TabIndex = 3
        '
        'Compak_sel6
        '
        Me.Compak_sel6.Location = New System.Drawing.Point(110, 223)
        Me.Compak_sel6.Name = "Compak_sel6"
        Me.Compak_sel6.Size = New System.Drawing.Size(150, 113)
        Me.Compak_sel6.TabIndex = 8
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button4.Location = New System.Drawing.Point(982, 21)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(25, 25)
        Me.Button4.TabIndex = 357
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Chip_Compak
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 729)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.NumericUpDown4)
        Me.Controls.Add(Me.Compak_sel19)
        Me.Controls.Add(Me.Compak_sel12)
        Me.Controls.Add(Me.Compak_sel22)
        Me.Controls.Add(Me.Compak_sel11)
        Me.Controls.Add(Me.Compak_sel18)
        Me.Controls.Add(Me.Compak_sel10)
        Me.Controls.Add(Me.Compak_sel25)
        Me.Controls.Add(Me.Compak_sel9)
        Me.Controls.Add(Me.Compak_sel17)
        Me.Controls.Add(Me.Compak_sel8)
        Me.Controls.Add(Me.Compak_sel21)
        Me.Controls.Add(Me.Compak_sel7)
        Me.Controls.Add(Me.Compak_sel16)
        Me.Controls.Add(Me.Compak_sel5)
        Me.Controls.Add(Me.Compak_sel23)
        Me.Controls.Add(Me.Compak_sel4)
        Me.Controls.Add(Me.Compak_sel15)
        Me.Controls.Add(Me.Compak_sel3)
        Me.Controls.Add(Me.Compak_sel20)
        Me.Controls.Add(Me.Compak_sel2)
        Me.Controls.Add(Me.Compak_sel14)
        Me.Controls.Add(Me.Compak_sel1)
        Me.Controls.Add(Me.Compak_sel24)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.NumericUpDown3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.Compak_sel6)
        Me.Controls.Add(Me.Compak_sel13)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Chip_Compak"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Compak Design"
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LineShape12 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape11 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape10 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Compak_sel1 As C_Compak_sel
    Friend WithEvents Compak_sel2 As C_Compak_sel
    Friend WithEvents Compak_sel3 As C_Compak_sel
    Friend WithEvents Compak_sel4 As C_Compak_sel
    Friend WithEvents Compak_sel5 As C_Compak_sel
    Friend WithEvents Compak_sel6 As C_Compak_sel
    Friend WithEvents Compak_sel7 As C_Compak_sel
    Friend WithEvents Compak_sel8 As C_Compak_sel
    Friend WithEvents Compak_sel9 As C_Compak_sel
    Friend WithEvents Compak_sel10 As C_Compak_sel
    Friend WithEvents Compak_sel11 As C_Compak_sel
    Friend WithEvents Compak_sel12 As C_Compak_sel
    Friend WithEvents Compak_sel13 As C_Compak_sel
    Friend WithEvents Compak_sel14 As C_Compak_sel
    Friend WithEvents Compak_sel15 As C_Compak_sel
    Friend WithEvents Compak_sel16 As C_Compak_sel
    Friend WithEvents Compak_sel17 As C_Compak_sel
    Friend WithEvents Compak_sel18 As C_Compak_sel
    Friend WithEvents Compak_sel19 As C_Compak_sel
    Friend WithEvents Compak_sel20 As C_Compak_sel
    Friend WithEvents Compak_sel21 As C_Compak_sel
    Friend WithEvents Compak_sel22 As C_Compak_sel
    Friend WithEvents Compak_sel23 As C_Compak_sel
    Friend WithEvents Compak_sel24 As C_Compak_sel
    Friend WithEvents Compak_sel25 As C_Compak_sel
    Friend WithEvents NumericUpDown4 As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Button4 As Button
    Friend WithEvents HelpProvider1 As HelpProvider
End Class
