<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C_Target1_FGS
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
        Me.PiattelloHalf1 = New ShapeControl.CustomControl1()
        Me.PiattelloHalf2 = New ShapeControl.CustomControl1()
        Me.rectangle = New ShapeControl.CustomControl1()
        Me.SuspendLayout()
        '
        'PiattelloHalf1
        '
        Me.PiattelloHalf1.AnimateBorder = False
        Me.PiattelloHalf1.BackColor = System.Drawing.Color.Red
        Me.PiattelloHalf1.Blink = False
        Me.PiattelloHalf1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PiattelloHalf1.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.PiattelloHalf1.BorderWidth = 0
        Me.PiattelloHalf1.CenterColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PiattelloHalf1.Connector = ShapeControl.ConnecterType.ConnectorBottom
        Me.PiattelloHalf1.Direction = ShapeControl.LineDirection.Horizontal
        Me.PiattelloHalf1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.PiattelloHalf1.Location = New System.Drawing.Point(2, 2)
        Me.PiattelloHalf1.Margin = New System.Windows.Forms.Padding(0)
        Me.PiattelloHalf1.Name = "PiattelloHalf1"
        Me.PiattelloHalf1.Shape = ShapeControl.ShapeType.HalfDisplayLeft
        Me.PiattelloHalf1.ShapeImage = Nothing
        Me.PiattelloHalf1.ShapeImageRotation = 0
        Me.PiattelloHalf1.ShapeImageTexture = Nothing
        Me.PiattelloHalf1.ShapeStorageLoadFile = ""
        Me.PiattelloHalf1.ShapeStorageSaveFile = ""
        Me.PiattelloHalf1.Size = New System.Drawing.Size(16, 19)
        Me.PiattelloHalf1.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PiattelloHalf1.TabIndex = 0
        Me.PiattelloHalf1.Tag2 = ""
        Me.PiattelloHalf1.UseGradient = False
        Me.PiattelloHalf1.Vibrate = False
        '
        'PiattelloHalf2
        '
        Me.PiattelloHalf2.AnimateBorder = False
        Me.PiattelloHalf2.BackColor = System.Drawing.Color.Green
        Me.PiattelloHalf2.Blink = False
        Me.PiattelloHalf2.BorderColor = System.Drawing.Color.Green
        Me.PiattelloHalf2.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.PiattelloHalf2.BorderWidth = 0
        Me.PiattelloHalf2.CenterColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PiattelloHalf2.Connector = ShapeControl.ConnecterType.ConnectorBottom
        Me.PiattelloHalf2.Direction = ShapeControl.LineDirection.Horizontal
        Me.PiattelloHalf2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.PiattelloHalf2.Location = New System.Drawing.Point(2, 2)
        Me.PiattelloHalf2.Margin = New System.Windows.Forms.Padding(0)
        Me.PiattelloHalf2.Name = "PiattelloHalf2"
        Me.PiattelloHalf2.Shape = ShapeControl.ShapeType.HalfDisplayRight
        Me.PiattelloHalf2.ShapeImage = Nothing
        Me.PiattelloHalf2.ShapeImageRotation = 0
        Me.PiattelloHalf2.ShapeImageTexture = Nothing
        Me.PiattelloHalf2.ShapeStorageLoadFile = ""
        Me.PiattelloHalf2.ShapeStorageSaveFile = ""
        Me.PiattelloHalf2.Size = New System.Drawing.Size(16, 19)
        Me.PiattelloHalf2.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PiattelloHalf2.TabIndex = 1
        Me.PiattelloHalf2.Tag2 = ""
        Me.PiattelloHalf2.UseGradient = False
        Me.PiattelloHalf2.Vibrate = False
        '
        'rectangle
        '
        Me.rectangle.AnimateBorder = False
        Me.rectangle.BackColor = System.Drawing.Color.Transparent
        Me.rectangle.Blink = False
        Me.rectangle.BorderColor = System.Drawing.Color.LightSkyBlue
        Me.rectangle.BorderStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.rectangle.BorderWidth = 1
        Me.rectangle.CenterColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rectangle.Connector = ShapeControl.ConnecterType.ConnectorBottom
        Me.rectangle.Direction = ShapeControl.LineDirection.Horizontal
        Me.rectangle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.rectangle.Location = New System.Drawing.Point(0, 0)
        Me.rectangle.Margin = New System.Windows.Forms.Padding(0)
        Me.rectangle.Name = "rectangle"
        Me.rectangle.Shape = ShapeControl.ShapeType.Rectangle
        Me.rectangle.ShapeImage = Nothing
        Me.rectangle.ShapeImageRotation = 0
        Me.rectangle.ShapeImageTexture = Nothing
        Me.rectangle.ShapeStorageLoadFile = ""
        Me.rectangle.ShapeStorageSaveFile = ""
        Me.rectangle.Size = New System.Drawing.Size(19, 22)
        Me.rectangle.SurroundColor = System.Drawing.Color.WhiteSmoke
        Me.rectangle.TabIndex = 2
        Me.rectangle.Tag2 = ""
        Me.rectangle.UseGradient = False
        Me.rectangle.Vibrate = False
        '
        'C_Target1_FGS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PiattelloHalf2)
        Me.Controls.Add(Me.PiattelloHalf1)
        Me.Controls.Add(Me.rectangle)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "C_Target1_FGS"
        Me.Size = New System.Drawing.Size(21, 24)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PiattelloHalf1 As ShapeControl.CustomControl1
    Friend WithEvents PiattelloHalf2 As ShapeControl.CustomControl1
    Friend WithEvents rectangle As ShapeControl.CustomControl1
End Class
