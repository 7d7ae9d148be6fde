<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_G_Classifiche_Fitasc_SH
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
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.C_Mask2 = New Multi_Pull.C_Mask()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.C_Mask1 = New Multi_Pull.C_Mask()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.C_Mask3 = New Multi_Pull.C_Mask()
        Me.C_Mask4 = New Multi_Pull.C_Mask()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'HelpProvider1
        '
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(47, 157)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(294, 23)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Envoi planche au concentrateur de données"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(236, 109)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Salva"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(54, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 17)
        Me.Label2.TabIndex = 71
        Me.Label2.Text = "N. Batteria:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'C_Mask2
        '
        Me.C_Mask2.cifre_fisse = 0
        Me.C_Mask2.Location = New System.Drawing.Point(141, 70)
        Me.C_Mask2.Name = "C_Mask2"
        Me.C_Mask2.ncifre_dec = 0
        Me.C_Mask2.ncifre_int = 2
        Me.C_Mask2.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask2.TabIndex = 2
        Me.C_Mask2.tipo = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(54, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 17)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "N. Campo:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'C_Mask1
        '
        Me.C_Mask1.cifre_fisse = 0
        Me.C_Mask1.Location = New System.Drawing.Point(141, 30)
        Me.C_Mask1.Name = "C_Mask1"
        Me.C_Mask1.ncifre_dec = 0
        Me.C_Mask1.ncifre_int = 1
        Me.C_Mask1.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask1.TabIndex = 1
        Me.C_Mask1.tipo = 0
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(54, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 17)
        Me.Label3.TabIndex = 73
        Me.Label3.Text = "Orario:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'C_Mask3
        '
        Me.C_Mask3.cifre_fisse = 0
        Me.C_Mask3.Location = New System.Drawing.Point(141, 110)
        Me.C_Mask3.Name = "C_Mask3"
        Me.C_Mask3.ncifre_dec = 0
        Me.C_Mask3.ncifre_int = 2
        Me.C_Mask3.Size = New System.Drawing.Size(24, 20)
        Me.C_Mask3.TabIndex = 3
        Me.C_Mask3.tipo = 0
        '
        'C_Mask4
        '
        Me.C_Mask4.cifre_fisse = 0
        Me.C_Mask4.Location = New System.Drawing.Point(175, 110)
        Me.C_Mask4.Name = "C_Mask4"
        Me.C_Mask4.ncifre_dec = 0
        Me.C_Mask4.ncifre_int = 2
        Me.C_Mask4.Size = New System.Drawing.Size(24, 20)
        Me.C_Mask4.TabIndex = 4
        Me.C_Mask4.tipo = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(165, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(10, 13)
        Me.Label4.TabIndex = 74
        Me.Label4.Text = ":"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(144, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 13)
        Me.Label5.TabIndex = 75
        Me.Label5.Text = "hh"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(176, 95)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 13)
        Me.Label6.TabIndex = 76
        Me.Label6.Text = "mm"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F_G_Classifiche_Fitasc_SH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(385, 207)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.C_Mask4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.C_Mask3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.C_Mask2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.C_Mask1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_G_Classifiche_Fitasc_SH"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Shoot-Off Squad after Qualification"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents C_Mask2 As Multi_Pull.C_Mask
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents C_Mask1 As Multi_Pull.C_Mask
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents C_Mask3 As Multi_Pull.C_Mask
    Friend WithEvents C_Mask4 As Multi_Pull.C_Mask
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
