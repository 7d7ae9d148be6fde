<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_G_ODT_Fitasc_starttime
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.DomainUpDown1 = New System.Windows.Forms.DomainUpDown()
        Me.DomainUpDown2 = New System.Windows.Forms.DomainUpDown()
        Me.DomainUpDown3 = New System.Windows.Forms.DomainUpDown()
        Me.DomainUpDown4 = New System.Windows.Forms.DomainUpDown()
        Me.DomainUpDown5 = New System.Windows.Forms.DomainUpDown()
        Me.DomainUpDown6 = New System.Windows.Forms.DomainUpDown()
        Me.DomainUpDown7 = New System.Windows.Forms.DomainUpDown()
        Me.DomainUpDown8 = New System.Windows.Forms.DomainUpDown()
        Me.DomainUpDown9 = New System.Windows.Forms.DomainUpDown()
        Me.DomainUpDown10 = New System.Windows.Forms.DomainUpDown()
        Me.DomainUpDown11 = New System.Windows.Forms.DomainUpDown()
        Me.DomainUpDown12 = New System.Windows.Forms.DomainUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Start Time:"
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
        'DomainUpDown1
        '
        Me.DomainUpDown1.Location = New System.Drawing.Point(122, 58)
        Me.DomainUpDown1.Name = "DomainUpDown1"
        Me.DomainUpDown1.Size = New System.Drawing.Size(58, 20)
        Me.DomainUpDown1.TabIndex = 1
        Me.DomainUpDown1.Text = "DomainUpDown1"
        '
        'DomainUpDown2
        '
        Me.DomainUpDown2.Location = New System.Drawing.Point(197, 58)
        Me.DomainUpDown2.Name = "DomainUpDown2"
        Me.DomainUpDown2.Size = New System.Drawing.Size(58, 20)
        Me.DomainUpDown2.TabIndex = 2
        Me.DomainUpDown2.Text = "DomainUpDown2"
        '
        'DomainUpDown3
        '
        Me.DomainUpDown3.Location = New System.Drawing.Point(272, 58)
        Me.DomainUpDown3.Name = "DomainUpDown3"
        Me.DomainUpDown3.Size = New System.Drawing.Size(58, 20)
        Me.DomainUpDown3.TabIndex = 3
        Me.DomainUpDown3.Text = "DomainUpDown3"
        '
        'DomainUpDown4
        '
        Me.DomainUpDown4.Location = New System.Drawing.Point(347, 58)
        Me.DomainUpDown4.Name = "DomainUpDown4"
        Me.DomainUpDown4.Size = New System.Drawing.Size(58, 20)
        Me.DomainUpDown4.TabIndex = 4
        Me.DomainUpDown4.Text = "DomainUpDown4"
        '
        'DomainUpDown5
        '
        Me.DomainUpDown5.Location = New System.Drawing.Point(422, 58)
        Me.DomainUpDown5.Name = "DomainUpDown5"
        Me.DomainUpDown5.Size = New System.Drawing.Size(58, 20)
        Me.DomainUpDown5.TabIndex = 5
        Me.DomainUpDown5.Text = "DomainUpDown5"
        '
        'DomainUpDown6
        '
        Me.DomainUpDown6.Location = New System.Drawing.Point(497, 58)
        Me.DomainUpDown6.Name = "DomainUpDown6"
        Me.DomainUpDown6.Size = New System.Drawing.Size(58, 20)
        Me.DomainUpDown6.TabIndex = 6
        Me.DomainUpDown6.Text = "DomainUpDown6"
        '
        'DomainUpDown7
        '
        Me.DomainUpDown7.Location = New System.Drawing.Point(122, 165)
        Me.DomainUpDown7.Name = "DomainUpDown7"
        Me.DomainUpDown7.Size = New System.Drawing.Size(58, 20)
        Me.DomainUpDown7.TabIndex = 7
        Me.DomainUpDown7.Text = "DomainUpDown7"
        '
        'DomainUpDown8
        '
        Me.DomainUpDown8.Location = New System.Drawing.Point(197, 165)
        Me.DomainUpDown8.Name = "DomainUpDown8"
        Me.DomainUpDown8.Size = New System.Drawing.Size(58, 20)
        Me.DomainUpDown8.TabIndex = 8
        Me.DomainUpDown8.Text = "DomainUpDown8"
        '
        'DomainUpDown9
        '
        Me.DomainUpDown9.Location = New System.Drawing.Point(272, 165)
        Me.DomainUpDown9.Name = "DomainUpDown9"
        Me.DomainUpDown9.Size = New System.Drawing.Size(58, 20)
        Me.DomainUpDown9.TabIndex = 9
        Me.DomainUpDown9.Text = "DomainUpDown9"
        '
        'DomainUpDown10
        '
        Me.DomainUpDown10.Location = New System.Drawing.Point(347, 165)
        Me.DomainUpDown10.Name = "DomainUpDown10"
        Me.DomainUpDown10.Size = New System.Drawing.Size(58, 20)
        Me.DomainUpDown10.TabIndex = 10
        Me.DomainUpDown10.Text = "DomainUpDown10"
        '
        'DomainUpDown11
        '
        Me.DomainUpDown11.Location = New System.Drawing.Point(422, 165)
        Me.DomainUpDown11.Name = "DomainUpDown11"
        Me.DomainUpDown11.Size = New System.Drawing.Size(58, 20)
        Me.DomainUpDown11.TabIndex = 11
        Me.DomainUpDown11.Text = "DomainUpDown11"
        '
        'DomainUpDown12
        '
        Me.DomainUpDown12.Location = New System.Drawing.Point(497, 165)
        Me.DomainUpDown12.Name = "DomainUpDown12"
        Me.DomainUpDown12.Size = New System.Drawing.Size(58, 20)
        Me.DomainUpDown12.TabIndex = 12
        Me.DomainUpDown12.Text = "DomainUpDown12"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(197, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(283, 17)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Campi di tiro"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(142, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(217, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "2"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(292, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "3"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(367, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "4"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(442, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "5"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(517, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "6"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(142, 149)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "7"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(217, 149)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "8"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(292, 149)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "9"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(365, 149)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(19, 13)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "10"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(440, 149)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 13)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "11"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(515, 149)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(19, 13)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "12"
        '
        'CheckBox1
        '
        Me.CheckBox1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox1.Location = New System.Drawing.Point(135, 96)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(20, 18)
        Me.CheckBox1.TabIndex = 26
        Me.CheckBox1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(24, 164)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(92, 19)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "Start Time:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(24, 95)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(92, 19)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "Compattazione:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(24, 202)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(92, 19)
        Me.Label17.TabIndex = 29
        Me.Label17.Text = "Compattazione:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CheckBox2
        '
        Me.CheckBox2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox2.Location = New System.Drawing.Point(210, 96)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(20, 18)
        Me.CheckBox2.TabIndex = 30
        Me.CheckBox2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox3.Location = New System.Drawing.Point(285, 96)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(20, 18)
        Me.CheckBox3.TabIndex = 31
        Me.CheckBox3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox4.Location = New System.Drawing.Point(360, 96)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(20, 18)
        Me.CheckBox4.TabIndex = 32
        Me.CheckBox4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox5.Location = New System.Drawing.Point(435, 96)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(20, 18)
        Me.CheckBox5.TabIndex = 33
        Me.CheckBox5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox6.Location = New System.Drawing.Point(510, 96)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(20, 18)
        Me.CheckBox6.TabIndex = 34
        Me.CheckBox6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox7.Location = New System.Drawing.Point(135, 203)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(20, 18)
        Me.CheckBox7.TabIndex = 35
        Me.CheckBox7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox8.Location = New System.Drawing.Point(210, 203)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(20, 18)
        Me.CheckBox8.TabIndex = 36
        Me.CheckBox8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox9.Location = New System.Drawing.Point(285, 203)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(20, 18)
        Me.CheckBox9.TabIndex = 37
        Me.CheckBox9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox10.Location = New System.Drawing.Point(360, 203)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(20, 18)
        Me.CheckBox10.TabIndex = 38
        Me.CheckBox10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox11.Location = New System.Drawing.Point(435, 203)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(20, 18)
        Me.CheckBox11.TabIndex = 39
        Me.CheckBox11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox12.Location = New System.Drawing.Point(510, 203)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(20, 18)
        Me.CheckBox12.TabIndex = 40
        Me.CheckBox12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'F_G_ODT_Fitasc_starttime
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(685, 274)
        Me.Controls.Add(Me.CheckBox12)
        Me.Controls.Add(Me.CheckBox11)
        Me.Controls.Add(Me.CheckBox10)
        Me.Controls.Add(Me.CheckBox9)
        Me.Controls.Add(Me.CheckBox8)
        Me.Controls.Add(Me.CheckBox7)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DomainUpDown12)
        Me.Controls.Add(Me.DomainUpDown11)
        Me.Controls.Add(Me.DomainUpDown10)
        Me.Controls.Add(Me.DomainUpDown9)
        Me.Controls.Add(Me.DomainUpDown8)
        Me.Controls.Add(Me.DomainUpDown7)
        Me.Controls.Add(Me.DomainUpDown6)
        Me.Controls.Add(Me.DomainUpDown5)
        Me.Controls.Add(Me.DomainUpDown4)
        Me.Controls.Add(Me.DomainUpDown3)
        Me.Controls.Add(Me.DomainUpDown2)
        Me.Controls.Add(Me.DomainUpDown1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_G_ODT_Fitasc_starttime"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Start Time"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents DomainUpDown1 As System.Windows.Forms.DomainUpDown
    Friend WithEvents DomainUpDown2 As System.Windows.Forms.DomainUpDown
    Friend WithEvents DomainUpDown3 As System.Windows.Forms.DomainUpDown
    Friend WithEvents DomainUpDown4 As System.Windows.Forms.DomainUpDown
    Friend WithEvents DomainUpDown5 As System.Windows.Forms.DomainUpDown
    Friend WithEvents DomainUpDown6 As System.Windows.Forms.DomainUpDown
    Friend WithEvents DomainUpDown7 As System.Windows.Forms.DomainUpDown
    Friend WithEvents DomainUpDown8 As System.Windows.Forms.DomainUpDown
    Friend WithEvents DomainUpDown9 As System.Windows.Forms.DomainUpDown
    Friend WithEvents DomainUpDown10 As System.Windows.Forms.DomainUpDown
    Friend WithEvents DomainUpDown11 As System.Windows.Forms.DomainUpDown
    Friend WithEvents DomainUpDown12 As System.Windows.Forms.DomainUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
End Class
