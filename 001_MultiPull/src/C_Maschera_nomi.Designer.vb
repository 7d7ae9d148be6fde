<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C_Maschera_nomi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(C_Maschera_nomi))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox2 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox3 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox4 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox5 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox6 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox7 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox8 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox9 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox10 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox11 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox12 = New System.Windows.Forms.MaskedTextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.MaskedTextBox14 = New System.Windows.Forms.MaskedTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.MaskedTextBox13 = New System.Windows.Forms.MaskedTextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.MaskedTextBox15 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox16 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox17 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox18 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox19 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox20 = New System.Windows.Forms.MaskedTextBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(35, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(35, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(35, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(35, 119)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(35, 145)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "5"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(35, 171)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "6"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(100, 38)
        Me.TextBox1.MaxLength = 25
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(248, 20)
        Me.TextBox1.TabIndex = 1
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(100, 64)
        Me.TextBox2.MaxLength = 25
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(248, 20)
        Me.TextBox2.TabIndex = 5
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(100, 90)
        Me.TextBox3.MaxLength = 25
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(248, 20)
        Me.TextBox3.TabIndex = 9
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(100, 116)
        Me.TextBox4.MaxLength = 25
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(248, 20)
        Me.TextBox4.TabIndex = 13
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(100, 142)
        Me.TextBox5.MaxLength = 25
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(248, 20)
        Me.TextBox5.TabIndex = 17
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(100, 168)
        Me.TextBox6.MaxLength = 25
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(248, 20)
        Me.TextBox6.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(43, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Dorsale"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(125, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 16)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Nome"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(354, 38)
        Me.TextBox7.MaxLength = 7
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(63, 20)
        Me.TextBox7.TabIndex = 2
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(354, 64)
        Me.TextBox8.MaxLength = 7
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(63, 20)
        Me.TextBox8.TabIndex = 6
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(354, 90)
        Me.TextBox9.MaxLength = 7
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(63, 20)
        Me.TextBox9.TabIndex = 10
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(354, 116)
        Me.TextBox10.MaxLength = 7
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(63, 20)
        Me.TextBox10.TabIndex = 14
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(354, 142)
        Me.TextBox11.MaxLength = 7
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(63, 20)
        Me.TextBox11.TabIndex = 18
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(354, 168)
        Me.TextBox12.MaxLength = 7
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(63, 20)
        Me.TextBox12.TabIndex = 22
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(358, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 16)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "Cat/Qua"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(495, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 16)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "Qual"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(389, 217)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 24
        Me.Button1.Text = "Salva"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(54, 217)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(294, 23)
        Me.Button2.TabIndex = 25
        Me.Button2.Text = "Envoi planche au concentrateur de données"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(158, 246)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 26
        Me.Button3.Text = "Cancella"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.Location = New System.Drawing.Point(49, 38)
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox1.TabIndex = 1
        '
        'MaskedTextBox2
        '
        Me.MaskedTextBox2.Location = New System.Drawing.Point(49, 64)
        Me.MaskedTextBox2.Name = "MaskedTextBox2"
        Me.MaskedTextBox2.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox2.TabIndex = 34
        '
        'MaskedTextBox3
        '
        Me.MaskedTextBox3.Location = New System.Drawing.Point(49, 90)
        Me.MaskedTextBox3.Name = "MaskedTextBox3"
        Me.MaskedTextBox3.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox3.TabIndex = 35
        '
        'MaskedTextBox4
        '
        Me.MaskedTextBox4.Location = New System.Drawing.Point(49, 116)
        Me.MaskedTextBox4.Name = "MaskedTextBox4"
        Me.MaskedTextBox4.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox4.TabIndex = 36
        '
        'MaskedTextBox5
        '
        Me.MaskedTextBox5.Location = New System.Drawing.Point(49, 142)
        Me.MaskedTextBox5.Name = "MaskedTextBox5"
        Me.MaskedTextBox5.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox5.TabIndex = 37
        '
        'MaskedTextBox6
        '
        Me.MaskedTextBox6.Location = New System.Drawing.Point(49, 168)
        Me.MaskedTextBox6.Name = "MaskedTextBox6"
        Me.MaskedTextBox6.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox6.TabIndex = 38
        '
        'MaskedTextBox7
        '
        Me.MaskedTextBox7.Location = New System.Drawing.Point(492, 38)
        Me.MaskedTextBox7.Name = "MaskedTextBox7"
        Me.MaskedTextBox7.Size = New System.Drawing.Size(52, 20)
        Me.MaskedTextBox7.TabIndex = 39
        '
        'MaskedTextBox8
        '
        Me.MaskedTextBox8.Location = New System.Drawing.Point(492, 64)
        Me.MaskedTextBox8.Name = "MaskedTextBox8"
        Me.MaskedTextBox8.Size = New System.Drawing.Size(52, 20)
        Me.MaskedTextBox8.TabIndex = 40
        '
        'MaskedTextBox9
        '
        Me.MaskedTextBox9.Location = New System.Drawing.Point(492, 90)
        Me.MaskedTextBox9.Name = "MaskedTextBox9"
        Me.MaskedTextBox9.Size = New System.Drawing.Size(52, 20)
        Me.MaskedTextBox9.TabIndex = 41
        '
        'MaskedTextBox10
        '
        Me.MaskedTextBox10.Location = New System.Drawing.Point(492, 116)
        Me.MaskedTextBox10.Name = "MaskedTextBox10"
        Me.MaskedTextBox10.Size = New System.Drawing.Size(52, 20)
        Me.MaskedTextBox10.TabIndex = 42
        '
        'MaskedTextBox11
        '
        Me.MaskedTextBox11.Location = New System.Drawing.Point(492, 142)
        Me.MaskedTextBox11.Name = "MaskedTextBox11"
        Me.MaskedTextBox11.Size = New System.Drawing.Size(52, 20)
        Me.MaskedTextBox11.TabIndex = 43
        '
        'MaskedTextBox12
        '
        Me.MaskedTextBox12.Location = New System.Drawing.Point(492, 168)
        Me.MaskedTextBox12.Name = "MaskedTextBox12"
        Me.MaskedTextBox12.Size = New System.Drawing.Size(52, 20)
        Me.MaskedTextBox12.TabIndex = 44
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton14)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.RadioButton6)
        Me.GroupBox1.Controls.Add(Me.RadioButton5)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.TextBox13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.MaskedTextBox14)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.MaskedTextBox13)
        Me.GroupBox1.Location = New System.Drawing.Point(26, 288)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(536, 247)
        Me.GroupBox1.TabIndex = 45
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Layout"
        '
        'RadioButton14
        '
        Me.RadioButton14.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton14.Location = New System.Drawing.Point(20, 180)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton14.TabIndex = 55
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Text = "Finale @6"
        Me.RadioButton14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton13)
        Me.GroupBox3.Controls.Add(Me.RadioButton10)
        Me.GroupBox3.Controls.Add(Me.RadioButton11)
        Me.GroupBox3.Controls.Add(Me.RadioButton12)
        Me.GroupBox3.Location = New System.Drawing.Point(340, 66)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(145, 147)
        Me.GroupBox3.TabIndex = 54
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Tipo Vis"
        '
        'RadioButton13
        '
        Me.RadioButton13.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton13.Location = New System.Drawing.Point(14, 115)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(99, 17)
        Me.RadioButton13.TabIndex = 51
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "Naz/Cat"
        Me.RadioButton13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton10.Location = New System.Drawing.Point(14, 22)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(99, 17)
        Me.RadioButton10.TabIndex = 50
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "Category"
        Me.RadioButton10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton11.Location = New System.Drawing.Point(14, 84)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(99, 17)
        Me.RadioButton11.TabIndex = 49
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "Cat/Qual."
        Me.RadioButton11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton12.Location = New System.Drawing.Point(14, 53)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(99, 17)
        Me.RadioButton12.TabIndex = 48
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Text = "Qualific."
        Me.RadioButton12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton9)
        Me.GroupBox2.Controls.Add(Me.RadioButton8)
        Me.GroupBox2.Controls.Add(Me.RadioButton7)
        Me.GroupBox2.Location = New System.Drawing.Point(139, 68)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(147, 145)
        Me.GroupBox2.TabIndex = 53
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tipo Gara"
        '
        'RadioButton9
        '
        Me.RadioButton9.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton9.Location = New System.Drawing.Point(18, 22)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(99, 17)
        Me.RadioButton9.TabIndex = 50
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "Regular"
        Me.RadioButton9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton8.Location = New System.Drawing.Point(18, 100)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(99, 17)
        Me.RadioButton8.TabIndex = 49
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "Finali Team"
        Me.RadioButton8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton7.Location = New System.Drawing.Point(18, 61)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(99, 17)
        Me.RadioButton7.TabIndex = 48
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "Mix Team"
        Me.RadioButton7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton6.Location = New System.Drawing.Point(20, 135)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton6.TabIndex = 52
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "Finale Issf"
        Me.RadioButton6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton5.Location = New System.Drawing.Point(20, 90)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton5.TabIndex = 51
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "Qualifica"
        Me.RadioButton5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label15.Location = New System.Drawing.Point(485, 217)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(32, 19)
        Me.Label15.TabIndex = 50
        Me.Label15.Text = "1F"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label14.Location = New System.Drawing.Point(339, 217)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(153, 19)
        Me.Label14.TabIndex = 49
        Me.Label14.Text = "Code for Scoreboard (Hex):"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RadioButton4
        '
        Me.RadioButton4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton4.Location = New System.Drawing.Point(235, 121)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(99, 17)
        Me.RadioButton4.TabIndex = 48
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Finali Team"
        Me.RadioButton4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton3.Location = New System.Drawing.Point(34, 121)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(99, 17)
        Me.RadioButton3.TabIndex = 47
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Mix Team"
        Me.RadioButton3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton2.Location = New System.Drawing.Point(183, 77)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(151, 17)
        Me.RadioButton2.TabIndex = 46
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Finale Individuale"
        Me.RadioButton2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton1.Location = New System.Drawing.Point(29, 77)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(104, 17)
        Me.RadioButton1.TabIndex = 45
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Qualifica"
        Me.RadioButton1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(302, 31)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(86, 17)
        Me.Label13.TabIndex = 44
        Me.Label13.Text = "Serie:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(392, 28)
        Me.TextBox13.MaxLength = 2
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(34, 20)
        Me.TextBox13.TabIndex = 43
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(159, 31)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(86, 17)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "Squadra:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MaskedTextBox14
        '
        Me.MaskedTextBox14.Location = New System.Drawing.Point(251, 29)
        Me.MaskedTextBox14.Name = "MaskedTextBox14"
        Me.MaskedTextBox14.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox14.TabIndex = 41
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(6, 31)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(86, 17)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "N. Piattelli:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MaskedTextBox13
        '
        Me.MaskedTextBox13.Location = New System.Drawing.Point(98, 29)
        Me.MaskedTextBox13.Name = "MaskedTextBox13"
        Me.MaskedTextBox13.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox13.TabIndex = 39
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button4.Location = New System.Drawing.Point(554, 8)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(25, 25)
        Me.Button4.TabIndex = 356
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(429, 19)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 16)
        Me.Label16.TabIndex = 357
        Me.Label16.Text = "Club"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(423, 38)
        Me.TextBox14.MaxLength = 7
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(63, 20)
        Me.TextBox14.TabIndex = 358
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(422, 64)
        Me.TextBox15.MaxLength = 7
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(63, 20)
        Me.TextBox15.TabIndex = 359
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(422, 90)
        Me.TextBox16.MaxLength = 7
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(63, 20)
        Me.TextBox16.TabIndex = 360
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(422, 116)
        Me.TextBox17.MaxLength = 7
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(63, 20)
        Me.TextBox17.TabIndex = 361
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(422, 142)
        Me.TextBox18.MaxLength = 7
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(63, 20)
        Me.TextBox18.TabIndex = 362
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(422, 168)
        Me.TextBox19.MaxLength = 7
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(63, 20)
        Me.TextBox19.TabIndex = 363
        '
        'MaskedTextBox15
        '
        Me.MaskedTextBox15.Location = New System.Drawing.Point(550, 168)
        Me.MaskedTextBox15.Name = "MaskedTextBox15"
        Me.MaskedTextBox15.Size = New System.Drawing.Size(29, 20)
        Me.MaskedTextBox15.TabIndex = 369
        Me.MaskedTextBox15.Visible = False
        '
        'MaskedTextBox16
        '
        Me.MaskedTextBox16.Location = New System.Drawing.Point(550, 142)
        Me.MaskedTextBox16.Name = "MaskedTextBox16"
        Me.MaskedTextBox16.Size = New System.Drawing.Size(29, 20)
        Me.MaskedTextBox16.TabIndex = 368
        Me.MaskedTextBox16.Visible = False
        '
        'MaskedTextBox17
        '
        Me.MaskedTextBox17.Location = New System.Drawing.Point(550, 116)
        Me.MaskedTextBox17.Name = "MaskedTextBox17"
        Me.MaskedTextBox17.Size = New System.Drawing.Size(29, 20)
        Me.MaskedTextBox17.TabIndex = 367
        Me.MaskedTextBox17.Visible = False
        '
        'MaskedTextBox18
        '
        Me.MaskedTextBox18.Location = New System.Drawing.Point(550, 90)
        Me.MaskedTextBox18.Name = "MaskedTextBox18"
        Me.MaskedTextBox18.Size = New System.Drawing.Size(29, 20)
        Me.MaskedTextBox18.TabIndex = 366
        Me.MaskedTextBox18.Visible = False
        '
        'MaskedTextBox19
        '
        Me.MaskedTextBox19.Location = New System.Drawing.Point(550, 64)
        Me.MaskedTextBox19.Name = "MaskedTextBox19"
        Me.MaskedTextBox19.Size = New System.Drawing.Size(29, 20)
        Me.MaskedTextBox19.TabIndex = 365
        Me.MaskedTextBox19.Visible = False
        '
        'MaskedTextBox20
        '
        Me.MaskedTextBox20.Location = New System.Drawing.Point(550, 38)
        Me.MaskedTextBox20.Name = "MaskedTextBox20"
        Me.MaskedTextBox20.Size = New System.Drawing.Size(29, 20)
        Me.MaskedTextBox20.TabIndex = 364
        Me.MaskedTextBox20.Visible = False
        '
        'C_Maschera_nomi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(586, 547)
        Me.Controls.Add(Me.MaskedTextBox15)
        Me.Controls.Add(Me.MaskedTextBox16)
        Me.Controls.Add(Me.MaskedTextBox17)
        Me.Controls.Add(Me.MaskedTextBox18)
        Me.Controls.Add(Me.MaskedTextBox19)
        Me.Controls.Add(Me.MaskedTextBox20)
        Me.Controls.Add(Me.TextBox19)
        Me.Controls.Add(Me.TextBox18)
        Me.Controls.Add(Me.TextBox17)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MaskedTextBox12)
        Me.Controls.Add(Me.MaskedTextBox11)
        Me.Controls.Add(Me.MaskedTextBox10)
        Me.Controls.Add(Me.MaskedTextBox9)
        Me.Controls.Add(Me.MaskedTextBox8)
        Me.Controls.Add(Me.MaskedTextBox7)
        Me.Controls.Add(Me.MaskedTextBox6)
        Me.Controls.Add(Me.MaskedTextBox5)
        Me.Controls.Add(Me.MaskedTextBox4)
        Me.Controls.Add(Me.MaskedTextBox3)
        Me.Controls.Add(Me.MaskedTextBox2)
        Me.Controls.Add(Me.MaskedTextBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "C_Maschera_nomi"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Temporary Squad"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents MaskedTextBox1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox5 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox7 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox8 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox9 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox10 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox11 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox12 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox14 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox13 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents MaskedTextBox15 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox16 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox17 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox18 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox19 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox20 As System.Windows.Forms.MaskedTextBox
End Class
