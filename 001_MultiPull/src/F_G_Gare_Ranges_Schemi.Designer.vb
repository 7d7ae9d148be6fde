<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_G_Gare_Ranges_Schemi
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
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.C_Schema1_1 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_6 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_11 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_16 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_21 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_2 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_7 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_12 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_17 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_22 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_3 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_8 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_13 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_18 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_23 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_4 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_9 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_14 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_19 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_24 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_5 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_10 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_15 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_20 = New Multi_Pull.C_Schema1()
        Me.C_Schema1_25 = New Multi_Pull.C_Schema1()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(12, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(260, 300)
        Me.DataGridView1.TabIndex = 0
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.MultiSelect = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(284, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(380, 14)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(300, 20)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.MaxLength = 50
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(284, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 18)
        Me.Label2.TabIndex = 3
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(408, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(118, 18)
        Me.Label3.TabIndex = 4
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(532, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 18)
        Me.Label4.TabIndex = 5
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(656, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(118, 18)
        Me.Label5.TabIndex = 6
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(780, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(118, 18)
        Me.Label6.TabIndex = 7
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C_Schema1_1
        '
        Me.C_Schema1_1.Location = New System.Drawing.Point(284, 66)
        Me.C_Schema1_1.Name = "C_Schema1_1"
        Me.C_Schema1_1.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_1.TabIndex = 8
        '
        'C_Schema1_6
        '
        Me.C_Schema1_6.Location = New System.Drawing.Point(408, 66)
        Me.C_Schema1_6.Name = "C_Schema1_6"
        Me.C_Schema1_6.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_6.TabIndex = 9
        '
        'C_Schema1_11
        '
        Me.C_Schema1_11.Location = New System.Drawing.Point(532, 66)
        Me.C_Schema1_11.Name = "C_Schema1_11"
        Me.C_Schema1_11.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_11.TabIndex = 10
        '
        'C_Schema1_16
        '
        Me.C_Schema1_16.Location = New System.Drawing.Point(656, 66)
        Me.C_Schema1_16.Name = "C_Schema1_16"
        Me.C_Schema1_16.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_16.TabIndex = 11
        '
        'C_Schema1_21
        '
        Me.C_Schema1_21.Location = New System.Drawing.Point(780, 66)
        Me.C_Schema1_21.Name = "C_Schema1_21"
        Me.C_Schema1_21.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_21.TabIndex = 12
        '
        'C_Schema1_2
        '
        Me.C_Schema1_2.Location = New System.Drawing.Point(284, 92)
        Me.C_Schema1_2.Name = "C_Schema1_2"
        Me.C_Schema1_2.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_2.TabIndex = 13
        '
        'C_Schema1_7
        '
        Me.C_Schema1_7.Location = New System.Drawing.Point(408, 92)
        Me.C_Schema1_7.Name = "C_Schema1_7"
        Me.C_Schema1_7.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_7.TabIndex = 14
        '
        'C_Schema1_12
        '
        Me.C_Schema1_12.Location = New System.Drawing.Point(532, 92)
        Me.C_Schema1_12.Name = "C_Schema1_12"
        Me.C_Schema1_12.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_12.TabIndex = 15
        '
        'C_Schema1_17
        '
        Me.C_Schema1_17.Location = New System.Drawing.Point(656, 92)
        Me.C_Schema1_17.Name = "C_Schema1_17"
        Me.C_Schema1_17.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_17.TabIndex = 16
        '
        'C_Schema1_22
        '
        Me.C_Schema1_22.Location = New System.Drawing.Point(780, 92)
        Me.C_Schema1_22.Name = "C_Schema1_22"
        Me.C_Schema1_22.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_22.TabIndex = 17
        '
        'C_Schema1_3
        '
        Me.C_Schema1_3.Location = New System.Drawing.Point(284, 118)
        Me.C_Schema1_3.Name = "C_Schema1_3"
        Me.C_Schema1_3.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_3.TabIndex = 18
        '
        'C_Schema1_8
        '
        Me.C_Schema1_8.Location = New System.Drawing.Point(408, 118)
        Me.C_Schema1_8.Name = "C_Schema1_8"
        Me.C_Schema1_8.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_8.TabIndex = 19
        '
        'C_Schema1_13
        '
        Me.C_Schema1_13.Location = New System.Drawing.Point(532, 118)
        Me.C_Schema1_13.Name = "C_Schema1_13"
        Me.C_Schema1_13.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_13.TabIndex = 20
        '
        'C_Schema1_18
        '
        Me.C_Schema1_18.Location = New System.Drawing.Point(656, 118)
        Me.C_Schema1_18.Name = "C_Schema1_18"
        Me.C_Schema1_18.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_18.TabIndex = 21
        '
        'C_Schema1_23
        '
        Me.C_Schema1_23.Location = New System.Drawing.Point(780, 118)
        Me.C_Schema1_23.Name = "C_Schema1_23"
        Me.C_Schema1_23.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_23.TabIndex = 22
        '
        'C_Schema1_4
        '
        Me.C_Schema1_4.Location = New System.Drawing.Point(284, 144)
        Me.C_Schema1_4.Name = "C_Schema1_4"
        Me.C_Schema1_4.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_4.TabIndex = 23
        '
        'C_Schema1_9
        '
        Me.C_Schema1_9.Location = New System.Drawing.Point(408, 144)
        Me.C_Schema1_9.Name = "C_Schema1_9"
        Me.C_Schema1_9.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_9.TabIndex = 24
        '
        'C_Schema1_14
        '
        Me.C_Schema1_14.Location = New System.Drawing.Point(532, 144)
        Me.C_Schema1_14.Name = "C_Schema1_14"
        Me.C_Schema1_14.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_14.TabIndex = 25
        '
        'C_Schema1_19
        '
        Me.C_Schema1_19.Location = New System.Drawing.Point(656, 144)
        Me.C_Schema1_19.Name = "C_Schema1_19"
        Me.C_Schema1_19.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_19.TabIndex = 26
        '
        'C_Schema1_24
        '
        Me.C_Schema1_24.Location = New System.Drawing.Point(780, 144)
        Me.C_Schema1_24.Name = "C_Schema1_24"
        Me.C_Schema1_24.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_24.TabIndex = 27
        '
        'C_Schema1_5
        '
        Me.C_Schema1_5.Location = New System.Drawing.Point(284, 170)
        Me.C_Schema1_5.Name = "C_Schema1_5"
        Me.C_Schema1_5.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_5.TabIndex = 28
        '
        'C_Schema1_10
        '
        Me.C_Schema1_10.Location = New System.Drawing.Point(408, 170)
        Me.C_Schema1_10.Name = "C_Schema1_10"
        Me.C_Schema1_10.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_10.TabIndex = 29
        '
        'C_Schema1_15
        '
        Me.C_Schema1_15.Location = New System.Drawing.Point(532, 170)
        Me.C_Schema1_15.Name = "C_Schema1_15"
        Me.C_Schema1_15.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_15.TabIndex = 30
        '
        'C_Schema1_20
        '
        Me.C_Schema1_20.Location = New System.Drawing.Point(656, 170)
        Me.C_Schema1_20.Name = "C_Schema1_20"
        Me.C_Schema1_20.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_20.TabIndex = 31
        '
        'C_Schema1_25
        '
        Me.C_Schema1_25.Location = New System.Drawing.Point(780, 170)
        Me.C_Schema1_25.Name = "C_Schema1_25"
        Me.C_Schema1_25.Size = New System.Drawing.Size(118, 20)
        Me.C_Schema1_25.TabIndex = 32
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(284, 284)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 28)
        Me.Button1.TabIndex = 33
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(400, 284)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(110, 28)
        Me.Button2.TabIndex = 34
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(790, 284)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(110, 28)
        Me.Button3.TabIndex = 35
        Me.Button3.UseVisualStyleBackColor = True
        '
        'F_G_Gare_Ranges_Schemi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(912, 324)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.C_Schema1_25)
        Me.Controls.Add(Me.C_Schema1_20)
        Me.Controls.Add(Me.C_Schema1_15)
        Me.Controls.Add(Me.C_Schema1_10)
        Me.Controls.Add(Me.C_Schema1_5)
        Me.Controls.Add(Me.C_Schema1_24)
        Me.Controls.Add(Me.C_Schema1_19)
        Me.Controls.Add(Me.C_Schema1_14)
        Me.Controls.Add(Me.C_Schema1_9)
        Me.Controls.Add(Me.C_Schema1_4)
        Me.Controls.Add(Me.C_Schema1_23)
        Me.Controls.Add(Me.C_Schema1_18)
        Me.Controls.Add(Me.C_Schema1_13)
        Me.Controls.Add(Me.C_Schema1_8)
        Me.Controls.Add(Me.C_Schema1_3)
        Me.Controls.Add(Me.C_Schema1_22)
        Me.Controls.Add(Me.C_Schema1_17)
        Me.Controls.Add(Me.C_Schema1_12)
        Me.Controls.Add(Me.C_Schema1_7)
        Me.Controls.Add(Me.C_Schema1_2)
        Me.Controls.Add(Me.C_Schema1_21)
        Me.Controls.Add(Me.C_Schema1_16)
        Me.Controls.Add(Me.C_Schema1_11)
        Me.Controls.Add(Me.C_Schema1_6)
        Me.Controls.Add(Me.C_Schema1_1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "F_G_Gare_Ranges_Schemi"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents C_Schema1_1 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_6 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_11 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_16 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_21 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_2 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_7 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_12 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_17 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_22 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_3 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_8 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_13 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_18 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_23 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_4 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_9 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_14 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_19 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_24 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_5 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_10 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_15 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_20 As Multi_Pull.C_Schema1
    Friend WithEvents C_Schema1_25 As Multi_Pull.C_Schema1
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
