<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C_Piattelli_TMC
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Piattello25_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello24_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello23_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello22_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello21_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello20_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello19_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello18_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello17_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello16_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello15_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello14_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello13_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello12_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello11_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello10_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello9_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello8_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello7_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello6_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello5_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello4_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello3_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello2_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.Piattello1_TMC = New Multi_Pull.C_Piattello_TMC()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.SuspendLayout()
        '
        'Piattello25_TMC
        '
        Me.Piattello25_TMC.Location = New System.Drawing.Point(196, 0)
        Me.Piattello25_TMC.Name = "Piattello25_TMC"
        Me.Piattello25_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello25_TMC.TabIndex = 24
        Me.Piattello25_TMC.Tag = "25"
        '
        'Piattello24_TMC
        '
        Me.Piattello24_TMC.Location = New System.Drawing.Point(188, 0)
        Me.Piattello24_TMC.Name = "Piattello24_TMC"
        Me.Piattello24_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello24_TMC.TabIndex = 23
        Me.Piattello24_TMC.Tag = "24"
        '
        'Piattello23_TMC
        '
        Me.Piattello23_TMC.Location = New System.Drawing.Point(180, 0)
        Me.Piattello23_TMC.Name = "Piattello23_TMC"
        Me.Piattello23_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello23_TMC.TabIndex = 22
        Me.Piattello23_TMC.Tag = "23"
        '
        'Piattello22_TMC
        '
        Me.Piattello22_TMC.Location = New System.Drawing.Point(172, 0)
        Me.Piattello22_TMC.Name = "Piattello22_TMC"
        Me.Piattello22_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello22_TMC.TabIndex = 21
        Me.Piattello22_TMC.Tag = "22"
        '
        'Piattello21_TMC
        '
        Me.Piattello21_TMC.Location = New System.Drawing.Point(164, 0)
        Me.Piattello21_TMC.Name = "Piattello21_TMC"
        Me.Piattello21_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello21_TMC.TabIndex = 20
        Me.Piattello21_TMC.Tag = "21"
        '
        'Piattello20_TMC
        '
        Me.Piattello20_TMC.Location = New System.Drawing.Point(155, 0)
        Me.Piattello20_TMC.Name = "Piattello20_TMC"
        Me.Piattello20_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello20_TMC.TabIndex = 19
        Me.Piattello20_TMC.Tag = "20"
        '
        'Piattello19_TMC
        '
        Me.Piattello19_TMC.Location = New System.Drawing.Point(147, 0)
        Me.Piattello19_TMC.Name = "Piattello19_TMC"
        Me.Piattello19_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello19_TMC.TabIndex = 18
        Me.Piattello19_TMC.Tag = "19"
        '
        'Piattello18_TMC
        '
        Me.Piattello18_TMC.Location = New System.Drawing.Point(139, 0)
        Me.Piattello18_TMC.Name = "Piattello18_TMC"
        Me.Piattello18_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello18_TMC.TabIndex = 17
        Me.Piattello18_TMC.Tag = "18"
        '
        'Piattello17_TMC
        '
        Me.Piattello17_TMC.Location = New System.Drawing.Point(131, 0)
        Me.Piattello17_TMC.Name = "Piattello17_TMC"
        Me.Piattello17_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello17_TMC.TabIndex = 16
        Me.Piattello17_TMC.Tag = "17"
        '
        'Piattello16_TMC
        '
        Me.Piattello16_TMC.Location = New System.Drawing.Point(123, 0)
        Me.Piattello16_TMC.Name = "Piattello16_TMC"
        Me.Piattello16_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello16_TMC.TabIndex = 15
        Me.Piattello16_TMC.Tag = "16"
        '
        'Piattello15_TMC
        '
        Me.Piattello15_TMC.Location = New System.Drawing.Point(114, 0)
        Me.Piattello15_TMC.Name = "Piattello15_TMC"
        Me.Piattello15_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello15_TMC.TabIndex = 14
        Me.Piattello15_TMC.Tag = "15"
        '
        'Piattello14_TMC
        '
        Me.Piattello14_TMC.Location = New System.Drawing.Point(106, 0)
        Me.Piattello14_TMC.Name = "Piattello14_TMC"
        Me.Piattello14_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello14_TMC.TabIndex = 13
        Me.Piattello14_TMC.Tag = "14"
        '
        'Piattello13_TMC
        '
        Me.Piattello13_TMC.Location = New System.Drawing.Point(98, 0)
        Me.Piattello13_TMC.Name = "Piattello13_TMC"
        Me.Piattello13_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello13_TMC.TabIndex = 12
        Me.Piattello13_TMC.Tag = "13"
        '
        'Piattello12_TMC
        '
        Me.Piattello12_TMC.Location = New System.Drawing.Point(90, 0)
        Me.Piattello12_TMC.Name = "Piattello12_TMC"
        Me.Piattello12_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello12_TMC.TabIndex = 11
        Me.Piattello12_TMC.Tag = "12"
        '
        'Piattello11_TMC
        '
        Me.Piattello11_TMC.Location = New System.Drawing.Point(82, 0)
        Me.Piattello11_TMC.Name = "Piattello11_TMC"
        Me.Piattello11_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello11_TMC.TabIndex = 10
        Me.Piattello11_TMC.Tag = "11"
        '
        'Piattello10_TMC
        '
        Me.Piattello10_TMC.Location = New System.Drawing.Point(73, 0)
        Me.Piattello10_TMC.Name = "Piattello10_TMC"
        Me.Piattello10_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello10_TMC.TabIndex = 9
        Me.Piattello10_TMC.Tag = "10"
        '
        'Piattello9_TMC
        '
        Me.Piattello9_TMC.Location = New System.Drawing.Point(65, 0)
        Me.Piattello9_TMC.Name = "Piattello9_TMC"
        Me.Piattello9_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello9_TMC.TabIndex = 8
        Me.Piattello9_TMC.Tag = "9"
        '
        'Piattello8_TMC
        '
        Me.Piattello8_TMC.Location = New System.Drawing.Point(57, 0)
        Me.Piattello8_TMC.Name = "Piattello8_TMC"
        Me.Piattello8_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello8_TMC.TabIndex = 7
        Me.Piattello8_TMC.Tag = "8"
        '
        'Piattello7_TMC
        '
        Me.Piattello7_TMC.Location = New System.Drawing.Point(49, 0)
        Me.Piattello7_TMC.Name = "Piattello7_TMC"
        Me.Piattello7_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello7_TMC.TabIndex = 6
        Me.Piattello7_TMC.Tag = "7"
        '
        'Piattello6_TMC
        '
        Me.Piattello6_TMC.Location = New System.Drawing.Point(41, 0)
        Me.Piattello6_TMC.Name = "Piattello6_TMC"
        Me.Piattello6_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello6_TMC.TabIndex = 5
        Me.Piattello6_TMC.Tag = "6"
        '
        'Piattello5_TMC
        '
        Me.Piattello5_TMC.Location = New System.Drawing.Point(32, 0)
        Me.Piattello5_TMC.Name = "Piattello5_TMC"
        Me.Piattello5_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello5_TMC.TabIndex = 4
        Me.Piattello5_TMC.Tag = "5"
        '
        'Piattello4_TMC
        '
        Me.Piattello4_TMC.Location = New System.Drawing.Point(24, 0)
        Me.Piattello4_TMC.Name = "Piattello4_TMC"
        Me.Piattello4_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello4_TMC.TabIndex = 3
        Me.Piattello4_TMC.Tag = "4"
        '
        'Piattello3_TMC
        '
        Me.Piattello3_TMC.Location = New System.Drawing.Point(16, 0)
        Me.Piattello3_TMC.Name = "Piattello3_TMC"
        Me.Piattello3_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello3_TMC.TabIndex = 2
        Me.Piattello3_TMC.Tag = "3"
        '
        'Piattello2_TMC
        '
        Me.Piattello2_TMC.Location = New System.Drawing.Point(8, 0)
        Me.Piattello2_TMC.Name = "Piattello2_TMC"
        Me.Piattello2_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello2_TMC.TabIndex = 1
        Me.Piattello2_TMC.Tag = "2"
        '
        'Piattello1_TMC
        '
        Me.Piattello1_TMC.Location = New System.Drawing.Point(0, 0)
        Me.Piattello1_TMC.Name = "Piattello1_TMC"
        Me.Piattello1_TMC.Size = New System.Drawing.Size(8, 12)
        Me.Piattello1_TMC.TabIndex = 0
        Me.Piattello1_TMC.Tag = "1"
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 40
        Me.LineShape1.X2 = 40
        Me.LineShape1.Y1 = 0
        Me.LineShape1.Y2 = 12
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape4, Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(204, 6)
        Me.ShapeContainer1.TabIndex = 25
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 81
        Me.LineShape2.X2 = 81
        Me.LineShape2.Y1 = 0
        Me.LineShape2.Y2 = 12
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 122
        Me.LineShape3.X2 = 122
        Me.LineShape3.Y1 = 0
        Me.LineShape3.Y2 = 12
        '
        'LineShape4
        '
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 163
        Me.LineShape4.X2 = 163
        Me.LineShape4.Y1 = 0
        Me.LineShape4.Y2 = 12
        '
        'C_Piattelli_TMC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.Piattello25_TMC)
        Me.Controls.Add(Me.Piattello24_TMC)
        Me.Controls.Add(Me.Piattello23_TMC)
        Me.Controls.Add(Me.Piattello22_TMC)
        Me.Controls.Add(Me.Piattello21_TMC)
        Me.Controls.Add(Me.Piattello20_TMC)
        Me.Controls.Add(Me.Piattello19_TMC)
        Me.Controls.Add(Me.Piattello18_TMC)
        Me.Controls.Add(Me.Piattello17_TMC)
        Me.Controls.Add(Me.Piattello16_TMC)
        Me.Controls.Add(Me.Piattello15_TMC)
        Me.Controls.Add(Me.Piattello14_TMC)
        Me.Controls.Add(Me.Piattello13_TMC)
        Me.Controls.Add(Me.Piattello12_TMC)
        Me.Controls.Add(Me.Piattello11_TMC)
        Me.Controls.Add(Me.Piattello10_TMC)
        Me.Controls.Add(Me.Piattello9_TMC)
        Me.Controls.Add(Me.Piattello8_TMC)
        Me.Controls.Add(Me.Piattello7_TMC)
        Me.Controls.Add(Me.Piattello6_TMC)
        Me.Controls.Add(Me.Piattello5_TMC)
        Me.Controls.Add(Me.Piattello4_TMC)
        Me.Controls.Add(Me.Piattello3_TMC)
        Me.Controls.Add(Me.Piattello2_TMC)
        Me.Controls.Add(Me.Piattello1_TMC)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "C_Piattelli_TMC"
        Me.Size = New System.Drawing.Size(204, 6)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Piattello1_TMC As C_Piattello_TMC
    Friend WithEvents Piattello2_TMC As C_Piattello_TMC
    Friend WithEvents Piattello3_TMC As C_Piattello_TMC
    Friend WithEvents Piattello4_TMC As C_Piattello_TMC
    Friend WithEvents Piattello5_TMC As C_Piattello_TMC
    Friend WithEvents Piattello6_TMC As C_Piattello_TMC
    Friend WithEvents Piattello7_TMC As C_Piattello_TMC
    Friend WithEvents Piattello8_TMC As C_Piattello_TMC
    Friend WithEvents Piattello9_TMC As C_Piattello_TMC
    Friend WithEvents Piattello10_TMC As C_Piattello_TMC
    Friend WithEvents Piattello11_TMC As C_Piattello_TMC
    Friend WithEvents Piattello12_TMC As C_Piattello_TMC
    Friend WithEvents Piattello13_TMC As C_Piattello_TMC
    Friend WithEvents Piattello14_TMC As C_Piattello_TMC
    Friend WithEvents Piattello15_TMC As C_Piattello_TMC
    Friend WithEvents Piattello16_TMC As C_Piattello_TMC
    Friend WithEvents Piattello17_TMC As C_Piattello_TMC
    Friend WithEvents Piattello18_TMC As C_Piattello_TMC
    Friend WithEvents Piattello19_TMC As C_Piattello_TMC
    Friend WithEvents Piattello20_TMC As C_Piattello_TMC
    Friend WithEvents Piattello21_TMC As C_Piattello_TMC
    Friend WithEvents Piattello22_TMC As C_Piattello_TMC
    Friend WithEvents Piattello23_TMC As C_Piattello_TMC
    Friend WithEvents Piattello24_TMC As C_Piattello_TMC
    Friend WithEvents Piattello25_TMC As C_Piattello_TMC
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape

End Class
