<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Chip_charging_unit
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.multicastGroupMaskedTextBox = New IPAddressControlLib.IPAddressControl()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.multicastPortTextBox = New System.Windows.Forms.TextBox()
        Me.multicastPortLabel = New System.Windows.Forms.Label()
        Me.multicastGroupLabel = New System.Windows.Forms.Label()
        Me.unitCodeTextBox = New System.Windows.Forms.TextBox()
        Me.unitNameTextBox = New System.Windows.Forms.TextBox()
        Me.sendMulticastCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.multicastGroupReceiverMaskedTextBox = New IPAddressControlLib.IPAddressControl()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.enableMultiCastReceiver = New System.Windows.Forms.CheckBox()
        Me.multicastPortReceiverTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.ReceiverStatusLabel = New System.Windows.Forms.Label()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button4 = New System.Windows.Forms.Button()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SendResetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendReadyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.DataGridView1)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.multicastGroupMaskedTextBox)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.multicastPortTextBox)
        Me.GroupBox1.Controls.Add(Me.multicastPortLabel)
        Me.GroupBox1.Controls.Add(Me.multicastGroupLabel)
        Me.GroupBox1.Controls.Add(Me.unitCodeTextBox)
        Me.GroupBox1.Controls.Add(Me.unitNameTextBox)
        Me.GroupBox1.Controls.Add(Me.sendMulticastCheckBox)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(333, 415)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Configura AG5W"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(177, 384)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 446
        Me.Label5.Text = "Label5"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(27, 229)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 13)
        Me.Label4.TabIndex = 445
        Me.Label4.Text = "USB selection"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.DataGridView1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(20, 248)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DataGridView1.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DataGridView1.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView1.RowTemplate.Height = 18
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.ShowCellErrors = False
        Me.DataGridView1.ShowCellToolTips = False
        Me.DataGridView1.ShowEditingIcon = False
        Me.DataGridView1.ShowRowErrors = False
        Me.DataGridView1.Size = New System.Drawing.Size(296, 89)
        Me.DataGridView1.TabIndex = 444
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(20, 349)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(136, 23)
        Me.Button3.TabIndex = 443
        Me.Button3.Text = "Refresh"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'multicastGroupMaskedTextBox
        '
        Me.multicastGroupMaskedTextBox.AllowInternalTab = False
        Me.multicastGroupMaskedTextBox.AutoHeight = True
        Me.multicastGroupMaskedTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.multicastGroupMaskedTextBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.multicastGroupMaskedTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.multicastGroupMaskedTextBox.Location = New System.Drawing.Point(141, 26)
        Me.multicastGroupMaskedTextBox.MinimumSize = New System.Drawing.Size(87, 20)
        Me.multicastGroupMaskedTextBox.Name = "multicastGroupMaskedTextBox"
        Me.multicastGroupMaskedTextBox.ReadOnly = False
        Me.multicastGroupMaskedTextBox.Size = New System.Drawing.Size(164, 20)
        Me.multicastGroupMaskedTextBox.TabIndex = 14
        Me.multicastGroupMaskedTextBox.Text = "..."
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Location = New System.Drawing.Point(180, 349)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(136, 23)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "Genera configurazione"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'multicastPortTextBox
        '
        Me.multicastPortTextBox.Location = New System.Drawing.Point(141, 55)
        Me.multicastPortTextBox.Name = "multicastPortTextBox"
        Me.multicastPortTextBox.Size = New System.Drawing.Size(56, 20)
        Me.multicastPortTextBox.TabIndex = 9
        '
        'multicastPortLabel
        '
        Me.multicastPortLabel.Location = New System.Drawing.Point(9, 54)
        Me.multicastPortLabel.Name = "multicastPortLabel"
        Me.multicastPortLabel.Size = New System.Drawing.Size(126, 17)
        Me.multicastPortLabel.TabIndex = 8
        Me.multicastPortLabel.Text = "Porta ricevitore"
        Me.multicastPortLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'multicastGroupLabel
        '
        Me.multicastGroupLabel.Location = New System.Drawing.Point(12, 25)
        Me.multicastGroupLabel.Name = "multicastGroupLabel"
        Me.multicastGroupLabel.Size = New System.Drawing.Size(123, 20)
        Me.multicastGroupLabel.TabIndex = 6
        Me.multicastGroupLabel.Text = "Rete ricevitore"
        Me.multicastGroupLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'unitCodeTextBox
        '
        Me.unitCodeTextBox.Location = New System.Drawing.Point(141, 196)
        Me.unitCodeTextBox.Name = "unitCodeTextBox"
        Me.unitCodeTextBox.Size = New System.Drawing.Size(164, 20)
        Me.unitCodeTextBox.TabIndex = 5
        Me.unitCodeTextBox.Visible = False
        '
        'unitNameTextBox
        '
        Me.unitNameTextBox.Location = New System.Drawing.Point(141, 218)
        Me.unitNameTextBox.Name = "unitNameTextBox"
        Me.unitNameTextBox.Size = New System.Drawing.Size(164, 20)
        Me.unitNameTextBox.TabIndex = 3
        Me.unitNameTextBox.Text = "AG5W"
        Me.unitNameTextBox.Visible = False
        '
        'sendMulticastCheckBox
        '
        Me.sendMulticastCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.sendMulticastCheckBox.Checked = True
        Me.sendMulticastCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.sendMulticastCheckBox.Location = New System.Drawing.Point(12, 87)
        Me.sendMulticastCheckBox.Name = "sendMulticastCheckBox"
        Me.sendMulticastCheckBox.Size = New System.Drawing.Size(144, 20)
        Me.sendMulticastCheckBox.TabIndex = 0
        Me.sendMulticastCheckBox.Text = "Invia al ricevitore"
        Me.sendMulticastCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.sendMulticastCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.multicastGroupReceiverMaskedTextBox)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.enableMultiCastReceiver)
        Me.GroupBox2.Controls.Add(Me.multicastPortReceiverTextBox)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(364, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(345, 125)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ricevitore"
        '
        'multicastGroupReceiverMaskedTextBox
        '
        Me.multicastGroupReceiverMaskedTextBox.AllowInternalTab = False
        Me.multicastGroupReceiverMaskedTextBox.AutoHeight = True
        Me.multicastGroupReceiverMaskedTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.multicastGroupReceiverMaskedTextBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.multicastGroupReceiverMaskedTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.multicastGroupReceiverMaskedTextBox.Location = New System.Drawing.Point(153, 26)
        Me.multicastGroupReceiverMaskedTextBox.MinimumSize = New System.Drawing.Size(87, 20)
        Me.multicastGroupReceiverMaskedTextBox.Name = "multicastGroupReceiverMaskedTextBox"
        Me.multicastGroupReceiverMaskedTextBox.ReadOnly = False
        Me.multicastGroupReceiverMaskedTextBox.Size = New System.Drawing.Size(164, 20)
        Me.multicastGroupReceiverMaskedTextBox.TabIndex = 18
        Me.multicastGroupReceiverMaskedTextBox.Text = "..."
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(242, 85)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 17
        Me.Button2.Text = "Salva"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'enableMultiCastReceiver
        '
        Me.enableMultiCastReceiver.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.enableMultiCastReceiver.Location = New System.Drawing.Point(18, 87)
        Me.enableMultiCastReceiver.Name = "enableMultiCastReceiver"
        Me.enableMultiCastReceiver.Size = New System.Drawing.Size(148, 20)
        Me.enableMultiCastReceiver.TabIndex = 14
        Me.enableMultiCastReceiver.Text = "Attiva Ricevitore"
        Me.enableMultiCastReceiver.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.enableMultiCastReceiver.UseVisualStyleBackColor = True
        '
        'multicastPortReceiverTextBox
        '
        Me.multicastPortReceiverTextBox.Location = New System.Drawing.Point(153, 55)
        Me.multicastPortReceiverTextBox.Name = "multicastPortReceiverTextBox"
        Me.multicastPortReceiverTextBox.Size = New System.Drawing.Size(56, 20)
        Me.multicastPortReceiverTextBox.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(18, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 20)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Porta ricevitore"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(18, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(129, 20)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Rete ricevitore"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.DataGridView2)
        Me.GroupBox3.Location = New System.Drawing.Point(364, 153)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(345, 241)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Unità Connesse"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToResizeColumns = False
        Me.DataGridView2.AllowUserToResizeRows = False
        Me.DataGridView2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Location = New System.Drawing.Point(3, 16)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.ShowEditingIcon = False
        Me.DataGridView2.Size = New System.Drawing.Size(339, 222)
        Me.DataGridView2.TabIndex = 8
        '
        'ReceiverStatusLabel
        '
        Me.ReceiverStatusLabel.AutoSize = True
        Me.ReceiverStatusLabel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ReceiverStatusLabel.Location = New System.Drawing.Point(0, 426)
        Me.ReceiverStatusLabel.Name = "ReceiverStatusLabel"
        Me.ReceiverStatusLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReceiverStatusLabel.Size = New System.Drawing.Size(0, 13)
        Me.ReceiverStatusLabel.TabIndex = 3
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button4.Location = New System.Drawing.Point(678, 402)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(25, 25)
        Me.Button4.TabIndex = 358
        Me.Button4.UseVisualStyleBackColor = True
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
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SendResetToolStripMenuItem, Me.SendReadyToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(133, 48)
        '
        'SendResetToolStripMenuItem
        '
        Me.SendResetToolStripMenuItem.Name = "SendResetToolStripMenuItem"
        Me.SendResetToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.SendResetToolStripMenuItem.Text = "Send reset"
        '
        'SendReadyToolStripMenuItem
        '
        Me.SendReadyToolStripMenuItem.Name = "SendReadyToolStripMenuItem"
        Me.SendReadyToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.SendReadyToolStripMenuItem.Text = "Send ready"
        '
        'Chip_charging_unit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(720, 439)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.ReceiverStatusLabel)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Chip_charging_unit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Unit Setting"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents sendMulticastCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents unitNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents unitCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents multicastPortLabel As System.Windows.Forms.Label
    Friend WithEvents multicastGroupLabel As System.Windows.Forms.Label
    Friend WithEvents multicastPortTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents multicastPortReceiverTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents enableMultiCastReceiver As System.Windows.Forms.CheckBox
    Friend WithEvents ReceiverStatusLabel As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents multicastGroupMaskedTextBox As IPAddressControlLib.IPAddressControl
    Friend WithEvents multicastGroupReceiverMaskedTextBox As IPAddressControlLib.IPAddressControl
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SendResetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendReadyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
