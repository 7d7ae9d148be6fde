<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_G_Tiratori_Fitasc_Import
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.C_Combo_Import19 = New Multi_Pull.C_Combo_Import()
        Me.C_Combo_Import18 = New Multi_Pull.C_Combo_Import()
        Me.C_Combo_Import17 = New Multi_Pull.C_Combo_Import()
        Me.C_Combo_Import16 = New Multi_Pull.C_Combo_Import()
        Me.C_Combo_Import15 = New Multi_Pull.C_Combo_Import()
        Me.C_Combo_Import13 = New Multi_Pull.C_Combo_Import()
        Me.C_Combo_Import14 = New Multi_Pull.C_Combo_Import()
        Me.C_Combo_Import12 = New Multi_Pull.C_Combo_Import()
        Me.C_Combo_Import11 = New Multi_Pull.C_Combo_Import()
        Me.C_Combo_Import10 = New Multi_Pull.C_Combo_Import()
        Me.C_Combo_Import9 = New Multi_Pull.C_Combo_Import()
        Me.C_Combo_Import8 = New Multi_Pull.C_Combo_Import()
        Me.C_Combo_Import7 = New Multi_Pull.C_Combo_Import()
        Me.C_Combo_Import6 = New Multi_Pull.C_Combo_Import()
        Me.C_Combo_Import5 = New Multi_Pull.C_Combo_Import()
        Me.C_Combo_Import4 = New Multi_Pull.C_Combo_Import()
        Me.C_Combo_Import3 = New Multi_Pull.C_Combo_Import()
        Me.C_Combo_Import2 = New Multi_Pull.C_Combo_Import()
        Me.C_Combo_Import1 = New Multi_Pull.C_Combo_Import()
        Me.C_Combo_Import20 = New Multi_Pull.C_Combo_Import()
        Me.C_Combo_Import21 = New Multi_Pull.C_Combo_Import()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label100.Location = New System.Drawing.Point(17, 459)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(903, 51)
        Me.Label100.TabIndex = 1
        Me.Label100.Text = "help"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(35, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Colonne del DataBase:"
        '
        'ToolTip1
        '
        Me.ToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolTip1.ForeColor = System.Drawing.Color.Blue
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ShowAlways = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = """Multi-Pull Help System"""
        Me.ToolTip1.UseAnimation = False
        '
        'C_Combo_Import19
        '
        Me.C_Combo_Import19.CodiceColonna = 18
        Me.C_Combo_Import19.Location = New System.Drawing.Point(781, 384)
        Me.C_Combo_Import19.Name = "C_Combo_Import19"
        Me.C_Combo_Import19.Size = New System.Drawing.Size(139, 51)
        Me.C_Combo_Import19.TabIndex = 23
        '
        'C_Combo_Import18
        '
        Me.C_Combo_Import18.CodiceColonna = 17
        Me.C_Combo_Import18.Location = New System.Drawing.Point(780, 282)
        Me.C_Combo_Import18.Name = "C_Combo_Import18"
        Me.C_Combo_Import18.Size = New System.Drawing.Size(139, 51)
        Me.C_Combo_Import18.TabIndex = 22
        '
        'C_Combo_Import17
        '
        Me.C_Combo_Import17.CodiceColonna = 16
        Me.C_Combo_Import17.Location = New System.Drawing.Point(628, 282)
        Me.C_Combo_Import17.Name = "C_Combo_Import17"
        Me.C_Combo_Import17.Size = New System.Drawing.Size(139, 51)
        Me.C_Combo_Import17.TabIndex = 21
        '
        'C_Combo_Import16
        '
        Me.C_Combo_Import16.CodiceColonna = 15
        Me.C_Combo_Import16.Location = New System.Drawing.Point(476, 282)
        Me.C_Combo_Import16.Name = "C_Combo_Import16"
        Me.C_Combo_Import16.Size = New System.Drawing.Size(139, 51)
        Me.C_Combo_Import16.TabIndex = 20
        '
        'C_Combo_Import15
        '
        Me.C_Combo_Import15.CodiceColonna = 14
        Me.C_Combo_Import15.Location = New System.Drawing.Point(324, 282)
        Me.C_Combo_Import15.Name = "C_Combo_Import15"
        Me.C_Combo_Import15.Size = New System.Drawing.Size(139, 51)
        Me.C_Combo_Import15.TabIndex = 19
        '
        'C_Combo_Import13
        '
        Me.C_Combo_Import13.CodiceColonna = 12
        Me.C_Combo_Import13.Location = New System.Drawing.Point(20, 282)
        Me.C_Combo_Import13.Name = "C_Combo_Import13"
        Me.C_Combo_Import13.Size = New System.Drawing.Size(139, 51)
        Me.C_Combo_Import13.TabIndex = 17
        '
        'C_Combo_Import14
        '
        Me.C_Combo_Import14.CodiceColonna = 13
        Me.C_Combo_Import14.Location = New System.Drawing.Point(172, 282)
        Me.C_Combo_Import14.Name = "C_Combo_Import14"
        Me.C_Combo_Import14.Size = New System.Drawing.Size(139, 51)
        Me.C_Combo_Import14.TabIndex = 18
        '
        'C_Combo_Import12
        '
        Me.C_Combo_Import12.CodiceColonna = 11
        Me.C_Combo_Import12.Location = New System.Drawing.Point(780, 180)
        Me.C_Combo_Import12.Name = "C_Combo_Import12"
        Me.C_Combo_Import12.Size = New System.Drawing.Size(139, 51)
        Me.C_Combo_Import12.TabIndex = 16
        '
        'C_Combo_Import11
        '
        Me.C_Combo_Import11.CodiceColonna = 10
        Me.C_Combo_Import11.Location = New System.Drawing.Point(628, 180)
        Me.C_Combo_Import11.Name = "C_Combo_Import11"
        Me.C_Combo_Import11.Size = New System.Drawing.Size(139, 51)
        Me.C_Combo_Import11.TabIndex = 15
        '
        'C_Combo_Import10
        '
        Me.C_Combo_Import10.CodiceColonna = 9
        Me.C_Combo_Import10.Location = New System.Drawing.Point(476, 180)
        Me.C_Combo_Import10.Name = "C_Combo_Import10"
        Me.C_Combo_Import10.Size = New System.Drawing.Size(139, 51)
        Me.C_Combo_Import10.TabIndex = 14
        '
        'C_Combo_Import9
        '
        Me.C_Combo_Import9.CodiceColonna = 8
        Me.C_Combo_Import9.Location = New System.Drawing.Point(324, 180)
        Me.C_Combo_Import9.Name = "C_Combo_Import9"
        Me.C_Combo_Import9.Size = New System.Drawing.Size(139, 51)
        Me.C_Combo_Import9.TabIndex = 13
        '
        'C_Combo_Import8
        '
        Me.C_Combo_Import8.CodiceColonna = 7
        Me.C_Combo_Import8.Location = New System.Drawing.Point(172, 180)
        Me.C_Combo_Import8.Name = "C_Combo_Import8"
        Me.C_Combo_Import8.Size = New System.Drawing.Size(139, 51)
        Me.C_Combo_Import8.TabIndex = 12
        '
        'C_Combo_Import7
        '
        Me.C_Combo_Import7.CodiceColonna = 6
        Me.C_Combo_Import7.Location = New System.Drawing.Point(20, 180)
        Me.C_Combo_Import7.Name = "C_Combo_Import7"
        Me.C_Combo_Import7.Size = New System.Drawing.Size(139, 51)
        Me.C_Combo_Import7.TabIndex = 11
        '
        'C_Combo_Import6
        '
        Me.C_Combo_Import6.CodiceColonna = 5
        Me.C_Combo_Import6.Location = New System.Drawing.Point(780, 78)
        Me.C_Combo_Import6.Name = "C_Combo_Import6"
        Me.C_Combo_Import6.Size = New System.Drawing.Size(139, 51)
        Me.C_Combo_Import6.TabIndex = 10
        '
        'C_Combo_Import5
        '
        Me.C_Combo_Import5.CodiceColonna = 4
        Me.C_Combo_Import5.Location = New System.Drawing.Point(628, 78)
        Me.C_Combo_Import5.Name = "C_Combo_Import5"
        Me.C_Combo_Import5.Size = New System.Drawing.Size(139, 51)
        Me.C_Combo_Import5.TabIndex = 9
        '
        'C_Combo_Import4
        '
        Me.C_Combo_Import4.CodiceColonna = 3
        Me.C_Combo_Import4.Location = New System.Drawing.Point(476, 78)
        Me.C_Combo_Import4.Name = "C_Combo_Import4"
        Me.C_Combo_Import4.Size = New System.Drawing.Size(139, 51)
        Me.C_Combo_Import4.TabIndex = 8
        '
        'C_Combo_Import3
        '
        Me.C_Combo_Import3.CodiceColonna = 2
        Me.C_Combo_Import3.Location = New System.Drawing.Point(324, 78)
        Me.C_Combo_Import3.Name = "C_Combo_Import3"
        Me.C_Combo_Import3.Size = New System.Drawing.Size(139, 51)
        Me.C_Combo_Import3.TabIndex = 7
        '
        'C_Combo_Import2
        '
        Me.C_Combo_Import2.CodiceColonna = 1
        Me.C_Combo_Import2.Location = New System.Drawing.Point(172, 78)
        Me.C_Combo_Import2.Name = "C_Combo_Import2"
        Me.C_Combo_Import2.Size = New System.Drawing.Size(139, 51)
        Me.C_Combo_Import2.TabIndex = 6
        '
        'C_Combo_Import1
        '
        Me.C_Combo_Import1.CodiceColonna = 0
        Me.C_Combo_Import1.Location = New System.Drawing.Point(20, 78)
        Me.C_Combo_Import1.Name = "C_Combo_Import1"
        Me.C_Combo_Import1.Size = New System.Drawing.Size(139, 51)
        Me.C_Combo_Import1.TabIndex = 5
        '
        'C_Combo_Import20
        '
        Me.C_Combo_Import20.CodiceColonna = 20
        Me.C_Combo_Import20.Location = New System.Drawing.Point(628, 384)
        Me.C_Combo_Import20.Name = "C_Combo_Import20"
        Me.C_Combo_Import20.Size = New System.Drawing.Size(139, 51)
        Me.C_Combo_Import20.TabIndex = 24
        '
        'C_Combo_Import21
        '
        Me.C_Combo_Import21.CodiceColonna = 19
        Me.C_Combo_Import21.Location = New System.Drawing.Point(476, 384)
        Me.C_Combo_Import21.Name = "C_Combo_Import21"
        Me.C_Combo_Import21.Size = New System.Drawing.Size(139, 51)
        Me.C_Combo_Import21.TabIndex = 25
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button4.Location = New System.Drawing.Point(922, 3)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(25, 25)
        Me.Button4.TabIndex = 357
        Me.Button4.UseVisualStyleBackColor = True
        '
        'F_G_Tiratori_Fitasc_Import
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(950, 522)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.C_Combo_Import21)
        Me.Controls.Add(Me.C_Combo_Import20)
        Me.Controls.Add(Me.C_Combo_Import19)
        Me.Controls.Add(Me.C_Combo_Import18)
        Me.Controls.Add(Me.C_Combo_Import17)
        Me.Controls.Add(Me.C_Combo_Import16)
        Me.Controls.Add(Me.C_Combo_Import15)
        Me.Controls.Add(Me.C_Combo_Import13)
        Me.Controls.Add(Me.C_Combo_Import14)
        Me.Controls.Add(Me.C_Combo_Import12)
        Me.Controls.Add(Me.C_Combo_Import11)
        Me.Controls.Add(Me.C_Combo_Import10)
        Me.Controls.Add(Me.C_Combo_Import9)
        Me.Controls.Add(Me.C_Combo_Import8)
        Me.Controls.Add(Me.C_Combo_Import7)
        Me.Controls.Add(Me.C_Combo_Import6)
        Me.Controls.Add(Me.C_Combo_Import5)
        Me.Controls.Add(Me.C_Combo_Import4)
        Me.Controls.Add(Me.C_Combo_Import3)
        Me.Controls.Add(Me.C_Combo_Import2)
        Me.Controls.Add(Me.C_Combo_Import1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label100)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_G_Tiratori_Fitasc_Import"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import Data-Base"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents C_Combo_Import1 As Multi_Pull.C_Combo_Import
    Friend WithEvents C_Combo_Import2 As Multi_Pull.C_Combo_Import
    Friend WithEvents C_Combo_Import3 As Multi_Pull.C_Combo_Import
    Friend WithEvents C_Combo_Import4 As Multi_Pull.C_Combo_Import
    Friend WithEvents C_Combo_Import5 As Multi_Pull.C_Combo_Import
    Friend WithEvents C_Combo_Import6 As Multi_Pull.C_Combo_Import
    Friend WithEvents C_Combo_Import7 As Multi_Pull.C_Combo_Import
    Friend WithEvents C_Combo_Import8 As Multi_Pull.C_Combo_Import
    Friend WithEvents C_Combo_Import9 As Multi_Pull.C_Combo_Import
    Friend WithEvents C_Combo_Import10 As Multi_Pull.C_Combo_Import
    Friend WithEvents C_Combo_Import11 As Multi_Pull.C_Combo_Import
    Friend WithEvents C_Combo_Import12 As Multi_Pull.C_Combo_Import
    Friend WithEvents C_Combo_Import14 As Multi_Pull.C_Combo_Import
    Friend WithEvents C_Combo_Import13 As Multi_Pull.C_Combo_Import
    Friend WithEvents C_Combo_Import15 As Multi_Pull.C_Combo_Import
    Friend WithEvents C_Combo_Import16 As Multi_Pull.C_Combo_Import
    Friend WithEvents C_Combo_Import17 As Multi_Pull.C_Combo_Import
    Friend WithEvents C_Combo_Import18 As Multi_Pull.C_Combo_Import
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents C_Combo_Import19 As Multi_Pull.C_Combo_Import
    Friend WithEvents C_Combo_Import20 As Multi_Pull.C_Combo_Import
    Friend WithEvents C_Combo_Import21 As Multi_Pull.C_Combo_Import
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
