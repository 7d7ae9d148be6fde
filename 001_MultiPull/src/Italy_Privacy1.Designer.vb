<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Italy_Privacy1
    Inherits GrapeCity.ActiveReports.SectionReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

	Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
	Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
	Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Italy_Privacy1))
		Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
		Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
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
		CType(Me.Label13,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.Label6,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.Label7,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.Label3,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.Label4,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.Label5,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.Label8,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.ReportInfo1,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.Picture2,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.Picture3,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.Label1,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.Label2,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.Label18,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me,System.ComponentModel.ISupportInitialize).BeginInit
		'
		'PageHeader
		'
		Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label13, Me.Label6, Me.Label7, Me.Label3, Me.Label4, Me.Label5, Me.Label8})
		Me.PageHeader.Height = 8.267716!
		Me.PageHeader.Name = "PageHeader"
		'
		'Label13
		'
		Me.Label13.Height = 5.544095!
		Me.Label13.HyperLink = Nothing
		Me.Label13.Left = 0.1248032!
		Me.Label13.Name = "Label13"
		Me.Label13.Style = "font-size: 9.75pt"
		Me.Label13.Text = resources.GetString("Label13.Text")
		Me.Label13.Top = 0.05787402!
		Me.Label13.Width = 6.537008!
		'
		'Label6
		'
		Me.Label6.Height = 0.2!
		Me.Label6.HyperLink = Nothing
		Me.Label6.Left = 0.1248032!
		Me.Label6.Name = "Label6"
		Me.Label6.Style = "font-size: 9.75pt; font-weight: bold"
		Me.Label6.Text = "7.  TITOLARE  E  RESPONSABILI"
		Me.Label6.Top = 5.675985!
		Me.Label6.Width = 4.510238!
		'
		'Label7
		'
		Me.Label7.Height = 0.5543311!
		Me.Label7.HyperLink = Nothing
		Me.Label7.Left = 0.1248032!
		Me.Label7.Name = "Label7"
		Me.Label7.Style = "font-size: 9.75pt"
		Me.Label7.Text = resources.GetString("Label7.Text")
		Me.Label7.Top = 5.872835!
		Me.Label7.Width = 6.537008!
		'
		'Label3
		'
		Me.Label3.Height = 0.2!
		Me.Label3.HyperLink = Nothing
		Me.Label3.Left = 0.1248032!
		Me.Label3.Name = "Label3"
		Me.Label3.Style = "font-size: 9.75pt; font-weight: bold"
		Me.Label3.Text = "8.  TEMPI  DI  CONSERVAZIONE"
		Me.Label3.Top = 6.537403!
		Me.Label3.Width = 4.510238!
		'
		'Label4
		'
		Me.Label4.Height = 0.3145669!
		Me.Label4.HyperLink = Nothing
		Me.Label4.Left = 0.1248032!
		Me.Label4.Name = "Label4"
		Me.Label4.Style = "font-size: 9.75pt"
		Me.Label4.Text = "I dati saranno conservati per il tempo necessario all'espletamento delle finalit" & _ 
	"à indicate al punto 2"
		Me.Label4.Top = 6.734252!
		Me.Label4.Width = 6.537008!
		'
		'Label5
		'
		Me.Label5.Height = 0.2!
		Me.Label5.HyperLink = Nothing
		Me.Label5.Left = 0.1248032!
		Me.Label5.Name = "Label5"
		Me.Label5.Style = "font-size: 9.75pt; font-weight: bold"
		Me.Label5.Text = "9.  BASE  GIURIDICA  E  NATURA  DEL  CONSENSO"
		Me.Label5.Top = 7.04882!
		Me.Label5.Width = 4.510238!
		'
		'Label8
		'
		Me.Label8.Height = 0.5437005!
		Me.Label8.HyperLink = Nothing
		Me.Label8.Left = 0.1248032!
		Me.Label8.Name = "Label8"
		Me.Label8.Style = "font-size: 9.75pt"
		Me.Label8.Text = resources.GetString("Label8.Text")
		Me.Label8.Top = 7.24567!
		Me.Label8.Width = 6.537008!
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
		Me.ReportInfo1.Left = 0.05161525!
		Me.ReportInfo1.Name = "ReportInfo1"
		Me.ReportInfo1.Style = "font-size: 6.75pt"
		Me.ReportInfo1.Top = 0.4507874!
		Me.ReportInfo1.Width = 1.402362!
		'
		'Picture2
		'
		Me.Picture2.Height = 0.3110236!
		Me.Picture2.HyperLink = Nothing
		Me.Picture2.ImageData = Nothing
		Me.Picture2.Left = 0.05161525!
		Me.Picture2.Name = "Picture2"
		Me.Picture2.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
		Me.Picture2.Top = 0.1015748!
		Me.Picture2.Width = 1.377953!
		'
		'Picture3
		'
		Me.Picture3.Height = 0.511811!
		Me.Picture3.HyperLink = Nothing
		Me.Picture3.ImageData = Nothing
		Me.Picture3.Left = 6.25949!
		Me.Picture3.Name = "Picture3"
		Me.Picture3.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
		Me.Picture3.Top = 0.04960635!
		Me.Picture3.Width = 0.511811!
		'
		'Line1
		'
		Me.Line1.Height = 0.0!
		Me.Line1.Left = 0.02563071!
		Me.Line1.LineWeight = 1.0!
		Me.Line1.Name = "Line1"
		Me.Line1.Top = 0.01653543!
		Me.Line1.Width = 6.771656!
		Me.Line1.X1 = 0.02563071!
		Me.Line1.X2 = 6.797286!
		Me.Line1.Y1 = 0.01653543!
		Me.Line1.Y2 = 0.01653543!
		'
		'ReportHeader1
		'
		Me.ReportHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line2, Me.Label1, Me.Label2, Me.Label18})
		Me.ReportHeader1.Height = 0.7291338!
		Me.ReportHeader1.Name = "ReportHeader1"
		'
		'Line2
		'
		Me.Line2.Height = 0.0!
		Me.Line2.Left = 0.09334786!
		Me.Line2.LineWeight = 3.0!
		Me.Line2.Name = "Line2"
		Me.Line2.Top = 0.6718504!
		Me.Line2.Width = 6.636221!
		Me.Line2.X1 = 0.09334786!
		Me.Line2.X2 = 6.729569!
		Me.Line2.Y1 = 0.6718504!
		Me.Line2.Y2 = 0.6718504!
		'
		'Label1
		'
		Me.Label1.Height = 0.4066929!
		Me.Label1.HyperLink = Nothing
		Me.Label1.Left = 0.09334779!
		Me.Label1.Name = "Label1"
		Me.Label1.Style = "font-size: 12pt; font-weight: bold; text-align: right"
		Me.Label1.Text = "INFORMATIVA IN MATERIA DI" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PROTEZIONE DEI DATI PERSONALI"
		Me.Label1.Top = 0.05728343!
		Me.Label1.Width = 6.605117!
		'
		'Label2
		'
		Me.Label2.Height = 0.2!
		Me.Label2.HyperLink = Nothing
		Me.Label2.Left = 2.135867!
		Me.Label2.Name = "Label2"
		Me.Label2.Style = "text-align: right"
		Me.Label2.Text = "Ai sensi dell'art. 13 del Regolamento UE 2016/679"
		Me.Label2.Top = 0.4639763!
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
		Me.Label18.Text = "Pag. 2 di 2"
		Me.Label18.Top = 0.4586614!
		Me.Label18.Width = 1.0!
		'
		'Italy_Privacy1
		'
		Me.MasterReport = false
		Me.PageSettings.DefaultPaperSize = false
		Me.PageSettings.Margins.Bottom = 0.511811!
		Me.PageSettings.Margins.Left = 0.472441!
		Me.PageSettings.Margins.Right = 0.472441!
		Me.PageSettings.Margins.Top = 0.5905512!
		Me.PageSettings.PaperHeight = 11.69291!
		Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
		Me.PageSettings.PaperWidth = 8.267716!
		Me.PrintWidth = 6.822917!
		Me.Sections.Add(Me.ReportHeader1)
		Me.Sections.Add(Me.PageHeader)
		Me.Sections.Add(Me.Detail)
		Me.Sections.Add(Me.PageFooter)
		Me.Sections.Add(Me.ReportFooter1)
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norm"& _ 
			"al; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita"& _ 
			"lic", "Heading2", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
		CType(Me.Label13,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.Label6,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.Label7,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.Label3,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.Label4,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.Label5,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.Label8,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.ReportInfo1,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.Picture2,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.Picture3,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.Label1,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.Label2,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.Label18,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me,System.ComponentModel.ISupportInitialize).EndInit

End Sub
    Private WithEvents ReportHeader1 As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
    Private WithEvents ReportFooter1 As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Private WithEvents Picture2 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture3 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
	Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
	Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
	Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
	Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
	Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
	Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
