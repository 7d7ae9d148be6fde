<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C_Piattelli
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
        Me.Piattello25 = New Multi_Pull.C_Piattello()
        Me.Piattello24 = New Multi_Pull.C_Piattello()
        Me.Piattello23 = New Multi_Pull.C_Piattello()
        Me.Piattello22 = New Multi_Pull.C_Piattello()
        Me.Piattello21 = New Multi_Pull.C_Piattello()
        Me.Piattello20 = New Multi_Pull.C_Piattello()
        Me.Piattello19 = New Multi_Pull.C_Piattello()
        Me.Piattello18 = New Multi_Pull.C_Piattello()
        Me.Piattello17 = New Multi_Pull.C_Piattello()
        Me.Piattello16 = New Multi_Pull.C_Piattello()
        Me.Piattello15 = New Multi_Pull.C_Piattello()
        Me.Piattello14 = New Multi_Pull.C_Piattello()
        Me.Piattello13 = New Multi_Pull.C_Piattello()
        Me.Piattello12 = New Multi_Pull.C_Piattello()
        Me.Piattello11 = New Multi_Pull.C_Piattello()
        Me.Piattello10 = New Multi_Pull.C_Piattello()
        Me.Piattello9 = New Multi_Pull.C_Piattello()
        Me.Piattello8 = New Multi_Pull.C_Piattello()
        Me.Piattello7 = New Multi_Pull.C_Piattello()
        Me.Piattello6 = New Multi_Pull.C_Piattello()
        Me.Piattello5 = New Multi_Pull.C_Piattello()
        Me.Piattello4 = New Multi_Pull.C_Piattello()
        Me.Piattello3 = New Multi_Pull.C_Piattello()
        Me.Piattello2 = New Multi_Pull.C_Piattello()
        Me.Piattello1 = New Multi_Pull.C_Piattello()
        Me.SuspendLayout()
        '
        'Piattello25
        '
        Me.Piattello25.Location = New System.Drawing.Point(244, 0)
        Me.Piattello25.Name = "Piattello25"
        Me.Piattello25.Size = New System.Drawing.Size(10, 16)
        Me.Piattello25.TabIndex = 24
        Me.Piattello25.Tag = "25"
        '
        'Piattello24
        '
        Me.Piattello24.Location = New System.Drawing.Point(234, 0)
        Me.Piattello24.Name = "Piattello24"
        Me.Piattello24.Size = New System.Drawing.Size(10, 16)
        Me.Piattello24.TabIndex = 23
        Me.Piattello24.Tag = "24"
        '
        'Piattello23
        '
        Me.Piattello23.Location = New System.Drawing.Point(224, 0)
        Me.Piattello23.Name = "Piattello23"
        Me.Piattello23.Size = New System.Drawing.Size(10, 16)
        Me.Piattello23.TabIndex = 22
        Me.Piattello23.Tag = "23"
        '
        'Piattello22
        '
        Me.Piattello22.Location = New System.Drawing.Point(214, 0)
        Me.Piattello22.Name = "Piattello22"
        Me.Piattello22.Size = New System.Drawing.Size(10, 16)
        Me.Piattello22.TabIndex = 21
        Me.Piattello22.Tag = "22"
        '
        'Piattello21
        '
        Me.Piattello21.Location = New System.Drawing.Point(204, 0)
        Me.Piattello21.Name = "Piattello21"
        Me.Piattello21.Size = New System.Drawing.Size(10, 16)
        Me.Piattello21.TabIndex = 20
        Me.Piattello21.Tag = "21"
        '
        'Piattello20
        '
        Me.Piattello20.Location = New System.Drawing.Point(193, 0)
        Me.Piattello20.Name = "Piattello20"
        Me.Piattello20.Size = New System.Drawing.Size(10, 16)
        Me.Piattello20.TabIndex = 19
        Me.Piattello20.Tag = "20"
        '
        'Piattello19
        '
        Me.Piattello19.Location = New System.Drawing.Point(183, 0)
        Me.Piattello19.Name = "Piattello19"
        Me.Piattello19.Size = New System.Drawing.Size(10, 16)
        Me.Piattello19.TabIndex = 18
        Me.Piattello19.Tag = "19"
        '
        'Piattello18
        '
        Me.Piattello18.Location = New System.Drawing.Point(173, 0)
        Me.Piattello18.Name = "Piattello18"
        Me.Piattello18.Size = New System.Drawing.Size(10, 16)
        Me.Piattello18.TabIndex = 17
        Me.Piattello18.Tag = "18"
        '
        'Piattello17
        '
        Me.Piattello17.Location = New System.Drawing.Point(163, 0)
        Me.Piattello17.Name = "Piattello17"
        Me.Piattello17.Size = New System.Drawing.Size(10, 16)
        Me.Piattello17.TabIndex = 16
        Me.Piattello17.Tag = "17"
        '
        'Piattello16
        '
        Me.Piattello16.Location = New System.Drawing.Point(153, 0)
        Me.Piattello16.Name = "Piattello16"
        Me.Piattello16.Size = New System.Drawing.Size(10, 16)
        Me.Piattello16.TabIndex = 15
        Me.Piattello16.Tag = "16"
        '
        'Piattello15
        '
        Me.Piattello15.Location = New System.Drawing.Point(142, 0)
        Me.Piattello15.Name = "Piattello15"
        Me.Piattello15.Size = New System.Drawing.Size(10, 16)
        Me.Piattello15.TabIndex = 14
        Me.Piattello15.Tag = "15"
        '
        'Piattello14
        '
        Me.Piattello14.Location = New System.Drawing.Point(132, 0)
        Me.Piattello14.Name = "Piattello14"
        Me.Piattello14.Size = New System.Drawing.Size(10, 16)
        Me.Piattello14.TabIndex = 13
        Me.Piattello14.Tag = "14"
        '
        'Piattello13
        '
        Me.Piattello13.Location = New System.Drawing.Point(122, 0)
        Me.Piattello13.Name = "Piattello13"
        Me.Piattello13.Size = New System.Drawing.Size(10, 16)
        Me.Piattello13.TabIndex = 12
        Me.Piattello13.Tag = "13"
        '
        'Piattello12
        '
        Me.Piattello12.Location = New System.Drawing.Point(112, 0)
        Me.Piattello12.Name = "Piattello12"
        Me.Piattello12.Size = New System.Drawing.Size(10, 16)
        Me.Piattello12.TabIndex = 11
        Me.Piattello12.Tag = "12"
        '
        'Piattello11
        '
        Me.Piattello11.Location = New System.Drawing.Point(102, 0)
        Me.Piattello11.Name = "Piattello11"
        Me.Piattello11.Size = New System.Drawing.Size(10, 16)
        Me.Piattello11.TabIndex = 10
        Me.Piattello11.Tag = "11"
        '
        'Piattello10
        '
        Me.Piattello10.Location = New System.Drawing.Point(91, 0)
        Me.Piattello10.Name = "Piattello10"
        Me.Piattello10.Size = New System.Drawing.Size(10, 16)
        Me.Piattello10.TabIndex = 9
        Me.Piattello10.Tag = "10"
        '
        'Piattello9
        '
        Me.Piattello9.Location = New System.Drawing.Point(81, 0)
        Me.Piattello9.Name = "Piattello9"
        Me.Piattello9.Size = New System.Drawing.Size(10, 16)
        Me.Piattello9.TabIndex = 8
        Me.Piattello9.Tag = "9"
        '
        'Piattello8
        '
        Me.Piattello8.Location = New System.Drawing.Point(71, 0)
        Me.Piattello8.Name = "Piattello8"
        Me.Piattello8.Size = New System.Drawing.Size(10, 16)
        Me.Piattello8.TabIndex = 7
        Me.Piattello8.Tag = "8"
        '
        'Piattello7
        '
        Me.Piattello7.Location = New System.Drawing.Point(61, 0)
        Me.Piattello7.Name = "Piattello7"
        Me.Piattello7.Size = New System.Drawing.Size(10, 16)
        Me.Piattello7.TabIndex = 6
        Me.Piattello7.Tag = "7"
        '
        'Piattello6
        '
        Me.Piattello6.Location = New System.Drawing.Point(51, 0)
        Me.Piattello6.Name = "Piattello6"
        Me.Piattello6.Size = New System.Drawing.Size(10, 16)
        Me.Piattello6.TabIndex = 5
        Me.Piattello6.Tag = "6"
        '
        'Piattello5
        '
        Me.Piattello5.Location = New System.Drawing.Point(40, 0)
        Me.Piattello5.Name = "Piattello5"
        Me.Piattello5.Size = New System.Drawing.Size(10, 16)
        Me.Piattello5.TabIndex = 4
        Me.Piattello5.Tag = "5"
        '
        'Piattello4
        '
        Me.Piattello4.Location = New System.Drawing.Point(30, 0)
        Me.Piattello4.Name = "Piattello4"
        Me.Piattello4.Size = New System.Drawing.Size(10, 16)
        Me.Piattello4.TabIndex = 3
        Me.Piattello4.Tag = "4"
        '
        'Piattello3
        '
        Me.Piattello3.Location = New System.Drawing.Point(20, 0)
        Me.Piattello3.Name = "Piattello3"
        Me.Piattello3.Size = New System.Drawing.Size(10, 16)
        Me.Piattello3.TabIndex = 2
        Me.Piattello3.Tag = "3"
        '
        'Piattello2
        '
        Me.Piattello2.Location = New System.Drawing.Point(10, 0)
        Me.Piattello2.Name = "Piattello2"
        Me.Piattello2.Size = New System.Drawing.Size(10, 16)
        Me.Piattello2.TabIndex = 1
        Me.Piattello2.Tag = "2"
        '
        'Piattello1
        '
        Me.Piattello1.Location = New System.Drawing.Point(0, 0)
        Me.Piattello1.Name = "Piattello1"
        Me.Piattello1.Size = New System.Drawing.Size(10, 16)
        Me.Piattello1.TabIndex = 0
        Me.Piattello1.Tag = "1"
        '
        'C_Piattelli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.Piattello25)
        Me.Controls.Add(Me.Piattello24)
        Me.Controls.Add(Me.Piattello23)
        Me.Controls.Add(Me.Piattello22)
        Me.Controls.Add(Me.Piattello21)
        Me.Controls.Add(Me.Piattello20)
        Me.Controls.Add(Me.Piattello19)
        Me.Controls.Add(Me.Piattello18)
        Me.Controls.Add(Me.Piattello17)
        Me.Controls.Add(Me.Piattello16)
        Me.Controls.Add(Me.Piattello15)
        Me.Controls.Add(Me.Piattello14)
        Me.Controls.Add(Me.Piattello13)
        Me.Controls.Add(Me.Piattello12)
        Me.Controls.Add(Me.Piattello11)
        Me.Controls.Add(Me.Piattello10)
        Me.Controls.Add(Me.Piattello9)
        Me.Controls.Add(Me.Piattello8)
        Me.Controls.Add(Me.Piattello7)
        Me.Controls.Add(Me.Piattello6)
        Me.Controls.Add(Me.Piattello5)
        Me.Controls.Add(Me.Piattello4)
        Me.Controls.Add(Me.Piattello3)
        Me.Controls.Add(Me.Piattello2)
        Me.Controls.Add(Me.Piattello1)
        Me.Name = "C_Piattelli"
        Me.Size = New System.Drawing.Size(254, 16)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Piattello1 As C_Piattello
    Friend WithEvents Piattello2 As C_Piattello
    Friend WithEvents Piattello3 As C_Piattello
    Friend WithEvents Piattello4 As C_Piattello
    Friend WithEvents Piattello5 As C_Piattello
    Friend WithEvents Piattello6 As C_Piattello
    Friend WithEvents Piattello7 As C_Piattello
    Friend WithEvents Piattello8 As C_Piattello
    Friend WithEvents Piattello9 As C_Piattello
    Friend WithEvents Piattello10 As C_Piattello
    Friend WithEvents Piattello11 As C_Piattello
    Friend WithEvents Piattello12 As C_Piattello
    Friend WithEvents Piattello13 As C_Piattello
    Friend WithEvents Piattello14 As C_Piattello
    Friend WithEvents Piattello15 As C_Piattello
    Friend WithEvents Piattello16 As C_Piattello
    Friend WithEvents Piattello17 As C_Piattello
    Friend WithEvents Piattello18 As C_Piattello
    Friend WithEvents Piattello19 As C_Piattello
    Friend WithEvents Piattello20 As C_Piattello
    Friend WithEvents Piattello21 As C_Piattello
    Friend WithEvents Piattello22 As C_Piattello
    Friend WithEvents Piattello23 As C_Piattello
    Friend WithEvents Piattello24 As C_Piattello
    Friend WithEvents Piattello25 As C_Piattello

End Class
