<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_G_FormaSquadre_ISSF_Rot_diverse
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_G_FormaSquadre_ISSF_Rot_diverse))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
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
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.C_Mask10 = New C_Mask()
        Me.C_Mask9 = New C_Mask()
        Me.C_Mask8 = New C_Mask()
        Me.C_Mask7 = New C_Mask()
        Me.C_Mask6 = New C_Mask()
        Me.C_Mask5 = New C_Mask()
        Me.C_Mask4 = New C_Mask()
        Me.C_Mask3 = New C_Mask()
        Me.C_Mask2 = New C_Mask()
        Me.C_Mask1 = New C_Mask()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(116, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 111
        Me.Label1.Text = "Giorno"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(103, 39)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(71, 21)
        Me.ComboBox1.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(122, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 13)
        Me.Label2.TabIndex = 112
        Me.Label2.Text = "Serie"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(32, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 114
        Me.Label3.Text = "Squadra: 1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(32, 119)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 115
        Me.Label4.Text = "Squadra: 1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(32, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 116
        Me.Label5.Text = "Squadra: 1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(32, 176)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 13)
        Me.Label6.TabIndex = 117
        Me.Label6.Text = "Squadra: 1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(32, 205)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 13)
        Me.Label7.TabIndex = 118
        Me.Label7.Text = "Squadra: 1"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(32, 233)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 13)
        Me.Label8.TabIndex = 119
        Me.Label8.Text = "Squadra: 1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(32, 262)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Squadra: 1"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(32, 290)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Squadra: 1"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(32, 318)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 13)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Squadra: 1"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(32, 347)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Squadra: 1"
        '
        'Button3
        '
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(220, 344)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(20, 20)
        Me.Button3.TabIndex = 11
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(220, 89)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(20, 20)
        Me.Button4.TabIndex = 12
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button1.Location = New System.Drawing.Point(10, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 25)
        Me.Button1.TabIndex = 441
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(171, 347)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(11, 13)
        Me.Label13.TabIndex = 451
        Me.Label13.Text = "!"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(171, 318)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(11, 13)
        Me.Label14.TabIndex = 450
        Me.Label14.Text = "!"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(171, 290)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(11, 13)
        Me.Label15.TabIndex = 449
        Me.Label15.Text = "!"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(171, 262)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(11, 13)
        Me.Label16.TabIndex = 448
        Me.Label16.Text = "!"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(171, 233)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(11, 13)
        Me.Label17.TabIndex = 447
        Me.Label17.Text = "!"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(171, 205)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(11, 13)
        Me.Label18.TabIndex = 446
        Me.Label18.Text = "!"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(171, 176)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(11, 13)
        Me.Label19.TabIndex = 445
        Me.Label19.Text = "!"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(171, 148)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(11, 13)
        Me.Label20.TabIndex = 444
        Me.Label20.Text = "!"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Red
        Me.Label21.Location = New System.Drawing.Point(171, 119)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(11, 13)
        Me.Label21.TabIndex = 443
        Me.Label21.Text = "!"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(171, 91)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(11, 13)
        Me.Label22.TabIndex = 442
        Me.Label22.Text = "!"
        '
        'C_Mask10
        '
        Me.C_Mask10.cifre_fisse = 0
        Me.C_Mask10.Location = New System.Drawing.Point(117, 345)
        Me.C_Mask10.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.C_Mask10.Name = "C_Mask10"
        Me.C_Mask10.ncifre_dec = 0
        Me.C_Mask10.ncifre_int = 2
        Me.C_Mask10.Size = New System.Drawing.Size(40, 21)
        Me.C_Mask10.TabIndex = 10
        Me.C_Mask10.tipo = 389
        '
        'C_Mask9
        '
        Me.C_Mask9.cifre_fisse = 0
        Me.C_Mask9.Location = New System.Drawing.Point(117, 317)
        Me.C_Mask9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.C_Mask9.Name = "C_Mask9"
        Me.C_Mask9.ncifre_dec = 0
        Me.C_Mask9.ncifre_int = 2
        Me.C_Mask9.Size = New System.Drawing.Size(40, 21)
        Me.C_Mask9.TabIndex = 9
        Me.C_Mask9.tipo = 388
        '
        'C_Mask8
        '
        Me.C_Mask8.cifre_fisse = 0
        Me.C_Mask8.Location = New System.Drawing.Point(117, 288)
        Me.C_Mask8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.C_Mask8.Name = "C_Mask8"
        Me.C_Mask8.ncifre_dec = 0
        Me.C_Mask8.ncifre_int = 2
        Me.C_Mask8.Size = New System.Drawing.Size(40, 21)
        Me.C_Mask8.TabIndex = 8
        Me.C_Mask8.tipo = 387
        '
        'C_Mask7
        '
        Me.C_Mask7.cifre_fisse = 0
        Me.C_Mask7.Location = New System.Drawing.Point(117, 260)
        Me.C_Mask7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.C_Mask7.Name = "C_Mask7"
        Me.C_Mask7.ncifre_dec = 0
        Me.C_Mask7.ncifre_int = 2
        Me.C_Mask7.Size = New System.Drawing.Size(40, 21)
        Me.C_Mask7.TabIndex = 7
        Me.C_Mask7.tipo = 386
        '
        'C_Mask6
        '
        Me.C_Mask6.cifre_fisse = 0
        Me.C_Mask6.Location = New System.Drawing.Point(117, 232)
        Me.C_Mask6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.C_Mask6.Name = "C_Mask6"
        Me.C_Mask6.ncifre_dec = 0
        Me.C_Mask6.ncifre_int = 2
        Me.C_Mask6.Size = New System.Drawing.Size(40, 21)
        Me.C_Mask6.TabIndex = 6
        Me.C_Mask6.tipo = 385
        '
        'C_Mask5
        '
        Me.C_Mask5.cifre_fisse = 0
        Me.C_Mask5.Location = New System.Drawing.Point(117, 203)
        Me.C_Mask5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.C_Mask5.Name = "C_Mask5"
        Me.C_Mask5.ncifre_dec = 0
        Me.C_Mask5.ncifre_int = 2
        Me.C_Mask5.Size = New System.Drawing.Size(40, 21)
        Me.C_Mask5.TabIndex = 5
        Me.C_Mask5.tipo = 384
        '
        'C_Mask4
        '
        Me.C_Mask4.cifre_fisse = 0
        Me.C_Mask4.Location = New System.Drawing.Point(117, 175)
        Me.C_Mask4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.C_Mask4.Name = "C_Mask4"
        Me.C_Mask4.ncifre_dec = 0
        Me.C_Mask4.ncifre_int = 2
        Me.C_Mask4.Size = New System.Drawing.Size(40, 21)
        Me.C_Mask4.TabIndex = 4
        Me.C_Mask4.tipo = 383
        '
        'C_Mask3
        '
        Me.C_Mask3.cifre_fisse = 0
        Me.C_Mask3.Location = New System.Drawing.Point(117, 146)
        Me.C_Mask3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.C_Mask3.Name = "C_Mask3"
        Me.C_Mask3.ncifre_dec = 0
        Me.C_Mask3.ncifre_int = 2
        Me.C_Mask3.Size = New System.Drawing.Size(40, 21)
        Me.C_Mask3.TabIndex = 3
        Me.C_Mask3.tipo = 382
        '
        'C_Mask2
        '
        Me.C_Mask2.cifre_fisse = 0
        Me.C_Mask2.Location = New System.Drawing.Point(117, 118)
        Me.C_Mask2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.C_Mask2.Name = "C_Mask2"
        Me.C_Mask2.ncifre_dec = 0
        Me.C_Mask2.ncifre_int = 2
        Me.C_Mask2.Size = New System.Drawing.Size(40, 21)
        Me.C_Mask2.TabIndex = 2
        Me.C_Mask2.tipo = 381
        '
        'C_Mask1
        '
        Me.C_Mask1.cifre_fisse = 0
        Me.C_Mask1.Location = New System.Drawing.Point(117, 89)
        Me.C_Mask1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.C_Mask1.Name = "C_Mask1"
        Me.C_Mask1.ncifre_dec = 0
        Me.C_Mask1.ncifre_int = 2
        Me.C_Mask1.Size = New System.Drawing.Size(40, 21)
        Me.C_Mask1.TabIndex = 1
        Me.C_Mask1.tipo = 380
        '
        'F_G_FormaSquadre_ISSF_Rot_diverse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(259, 392)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.C_Mask10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.C_Mask9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.C_Mask8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.C_Mask7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.C_Mask6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.C_Mask5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.C_Mask4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.C_Mask3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.C_Mask2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.C_Mask1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_G_FormaSquadre_ISSF_Rot_diverse"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Squad/Rounds/Days"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents C_Mask1 As C_Mask
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents C_Mask2 As C_Mask
    Friend WithEvents Label5 As Label
    Friend WithEvents C_Mask3 As C_Mask
    Friend WithEvents Label6 As Label
    Friend WithEvents C_Mask4 As C_Mask
    Friend WithEvents Label7 As Label
    Friend WithEvents C_Mask5 As C_Mask
    Friend WithEvents Label8 As Label
    Friend WithEvents C_Mask6 As C_Mask
    Friend WithEvents Label9 As Label
    Friend WithEvents C_Mask7 As C_Mask
    Friend WithEvents Label10 As Label
    Friend WithEvents C_Mask8 As C_Mask
    Friend WithEvents Label11 As Label
    Friend WithEvents C_Mask9 As C_Mask
    Friend WithEvents Label12 As Label
    Friend WithEvents C_Mask10 As C_Mask
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents HelpProvider1 As HelpProvider
    Friend WithEvents Button1 As Button
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
End Class
