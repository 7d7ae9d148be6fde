<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class C_Targets25_FGS
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.C_Target125 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target124 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target123 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target122 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target121 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target120 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target119 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target118 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target117 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target116 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target115 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target114 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target113 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target112 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target111 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target110 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target19 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target18 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target17 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target16 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target15 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target14 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target13 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target12 = New Multi_Pull.C_Target1_FGS()
        Me.C_Target11 = New Multi_Pull.C_Target1_FGS()
        Me.Parziale = New Multi_Pull.C_Mask()
        Me.Totale = New System.Windows.Forms.Label()
        Me.Qualifica = New System.Windows.Forms.MaskedTextBox()
        Me.NazTextBox = New System.Windows.Forms.TextBox()
        Me.NomeTextBox = New System.Windows.Forms.TextBox()
        Me.BibTextBox = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'C_Target125
        '
        Me.C_Target125.Flag_disciplina = 1
        Me.C_Target125.Location = New System.Drawing.Point(744, 0)
        Me.C_Target125.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target125.N_posizione = 25
        Me.C_Target125.Name = "C_Target125"
        Me.C_Target125.Size = New System.Drawing.Size(17, 20)
        Me.C_Target125.TabIndex = 77
        Me.C_Target125.Tag = "25"
        Me.C_Target125.Valore_piattello = "2"
        '
        'C_Target124
        '
        Me.C_Target124.Flag_disciplina = 1
        Me.C_Target124.Location = New System.Drawing.Point(727, 0)
        Me.C_Target124.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target124.N_posizione = 24
        Me.C_Target124.Name = "C_Target124"
        Me.C_Target124.Size = New System.Drawing.Size(17, 20)
        Me.C_Target124.TabIndex = 76
        Me.C_Target124.Tag = "24"
        Me.C_Target124.Valore_piattello = "2"
        '
        'C_Target123
        '
        Me.C_Target123.Flag_disciplina = 1
        Me.C_Target123.Location = New System.Drawing.Point(710, 0)
        Me.C_Target123.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target123.N_posizione = 23
        Me.C_Target123.Name = "C_Target123"
        Me.C_Target123.Size = New System.Drawing.Size(17, 20)
        Me.C_Target123.TabIndex = 75
        Me.C_Target123.Tag = "23"
        Me.C_Target123.Valore_piattello = "2"
        '
        'C_Target122
        '
        Me.C_Target122.Flag_disciplina = 1
        Me.C_Target122.Location = New System.Drawing.Point(693, 0)
        Me.C_Target122.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target122.N_posizione = 22
        Me.C_Target122.Name = "C_Target122"
        Me.C_Target122.Size = New System.Drawing.Size(17, 20)
        Me.C_Target122.TabIndex = 74
        Me.C_Target122.Tag = "22"
        Me.C_Target122.Valore_piattello = "2"
        '
        'C_Target121
        '
        Me.C_Target121.Flag_disciplina = 1
        Me.C_Target121.Location = New System.Drawing.Point(676, 0)
        Me.C_Target121.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target121.N_posizione = 21
        Me.C_Target121.Name = "C_Target121"
        Me.C_Target121.Size = New System.Drawing.Size(17, 20)
        Me.C_Target121.TabIndex = 73
        Me.C_Target121.Tag = "21"
        Me.C_Target121.Valore_piattello = "2"
        '
        'C_Target120
        '
        Me.C_Target120.Flag_disciplina = 1
        Me.C_Target120.Location = New System.Drawing.Point(649, 0)
        Me.C_Target120.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target120.N_posizione = 20
        Me.C_Target120.Name = "C_Target120"
        Me.C_Target120.Size = New System.Drawing.Size(17, 20)
        Me.C_Target120.TabIndex = 72
        Me.C_Target120.Tag = "20"
        Me.C_Target120.Valore_piattello = "2"
        '
        'C_Target119
        '
        Me.C_Target119.Flag_disciplina = 1
        Me.C_Target119.Location = New System.Drawing.Point(632, 0)
        Me.C_Target119.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target119.N_posizione = 19
        Me.C_Target119.Name = "C_Target119"
        Me.C_Target119.Size = New System.Drawing.Size(17, 20)
        Me.C_Target119.TabIndex = 71
        Me.C_Target119.Tag = "19"
        Me.C_Target119.Valore_piattello = "2"
        '
        'C_Target118
        '
        Me.C_Target118.Flag_disciplina = 1
        Me.C_Target118.Location = New System.Drawing.Point(615, 0)
        Me.C_Target118.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target118.N_posizione = 18
        Me.C_Target118.Name = "C_Target118"
        Me.C_Target118.Size = New System.Drawing.Size(17, 20)
        Me.C_Target118.TabIndex = 70
        Me.C_Target118.Tag = "18"
        Me.C_Target118.Valore_piattello = "2"
        '
        'C_Target117
        '
        Me.C_Target117.Flag_disciplina = 1
        Me.C_Target117.Location = New System.Drawing.Point(598, 0)
        Me.C_Target117.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target117.N_posizione = 17
        Me.C_Target117.Name = "C_Target117"
        Me.C_Target117.Size = New System.Drawing.Size(17, 20)
        Me.C_Target117.TabIndex = 69
        Me.C_Target117.Tag = "17"
        Me.C_Target117.Valore_piattello = "2"
        '
        'C_Target116
        '
        Me.C_Target116.Flag_disciplina = 1
        Me.C_Target116.Location = New System.Drawing.Point(581, 0)
        Me.C_Target116.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target116.N_posizione = 16
        Me.C_Target116.Name = "C_Target116"
        Me.C_Target116.Size = New System.Drawing.Size(17, 20)
        Me.C_Target116.TabIndex = 68
        Me.C_Target116.Tag = "16"
        Me.C_Target116.Valore_piattello = "2"
        '
        'C_Target115
        '
        Me.C_Target115.Flag_disciplina = 1
        Me.C_Target115.Location = New System.Drawing.Point(554, 0)
        Me.C_Target115.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target115.N_posizione = 15
        Me.C_Target115.Name = "C_Target115"
        Me.C_Target115.Size = New System.Drawing.Size(17, 20)
        Me.C_Target115.TabIndex = 67
        Me.C_Target115.Tag = "15"
        Me.C_Target115.Valore_piattello = "2"
        '
        'C_Target114
        '
        Me.C_Target114.Flag_disciplina = 1
        Me.C_Target114.Location = New System.Drawing.Point(537, 0)
        Me.C_Target114.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target114.N_posizione = 14
        Me.C_Target114.Name = "C_Target114"
        Me.C_Target114.Size = New System.Drawing.Size(17, 20)
        Me.C_Target114.TabIndex = 66
        Me.C_Target114.Tag = "14"
        Me.C_Target114.Valore_piattello = "2"
        '
        'C_Target113
        '
        Me.C_Target113.Flag_disciplina = 1
        Me.C_Target113.Location = New System.Drawing.Point(520, 0)
        Me.C_Target113.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target113.N_posizione = 13
        Me.C_Target113.Name = "C_Target113"
        Me.C_Target113.Size = New System.Drawing.Size(17, 20)
        Me.C_Target113.TabIndex = 65
        Me.C_Target113.Tag = "13"
        Me.C_Target113.Valore_piattello = "2"
        '
        'C_Target112
        '
        Me.C_Target112.Flag_disciplina = 1
        Me.C_Target112.Location = New System.Drawing.Point(503, 0)
        Me.C_Target112.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target112.N_posizione = 12
        Me.C_Target112.Name = "C_Target112"
        Me.C_Target112.Size = New System.Drawing.Size(17, 20)
        Me.C_Target112.TabIndex = 64
        Me.C_Target112.Tag = "12"
        Me.C_Target112.Valore_piattello = "2"
        '
        'C_Target111
        '
        Me.C_Target111.Flag_disciplina = 1
        Me.C_Target111.Location = New System.Drawing.Point(486, 0)
        Me.C_Target111.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target111.N_posizione = 11
        Me.C_Target111.Name = "C_Target111"
        Me.C_Target111.Size = New System.Drawing.Size(17, 20)
        Me.C_Target111.TabIndex = 63
        Me.C_Target111.Tag = "11"
        Me.C_Target111.Valore_piattello = "2"
        '
        'C_Target110
        '
        Me.C_Target110.Flag_disciplina = 1
        Me.C_Target110.Location = New System.Drawing.Point(459, 0)
        Me.C_Target110.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target110.N_posizione = 10
        Me.C_Target110.Name = "C_Target110"
        Me.C_Target110.Size = New System.Drawing.Size(17, 20)
        Me.C_Target110.TabIndex = 62
        Me.C_Target110.Tag = "10"
        Me.C_Target110.Valore_piattello = "2"
        '
        'C_Target19
        '
        Me.C_Target19.Flag_disciplina = 1
        Me.C_Target19.Location = New System.Drawing.Point(442, 0)
        Me.C_Target19.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target19.N_posizione = 9
        Me.C_Target19.Name = "C_Target19"
        Me.C_Target19.Size = New System.Drawing.Size(17, 20)
        Me.C_Target19.TabIndex = 61
        Me.C_Target19.Tag = "9"
        Me.C_Target19.Valore_piattello = "2"
        '
        'C_Target18
        '
        Me.C_Target18.Flag_disciplina = 1
        Me.C_Target18.Location = New System.Drawing.Point(425, 0)
        Me.C_Target18.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target18.N_posizione = 8
        Me.C_Target18.Name = "C_Target18"
        Me.C_Target18.Size = New System.Drawing.Size(17, 20)
        Me.C_Target18.TabIndex = 60
        Me.C_Target18.Tag = "8"
        Me.C_Target18.Valore_piattello = "2"
        '
        'C_Target17
        '
        Me.C_Target17.Flag_disciplina = 1
        Me.C_Target17.Location = New System.Drawing.Point(408, 0)
        Me.C_Target17.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target17.N_posizione = 7
        Me.C_Target17.Name = "C_Target17"
        Me.C_Target17.Size = New System.Drawing.Size(17, 20)
        Me.C_Target17.TabIndex = 59
        Me.C_Target17.Tag = "7"
        Me.C_Target17.Valore_piattello = "2"
        '
        'C_Target16
        '
        Me.C_Target16.Flag_disciplina = 1
        Me.C_Target16.Location = New System.Drawing.Point(391, 0)
        Me.C_Target16.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target16.N_posizione = 6
        Me.C_Target16.Name = "C_Target16"
        Me.C_Target16.Size = New System.Drawing.Size(17, 20)
        Me.C_Target16.TabIndex = 58
        Me.C_Target16.Tag = "6"
        Me.C_Target16.Valore_piattello = "2"
        '
        'C_Target15
        '
        Me.C_Target15.Flag_disciplina = 1
        Me.C_Target15.Location = New System.Drawing.Point(364, 0)
        Me.C_Target15.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target15.N_posizione = 5
        Me.C_Target15.Name = "C_Target15"
        Me.C_Target15.Size = New System.Drawing.Size(17, 20)
        Me.C_Target15.TabIndex = 57
        Me.C_Target15.Tag = "5"
        Me.C_Target15.Valore_piattello = "2"
        '
        'C_Target14
        '
        Me.C_Target14.Flag_disciplina = 1
        Me.C_Target14.Location = New System.Drawing.Point(347, 0)
        Me.C_Target14.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target14.N_posizione = 4
        Me.C_Target14.Name = "C_Target14"
        Me.C_Target14.Size = New System.Drawing.Size(17, 20)
        Me.C_Target14.TabIndex = 56
        Me.C_Target14.Tag = "4"
        Me.C_Target14.Valore_piattello = "2"
        '
        'C_Target13
        '
        Me.C_Target13.Flag_disciplina = 1
        Me.C_Target13.Location = New System.Drawing.Point(330, 0)
        Me.C_Target13.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target13.N_posizione = 3
        Me.C_Target13.Name = "C_Target13"
        Me.C_Target13.Size = New System.Drawing.Size(17, 20)
        Me.C_Target13.TabIndex = 55
        Me.C_Target13.Tag = "3"
        Me.C_Target13.Valore_piattello = "2"
        '
        'C_Target12
        '
        Me.C_Target12.Flag_disciplina = 1
        Me.C_Target12.Location = New System.Drawing.Point(313, 0)
        Me.C_Target12.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target12.N_posizione = 2
        Me.C_Target12.Name = "C_Target12"
        Me.C_Target12.Size = New System.Drawing.Size(17, 20)
        Me.C_Target12.TabIndex = 54
        Me.C_Target12.Tag = "2"
        Me.C_Target12.Valore_piattello = "2"
        '
        'C_Target11
        '
        Me.C_Target11.Flag_disciplina = 1
        Me.C_Target11.Location = New System.Drawing.Point(296, 0)
        Me.C_Target11.Margin = New System.Windows.Forms.Padding(0)
        Me.C_Target11.N_posizione = 1
        Me.C_Target11.Name = "C_Target11"
        Me.C_Target11.Size = New System.Drawing.Size(17, 20)
        Me.C_Target11.TabIndex = 53
        Me.C_Target11.Tag = "1"
        Me.C_Target11.Valore_piattello = "2"
        '
        'Parziale
        '
        Me.Parziale.cifre_fisse = 0
        Me.Parziale.Location = New System.Drawing.Point(768, 0)
        Me.Parziale.Margin = New System.Windows.Forms.Padding(0)
        Me.Parziale.Name = "Parziale"
        Me.Parziale.ncifre_dec = 0
        Me.Parziale.ncifre_int = 2
        Me.Parziale.Size = New System.Drawing.Size(37, 20)
        Me.Parziale.TabIndex = 78
        Me.Parziale.Tag = "11"
        Me.Parziale.tipo = Multi_Pull.C_Mask.Tipo_gruppo.num_ro
        '
        'Totale
        '
        Me.Totale.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Totale.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Totale.Location = New System.Drawing.Point(809, 0)
        Me.Totale.Name = "Totale"
        Me.Totale.Size = New System.Drawing.Size(33, 20)
        Me.Totale.TabIndex = 79
        Me.Totale.Tag = "17"
        Me.Totale.Text = "3456"
        Me.Totale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Qualifica
        '
        Me.Qualifica.Location = New System.Drawing.Point(249, 0)
        Me.Qualifica.Margin = New System.Windows.Forms.Padding(0)
        Me.Qualifica.Mask = "999"
        Me.Qualifica.Name = "Qualifica"
        Me.Qualifica.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Qualifica.Size = New System.Drawing.Size(37, 20)
        Me.Qualifica.TabIndex = 80
        Me.Qualifica.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NazTextBox
        '
        Me.NazTextBox.Location = New System.Drawing.Point(207, 0)
        Me.NazTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.NazTextBox.Name = "NazTextBox"
        Me.NazTextBox.Size = New System.Drawing.Size(34, 20)
        Me.NazTextBox.TabIndex = 82
        '
        'NomeTextBox
        '
        Me.NomeTextBox.Location = New System.Drawing.Point(38, 0)
        Me.NomeTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.NomeTextBox.Name = "NomeTextBox"
        Me.NomeTextBox.Size = New System.Drawing.Size(169, 20)
        Me.NomeTextBox.TabIndex = 81
        '
        'BibTextBox
        '
        Me.BibTextBox.Location = New System.Drawing.Point(4, 0)
        Me.BibTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.BibTextBox.Name = "BibTextBox"
        Me.BibTextBox.Size = New System.Drawing.Size(34, 20)
        Me.BibTextBox.TabIndex = 83
        '
        'C_Targets25_FGS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BibTextBox)
        Me.Controls.Add(Me.NazTextBox)
        Me.Controls.Add(Me.NomeTextBox)
        Me.Controls.Add(Me.Qualifica)
        Me.Controls.Add(Me.Totale)
        Me.Controls.Add(Me.Parziale)
        Me.Controls.Add(Me.C_Target125)
        Me.Controls.Add(Me.C_Target124)
        Me.Controls.Add(Me.C_Target123)
        Me.Controls.Add(Me.C_Target122)
        Me.Controls.Add(Me.C_Target121)
        Me.Controls.Add(Me.C_Target120)
        Me.Controls.Add(Me.C_Target119)
        Me.Controls.Add(Me.C_Target118)
        Me.Controls.Add(Me.C_Target117)
        Me.Controls.Add(Me.C_Target116)
        Me.Controls.Add(Me.C_Target115)
        Me.Controls.Add(Me.C_Target114)
        Me.Controls.Add(Me.C_Target113)
        Me.Controls.Add(Me.C_Target112)
        Me.Controls.Add(Me.C_Target111)
        Me.Controls.Add(Me.C_Target110)
        Me.Controls.Add(Me.C_Target19)
        Me.Controls.Add(Me.C_Target18)
        Me.Controls.Add(Me.C_Target17)
        Me.Controls.Add(Me.C_Target16)
        Me.Controls.Add(Me.C_Target15)
        Me.Controls.Add(Me.C_Target14)
        Me.Controls.Add(Me.C_Target13)
        Me.Controls.Add(Me.C_Target12)
        Me.Controls.Add(Me.C_Target11)
        Me.Name = "C_Targets25_FGS"
        Me.Size = New System.Drawing.Size(844, 20)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents C_Target121 As C_Target1_FGS
    Friend WithEvents C_Target120 As C_Target1_FGS
    Friend WithEvents C_Target119 As C_Target1_FGS
    Friend WithEvents C_Target118 As C_Target1_FGS
    Friend WithEvents C_Target117 As C_Target1_FGS
    Friend WithEvents C_Target116 As C_Target1_FGS
    Friend WithEvents C_Target115 As C_Target1_FGS
    Friend WithEvents C_Target114 As C_Target1_FGS
    Friend WithEvents C_Target113 As C_Target1_FGS
    Friend WithEvents C_Target112 As C_Target1_FGS
    Friend WithEvents C_Target111 As C_Target1_FGS
    Friend WithEvents C_Target110 As C_Target1_FGS
    Friend WithEvents C_Target19 As C_Target1_FGS
    Friend WithEvents C_Target18 As C_Target1_FGS
    Friend WithEvents C_Target17 As C_Target1_FGS
    Friend WithEvents C_Target16 As C_Target1_FGS
    Friend WithEvents C_Target15 As C_Target1_FGS
    Friend WithEvents C_Target14 As C_Target1_FGS
    Friend WithEvents C_Target13 As C_Target1_FGS
    Friend WithEvents C_Target12 As C_Target1_FGS
    Friend WithEvents C_Target11 As C_Target1_FGS
    Friend WithEvents C_Target122 As C_Target1_FGS
    Friend WithEvents C_Target123 As C_Target1_FGS
    Friend WithEvents C_Target124 As C_Target1_FGS
    Friend WithEvents C_Target125 As C_Target1_FGS
    Friend WithEvents Parziale As C_Mask
    Friend WithEvents Totale As Label
    Friend WithEvents Qualifica As MaskedTextBox
    Friend WithEvents NazTextBox As TextBox
    Friend WithEvents NomeTextBox As TextBox
    Friend WithEvents BibTextBox As TextBox
End Class
