<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_G_Gare_Evaluation_Fitasc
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.C_Mask1 = New Multi_Pull.C_Mask()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.C_Mask7 = New Multi_Pull.C_Mask()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.C_Mask10 = New Multi_Pull.C_Mask()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.C_Mask6 = New Multi_Pull.C_Mask()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.C_Mask9 = New Multi_Pull.C_Mask()
        Me.C_Mask8 = New Multi_Pull.C_Mask()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.C_Mask2 = New Multi_Pull.C_Mask()
        Me.C_Mask3 = New Multi_Pull.C_Mask()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.C_Mask5 = New Multi_Pull.C_Mask()
        Me.C_Mask4 = New Multi_Pull.C_Mask()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.C_Mask4)
        Me.GroupBox1.Controls.Add(Me.C_Mask5)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.C_Mask3)
        Me.GroupBox1.Controls.Add(Me.C_Mask2)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.C_Mask8)
        Me.GroupBox1.Controls.Add(Me.C_Mask9)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.C_Mask6)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.C_Mask10)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.C_Mask7)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.C_Mask1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(330, 300)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'C_Mask1
        '
        Me.C_Mask1.cifre_fisse = 0
        Me.C_Mask1.Location = New System.Drawing.Point(220, 25)
        Me.C_Mask1.Name = "C_Mask1"
        Me.C_Mask1.ncifre_dec = 0
        Me.C_Mask1.ncifre_int = 2
        Me.C_Mask1.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask1.TabIndex = 2
        Me.C_Mask1.tipo = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'C_Mask7
        '
        Me.C_Mask7.cifre_fisse = 0
        Me.C_Mask7.Location = New System.Drawing.Point(220, 55)
        Me.C_Mask7.Name = "C_Mask7"
        Me.C_Mask7.ncifre_dec = 0
        Me.C_Mask7.ncifre_int = 3
        Me.C_Mask7.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask7.TabIndex = 4
        Me.C_Mask7.tipo = 0
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'C_Mask10
        '
        Me.C_Mask10.cifre_fisse = 0
        Me.C_Mask10.Location = New System.Drawing.Point(220, 85)
        Me.C_Mask10.Name = "C_Mask10"
        Me.C_Mask10.ncifre_dec = 0
        Me.C_Mask10.ncifre_int = 4
        Me.C_Mask10.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask10.TabIndex = 6
        Me.C_Mask10.tipo = 0
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 115)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 20)
        Me.Label4.TabIndex = 7
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(220, 115)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 20)
        Me.Label5.TabIndex = 8
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 145)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 20)
        Me.Label6.TabIndex = 9
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'C_Mask6
        '
        Me.C_Mask6.cifre_fisse = 0
        Me.C_Mask6.Location = New System.Drawing.Point(220, 145)
        Me.C_Mask6.Name = "C_Mask6"
        Me.C_Mask6.ncifre_dec = 0
        Me.C_Mask6.ncifre_int = 3
        Me.C_Mask6.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask6.TabIndex = 10
        Me.C_Mask6.tipo = 0
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 175)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(200, 20)
        Me.Label7.TabIndex = 11
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'C_Mask9
        '
        Me.C_Mask9.cifre_fisse = 0
        Me.C_Mask9.Location = New System.Drawing.Point(220, 175)
        Me.C_Mask9.Name = "C_Mask9"
        Me.C_Mask9.ncifre_dec = 0
        Me.C_Mask9.ncifre_int = 2
        Me.C_Mask9.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask9.TabIndex = 12
        Me.C_Mask9.tipo = 0
        '
        'C_Mask8
        '
        Me.C_Mask8.cifre_fisse = 0
        Me.C_Mask8.Location = New System.Drawing.Point(268, 175)
        Me.C_Mask8.Name = "C_Mask8"
        Me.C_Mask8.ncifre_dec = 0
        Me.C_Mask8.ncifre_int = 2
        Me.C_Mask8.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask8.TabIndex = 13
        Me.C_Mask8.tipo = 0
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 205)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(200, 20)
        Me.Label8.TabIndex = 14
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'C_Mask2
        '
        Me.C_Mask2.cifre_fisse = 0
        Me.C_Mask2.Location = New System.Drawing.Point(220, 205)
        Me.C_Mask2.Name = "C_Mask2"
        Me.C_Mask2.ncifre_dec = 0
        Me.C_Mask2.ncifre_int = 2
        Me.C_Mask2.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask2.TabIndex = 15
        Me.C_Mask2.tipo = 0
        '
        'C_Mask3
        '
        Me.C_Mask3.cifre_fisse = 0
        Me.C_Mask3.Location = New System.Drawing.Point(268, 205)
        Me.C_Mask3.Name = "C_Mask3"
        Me.C_Mask3.ncifre_dec = 0
        Me.C_Mask3.ncifre_int = 2
        Me.C_Mask3.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask3.TabIndex = 16
        Me.C_Mask3.tipo = 0
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 235)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(200, 20)
        Me.Label9.TabIndex = 17
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'C_Mask5
        '
        Me.C_Mask5.cifre_fisse = 0
        Me.C_Mask5.Location = New System.Drawing.Point(220, 235)
        Me.C_Mask5.Name = "C_Mask5"
        Me.C_Mask5.ncifre_dec = 0
        Me.C_Mask5.ncifre_int = 2
        Me.C_Mask5.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask5.TabIndex = 18
        Me.C_Mask5.tipo = 0
        '
        'C_Mask4
        '
        Me.C_Mask4.cifre_fisse = 0
        Me.C_Mask4.Location = New System.Drawing.Point(268, 235)
        Me.C_Mask4.Name = "C_Mask4"
        Me.C_Mask4.ncifre_dec = 0
        Me.C_Mask4.ncifre_int = 2
        Me.C_Mask4.Size = New System.Drawing.Size(40, 20)
        Me.C_Mask4.TabIndex = 19
        Me.C_Mask4.tipo = 0
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 265)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(310, 20)
        Me.Label10.TabIndex = 20
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(216, 322)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(126, 28)
        Me.Button1.TabIndex = 21
        Me.Button1.UseVisualStyleBackColor = True
        '
        'F_G_Gare_Evaluation_Fitasc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(354, 362)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "F_G_Gare_Evaluation_Fitasc"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents C_Mask1 As Multi_Pull.C_Mask
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents C_Mask7 As Multi_Pull.C_Mask
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents C_Mask10 As Multi_Pull.C_Mask
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents C_Mask6 As Multi_Pull.C_Mask
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents C_Mask9 As Multi_Pull.C_Mask
    Friend WithEvents C_Mask8 As Multi_Pull.C_Mask
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents C_Mask2 As Multi_Pull.C_Mask
    Friend WithEvents C_Mask3 As Multi_Pull.C_Mask
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents C_Mask5 As Multi_Pull.C_Mask
    Friend WithEvents C_Mask4 As Multi_Pull.C_Mask
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
