<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frontespizio_Reports
  Inherits GrapeCity.ActiveReports.SectionReport

  'Form overrides dispose to clean up the component list.
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Frontespizio_Reports))
    Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
    Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
    Me.Picture14 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
    Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Picture15 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
    Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
    Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Picture8 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
    Me.txtnaz1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
    Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Picture1 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
    Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
    Me.Picture2 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
    Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
    Me.Picture4 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
    Me.Picture5 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
    Me.Picture6 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
    Me.Picture7 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
    Me.Picture9 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
    Me.Picture10 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
    Me.Picture11 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
    Me.Picture12 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
    Me.Picture3 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
    Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.ReportHeader1 = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader()
    Me.ReportFooter1 = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
    Me.SponsorUnico = New GrapeCity.ActiveReports.SectionReportModel.Picture()
    CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picture14, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picture15, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picture8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtnaz1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picture4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picture5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picture6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picture7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picture9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picture10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picture11, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picture12, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'PageHeader1
    '
    Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label5, Me.Shape2, Me.Picture14, Me.Label6, Me.Picture15})
    Me.PageHeader1.Height = 1.181102!
    Me.PageHeader1.Name = "PageHeader1"
    '
    'Label5
    '
    Me.Label5.Height = 0.3149606!
    Me.Label5.HyperLink = Nothing
    Me.Label5.Left = 0.3937007!
    Me.Label5.Name = "Label5"
    Me.Label5.Style = "font-size: 14.25pt; font-weight: bold; text-align: center; vertical-align: middle"
    Me.Label5.Text = "Nome della gara"
    Me.Label5.Top = 0.7381889!
    Me.Label5.Width = 5.905513!
    '
    'Shape2
    '
    Me.Shape2.Height = 0.3149606!
    Me.Shape2.Left = 0!
    Me.Shape2.Name = "Shape2"
    Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
    Me.Shape2.Top = 0.7381889!
    Me.Shape2.Width = 6.771654!
    '
    'Picture14
    '
    Me.Picture14.Height = 0.6397638!
    Me.Picture14.HyperLink = Nothing
    Me.Picture14.ImageData = Nothing
    Me.Picture14.Left = 0!
    Me.Picture14.Name = "Picture14"
    Me.Picture14.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
    Me.Picture14.Top = 0!
    Me.Picture14.Width = 0.565748!
    '
    'Label6
    '
    Me.Label6.Height = 0.648!
    Me.Label6.HyperLink = Nothing
    Me.Label6.Left = 0.6641732!
    Me.Label6.Name = "Label6"
    Me.Label6.Style = "font-size: 18pt; font-weight: bold; text-align: center; ddo-char-set: 0"
    Me.Label6.Text = "FEDERATION INTERNATIONALE DE TIR AUX ARMES SPORTIVES DE CHASSE"
    Me.Label6.Top = 0!
    Me.Label6.Width = 5.364174!
    '
    'Picture15
    '
    Me.Picture15.Height = 0.6496062!
    Me.Picture15.HyperLink = Nothing
    Me.Picture15.ImageData = Nothing
    Me.Picture15.Left = 6.151576!
    Me.Picture15.Name = "Picture15"
    Me.Picture15.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
    Me.Picture15.Top = 0!
    Me.Picture15.Width = 0.6496062!
    '
    'Detail1
    '
    Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label3, Me.Label4, Me.Picture8, Me.txtnaz1, Me.Label1, Me.Label2, Me.Picture1})
    Me.Detail1.Height = 7.086614!
    Me.Detail1.Name = "Detail1"
    '
    'Label3
    '
    Me.Label3.Height = 1.968504!
    Me.Label3.HyperLink = Nothing
    Me.Label3.Left = 0.3149606!
    Me.Label3.Name = "Label3"
    Me.Label3.Style = "font-size: 48pt; font-weight: bold; text-align: center; vertical-align: middle"
    Me.Label3.Text = "RESULT'S REPORTS"
    Me.Label3.Top = 0.1574803!
    Me.Label3.Width = 5.905513!
    '
    'Label4
    '
    Me.Label4.Height = 0.8661417!
    Me.Label4.HyperLink = Nothing
    Me.Label4.Left = 0.3149606!
    Me.Label4.MultiLine = False
    Me.Label4.Name = "Label4"
    Me.Label4.Style = "font-size: 27.75pt; font-weight: bold; text-align: center; vertical-align: middle"
    Me.Label4.Text = "day: 1"
    Me.Label4.Top = 2.140551!
    Me.Label4.Width = 5.905513!
    '
    'Picture8
    '
    Me.Picture8.DataField = "bandiera"
    Me.Picture8.Height = 1!
    Me.Picture8.ImageData = Nothing
    Me.Picture8.Left = 2.485039!
    Me.Picture8.Name = "Picture8"
    Me.Picture8.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
    Me.Picture8.Top = 4.675197!
    Me.Picture8.Width = 1.446614!
    '
    'txtnaz1
    '
    Me.txtnaz1.DataField = "nome"
    Me.txtnaz1.Height = 1.402756!
    Me.txtnaz1.Left = 0.3200788!
    Me.txtnaz1.Name = "txtnaz1"
    Me.txtnaz1.Style = "font-size: 27.75pt; font-weight: bold; text-align: center; vertical-align: middle"
    Me.txtnaz1.Text = "txtnaz1"
    Me.txtnaz1.Top = 3.026378!
    Me.txtnaz1.Width = 5.905118!
    '
    'Label1
    '
    Me.Label1.Height = 0.8661417!
    Me.Label1.HyperLink = Nothing
    Me.Label1.Left = 0.3149606!
    Me.Label1.MultiLine = False
    Me.Label1.Name = "Label1"
    Me.Label1.Style = "font-size: 27.75pt; font-weight: bold; text-align: center; vertical-align: middl" & _
    "e"
    Me.Label1.Text = "President"
    Me.Label1.Top = 3.069193!
    Me.Label1.Width = 5.905513!
    '
    'Label2
    '
    Me.Label2.Height = 1.732283!
    Me.Label2.HyperLink = Nothing
    Me.Label2.Left = 0.3149606!
    Me.Label2.Name = "Label2"
    Me.Label2.Style = "font-size: 27.75pt; font-weight: bold; text-align: center; vertical-align: middle"
    Me.Label2.Text = "M.K. Sampleton"
    Me.Label2.Top = 3.997835!
    Me.Label2.Width = 5.905513!
    '
    'Picture1
    '
    Me.Picture1.Height = 1.181102!
    Me.Picture1.ImageData = Nothing
    Me.Picture1.Left = 2.65748!
    Me.Picture1.Name = "Picture1"
    Me.Picture1.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
    Me.Picture1.Top = 5.807087!
    Me.Picture1.Width = 1.181102!
    '
    'PageFooter1
    '
    Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Picture2, Me.ReportInfo1, Me.Picture4, Me.Picture5, Me.Picture6, Me.Picture7, Me.Picture9, Me.Picture10, Me.Picture11, Me.Picture12, Me.Picture3, Me.Line1, Me.SponsorUnico})
    Me.PageFooter1.Height = 0.6673229!
    Me.PageFooter1.Name = "PageFooter1"
    '
    'Picture2
    '
    Me.Picture2.Height = 0.3110236!
    Me.Picture2.HyperLink = Nothing
    Me.Picture2.ImageData = Nothing
    Me.Picture2.Left = 0!
    Me.Picture2.Name = "Picture2"
    Me.Picture2.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
    Me.Picture2.Top = 0.1181102!
    Me.Picture2.Width = 1.377953!
    '
    'ReportInfo1
    '
    Me.ReportInfo1.FormatString = "{RunDateTime:dd/MM/yyyy  HH:mm}"
    Me.ReportInfo1.Height = 0.2!
    Me.ReportInfo1.Left = 0!
    Me.ReportInfo1.Name = "ReportInfo1"
    Me.ReportInfo1.Style = "font-size: 6.75pt"
    Me.ReportInfo1.Top = 0.4673229!
    Me.ReportInfo1.Width = 1.427166!
    '
    'Picture4
    '
    Me.Picture4.Height = 0.511811!
    Me.Picture4.HyperLink = Nothing
    Me.Picture4.ImageData = Nothing
    Me.Picture4.Left = 1.525591!
    Me.Picture4.Name = "Picture4"
    Me.Picture4.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
    Me.Picture4.Top = 0.09842519!
    Me.Picture4.Width = 0.511811!
    '
    'Picture5
    '
    Me.Picture5.Height = 0.511811!
    Me.Picture5.HyperLink = Nothing
    Me.Picture5.ImageData = Nothing
    Me.Picture5.Left = 2.122047!
    Me.Picture5.Name = "Picture5"
    Me.Picture5.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
    Me.Picture5.Top = 0.09842519!
    Me.Picture5.Width = 0.511811!
    '
    'Picture6
    '
    Me.Picture6.Height = 0.511811!
    Me.Picture6.HyperLink = Nothing
    Me.Picture6.ImageData = Nothing
    Me.Picture6.Left = 2.718504!
    Me.Picture6.Name = "Picture6"
    Me.Picture6.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
    Me.Picture6.Top = 0.09842519!
    Me.Picture6.Width = 0.511811!
    '
    'Picture7
    '
    Me.Picture7.Height = 0.511811!
    Me.Picture7.HyperLink = Nothing
    Me.Picture7.ImageData = Nothing
    Me.Picture7.Left = 3.314961!
    Me.Picture7.Name = "Picture7"
    Me.Picture7.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
    Me.Picture7.Top = 0.09842519!
    Me.Picture7.Width = 0.511811!
    '
    'Picture9
    '
    Me.Picture9.Height = 0.511811!
    Me.Picture9.HyperLink = Nothing
    Me.Picture9.ImageData = Nothing
    Me.Picture9.Left = 3.911417!
    Me.Picture9.Name = "Picture9"
    Me.Picture9.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
    Me.Picture9.Top = 0.09842519!
    Me.Picture9.Width = 0.511811!
    '
    'Picture10
    '
    Me.Picture10.Height = 0.511811!
    Me.Picture10.HyperLink = Nothing
    Me.Picture10.ImageData = Nothing
    Me.Picture10.Left = 4.507874!
    Me.Picture10.Name = "Picture10"
    Me.Picture10.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
    Me.Picture10.Top = 0.09842519!
    Me.Picture10.Width = 0.511811!
    '
    'Picture11
    '
    Me.Picture11.Height = 0.511811!
    Me.Picture11.HyperLink = Nothing
    Me.Picture11.ImageData = Nothing
    Me.Picture11.Left = 5.104331!
    Me.Picture11.Name = "Picture11"
    Me.Picture11.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
    Me.Picture11.Top = 0.09842519!
    Me.Picture11.Width = 0.511811!
    '
    'Picture12
    '
    Me.Picture12.Height = 0.511811!
    Me.Picture12.HyperLink = Nothing
    Me.Picture12.ImageData = Nothing
    Me.Picture12.Left = 5.700788!
    Me.Picture12.Name = "Picture12"
    Me.Picture12.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
    Me.Picture12.Top = 0.09842519!
    Me.Picture12.Width = 0.511811!
    '
    'Picture3
    '
    Me.Picture3.Height = 0.511811!
    Me.Picture3.HyperLink = Nothing
    Me.Picture3.ImageData = Nothing
    Me.Picture3.Left = 6.299212!
    Me.Picture3.Name = "Picture3"
    Me.Picture3.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
    Me.Picture3.Top = 0.09842519!
    Me.Picture3.Width = 0.511811!
    '
    'Line1
    '
    Me.Line1.Height = 0!
    Me.Line1.Left = 0!
    Me.Line1.LineWeight = 1.0!
    Me.Line1.Name = "Line1"
    Me.Line1.Top = 0!
    Me.Line1.Width = 6.771654!
    Me.Line1.X1 = 0!
    Me.Line1.X2 = 6.771654!
    Me.Line1.Y1 = 0!
    Me.Line1.Y2 = 0!
    '
    'ReportHeader1
    '
    Me.ReportHeader1.Height = 0!
    Me.ReportHeader1.Name = "ReportHeader1"
    '
    'ReportFooter1
    '
    Me.ReportFooter1.Height = 0!
    Me.ReportFooter1.Name = "ReportFooter1"
    '
    'SponsorUnico
    '
    Me.SponsorUnico.Height = 0.511811!
    Me.SponsorUnico.HyperLink = Nothing
    Me.SponsorUnico.ImageData = Nothing
    Me.SponsorUnico.Left = 1.526!
    Me.SponsorUnico.Name = "SponsorUnico"
    Me.SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
    Me.SponsorUnico.Top = 0.078!
    Me.SponsorUnico.Visible = False
    Me.SponsorUnico.Width = 4.626!
    '
    'Frontespizio_Reports
    '
    Me.MasterReport = False
    Me.PageSettings.DefaultPaperSize = False
    Me.PageSettings.Margins.Bottom = 0.511811!
    Me.PageSettings.Margins.Left = 0.7086614!
    Me.PageSettings.Margins.Right = 0.7086614!
    Me.PageSettings.Margins.Top = 0.5905512!
    Me.PageSettings.PaperHeight = 11.69291!
    Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
    Me.PageSettings.PaperWidth = 8.267716!
    Me.PrintWidth = 6.833334!
    Me.Sections.Add(Me.ReportHeader1)
    Me.Sections.Add(Me.PageHeader1)
    Me.Sections.Add(Me.Detail1)
    Me.Sections.Add(Me.PageFooter1)
    Me.Sections.Add(Me.ReportFooter1)
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-" & _
                        "size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                        "lic", "Heading2", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
    CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picture14, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picture15, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picture8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtnaz1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picture4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picture5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picture6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picture7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picture9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picture10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picture11, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picture12, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub
  Private WithEvents ReportHeader1 As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
  Private WithEvents ReportFooter1 As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
  Private WithEvents Picture2 As GrapeCity.ActiveReports.SectionReportModel.Picture
  Private WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
  Private WithEvents Picture4 As GrapeCity.ActiveReports.SectionReportModel.Picture
  Private WithEvents Picture5 As GrapeCity.ActiveReports.SectionReportModel.Picture
  Private WithEvents Picture6 As GrapeCity.ActiveReports.SectionReportModel.Picture
  Private WithEvents Picture7 As GrapeCity.ActiveReports.SectionReportModel.Picture
  Private WithEvents Picture9 As GrapeCity.ActiveReports.SectionReportModel.Picture
  Private WithEvents Picture10 As GrapeCity.ActiveReports.SectionReportModel.Picture
  Private WithEvents Picture11 As GrapeCity.ActiveReports.SectionReportModel.Picture
  Private WithEvents Picture12 As GrapeCity.ActiveReports.SectionReportModel.Picture
  Private WithEvents Picture3 As GrapeCity.ActiveReports.SectionReportModel.Picture
  Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
  Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
  Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
  Private WithEvents Picture8 As GrapeCity.ActiveReports.SectionReportModel.Picture
  Friend WithEvents txtnaz1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
  Private WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
  Private WithEvents Picture14 As GrapeCity.ActiveReports.SectionReportModel.Picture
  Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
  Private WithEvents Picture15 As GrapeCity.ActiveReports.SectionReportModel.Picture
  Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
  Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
  Private WithEvents Picture1 As GrapeCity.ActiveReports.SectionReportModel.Picture
  Private WithEvents SponsorUnico As GrapeCity.ActiveReports.SectionReportModel.Picture
End Class
