<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C_prezzi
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.C_prezzo1 = New Multi_Pull.C_prezzo()
        Me.C_prezzo2 = New Multi_Pull.C_prezzo()
        Me.C_prezzo3 = New Multi_Pull.C_prezzo()
        Me.C_prezzo4 = New Multi_Pull.C_prezzo()
        Me.C_prezzo5 = New Multi_Pull.C_prezzo()
        Me.C_prezzo6 = New Multi_Pull.C_prezzo()
        Me.C_prezzo7 = New Multi_Pull.C_prezzo()
        Me.C_prezzo8 = New Multi_Pull.C_prezzo()
        Me.C_prezzo9 = New Multi_Pull.C_prezzo()
        Me.C_prezzo10 = New Multi_Pull.C_prezzo()
        Me.SuspendLayout()
        '
        'C_prezzo1
        '
        Me.C_prezzo1.Location = New System.Drawing.Point(0, 0)
        Me.C_prezzo1.Name = "C_prezzo1"
        Me.C_prezzo1.Size = New System.Drawing.Size(93, 21)
        Me.C_prezzo1.TabIndex = 0
        '
        'C_prezzo2
        '
        Me.C_prezzo2.Location = New System.Drawing.Point(0, 25)
        Me.C_prezzo2.Name = "C_prezzo2"
        Me.C_prezzo2.Size = New System.Drawing.Size(93, 21)
        Me.C_prezzo2.TabIndex = 1
        '
        'C_prezzo3
        '
        Me.C_prezzo3.Location = New System.Drawing.Point(0, 50)
        Me.C_prezzo3.Name = "C_prezzo3"
        Me.C_prezzo3.Size = New System.Drawing.Size(93, 21)
        Me.C_prezzo3.TabIndex = 2
        '
        'C_prezzo4
        '
        Me.C_prezzo4.Location = New System.Drawing.Point(0, 75)
        Me.C_prezzo4.Name = "C_prezzo4"
        Me.C_prezzo4.Size = New System.Drawing.Size(93, 21)
        Me.C_prezzo4.TabIndex = 3
        '
        'C_prezzo5
        '
        Me.C_prezzo5.Location = New System.Drawing.Point(0, 100)
        Me.C_prezzo5.Name = "C_prezzo5"
        Me.C_prezzo5.Size = New System.Drawing.Size(93, 21)
        Me.C_prezzo5.TabIndex = 4
        '
        'C_prezzo6
        '
        Me.C_prezzo6.Location = New System.Drawing.Point(0, 125)
        Me.C_prezzo6.Name = "C_prezzo6"
        Me.C_prezzo6.Size = New System.Drawing.Size(93, 21)
        Me.C_prezzo6.TabIndex = 5
        '
        'C_prezzo7
        '
        Me.C_prezzo7.Location = New System.Drawing.Point(0, 150)
        Me.C_prezzo7.Name = "C_prezzo7"
        Me.C_prezzo7.Size = New System.Drawing.Size(93, 21)
        Me.C_prezzo7.TabIndex = 6
        '
        'C_prezzo8
        '
        Me.C_prezzo8.Location = New System.Drawing.Point(0, 175)
        Me.C_prezzo8.Name = "C_prezzo8"
        Me.C_prezzo8.Size = New System.Drawing.Size(93, 21)
        Me.C_prezzo8.TabIndex = 7
        '
        'C_prezzo9
        '
        Me.C_prezzo9.Location = New System.Drawing.Point(0, 200)
        Me.C_prezzo9.Name = "C_prezzo9"
        Me.C_prezzo9.Size = New System.Drawing.Size(93, 21)
        Me.C_prezzo9.TabIndex = 8
        '
        'C_prezzo10
        '
        Me.C_prezzo10.Location = New System.Drawing.Point(0, 225)
        Me.C_prezzo10.Name = "C_prezzo10"
        Me.C_prezzo10.Size = New System.Drawing.Size(93, 21)
        Me.C_prezzo10.TabIndex = 9
        '
        'C_prezzi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.C_prezzo1)
        Me.Controls.Add(Me.C_prezzo10)
        Me.Controls.Add(Me.C_prezzo9)
        Me.Controls.Add(Me.C_prezzo8)
        Me.Controls.Add(Me.C_prezzo7)
        Me.Controls.Add(Me.C_prezzo6)
        Me.Controls.Add(Me.C_prezzo5)
        Me.Controls.Add(Me.C_prezzo4)
        Me.Controls.Add(Me.C_prezzo3)
        Me.Controls.Add(Me.C_prezzo2)
        Me.Name = "C_prezzi"
        Me.Size = New System.Drawing.Size(93, 248)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents C_prezzo1 As C_prezzo
    Friend WithEvents C_prezzo2 As C_prezzo
    Friend WithEvents C_prezzo3 As C_prezzo
    Friend WithEvents C_prezzo4 As C_prezzo
    Friend WithEvents C_prezzo5 As C_prezzo
    Friend WithEvents C_prezzo6 As C_prezzo
    Friend WithEvents C_prezzo7 As C_prezzo
    Friend WithEvents C_prezzo8 As C_prezzo
    Friend WithEvents C_prezzo9 As C_prezzo
    Friend WithEvents C_prezzo10 As C_prezzo
End Class
