<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C_Compak_sel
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
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Immediate", "0,2 sec", "0,4 sec", "0,6 sec", "0,8 sec", "1,0 sec", "1,2 sec", "1,4 sec", "1,6 sec", "1,8 sec", "2,0 sec", "2,2 sec", "2,4 sec", "2,6 sec", "2,8 sec", "3,0 sec", "Random"})
        Me.ComboBox2.Location = New System.Drawing.Point(65, 17)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(69, 21)
        Me.ComboBox2.TabIndex = 205
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"No Shot", "A", "B", "C", "D", "E", "F", "G", "H", "K", "J", "L", "M", "N", "O", "P"})
        Me.ComboBox3.Location = New System.Drawing.Point(24, 40)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(35, 21)
        Me.ComboBox3.TabIndex = 204
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"0,0 sec", "0,2 sec", "0,4 sec", "0,6 sec", "0,8 sec", "1,0 sec", "1,2 sec", "1,4 sec", "1,6 sec", "1,8 sec", "2,0 sec", "2,2 sec", "2,4 sec", "2,6 sec", "2,8 sec", "3,0 sec", "On Report"})
        Me.ComboBox4.Location = New System.Drawing.Point(65, 40)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(69, 21)
        Me.ComboBox4.TabIndex = 203
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(17, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 13)
        Me.Label5.TabIndex = 202
        Me.Label5.Text = "Trap"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"No Shot", "A", "B", "C", "D", "E", "F", "G", "H", "K", "J", "L", "M", "N", "O", "P"})
        Me.ComboBox1.Location = New System.Drawing.Point(24, 17)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(35, 21)
        Me.ComboBox1.TabIndex = 201
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 13)
        Me.Label4.TabIndex = 200
        Me.Label4.Text = "2°"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(68, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(68, 13)
        Me.Label22.TabIndex = 197
        Me.Label22.Text = "Delay"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(4, 21)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 13)
        Me.Label16.TabIndex = 196
        Me.Label16.Text = "1°"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"No Shot", "A", "B", "C", "D", "E", "F", "G", "H", "K", "J", "L", "M", "N", "O", "P"})
        Me.ComboBox5.Location = New System.Drawing.Point(24, 63)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(35, 21)
        Me.ComboBox5.TabIndex = 208
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"0,0 sec", "0,2 sec", "0,4 sec", "0,6 sec", "0,8 sec", "1,0 sec", "1,2 sec", "1,4 sec", "1,6 sec", "1,8 sec", "2,0 sec", "2,2 sec", "2,4 sec", "2,6 sec", "2,8 sec", "3,0 sec", "On Report"})
        Me.ComboBox6.Location = New System.Drawing.Point(65, 63)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(69, 21)
        Me.ComboBox6.TabIndex = 207
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 13)
        Me.Label1.TabIndex = 206
        Me.Label1.Text = "3°"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox7
        '
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"3,0 sec", "3,2 sec", "3,4 sec", "3,6 sec", "3,8 sec", "4,0 sec", "4,2 sec", "4,4 sec", "4,6 sec", "4,8 sec", "5,0 sec", "5,2 sec", "5,4 sec", "5,6 sec", "5,8 sec", "6,0 sec", "6,2 sec", "6,4 sec", "6,6 sec", "6,8 sec", "7,0 sec", "7,2 sec", "7,4 sec", "7,6 sec", "7,8 sec", "8,0 sec"})
        Me.ComboBox7.Location = New System.Drawing.Point(65, 86)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(69, 21)
        Me.ComboBox7.TabIndex = 209
        '
        'C_Compak_sel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ComboBox7)
        Me.Controls.Add(Me.ComboBox5)
        Me.Controls.Add(Me.ComboBox6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label16)
        Me.Name = "C_Compak_sel"
        Me.Size = New System.Drawing.Size(150, 111)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents ComboBox4 As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents ComboBox5 As ComboBox
    Friend WithEvents ComboBox6 As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBox7 As ComboBox
End Class
