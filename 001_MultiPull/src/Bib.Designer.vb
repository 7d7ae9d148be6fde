<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Bib
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Bib))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Picture1 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Picture8 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.txtnome1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtbib1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Picture2 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture4 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture5 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture6 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture7 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture3 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture9 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture10 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture11 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture12 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.SponsorUnico = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbib1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Picture1, Me.Label1, Me.Label2, Me.Shape1, Me.Picture8})
        Me.PageHeader1.Height = 1.377953!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Picture1
        '
        Me.Picture1.Height = 0.8118111!
        Me.Picture1.HyperLink = Nothing
        Me.Picture1.ImageData = Nothing
        Me.Picture1.Left = 0.1228347!
        Me.Picture1.Name = "Picture1"
        Me.Picture1.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture1.Top = 0!
        Me.Picture1.Width = 0.8610237!
        '
        'Label1
        '
        Me.Label1.Height = 0.648!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 1.402362!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 20.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label1.Text = "FEDERATION INTERNATIONALE DE TIR AUX ARMES SPORTIVES DE CHASSE"
        Me.Label1.Top = 0!
        Me.Label1.Width = 7.086615!
        '
        'Label2
        '
        Me.Label2.Height = 0.4429134!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.3688977!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 18pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.Label2.Text = "Nome della gara"
        Me.Label2.Top = 0.8610237!
        Me.Label2.Width = 9.448819!
        '
        'Shape1
        '
        Me.Shape1.Height = 0.438189!
        Me.Shape1.Left = 0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape1.Top = 0.8610237!
        Me.Shape1.Width = 10.23622!
        '
        'Picture8
        '
        Me.Picture8.Height = 0.811811!
        Me.Picture8.HyperLink = Nothing
        Me.Picture8.ImageData = Nothing
        Me.Picture8.Left = 9.301182!
        Me.Picture8.Name = "Picture8"
        Me.Picture8.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture8.Top = 0!
        Me.Picture8.Width = 0.8610237!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label4, Me.Shape2, Me.txtnome1, Me.Label3, Me.Label5, Me.Label6, Me.txtbib1, Me.Label7})
        Me.Detail1.Height = 4.527559!
        Me.Detail1.Name = "Detail1"
        '
        'Label4
        '
        Me.Label4.Height = 2.888189!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 2.374803!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = ""
        Me.Label4.Text = ""
        Me.Label4.Top = 0.1874016!
        Me.Label4.Width = 5.5!
        '
        'Shape2
        '
        Me.Shape2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.ThickDouble
        Me.Shape2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.ThickDouble
        Me.Shape2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.ThickDouble
        Me.Shape2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.ThickDouble
        Me.Shape2.Height = 4.330709!
        Me.Shape2.Left = 0.1720473!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape2.Top = 0.0492126!
        Me.Shape2.Width = 9.940948!
        '
        'txtnome1
        '
        Me.txtnome1.DataField = "nome"
        Me.txtnome1.Height = 0.3200791!
        Me.txtnome1.Left = 8.809055!
        Me.txtnome1.MultiLine = False
        Me.txtnome1.Name = "txtnome1"
        Me.txtnome1.Style = "font-size: 8.25pt; font-style: normal; font-weight: normal; text-align: center; v" &
    "ertical-align: middle"
        Me.txtnome1.Text = "ROSSINI, Marco"
        Me.txtnome1.Top = 0.5905511!
        Me.txtnome1.Visible = False
        Me.txtnome1.Width = 1.082677!
        '
        'Label3
        '
        Me.Label3.Height = 1.13189!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.1968504!
        Me.Label3.MultiLine = False
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 51.75pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.Label3.Text = "COGNOMEINMAIUSCOLO"
        Me.Label3.Top = 3.149606!
        Me.Label3.Width = 9.891733!
        '
        'Label5
        '
        Me.Label5.Height = 0.8354329!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 6.229528!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 69.75pt; font-weight: bold; vertical-align: middle"
        Me.Label5.Text = "1"
        Me.Label5.Top = 1.698032!
        Me.Label5.Width = 0.6732283!
        '
        'Label6
        '
        Me.Label6.Height = 0.8354326!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 6.229527!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 69.75pt; font-weight: bold; vertical-align: middle"
        Me.Label6.Text = "2"
        Me.Label6.Top = 1.698032!
        Me.Label6.Width = 0.6732283!
        '
        'txtbib1
        '
        Me.txtbib1.DataField = "bib"
        Me.txtbib1.Height = 3.075591!
        Me.txtbib1.Left = 0.1968504!
        Me.txtbib1.MultiLine = False
        Me.txtbib1.Name = "txtbib1"
        Me.txtbib1.Style = "font-size: 210pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.txtbib1.Text = "6"
        Me.txtbib1.Top = 0!
        Me.txtbib1.Width = 9.891732!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line1, Me.Picture2, Me.Picture4, Me.Picture5, Me.Picture6, Me.Picture7, Me.Picture3, Me.Picture9, Me.Picture10, Me.Picture11, Me.Picture12, Me.ReportInfo1, Me.SponsorUnico})
        Me.PageFooter1.Height = 0.984252!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0!
        Me.Line1.Width = 10.23622!
        Me.Line1.X1 = 0!
        Me.Line1.X2 = 10.23622!
        Me.Line1.Y1 = 0!
        Me.Line1.Y2 = 0!
        '
        'Picture2
        '
        Me.Picture2.Height = 0.5511811!
        Me.Picture2.HyperLink = Nothing
        Me.Picture2.ImageData = Nothing
        Me.Picture2.Left = 0!
        Me.Picture2.Name = "Picture2"
        Me.Picture2.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture2.Top = 0.0984252!
        Me.Picture2.Width = 1.968504!
        '
        'Picture4
        '
        Me.Picture4.Height = 0.7086614!
        Me.Picture4.HyperLink = Nothing
        Me.Picture4.ImageData = Nothing
        Me.Picture4.Left = 2.125984!
        Me.Picture4.Name = "Picture4"
        Me.Picture4.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture4.Top = 0.09842519!
        Me.Picture4.Width = 0.7086614!
        '
        'Picture5
        '
        Me.Picture5.Height = 0.7086614!
        Me.Picture5.HyperLink = Nothing
        Me.Picture5.ImageData = Nothing
        Me.Picture5.Left = 3.035433!
        Me.Picture5.Name = "Picture5"
        Me.Picture5.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture5.Top = 0.09842519!
        Me.Picture5.Width = 0.7086614!
        '
        'Picture6
        '
        Me.Picture6.Height = 0.7086614!
        Me.Picture6.HyperLink = Nothing
        Me.Picture6.ImageData = Nothing
        Me.Picture6.Left = 3.944882!
        Me.Picture6.Name = "Picture6"
        Me.Picture6.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture6.Top = 0.0984252!
        Me.Picture6.Width = 0.7086614!
        '
        'Picture7
        '
        Me.Picture7.Height = 0.7086614!
        Me.Picture7.HyperLink = Nothing
        Me.Picture7.ImageData = Nothing
        Me.Picture7.Left = 4.854331!
        Me.Picture7.Name = "Picture7"
        Me.Picture7.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture7.Top = 0.0984252!
        Me.Picture7.Width = 0.7086614!
        '
        'Picture3
        '
        Me.Picture3.Height = 0.7086614!
        Me.Picture3.HyperLink = Nothing
        Me.Picture3.ImageData = Nothing
        Me.Picture3.Left = 9.409449!
        Me.Picture3.Name = "Picture3"
        Me.Picture3.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture3.Top = 0.09842519!
        Me.Picture3.Width = 0.7086614!
        '
        'Picture9
        '
        Me.Picture9.Height = 0.7086614!
        Me.Picture9.HyperLink = Nothing
        Me.Picture9.ImageData = Nothing
        Me.Picture9.Left = 8.492126!
        Me.Picture9.Name = "Picture9"
        Me.Picture9.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture9.Top = 0.0984252!
        Me.Picture9.Width = 0.7086614!
        '
        'Picture10
        '
        Me.Picture10.Height = 0.7086614!
        Me.Picture10.HyperLink = Nothing
        Me.Picture10.ImageData = Nothing
        Me.Picture10.Left = 5.76378!
        Me.Picture10.Name = "Picture10"
        Me.Picture10.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture10.Top = 0.0984252!
        Me.Picture10.Width = 0.7086614!
        '
        'Picture11
        '
        Me.Picture11.Height = 0.7086614!
        Me.Picture11.HyperLink = Nothing
        Me.Picture11.ImageData = Nothing
        Me.Picture11.Left = 6.673229!
        Me.Picture11.Name = "Picture11"
        Me.Picture11.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture11.Top = 0.0984252!
        Me.Picture11.Width = 0.7086614!
        '
        'Picture12
        '
        Me.Picture12.Height = 0.7086614!
        Me.Picture12.HyperLink = Nothing
        Me.Picture12.ImageData = Nothing
        Me.Picture12.Left = 7.582677!
        Me.Picture12.Name = "Picture12"
        Me.Picture12.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture12.Top = 0.0984252!
        Me.Picture12.Width = 0.7086614!
        '
        'ReportInfo1
        '
        Me.ReportInfo1.FormatString = "{RunDateTime:dd/MM/yyyy  HH:mm}"
        Me.ReportInfo1.Height = 0.2!
        Me.ReportInfo1.Left = 0!
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Style = "font-size: 6.75pt"
        Me.ReportInfo1.Top = 0.7133859!
        Me.ReportInfo1.Width = 1.992913!
        '
        'SponsorUnico
        '
        Me.SponsorUnico.Height = 0.7090001!
        Me.SponsorUnico.HyperLink = Nothing
        Me.SponsorUnico.ImageData = Nothing
        Me.SponsorUnico.Left = 2.209!
        Me.SponsorUnico.Name = "SponsorUnico"
        Me.SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.SponsorUnico.Top = 0.098!
        Me.SponsorUnico.Visible = False
        Me.SponsorUnico.Width = 6.847001!
        '
        'Label7
        '
        Me.Label7.Height = 0.8354326!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 6.229528!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 69.75pt; font-weight: bold; vertical-align: middle"
        Me.Label7.Text = "3"
        Me.Label7.Top = 1.698032!
        Me.Label7.Width = 0.6732283!
        '
        'Bib
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.3937008!
        Me.PageSettings.Margins.Left = 0.7086614!
        Me.PageSettings.Margins.Right = 0.7086614!
        Me.PageSettings.Margins.Top = 0.3937008!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 10.25!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font" &
            "-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: itali" &
            "c", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbib1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

#Region "ActiveReports Designer generated code"
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Picture2 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture4 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture5 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture6 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture7 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture3 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture1 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents txtbib1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtnome1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Picture8 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture9 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture10 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture11 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture12 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents SponsorUnico As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
#End Region
End Class
