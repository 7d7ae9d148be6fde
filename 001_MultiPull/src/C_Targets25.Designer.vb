<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C_Targets25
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
        Me.C_Target125 = New Multi_Pull.C_Target1()
        Me.C_Target124 = New Multi_Pull.C_Target1()
        Me.C_Target123 = New Multi_Pull.C_Target1()
        Me.C_Target122 = New Multi_Pull.C_Target1()
        Me.C_Target121 = New Multi_Pull.C_Target1()
        Me.C_Target120 = New Multi_Pull.C_Target1()
        Me.C_Target119 = New Multi_Pull.C_Target1()
        Me.C_Target118 = New Multi_Pull.C_Target1()
        Me.C_Target117 = New Multi_Pull.C_Target1()
        Me.C_Target116 = New Multi_Pull.C_Target1()
        Me.C_Target115 = New Multi_Pull.C_Target1()
        Me.C_Target114 = New Multi_Pull.C_Target1()
        Me.C_Target113 = New Multi_Pull.C_Target1()
        Me.C_Target112 = New Multi_Pull.C_Target1()
        Me.C_Target111 = New Multi_Pull.C_Target1()
        Me.C_Target110 = New Multi_Pull.C_Target1()
        Me.C_Target19 = New Multi_Pull.C_Target1()
        Me.C_Target18 = New Multi_Pull.C_Target1()
        Me.C_Target17 = New Multi_Pull.C_Target1()
        Me.C_Target16 = New Multi_Pull.C_Target1()
        Me.C_Target15 = New Multi_Pull.C_Target1()
        Me.C_Target14 = New Multi_Pull.C_Target1()
        Me.C_Target13 = New Multi_Pull.C_Target1()
        Me.C_Target12 = New Multi_Pull.C_Target1()
        Me.C_Target11 = New Multi_Pull.C_Target1()
        Me.SuspendLayout()
        '
        'C_Target125
        '
        Me.C_Target125.Location = New System.Drawing.Point(448, 0)
        Me.C_Target125.n_posizione = 25
        Me.C_Target125.Name = "C_Target125"
        Me.C_Target125.riga = 0
        Me.C_Target125.Size = New System.Drawing.Size(17, 20)
        Me.C_Target125.TabIndex = 77
        Me.C_Target125.Tag = "25"
        Me.C_Target125.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target125.valore_macchina = Nothing
        Me.C_Target125.valore_piattello = Nothing
        '
        'C_Target124
        '
        Me.C_Target124.Location = New System.Drawing.Point(431, 0)
        Me.C_Target124.n_posizione = 24
        Me.C_Target124.Name = "C_Target124"
        Me.C_Target124.riga = 0
        Me.C_Target124.Size = New System.Drawing.Size(17, 20)
        Me.C_Target124.TabIndex = 76
        Me.C_Target124.Tag = "24"
        Me.C_Target124.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target124.valore_macchina = Nothing
        Me.C_Target124.valore_piattello = Nothing
        '
        'C_Target123
        '
        Me.C_Target123.Location = New System.Drawing.Point(414, 0)
        Me.C_Target123.n_posizione = 23
        Me.C_Target123.Name = "C_Target123"
        Me.C_Target123.riga = 0
        Me.C_Target123.Size = New System.Drawing.Size(17, 20)
        Me.C_Target123.TabIndex = 75
        Me.C_Target123.Tag = "23"
        Me.C_Target123.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target123.valore_macchina = Nothing
        Me.C_Target123.valore_piattello = Nothing
        '
        'C_Target122
        '
        Me.C_Target122.Location = New System.Drawing.Point(397, 0)
        Me.C_Target122.n_posizione = 22
        Me.C_Target122.Name = "C_Target122"
        Me.C_Target122.riga = 0
        Me.C_Target122.Size = New System.Drawing.Size(17, 20)
        Me.C_Target122.TabIndex = 74
        Me.C_Target122.Tag = "22"
        Me.C_Target122.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target122.valore_macchina = Nothing
        Me.C_Target122.valore_piattello = Nothing
        '
        'C_Target121
        '
        Me.C_Target121.Location = New System.Drawing.Point(380, 0)
        Me.C_Target121.n_posizione = 21
        Me.C_Target121.Name = "C_Target121"
        Me.C_Target121.riga = 0
        Me.C_Target121.Size = New System.Drawing.Size(17, 20)
        Me.C_Target121.TabIndex = 73
        Me.C_Target121.Tag = "21"
        Me.C_Target121.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target121.valore_macchina = Nothing
        Me.C_Target121.valore_piattello = Nothing
        '
        'C_Target120
        '
        Me.C_Target120.Location = New System.Drawing.Point(353, 0)
        Me.C_Target120.n_posizione = 20
        Me.C_Target120.Name = "C_Target120"
        Me.C_Target120.riga = 0
        Me.C_Target120.Size = New System.Drawing.Size(17, 20)
        Me.C_Target120.TabIndex = 72
        Me.C_Target120.Tag = "20"
        Me.C_Target120.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target120.valore_macchina = Nothing
        Me.C_Target120.valore_piattello = Nothing
        '
        'C_Target119
        '
        Me.C_Target119.Location = New System.Drawing.Point(336, 0)
        Me.C_Target119.n_posizione = 19
        Me.C_Target119.Name = "C_Target119"
        Me.C_Target119.riga = 0
        Me.C_Target119.Size = New System.Drawing.Size(17, 20)
        Me.C_Target119.TabIndex = 71
        Me.C_Target119.Tag = "19"
        Me.C_Target119.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target119.valore_macchina = Nothing
        Me.C_Target119.valore_piattello = Nothing
        '
        'C_Target118
        '
        Me.C_Target118.Location = New System.Drawing.Point(319, 0)
        Me.C_Target118.n_posizione = 18
        Me.C_Target118.Name = "C_Target118"
        Me.C_Target118.riga = 0
        Me.C_Target118.Size = New System.Drawing.Size(17, 20)
        Me.C_Target118.TabIndex = 70
        Me.C_Target118.Tag = "18"
        Me.C_Target118.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target118.valore_macchina = Nothing
        Me.C_Target118.valore_piattello = Nothing
        '
        'C_Target117
        '
        Me.C_Target117.Location = New System.Drawing.Point(302, 0)
        Me.C_Target117.n_posizione = 17
        Me.C_Target117.Name = "C_Target117"
        Me.C_Target117.riga = 0
        Me.C_Target117.Size = New System.Drawing.Size(17, 20)
        Me.C_Target117.TabIndex = 69
        Me.C_Target117.Tag = "17"
        Me.C_Target117.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target117.valore_macchina = Nothing
        Me.C_Target117.valore_piattello = Nothing
        '
        'C_Target116
        '
        Me.C_Target116.Location = New System.Drawing.Point(285, 0)
        Me.C_Target116.n_posizione = 16
        Me.C_Target116.Name = "C_Target116"
        Me.C_Target116.riga = 0
        Me.C_Target116.Size = New System.Drawing.Size(17, 20)
        Me.C_Target116.TabIndex = 68
        Me.C_Target116.Tag = "16"
        Me.C_Target116.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target116.valore_macchina = Nothing
        Me.C_Target116.valore_piattello = Nothing
        '
        'C_Target115
        '
        Me.C_Target115.Location = New System.Drawing.Point(258, 0)
        Me.C_Target115.n_posizione = 15
        Me.C_Target115.Name = "C_Target115"
        Me.C_Target115.riga = 0
        Me.C_Target115.Size = New System.Drawing.Size(17, 20)
        Me.C_Target115.TabIndex = 67
        Me.C_Target115.Tag = "15"
        Me.C_Target115.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target115.valore_macchina = Nothing
        Me.C_Target115.valore_piattello = Nothing
        '
        'C_Target114
        '
        Me.C_Target114.Location = New System.Drawing.Point(241, 0)
        Me.C_Target114.n_posizione = 14
        Me.C_Target114.Name = "C_Target114"
        Me.C_Target114.riga = 0
        Me.C_Target114.Size = New System.Drawing.Size(17, 20)
        Me.C_Target114.TabIndex = 66
        Me.C_Target114.Tag = "14"
        Me.C_Target114.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target114.valore_macchina = Nothing
        Me.C_Target114.valore_piattello = Nothing
        '
        'C_Target113
        '
        Me.C_Target113.Location = New System.Drawing.Point(224, 0)
        Me.C_Target113.n_posizione = 13
        Me.C_Target113.Name = "C_Target113"
        Me.C_Target113.riga = 0
        Me.C_Target113.Size = New System.Drawing.Size(17, 20)
        Me.C_Target113.TabIndex = 65
        Me.C_Target113.Tag = "13"
        Me.C_Target113.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target113.valore_macchina = Nothing
        Me.C_Target113.valore_piattello = Nothing
        '
        'C_Target112
        '
        Me.C_Target112.Location = New System.Drawing.Point(207, 0)
        Me.C_Target112.n_posizione = 12
        Me.C_Target112.Name = "C_Target112"
        Me.C_Target112.riga = 0
        Me.C_Target112.Size = New System.Drawing.Size(17, 20)
        Me.C_Target112.TabIndex = 64
        Me.C_Target112.Tag = "12"
        Me.C_Target112.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target112.valore_macchina = Nothing
        Me.C_Target112.valore_piattello = Nothing
        '
        'C_Target111
        '
        Me.C_Target111.Location = New System.Drawing.Point(190, 0)
        Me.C_Target111.n_posizione = 11
        Me.C_Target111.Name = "C_Target111"
        Me.C_Target111.riga = 0
        Me.C_Target111.Size = New System.Drawing.Size(17, 20)
        Me.C_Target111.TabIndex = 63
        Me.C_Target111.Tag = "11"
        Me.C_Target111.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target111.valore_macchina = Nothing
        Me.C_Target111.valore_piattello = Nothing
        '
        'C_Target110
        '
        Me.C_Target110.Location = New System.Drawing.Point(163, 0)
        Me.C_Target110.n_posizione = 10
        Me.C_Target110.Name = "C_Target110"
        Me.C_Target110.riga = 0
        Me.C_Target110.Size = New System.Drawing.Size(17, 20)
        Me.C_Target110.TabIndex = 62
        Me.C_Target110.Tag = "10"
        Me.C_Target110.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target110.valore_macchina = Nothing
        Me.C_Target110.valore_piattello = Nothing
        '
        'C_Target19
        '
        Me.C_Target19.Location = New System.Drawing.Point(146, 0)
        Me.C_Target19.n_posizione = 9
        Me.C_Target19.Name = "C_Target19"
        Me.C_Target19.riga = 0
        Me.C_Target19.Size = New System.Drawing.Size(17, 20)
        Me.C_Target19.TabIndex = 61
        Me.C_Target19.Tag = "9"
        Me.C_Target19.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target19.valore_macchina = Nothing
        Me.C_Target19.valore_piattello = Nothing
        '
        'C_Target18
        '
        Me.C_Target18.Location = New System.Drawing.Point(129, 0)
        Me.C_Target18.n_posizione = 8
        Me.C_Target18.Name = "C_Target18"
        Me.C_Target18.riga = 0
        Me.C_Target18.Size = New System.Drawing.Size(17, 20)
        Me.C_Target18.TabIndex = 60
        Me.C_Target18.Tag = "8"
        Me.C_Target18.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target18.valore_macchina = Nothing
        Me.C_Target18.valore_piattello = Nothing
        '
        'C_Target17
        '
        Me.C_Target17.Location = New System.Drawing.Point(112, 0)
        Me.C_Target17.n_posizione = 7
        Me.C_Target17.Name = "C_Target17"
        Me.C_Target17.riga = 0
        Me.C_Target17.Size = New System.Drawing.Size(17, 20)
        Me.C_Target17.TabIndex = 59
        Me.C_Target17.Tag = "7"
        Me.C_Target17.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target17.valore_macchina = Nothing
        Me.C_Target17.valore_piattello = Nothing
        '
        'C_Target16
        '
        Me.C_Target16.Location = New System.Drawing.Point(95, 0)
        Me.C_Target16.n_posizione = 6
        Me.C_Target16.Name = "C_Target16"
        Me.C_Target16.riga = 0
        Me.C_Target16.Size = New System.Drawing.Size(17, 20)
        Me.C_Target16.TabIndex = 58
        Me.C_Target16.Tag = "6"
        Me.C_Target16.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target16.valore_macchina = Nothing
        Me.C_Target16.valore_piattello = Nothing
        '
        'C_Target15
        '
        Me.C_Target15.Location = New System.Drawing.Point(68, 0)
        Me.C_Target15.n_posizione = 5
        Me.C_Target15.Name = "C_Target15"
        Me.C_Target15.riga = 0
        Me.C_Target15.Size = New System.Drawing.Size(17, 20)
        Me.C_Target15.TabIndex = 57
        Me.C_Target15.Tag = "5"
        Me.C_Target15.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target15.valore_macchina = Nothing
        Me.C_Target15.valore_piattello = Nothing
        '
        'C_Target14
        '
        Me.C_Target14.Location = New System.Drawing.Point(51, 0)
        Me.C_Target14.n_posizione = 4
        Me.C_Target14.Name = "C_Target14"
        Me.C_Target14.riga = 0
        Me.C_Target14.Size = New System.Drawing.Size(17, 20)
        Me.C_Target14.TabIndex = 56
        Me.C_Target14.Tag = "4"
        Me.C_Target14.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target14.valore_macchina = Nothing
        Me.C_Target14.valore_piattello = Nothing
        '
        'C_Target13
        '
        Me.C_Target13.Location = New System.Drawing.Point(34, 0)
        Me.C_Target13.n_posizione = 3
        Me.C_Target13.Name = "C_Target13"
        Me.C_Target13.riga = 0
        Me.C_Target13.Size = New System.Drawing.Size(17, 20)
        Me.C_Target13.TabIndex = 55
        Me.C_Target13.Tag = "3"
        Me.C_Target13.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target13.valore_macchina = Nothing
        Me.C_Target13.valore_piattello = Nothing
        '
        'C_Target12
        '
        Me.C_Target12.Location = New System.Drawing.Point(17, 0)
        Me.C_Target12.n_posizione = 2
        Me.C_Target12.Name = "C_Target12"
        Me.C_Target12.riga = 0
        Me.C_Target12.Size = New System.Drawing.Size(17, 20)
        Me.C_Target12.TabIndex = 54
        Me.C_Target12.Tag = "2"
        Me.C_Target12.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target12.valore_macchina = Nothing
        Me.C_Target12.valore_piattello = Nothing
        '
        'C_Target11
        '
        Me.C_Target11.Location = New System.Drawing.Point(0, 0)
        Me.C_Target11.n_posizione = 1
        Me.C_Target11.Name = "C_Target11"
        Me.C_Target11.riga = 0
        Me.C_Target11.Size = New System.Drawing.Size(17, 20)
        Me.C_Target11.TabIndex = 53
        Me.C_Target11.Tag = "1"
        Me.C_Target11.tipo_disciplina_trap_DT1 = Nothing
        Me.C_Target11.valore_macchina = Nothing
        Me.C_Target11.valore_piattello = Nothing
        '
        'C_Targets25
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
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
        Me.Name = "C_Targets25"
        Me.Size = New System.Drawing.Size(465, 20)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents C_Target121 As C_Target1
    Friend WithEvents C_Target120 As C_Target1
    Friend WithEvents C_Target119 As C_Target1
    Friend WithEvents C_Target118 As C_Target1
    Friend WithEvents C_Target117 As C_Target1
    Friend WithEvents C_Target116 As C_Target1
    Friend WithEvents C_Target115 As C_Target1
    Friend WithEvents C_Target114 As C_Target1
    Friend WithEvents C_Target113 As C_Target1
    Friend WithEvents C_Target112 As C_Target1
    Friend WithEvents C_Target111 As C_Target1
    Friend WithEvents C_Target110 As C_Target1
    Friend WithEvents C_Target19 As C_Target1
    Friend WithEvents C_Target18 As C_Target1
    Friend WithEvents C_Target17 As C_Target1
    Friend WithEvents C_Target16 As C_Target1
    Friend WithEvents C_Target15 As C_Target1
    Friend WithEvents C_Target14 As C_Target1
    Friend WithEvents C_Target13 As C_Target1
    Friend WithEvents C_Target12 As C_Target1
    Friend WithEvents C_Target11 As C_Target1
    Friend WithEvents C_Target122 As C_Target1
    Friend WithEvents C_Target123 As C_Target1
    Friend WithEvents C_Target124 As C_Target1
    Friend WithEvents C_Target125 As C_Target1
End Class
