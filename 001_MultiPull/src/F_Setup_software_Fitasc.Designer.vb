<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Setup_software_Fitasc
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.C_Mask3 = New Multi_Pull.C_Mask()
        Me.C_Mask12 = New Multi_Pull.C_Mask()
        Me.C_Mask10 = New Multi_Pull.C_Mask()
        Me.C_Mask9 = New Multi_Pull.C_Mask()
        Me.C_Mask8 = New Multi_Pull.C_Mask()
        Me.C_Mask7 = New Multi_Pull.C_Mask()
        Me.C_Mask6 = New Multi_Pull.C_Mask()
        Me.C_Mask4 = New Multi_Pull.C_Mask()
        Me.C_Mask2 = New Multi_Pull.C_Mask()
        Me.C_Mask1 = New Multi_Pull.C_Mask()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(38, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(145, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Regole per le Categorie:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(51, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Junior:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(51, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Junior Lady:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(51, 165)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Lady:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(51, 205)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 20)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Senior:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(51, 245)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 20)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Veteran:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(24, 285)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 20)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Super-Veteran:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(179, 57)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(154, 20)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "born between 1st January"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(380, 57)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(154, 20)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "ed il 31st December"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'C_Mask3
        '
        Me.C_Mask3.cifre_fisse = 1
        Me.C_Mask3.Location = New System.Drawing.Point(218, 125)
        Me.C_Mask3.Name = "C_Mask3"
        Me.C_Mask3.ncifre_dec = 0
        Me.C_Mask3.ncifre_int = 4
        Me.C_Mask3.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask3.TabIndex = 21
        Me.C_Mask3.tipo = 0
        '
        'C_Mask12
        '
        Me.C_Mask12.cifre_fisse = 1
        Me.C_Mask12.Location = New System.Drawing.Point(422, 285)
        Me.C_Mask12.Name = "C_Mask12"
        Me.C_Mask12.ncifre_dec = 0
        Me.C_Mask12.ncifre_int = 4
        Me.C_Mask12.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask12.TabIndex = 20
        Me.C_Mask12.tipo = 0
        '
        'C_Mask10
        '
        Me.C_Mask10.cifre_fisse = 1
        Me.C_Mask10.Location = New System.Drawing.Point(422, 245)
        Me.C_Mask10.Name = "C_Mask10"
        Me.C_Mask10.ncifre_dec = 0
        Me.C_Mask10.ncifre_int = 4
        Me.C_Mask10.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask10.TabIndex = 18
        Me.C_Mask10.tipo = 0
        '
        'C_Mask9
        '
        Me.C_Mask9.cifre_fisse = 1
        Me.C_Mask9.Location = New System.Drawing.Point(218, 245)
        Me.C_Mask9.Name = "C_Mask9"
        Me.C_Mask9.ncifre_dec = 0
        Me.C_Mask9.ncifre_int = 4
        Me.C_Mask9.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask9.TabIndex = 17
        Me.C_Mask9.tipo = 0
        '
        'C_Mask8
        '
        Me.C_Mask8.cifre_fisse = 1
        Me.C_Mask8.Location = New System.Drawing.Point(422, 205)
        Me.C_Mask8.Name = "C_Mask8"
        Me.C_Mask8.ncifre_dec = 0
        Me.C_Mask8.ncifre_int = 4
        Me.C_Mask8.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask8.TabIndex = 16
        Me.C_Mask8.tipo = 0
        '
        'C_Mask7
        '
        Me.C_Mask7.cifre_fisse = 1
        Me.C_Mask7.Location = New System.Drawing.Point(218, 205)
        Me.C_Mask7.Name = "C_Mask7"
        Me.C_Mask7.ncifre_dec = 0
        Me.C_Mask7.ncifre_int = 4
        Me.C_Mask7.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask7.TabIndex = 15
        Me.C_Mask7.tipo = 0
        '
        'C_Mask6
        '
        Me.C_Mask6.cifre_fisse = 1
        Me.C_Mask6.Location = New System.Drawing.Point(422, 165)
        Me.C_Mask6.Name = "C_Mask6"
        Me.C_Mask6.ncifre_dec = 0
        Me.C_Mask6.ncifre_int = 4
        Me.C_Mask6.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask6.TabIndex = 14
        Me.C_Mask6.tipo = 0
        '
        'C_Mask4
        '
        Me.C_Mask4.cifre_fisse = 1
        Me.C_Mask4.Location = New System.Drawing.Point(422, 125)
        Me.C_Mask4.Name = "C_Mask4"
        Me.C_Mask4.ncifre_dec = 0
        Me.C_Mask4.ncifre_int = 4
        Me.C_Mask4.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask4.TabIndex = 12
        Me.C_Mask4.tipo = 0
        '
        'C_Mask2
        '
        Me.C_Mask2.cifre_fisse = 1
        Me.C_Mask2.Location = New System.Drawing.Point(422, 85)
        Me.C_Mask2.Name = "C_Mask2"
        Me.C_Mask2.ncifre_dec = 0
        Me.C_Mask2.ncifre_int = 4
        Me.C_Mask2.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask2.TabIndex = 9
        Me.C_Mask2.tipo = 0
        '
        'C_Mask1
        '
        Me.C_Mask1.cifre_fisse = 1
        Me.C_Mask1.Location = New System.Drawing.Point(218, 85)
        Me.C_Mask1.Name = "C_Mask1"
        Me.C_Mask1.ncifre_dec = 0
        Me.C_Mask1.ncifre_int = 4
        Me.C_Mask1.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask1.TabIndex = 8
        Me.C_Mask1.tipo = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(226, 169)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 13)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "- - -"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(226, 289)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(22, 13)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "- - -"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = ""
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(422, 333)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 24
        Me.Button1.Text = "UpDate"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button4.Location = New System.Drawing.Point(561, 2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(25, 25)
        Me.Button4.TabIndex = 357
        Me.Button4.UseVisualStyleBackColor = True
        '
        'F_Setup_software_Fitasc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(589, 376)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.C_Mask3)
        Me.Controls.Add(Me.C_Mask12)
        Me.Controls.Add(Me.C_Mask10)
        Me.Controls.Add(Me.C_Mask9)
        Me.Controls.Add(Me.C_Mask8)
        Me.Controls.Add(Me.C_Mask7)
        Me.Controls.Add(Me.C_Mask6)
        Me.Controls.Add(Me.C_Mask4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.C_Mask2)
        Me.Controls.Add(Me.C_Mask1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_Setup_software_Fitasc"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Categories Setup"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents C_Mask1 As C_Mask
    Friend WithEvents C_Mask2 As C_Mask
    Friend WithEvents Label9 As Label
    Friend WithEvents C_Mask4 As C_Mask
    Friend WithEvents C_Mask6 As C_Mask
    Friend WithEvents C_Mask7 As C_Mask
    Friend WithEvents C_Mask8 As C_Mask
    Friend WithEvents C_Mask9 As C_Mask
    Friend WithEvents C_Mask10 As C_Mask
    Friend WithEvents C_Mask12 As C_Mask
    Friend WithEvents C_Mask3 As C_Mask
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents HelpProvider1 As HelpProvider
    Friend WithEvents Button1 As Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
