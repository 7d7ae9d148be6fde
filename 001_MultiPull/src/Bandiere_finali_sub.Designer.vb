<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Bandiere_finali_sub
    Inherits GrapeCity.ActiveReports.SectionReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Bandiere_finali_sub))
Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
Me.Picture1 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
Me.Picture2 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
Me.Picture3 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
Me.txtnazione11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
Me.txtnazione21 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
Me.txtnazione31 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
Me.txtgruppo1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
Me.Shape3 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.txtnazione11, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.txtnazione21, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.txtnazione31, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.txtgruppo1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
' 
' PageHeader1
' 
Me.PageHeader1.Height = 0!
Me.PageHeader1.Name = "PageHeader1"
' 
' Detail1
' 
Me.Detail1.ColumnSpacing = 0!
Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label5, Me.Label6, Me.Label7, Me.Picture1, Me.Picture2, Me.Picture3, Me.txtnazione11, Me.txtnazione21, Me.txtnazione31, Me.Line2, Me.txtgruppo1, Me.Shape1, Me.Shape2, Me.Shape3})
Me.Detail1.Height = 1.771654!
Me.Detail1.Name = "Detail1"
' 
' Label5
' 
Me.Label5.Height = 0.2!
Me.Label5.HyperLink = Nothing
Me.Label5.Left = 2.411417!
Me.Label5.MultiLine = False
Me.Label5.Name = "Label5"
Me.Label5.Style = "font-size: 12pt; font-weight: bold; text-align: center; vertical-align: middle"
Me.Label5.Text = "1"
Me.Label5.Top = 0.2704725!
Me.Label5.Width = 2.047244!
' 
' Label6
' 
Me.Label6.Height = 0.2!
Me.Label6.HyperLink = Nothing
Me.Label6.Left = 0.1228347!
Me.Label6.MultiLine = False
Me.Label6.Name = "Label6"
Me.Label6.Style = "font-size: 12pt; font-weight: bold; text-align: center; vertical-align: middle"
Me.Label6.Text = "3"
Me.Label6.Top = 0.2704725!
Me.Label6.Width = 2.047244!
' 
' Label7
' 
Me.Label7.Height = 0.2!
Me.Label7.HyperLink = Nothing
Me.Label7.Left = 4.699606!
Me.Label7.MultiLine = False
Me.Label7.Name = "Label7"
Me.Label7.Style = "font-size: 12pt; font-weight: bold; text-align: center; vertical-align: middle"
Me.Label7.Text = "2"
Me.Label7.Top = 0.2704725!
Me.Label7.Width = 2.047244!
' 
' Picture1
' 
Me.Picture1.DataField = "bandiera1"
Me.Picture1.Height = 0.8661417!
Me.Picture1.ImageData = Nothing
Me.Picture1.Left = 2.805118!
Me.Picture1.Name = "Picture1"
Me.Picture1.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
Me.Picture1.Top = 0.5413386!
Me.Picture1.Width = 1.299213!
' 
' Picture2
' 
Me.Picture2.DataField = "bandiera2"
Me.Picture2.Height = 0.6692914!
Me.Picture2.HyperLink = Nothing
Me.Picture2.ImageData = Nothing
Me.Picture2.Left = 5.216536!
Me.Picture2.Name = "Picture2"
Me.Picture2.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
Me.Picture2.Top = 0.6889764!
Me.Picture2.Width = 1.003937!
' 
' Picture3
' 
Me.Picture3.DataField = "bandiera3"
Me.Picture3.Height = 0.6692914!
Me.Picture3.HyperLink = Nothing
Me.Picture3.ImageData = Nothing
Me.Picture3.Left = 0.6641732!
Me.Picture3.Name = "Picture3"
Me.Picture3.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
Me.Picture3.Top = 0.6889764!
Me.Picture3.Width = 1.003937!
' 
' txtnazione11
' 
Me.txtnazione11.DataField = "nazione1"
Me.txtnazione11.Height = 0.2!
Me.txtnazione11.Left = 2.312992!
Me.txtnazione11.Name = "txtnazione11"
Me.txtnazione11.Style = "font-size: 12pt; font-weight: bold; text-align: center"
Me.txtnazione11.Text = "txtnazione11"
Me.txtnazione11.Top = 1.500787!
Me.txtnazione11.Width = 2.238977!
' 
' txtnazione21
' 
Me.txtnazione21.DataField = "nazione2"
Me.txtnazione21.Height = 0.2!
Me.txtnazione21.Left = 4.675197!
Me.txtnazione21.Name = "txtnazione21"
Me.txtnazione21.Style = "font-size: 12pt; font-weight: bold; text-align: center"
Me.txtnazione21.Text = "txtnazione21"
Me.txtnazione21.Top = 1.500787!
Me.txtnazione21.Width = 2.091339!
' 
' txtnazione31
' 
Me.txtnazione31.DataField = "nazione3"
Me.txtnazione31.Height = 0.2!
Me.txtnazione31.Left = 0.07362206!
Me.txtnazione31.Name = "txtnazione31"
Me.txtnazione31.Style = "font-size: 12pt; font-weight: bold; text-align: center"
Me.txtnazione31.Text = "txtnazione31"
Me.txtnazione31.Top = 1.500787!
Me.txtnazione31.Width = 2.165355!
' 
' Line2
' 
Me.Line2.Height = 0!
Me.Line2.Left = 0.0492126!
Me.Line2.LineWeight = 1!
Me.Line2.Name = "Line2"
Me.Line2.Top = 1.74685!
Me.Line2.Width = 7.062204!
Me.Line2.X1 = 0.0492126!
Me.Line2.X2 = 7.111417!
Me.Line2.Y1 = 1.74685!
Me.Line2.Y2 = 1.74685!
' 
' txtgruppo1
' 
Me.txtgruppo1.DataField = "gruppo"
Me.txtgruppo1.Height = 0.2!
Me.txtgruppo1.Left = 0.0984252!
Me.txtgruppo1.Name = "txtgruppo1"
Me.txtgruppo1.Style = "color: Blue; font-size: 12pt; font-weight: bold; text-align: center"
Me.txtgruppo1.Text = "txtgruppo1"
Me.txtgruppo1.Top = 0.02440945!
Me.txtgruppo1.Width = 6.938977!
' 
' PageFooter1
' 
Me.PageFooter1.Height = 0!
Me.PageFooter1.Name = "PageFooter1"
' 
' Shape1
' 
Me.Shape1.Height = 0.6692914!
Me.Shape1.Left = 5.216536!
Me.Shape1.LineColor = System.Drawing.Color.Gray
Me.Shape1.Name = "Shape1"
Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(10!)
Me.Shape1.Top = 0.6889764!
Me.Shape1.Width = 1.003937!
' 
' Shape2
' 
Me.Shape2.Height = 0.6692914!
Me.Shape2.Left = 0.6641732!
Me.Shape2.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
Me.Shape2.Name = "Shape2"
Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!)
Me.Shape2.Top = 0.6889764!
Me.Shape2.Width = 1.003937!
' 
' Shape3
' 
Me.Shape3.Height = 0.8661417!
Me.Shape3.Left = 2.805118!
Me.Shape3.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
Me.Shape3.Name = "Shape3"
Me.Shape3.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!)
Me.Shape3.Top = 0.5413386!
Me.Shape3.Width = 1.299213!
' 
' Bandiere_finali_sub
' 
Me.MasterReport = False
Me.PageSettings.DefaultPaperSize = False
Me.PageSettings.Margins.Bottom = 0!
Me.PageSettings.Margins.Left = 0!
Me.PageSettings.Margins.Right = 0!
Me.PageSettings.Margins.Top = 0!
Me.PageSettings.PaperHeight = 1.77F
Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Custom
Me.PageSettings.PaperName = "Custom paper"
Me.PageSettings.PaperWidth = 6.889764F
Me.PrintWidth = 7.189764!
Me.Sections.Add(Me.PageHeader1)
Me.Sections.Add(Me.Detail1)
Me.Sections.Add(Me.PageFooter1)
Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
            "l; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
            "lic", "Heading2", "Normal"))
Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.txtnazione11, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.txtnazione21, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.txtnazione31, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.txtgruppo1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Picture1 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture2 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture3 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Friend WithEvents txtnazione11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtnazione21 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtnazione31 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents txtgruppo1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape3 As GrapeCity.ActiveReports.SectionReportModel.Shape
End Class
