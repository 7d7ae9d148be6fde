'''<summary>
'''Summary description for Italy_Privacy.
'''</summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Italy_Privacy : Inherits GrapeCity.ActiveReports.SectionReport
	Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
	Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
	''' <summary>
	''' Clean up any resources being used.
	''' </summary>
	''' <param name="disposing">If true, managed resources should be disposed; otherwise,
	''' only unmanaged resources should be released.</param>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
		End If
		MyBase.Dispose(disposing)
	End Sub
	Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
	' NOTE: The following procedure is required by the ActiveReports Designer
	' It can be modified using the ActiveReports Designer.
	' Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Italy_Privacy))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.Picture2 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture3 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.ReportHeader1 = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.ReportFooter1 = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label17})
        Me.PageHeader.Height = 9.055119!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label3
        '
        Me.Label3.Height = 0.3980315!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.1248031!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = ""
        Me.Label3.Text = "In osservanza di quanto previsto ai sensi e per gli effetti dell'art.13 del Regol" &
    "amento UE 2016/679, la sottoscritta Società:"
        Me.Label3.Top = 0.08307087!
        Me.Label3.Width = 6.537008!
        '
        'Label4
        '
        Me.Label4.Height = 0.4397638!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0.1248031!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label4.Text = " SOCIETà"
        Me.Label4.Top = 0.4811024!
        Me.Label4.Width = 6.537008!
        '
        'Label5
        '
        Me.Label5.Height = 0.5645671!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.1248031!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 9.75pt"
        Me.Label5.Text = resources.GetString("Label5.Text")
        Me.Label5.Top = 0.9791339!
        Me.Label5.Width = 6.537008!
        '
        'Label6
        '
        Me.Label6.Height = 0.2!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 0.1248032!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label6.Text = "1.  DATI PERSONALI "
        Me.Label6.Top = 1.535433!
        Me.Label6.Width = 4.510237!
        '
        'Label7
        '
        Me.Label7.Height = 0.2728345!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 0.1248032!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 9.75pt"
        Me.Label7.Text = "Dati identificativi (nome, cognome, data di nascita, nazionalità, e-mail, ecc.)"
        Me.Label7.Top = 1.732283!
        Me.Label7.Width = 6.537008!
        '
        'Label8
        '
        Me.Label8.Height = 0.2!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 0.1248032!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label8.Text = "2.  FINALITA'"
        Me.Label8.Top = 1.968504!
        Me.Label8.Width = 4.510237!
        '
        'Label9
        '
        Me.Label9.Height = 0.803937!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 0.1248032!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 9.75pt"
        Me.Label9.Text = resources.GetString("Label9.Text")
        Me.Label9.Top = 2.125984!
        Me.Label9.Width = 6.537008!
        '
        'Label10
        '
        Me.Label10.Height = 0.2!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 0.1248032!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label10.Text = "3.  MODALITA'"
        Me.Label10.Top = 2.992126!
        Me.Label10.Width = 4.510237!
        '
        'Label11
        '
        Me.Label11.Height = 0.8704722!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 0.1248032!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 9.75pt"
        Me.Label11.Text = resources.GetString("Label11.Text")
        Me.Label11.Top = 3.149606!
        Me.Label11.Width = 6.537008!
        '
        'Label12
        '
        Me.Label12.Height = 0.2!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 0.1248032!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label12.Text = "4.   COMUNICAZIONE  E/O  DIFFUSIONE  "
        Me.Label12.Top = 4.015748!
        Me.Label12.Width = 4.510237!
        '
        'Label13
        '
        Me.Label13.Height = 0.8980315!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 0.1248032!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-size: 9.75pt"
        Me.Label13.Text = resources.GetString("Label13.Text")
        Me.Label13.Top = 4.173229!
        Me.Label13.Width = 6.537008!
        '
        'Label14
        '
        Me.Label14.Height = 0.2!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 0.1248032!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label14.Text = "5.  ERRONEA O MANCATA COMUNICAZIONE"
        Me.Label14.Top = 5.07874!
        Me.Label14.Width = 4.510237!
        '
        'Label15
        '
        Me.Label15.Height = 0.6165359!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 0.1248032!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "font-size: 9.75pt"
        Me.Label15.Text = resources.GetString("Label15.Text")
        Me.Label15.Top = 5.236221!
        Me.Label15.Width = 6.537008!
        '
        'Label16
        '
        Me.Label16.Height = 0.2!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 0.1248032!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label16.Text = "6.  DIRITTI DELL'INTERESSATO"
        Me.Label16.Top = 5.826772!
        Me.Label16.Width = 4.510238!
        '
        'Label17
        '
        Me.Label17.Height = 2.94567!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 0.1248032!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "font-size: 9.75pt"
        Me.Label17.Text = resources.GetString("Label17.Text")
        Me.Label17.Top = 5.984252!
        Me.Label17.Width = 6.537008!
        '
        'Detail
        '
        Me.Detail.Height = 0.0!
        Me.Detail.Name = "Detail"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.ReportInfo1, Me.Picture2, Me.Picture3, Me.Line1})
        Me.PageFooter.Height = 0.6673229!
        Me.PageFooter.Name = "PageFooter"
        '
        'ReportInfo1
        '
        Me.ReportInfo1.FormatString = "{RunDateTime:dd/MM/yyyy  HH:mm}"
        Me.ReportInfo1.Height = 0.2!
        Me.ReportInfo1.Left = 0.05682397!
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Style = "font-size: 6.75pt"
        Me.ReportInfo1.Top = 0.434252!
        Me.ReportInfo1.Width = 1.402362!
        '
        'Picture2
        '
        Me.Picture2.Height = 0.3110236!
        Me.Picture2.HyperLink = Nothing
        Me.Picture2.ImageData = Nothing
        Me.Picture2.Left = 0.05682397!
        Me.Picture2.Name = "Picture2"
        Me.Picture2.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
        Me.Picture2.Top = 0.08503939!
        Me.Picture2.Width = 1.377953!
        '
        'Picture3
        '
        Me.Picture3.Height = 0.511811!
        Me.Picture3.HyperLink = Nothing
        Me.Picture3.ImageData = Nothing
        Me.Picture3.Left = 6.264698!
        Me.Picture3.Name = "Picture3"
        Me.Picture3.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture3.Top = 0.03307092!
        Me.Picture3.Width = 0.511811!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.03083944!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.0!
        Me.Line1.Width = 6.771655!
        Me.Line1.X1 = 0.03083944!
        Me.Line1.X2 = 6.802494!
        Me.Line1.Y1 = 0.0!
        Me.Line1.Y2 = 0.0!
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line2, Me.Label1, Me.Label2, Me.Label18})
        Me.ReportHeader1.Height = 0.7291666!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 0.05669292!
        Me.Line2.LineWeight = 3.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.6665355!
        Me.Line2.Width = 6.636221!
        Me.Line2.X1 = 0.05669292!
        Me.Line2.X2 = 6.692914!
        Me.Line2.Y1 = 0.6665355!
        Me.Line2.Y2 = 0.6665355!
        '
        'Label1
        '
        Me.Label1.Height = 0.4066929!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.05669284!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 12pt; font-weight: bold; text-align: right"
        Me.Label1.Text = "INFORMATIVA IN MATERIA DI" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PROTEZIONE DEI DATI PERSONALI"
        Me.Label1.Top = 0.05196851!
        Me.Label1.Width = 6.605118!
        '
        'Label2
        '
        Me.Label2.Height = 0.2!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 2.099213!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "text-align: right"
        Me.Label2.Text = "Ai sensi dell'art. 13 del Regolamento UE 2016/679"
        Me.Label2.Top = 0.4586614!
        Me.Label2.Width = 4.562599!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Height = 0.0!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'Label18
        '
        Me.Label18.Height = 0.2!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 0.1248032!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = ""
        Me.Label18.Text = "Pag. 1 di 2"
        Me.Label18.Top = 0.4586614!
        Me.Label18.Width = 1.0!
        '
        'Italy_Privacy
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.511811!
        Me.PageSettings.Margins.Left = 0.472441!
        Me.PageSettings.Margins.Right = 0.472441!
        Me.PageSettings.Margins.Top = 0.5905512!
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 6.833333!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" &
            "l; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents ReportHeader1 As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
    Private WithEvents ReportFooter1 As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Private WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Private WithEvents Picture2 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture3 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
