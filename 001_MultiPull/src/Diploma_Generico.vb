Imports GrapeCity.ActiveReports.Document.Section
Imports DDCssLib

''' <summary>
''' Lays out an A4 certificate report with a page header, a detail band and a page footer, and reads
''' its records from the tab_diploma nodes of an XML data source. ReportStart runs once and fills
''' the logos, the heading, the event name, the watermark and the sponsor images from global
''' variables and files under the Miscellaneus folder. Detail1_Format then prints each record on its
''' own page, and Dispose releases the images that ReportStart loaded.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class Diploma_Generico
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Runs only when disposing is True, and it frees the watermark and the bitmaps that
    ''' ReportStart created from files. A Bitmap built from a path keeps that file open until it is
    ''' disposed, so skipping this step would leave the logo files locked while the report object
    ''' lives.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Me.Watermark IsNot Nothing Then Me.Watermark.Dispose()
            ' The array covers all fourteen Picture controls. A control whose file was missing
            ' never gets an Image, so its Image is still Nothing and the null check skips it.
            For Each pic As GrapeCity.ActiveReports.SectionReportModel.Picture In New GrapeCity.ActiveReports.SectionReportModel.Picture() {Picture8, Picture15, Picture14, Picture2, Picture3, Picture4, Picture5, Picture6, Picture7, Picture9, Picture10, Picture11, Picture12, SponsorUnico}
                If pic IsNot Nothing AndAlso pic.Image IsNot Nothing Then pic.Image.Dispose()
            Next
        End If
        ' The base class is disposed after the images, so the report's own sections and controls
        ' are released last.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the ActiveReports Designer
    'Do not modify the contents of this procedure using a code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Diploma_Generico))
        Dim XMLDataSource1 As GrapeCity.ActiveReports.Data.XMLDataSource = New GrapeCity.ActiveReports.Data.XMLDataSource()
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Picture8 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Picture15 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Picture14 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.txtattestato1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtpremessa1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtnome1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtche_fa1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtpresidente1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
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
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtattestato1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpremessa1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtche_fa1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpresidente1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label3, Me.Shape2, Me.Picture8, Me.Label4, Me.Picture15})
        Me.PageHeader1.Height = 1.574803!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label3
        '
        Me.Label3.Height = 0.3149606!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.3937008!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 14.25pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.Label3.Text = "Nome della gara"
        Me.Label3.Top = 0.7874016!
        Me.Label3.Width = 5.905513!
        '
        'Shape2
        '
        Me.Shape2.Height = 0.3149606!
        Me.Shape2.Left = 8.940697E-08!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape2.Top = 0.7874016!
        Me.Shape2.Width = 6.771654!
        '
        'Picture8
        '
        Me.Picture8.Height = 0.6397638!
        Me.Picture8.HyperLink = Nothing
        Me.Picture8.ImageData = Nothing
        Me.Picture8.Left = 8.940697E-08!
        Me.Picture8.Name = "Picture8"
        Me.Picture8.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture8.Top = 0.04921275!
        Me.Picture8.Width = 0.565748!
        '
        'Label4
        '
        Me.Label4.Height = 0.648!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0.6641732!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 18pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label4.Text = "FEDERATION INTERNATIONALE DE TIR AUX ARMES SPORTIVES DE CHASSE"
        Me.Label4.Top = 0.04921275!
        Me.Label4.Width = 5.364174!
        '
        'Picture15
        '
        Me.Picture15.Height = 0.6496062!
        Me.Picture15.HyperLink = Nothing
        Me.Picture15.ImageData = Nothing
        Me.Picture15.Left = 6.151576!
        Me.Picture15.Name = "Picture15"
        Me.Picture15.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture15.Top = 0.04921275!
        Me.Picture15.Width = 0.6496062!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line3, Me.Label10, Me.Picture14, Me.txtattestato1, Me.txtpremessa1, Me.txtnome1, Me.txtche_fa1, Me.txtpresidente1})
        Me.Detail1.Height = 4.770833!
        Me.Detail1.Name = "Detail1"
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.2952756!
        Me.Line3.Width = 6.771654!
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 6.771654!
        Me.Line3.Y1 = 0.2952756!
        Me.Line3.Y2 = 0.2952756!
        '
        'Label10
        '
        Me.Label10.Height = 0.2704725!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 4.158268!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 14.25pt; font-weight: bold; text-align: center; vertical-align: middle" &
    ""
        Me.Label10.Text = "J-M DURANTEL"
        Me.Label10.Top = 3.444882!
        Me.Label10.Width = 1.666667!
        '
        'Picture14
        '
        Me.Picture14.Height = 0.492126!
        Me.Picture14.HyperLink = Nothing
        Me.Picture14.ImageData = Nothing
        Me.Picture14.Left = 4.059843!
        Me.Picture14.Name = "Picture14"
        Me.Picture14.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
        Me.Picture14.Top = 3.915354!
        Me.Picture14.Width = 1.968504!
        '
        'txtattestato1
        '
        Me.txtattestato1.DataField = "attestato"
        Me.txtattestato1.Height = 0.2704725!
        Me.txtattestato1.Left = 0.04921269!
        Me.txtattestato1.Name = "txtattestato1"
        Me.txtattestato1.Style = "color: Blue; font-size: 14.25pt; font-weight: bold; text-align: center"
        Me.txtattestato1.Text = "txtattestato1"
        Me.txtattestato1.Top = 0.0!
        Me.txtattestato1.Width = 6.717323!
        '
        'txtpremessa1
        '
        Me.txtpremessa1.DataField = "premessa"
        Me.txtpremessa1.Height = 1.009055!
        Me.txtpremessa1.Left = 0.1968504!
        Me.txtpremessa1.Name = "txtpremessa1"
        Me.txtpremessa1.Style = "font-size: 14.25pt; text-align: center; vertical-align: middle"
        Me.txtpremessa1.Text = "txtpremessa1"
        Me.txtpremessa1.Top = 0.3688977!
        Me.txtpremessa1.Width = 6.348426!
        '
        'txtnome1
        '
        Me.txtnome1.DataField = "nome"
        Me.txtnome1.Height = 0.5661417!
        Me.txtnome1.Left = 0.1968504!
        Me.txtnome1.Name = "txtnome1"
        Me.txtnome1.Style = "font-size: 14.25pt; font-weight: bold; text-align: center; vertical-align: middle" &
    ""
        Me.txtnome1.Text = "txtnome1"
        Me.txtnome1.Top = 1.402362!
        Me.txtnome1.Width = 6.348426!
        '
        'txtche_fa1
        '
        Me.txtche_fa1.DataField = "che_fa"
        Me.txtche_fa1.Height = 0.8858268!
        Me.txtche_fa1.Left = 0.1968504!
        Me.txtche_fa1.Name = "txtche_fa1"
        Me.txtche_fa1.Style = "font-size: 14.25pt; text-align: center; vertical-align: middle"
        Me.txtche_fa1.Text = "txtche_fa1"
        Me.txtche_fa1.Top = 2.042126!
        Me.txtche_fa1.Width = 6.348426!
        '
        'txtpresidente1
        '
        Me.txtpresidente1.DataField = "presidente"
        Me.txtpresidente1.Height = 0.2!
        Me.txtpresidente1.Left = 4.109056!
        Me.txtpresidente1.Name = "txtpresidente1"
        Me.txtpresidente1.Style = "font-size: 12pt; text-align: center"
        Me.txtpresidente1.Text = "txtpresidente1"
        Me.txtpresidente1.Top = 3.715355!
        Me.txtpresidente1.Width = 1.796457!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Picture2, Me.ReportInfo1, Me.Picture4, Me.Picture5, Me.Picture6, Me.Picture7, Me.Picture9, Me.Picture10, Me.Picture11, Me.Picture12, Me.Picture3, Me.Line1, Me.SponsorUnico})
        Me.PageFooter1.Height = 0.6720472!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'Picture2
        '
        Me.Picture2.Height = 0.3110236!
        Me.Picture2.HyperLink = Nothing
        Me.Picture2.ImageData = Nothing
        Me.Picture2.Left = 0.0!
        Me.Picture2.Name = "Picture2"
        Me.Picture2.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
        Me.Picture2.Top = 0.1181102!
        Me.Picture2.Width = 1.377953!
        '
        'ReportInfo1
        '
        Me.ReportInfo1.FormatString = "{RunDateTime:dd/MM/yyyy  HH:mm}"
        Me.ReportInfo1.Height = 0.2!
        Me.ReportInfo1.Left = 0.0!
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Style = "font-size: 6.75pt"
        Me.ReportInfo1.Top = 0.4720472!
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
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.0!
        Me.Line1.Width = 6.771654!
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 6.771654!
        Me.Line1.Y1 = 0.0!
        Me.Line1.Y2 = 0.0!
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Height = 0.0!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Height = 0.0!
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
        Me.SponsorUnico.Top = 0.08000001!
        Me.SponsorUnico.Visible = False
        Me.SponsorUnico.Width = 4.626!
        '
        'Diploma_Generico
        '
        Me.MasterReport = False
        XMLDataSource1.FileURL = "D:\VisualStudio2010\Multi-Pull1\bin\Debug\diploma.xml"
        XMLDataSource1.RecordsetPattern = "//tab_diploma"
        Me.DataSource = XMLDataSource1
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.511811!
        Me.PageSettings.Margins.Left = 0.7086614!
        Me.PageSettings.Margins.Right = 0.7086614!
        Me.PageSettings.Margins.Top = 0.5905512!
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 6.822917!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-size: 1" &
            "0pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; ddo-char-set: 204", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
            "lic; ddo-char-set: 204", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ddo-char-set: 204", "Heading3", "Normal"))
        Me.WatermarkSizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtattestato1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpremessa1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtche_fa1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpresidente1, System.ComponentModel.ISupportInitialize).EndInit()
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
    ''' <summary>
    ''' These section fields are the five bands that InitializeComponent adds to Sections, in the
    ''' order report header, page header, detail, page footer, report footer. Both report bands have
    ''' zero height, so they print nothing.
    ''' </summary>
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Private WithEvents ReportHeader1 As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
    Private WithEvents ReportFooter1 As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    ''' <summary>
    ''' The controls from here to Line1 belong to the page footer. Picture2 sits at the left,
    ''' ReportInfo1 prints the run date and time, Picture4 to Picture12 are the sponsor slots and
    ''' Picture3 is the club logo at the far right.
    ''' </summary>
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
    ''' <summary>
    ''' Line3 is drawn under the attestato text. Label10 and Picture14 hold the signer name and the
    ''' signature image, and both can be hidden in ReportStart depending on the discipline.
    ''' </summary>
    Private WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Picture14 As GrapeCity.ActiveReports.SectionReportModel.Picture
    ''' <summary>
    ''' These text boxes are bound through DataField to the attestato, premessa, nome, che_fa and
    ''' presidente children of each tab_diploma record. Those names must match the XML.
    ''' </summary>
    Friend WithEvents txtattestato1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtpremessa1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtnome1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtche_fa1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtpresidente1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' These header controls are Label3 (event name), Shape2 (rounded frame around it), Picture8
    ''' (left logo), Label4 (heading) and Picture15 (right logo). ReportStart finds each one by its
    ''' Name string.
    ''' </summary>
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Picture8 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Picture15 As GrapeCity.ActiveReports.SectionReportModel.Picture
    ''' <summary>
    ''' Starts hidden in the designer. It becomes visible only in banner mode, and only when the
    ''' sponsor 1 file exists.
    ''' </summary>
    Private WithEvents SponsorUnico As GrapeCity.ActiveReports.SectionReportModel.Picture

    ''' <summary>
    ''' Runs once before any record is read, so the images and texts set here are the same on every
    ''' page.
    ''' </summary>
    Private Sub Diploma_Generico_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        ' Each Picture or Label variable in this method is assigned the control returned by the
        ' Sections lookup, so every change is made to the control that gets printed.
        Dim professioniste As GrapeCity.ActiveReports.SectionReportModel.Picture
        Dim intestazione As GrapeCity.ActiveReports.SectionReportModel.Label
        professioniste = New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' These lookups find controls by the Name strings set in InitializeComponent. Renaming a
        ' control in the designer means changing the matching string here too.
        professioniste = DirectCast(Me.Sections("PageHeader1").Controls("Picture8"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        intestazione = New GrapeCity.ActiveReports.SectionReportModel.Label
        intestazione = DirectCast(Me.Sections("PageHeader1").Controls("Label4"), GrapeCity.ActiveReports.SectionReportModel.Label)
        ' scelta_logo_stampa returns a logo path for the current discipline in
        ' vg_discipline_atene.
        Dim vl_logo_path As String = scelta_logo_stampa(vg_discipline_atene)
        ' inserisci la variabile con il path del logo 
        If vl_logo_path = "" Then
            ' An empty path hides Picture8. Any other value goes straight to the Bitmap
            ' constructor without an existence check, so a path to a file that does not exist
            ' throws here and stops ReportStart.
            professioniste.Visible = False
        Else
            professioniste.Image = New System.Drawing.Bitmap(vl_logo_path)
        End If

        ' Replaces the fixed heading text in Label4 from the designer.
        Dim vl_intestazione As String = scelta_intestazione_stampa()
        ' The heading text is set once for the whole run, so every page shows the same text.
        intestazione.Text = vl_intestazione

        ' Only the disciplines at indexes 0, 1, 2, 9 and 15 of nome_disciplina get the first
        ' watermark and keep Label10 shown. Every other discipline gets the second watermark.
        If vg_discipline_atene = nome_disciplina(0) Or vg_discipline_atene = nome_disciplina(1) Or vg_discipline_atene = nome_disciplina(2) Or vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
            ' The existence check keeps Image.FromFile from throwing; if the file is missing, no
            ' watermark is set.
            If IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "Miscellaneus/" + "fitasc transparent chiaro.JPG")) Then
                ' The watermark is drawn behind every page, with the Zoom size mode set in
                ' InitializeComponent. Dispose releases this Image.
                Me.Watermark = System.Drawing.Image.FromFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/fitasc transparent chiaro.JPG"))
            End If
        Else
            If IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "Miscellaneus/" + "issf_logo_trasparente.jpg")) Then
                Me.Watermark = System.Drawing.Image.FromFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/issf_logo_trasparente.jpg"))
            End If
            ' Outside the five listed disciplines, the signer name and the signature are both
            ' hidden.
            Label10.Visible = False
            Picture14.Visible = False
        End If
        Dim federazione As GrapeCity.ActiveReports.SectionReportModel.Picture = New GrapeCity.ActiveReports.SectionReportModel.Picture
        federazione = DirectCast(Me.Sections("PageHeader1").Controls("Picture15"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim vl_federazione As String = vg_club_logo_fed
        ' File.Exists returns False for an empty or Nothing path, so an unset logo variable hides
        ' the picture and no Bitmap is constructed.
        If IO.File.Exists(vl_federazione) Then
            ' Visible is set back to True on purpose, so the picture shows even if it was hidden
            ' earlier.
            federazione.Visible = True
            federazione.Image = New System.Drawing.Bitmap(vl_federazione)
        Else
            federazione.Visible = False
        End If

        Dim desgara As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        ' Label3 sits inside the rounded Shape2 frame. Both are 0.315 in high at top 0.787 in.
        desgara = DirectCast(Me.Sections("PageHeader1").Controls("Label3"), GrapeCity.ActiveReports.SectionReportModel.Label)
        ' Replaces the "Nome della gara" placeholder with the event name.
        desgara.Text = vg_desgara

        'inserisci variabili immagini CLUB
        Dim logo_club As GrapeCity.ActiveReports.SectionReportModel.Picture = New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' Picture3 is the last footer position, at left 6.299 in. It is filled in both sponsor
        ' modes, because it lies outside the sponsor block.
        logo_club = DirectCast(Me.Sections("PageFooter1").Controls("Picture3"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim vl_logoclub As String = vg_club_logo
        ' A missing or unset club logo only hides Picture3. The sponsor slots keep their fixed
        ' positions either way.
        If IO.File.Exists(vl_logoclub) Then
            logo_club.Visible = True
            logo_club.Image = New System.Drawing.Bitmap(vl_logoclub)
        Else
            logo_club.Visible = False
        End If

        ' variabile per inserimento 8 sponsor club
        If vg_sponsor_all_InOne = 1 Then
            ' When vg_sponsor_all_InOne is 1, all eight sponsor slots are hidden regardless of
            ' their files, so only the single banner can show in that area. Any other value takes
            ' the Else branch and the eight-slot layout.
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False

            ' The banner reuses the sponsor 1 path, so the same file supplies slot 1 in one mode
            ' and the full-width banner in the other.
            Dim vl_sponsor1Unico As String = vg_club_sponsor1
            If IO.File.Exists(vl_sponsor1Unico) Then
                Me.SponsorUnico.Visible = True
                Me.SponsorUnico.Image = New System.Drawing.Bitmap(vl_sponsor1Unico)
                ' Stretch replaces the designer's Zoom, so the banner fills its full 4.626 × 0.512
                ' in box without keeping its aspect ratio. The box runs from 1.526 to 6.152 in,
                ' over the eight slot positions, and stays clear of the club logo at 6.299 in.
                Me.SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                ' If the banner file is missing in banner mode, the whole sponsor area stays
                ' empty, because the eight slots were already hidden above.
                Me.SponsorUnico.Visible = False
            End If
        Else
            ' Sponsors 1 to 8 map to Picture4, 5, 6, 7, 9, 10, 11 and 12, skipping Picture8, which
            ' is the header logo. Each slot is 0.512 in wide and starts 0.596 in after the
            ' previous one.
            Dim sponsor1 As GrapeCity.ActiveReports.SectionReportModel.Picture
            sponsor1 = New GrapeCity.ActiveReports.SectionReportModel.Picture
            sponsor1 = DirectCast(Me.Sections("PageFooter1").Controls("Picture4"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_sponsor1 As String = vg_club_sponsor1

            ' Each slot is checked on its own, and the slots never move. If sponsor 3 is missing,
            ' Picture6 at 2.719 in stays blank while Picture7 still prints at 3.315 in, so gaps
            ' show where files are absent.
            If IO.File.Exists(vl_sponsor1) Then
                sponsor1.Visible = True
                sponsor1.Image = New System.Drawing.Bitmap(vl_sponsor1)
            Else
                sponsor1.Visible = False
            End If

            Dim sponsor2 As GrapeCity.ActiveReports.SectionReportModel.Picture
            sponsor2 = New GrapeCity.ActiveReports.SectionReportModel.Picture
            sponsor2 = DirectCast(Me.Sections("PageFooter1").Controls("Picture5"), GrapeCity.ActiveReports.SectionReportModel.Picture)

            Dim vl_sponsor2 As String = vg_club_sponsor2

            ' The same test repeats for every slot. File.Exists returns False for an empty or
            ' Nothing path, so an unset sponsor variable just hides its slot.
            If IO.File.Exists(vl_sponsor2) Then
                sponsor2.Visible = True
                sponsor2.Image = New System.Drawing.Bitmap(vl_sponsor2)
            Else
                sponsor2.Visible = False
            End If

            Dim sponsor3 As GrapeCity.ActiveReports.SectionReportModel.Picture
            sponsor3 = New GrapeCity.ActiveReports.SectionReportModel.Picture
            sponsor3 = DirectCast(Me.Sections("PageFooter1").Controls("Picture6"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_sponsor3 As String = vg_club_sponsor3

            If IO.File.Exists(vl_sponsor3) Then
                sponsor3.Visible = True
                sponsor3.Image = New System.Drawing.Bitmap(vl_sponsor3)
            Else
                sponsor3.Visible = False
            End If

            Dim sponsor4 As GrapeCity.ActiveReports.SectionReportModel.Picture
            sponsor4 = New GrapeCity.ActiveReports.SectionReportModel.Picture
            sponsor4 = DirectCast(Me.Sections("PageFooter1").Controls("Picture7"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_sponsor4 As String = vg_club_sponsor4

            If IO.File.Exists(vl_sponsor4) Then
                sponsor4.Visible = True
                sponsor4.Image = New System.Drawing.Bitmap(vl_sponsor4)
            Else
                sponsor4.Visible = False
            End If

            Dim sponsor5 As GrapeCity.ActiveReports.SectionReportModel.Picture
            sponsor5 = New GrapeCity.ActiveReports.SectionReportModel.Picture
            sponsor5 = DirectCast(Me.Sections("PageFooter1").Controls("Picture9"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_sponsor5 As String = vg_club_sponsor5

            If IO.File.Exists(vl_sponsor5) Then
                sponsor5.Visible = True
                sponsor5.Image = New System.Drawing.Bitmap(vl_sponsor5)
            Else
                sponsor5.Visible = False
            End If

            Dim sponsor6 As GrapeCity.ActiveReports.SectionReportModel.Picture
            sponsor6 = New GrapeCity.ActiveReports.SectionReportModel.Picture
            sponsor6 = DirectCast(Me.Sections("PageFooter1").Controls("Picture10"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_sponsor6 As String = vg_club_sponsor6

            If IO.File.Exists(vl_sponsor6) Then
                sponsor6.Visible = True
                sponsor6.Image = New System.Drawing.Bitmap(vl_sponsor6)
            Else
                sponsor6.Visible = False
            End If

            Dim sponsor7 As GrapeCity.ActiveReports.SectionReportModel.Picture
            sponsor7 = New GrapeCity.ActiveReports.SectionReportModel.Picture
            sponsor7 = DirectCast(Me.Sections("PageFooter1").Controls("Picture11"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_sponsor7 As String = vg_club_sponsor7

            If IO.File.Exists(vl_sponsor7) Then
                sponsor7.Visible = True
                sponsor7.Image = New System.Drawing.Bitmap(vl_sponsor7)
            Else
                sponsor7.Visible = False
            End If

            Dim sponsor8 As GrapeCity.ActiveReports.SectionReportModel.Picture
            sponsor8 = New GrapeCity.ActiveReports.SectionReportModel.Picture
            sponsor8 = DirectCast(Me.Sections("PageFooter1").Controls("Picture12"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_sponsor8 As String = vg_club_sponsor8

            If IO.File.Exists(vl_sponsor8) Then
                sponsor8.Visible = True
                sponsor8.Image = New System.Drawing.Bitmap(vl_sponsor8)
            Else
                sponsor8.Visible = False
            End If

        End If
        ' Picture2 at the footer's left edge loads a fixed file name from the Miscellaneus folder
        ' under the application base directory. Its visibility depends only on whether that file
        ' exists.
        Dim picto2 As GrapeCity.ActiveReports.SectionReportModel.Picture
        picto2 = New GrapeCity.ActiveReports.SectionReportModel.Picture
        picto2 = DirectCast(Me.Sections("PageFooter1").Controls("Picture2"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        ' Path.Combine with a single element returns that element unchanged, so the path here is
        ' just the concatenated string.
        Dim vl_picto2 As String = IO.Path.Combine(New String() {AppDomain.CurrentDomain.BaseDirectory + "Miscellaneus/" + "LanvoMex1.png"})

        If IO.File.Exists(vl_picto2) Then
            picto2.Visible = True
            picto2.Image = New System.Drawing.Bitmap(vl_picto2)
        Else
            picto2.Visible = False
        End If
        Dim firmaD As GrapeCity.ActiveReports.SectionReportModel.Picture = New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' Picture14 is looked up in Detail1, so the signature repeats on every record's page.
        firmaD = DirectCast(Me.Sections("Detail1").Controls("Picture14"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim firmaDiploma As String = IO.Path.Combine(New String() {AppDomain.CurrentDomain.BaseDirectory + "Miscellaneus/" + "signature-durantel.png"})
        ' The signature shows only when both conditions hold: the file exists and Label10 is
        ' visible. Label10 stays visible only for disciplines 0, 1, 2, 9 and 15, so this step
        ' depends on running after the watermark branch above.
        If IO.File.Exists(firmaDiploma) Then
            firmaD.Visible = Label10.Visible
            firmaD.Image = New System.Drawing.Bitmap(firmaDiploma)
        Else
            firmaD.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Format fires once for each tab_diploma record. By then, the five DataField text boxes
    ''' already hold that record's attestato, premessa, nome, che_fa and presidente values.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        ' Forces a page break after every record, so each competitor's certificate is on its own
        ' page whatever room is left. For example, A4 printable height is 11.69 − 0.59 − 0.51 ≈
        ' 10.59 in; minus the 1.57 in header and 0.67 in footer, that leaves ≈ 8.35 in for the
        ' 4.77 in detail band.
        Me.Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After

    End Sub
End Class
