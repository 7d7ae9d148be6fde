<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EntryList_chip
    Inherits GrapeCity.ActiveReports.SectionReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione report
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    'Appunti: la procedura che segue è richiesta da Progettazione report.
    'Può essere modificata usando Progettazione report.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(EntryList_chip))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.ReportInfo2 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txtnome1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcat1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtqua1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtnaz1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtteam1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Picture2 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture3 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture4 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture5 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture6 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture7 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.Picture9 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture10 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture11 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture12 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.ReportHeader1 = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Picture1 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Picture13 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.ReportFooter1 = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
        Me.SponsorUnico = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportInfo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtqua1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnaz1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtteam1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label3, Me.Label5, Me.Label6, Me.Label7, Me.Label9, Me.Line2, Me.ReportInfo2, Me.Label4})
        Me.PageHeader1.Height = 1.181102!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label3
        '
        Me.Label3.Height = 0.9350395!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "color: MediumBlue; font-size: 12pt; font-weight: bold; text-align: center; verti" &
    "cal-align: middle"
        Me.Label3.Text = "Elenco Iscritti, sort by . ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff ffff ddddddddd ddrrrrrrrrrrrrtttttttt.."
        Me.Label3.Top = 0!
        Me.Label3.Width = 6.771654!
        '
        'Label5
        '
        Me.Label5.Height = 0.1574803!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label5.Text = "Codice"
        Me.Label5.Top = 0.984252!
        Me.Label5.Width = 0.664!
        '
        'Label6
        '
        Me.Label6.Height = 0.1574803!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 0.7874016!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label6.Text = "Label6"
        Me.Label6.Top = 0.9838583!
        Me.Label6.Width = 1.574803!
        '
        'Label7
        '
        Me.Label7.Height = 0.1574803!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 3.198819!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label7.Text = "Label4"
        Me.Label7.Top = 0.9842522!
        Me.Label7.Width = 1.22441!
        '
        'Label9
        '
        Me.Label9.Height = 0.1574803!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 4.649607!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label9.Text = "Lab9"
        Me.Label9.Top = 0.984252!
        Me.Label9.Width = 0.6897637!
        '
        'Line2
        '
        Me.Line2.Height = 0!
        Me.Line2.Left = 0!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 1.156693!
        Me.Line2.Width = 6.771654!
        Me.Line2.X1 = 0!
        Me.Line2.X2 = 6.771654!
        Me.Line2.Y1 = 1.156693!
        Me.Line2.Y2 = 1.156693!
        '
        'ReportInfo2
        '
        Me.ReportInfo2.FormatString = "Page {PageNumber} of {PageCount}"
        Me.ReportInfo2.Height = 0.2!
        Me.ReportInfo2.Left = 5.905512!
        Me.ReportInfo2.Name = "ReportInfo2"
        Me.ReportInfo2.Style = "font-size: 6.75pt"
        Me.ReportInfo2.Top = 0!
        Me.ReportInfo2.Width = 0.8767716!
        '
        'Label4
        '
        Me.Label4.Height = 0.1574803!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 5.905512!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label4.Text = "Label4"
        Me.Label4.Top = 0.984252!
        Me.Label4.Width = 0.8507876!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtnome1, Me.txtcat1, Me.txtqua1, Me.txtnaz1, Me.txtteam1, Me.TextBox1})
        Me.Detail1.Height = 0.2755905!
        Me.Detail1.Name = "Detail1"
        '
        'txtnome1
        '
        Me.txtnome1.DataField = "nominativo"
        Me.txtnome1.Height = 0.1574803!
        Me.txtnome1.Left = 0.7874016!
        Me.txtnome1.MultiLine = False
        Me.txtnome1.Name = "txtnome1"
        Me.txtnome1.Text = "txtnome1"
        Me.txtnome1.Top = 0!
        Me.txtnome1.Width = 2.155512!
        '
        'txtcat1
        '
        Me.txtcat1.DataField = "cod_tip"
        Me.txtcat1.Height = 0.1574803!
        Me.txtcat1.Left = 3.198819!
        Me.txtcat1.Name = "txtcat1"
        Me.txtcat1.Text = "txtcat1"
        Me.txtcat1.Top = 0!
        Me.txtcat1.Width = 0.3937008!
        '
        'txtqua1
        '
        Me.txtqua1.DataField = "tipologia"
        Me.txtqua1.Height = 0.1574803!
        Me.txtqua1.Left = 3.616929!
        Me.txtqua1.Name = "txtqua1"
        Me.txtqua1.Text = "txtqua1"
        Me.txtqua1.Top = 0!
        Me.txtqua1.Width = 0.8909453!
        '
        'txtnaz1
        '
        Me.txtnaz1.DataField = "data_vera"
        Me.txtnaz1.Height = 0.1574803!
        Me.txtnaz1.Left = 4.649607!
        Me.txtnaz1.Name = "txtnaz1"
        Me.txtnaz1.Text = "ita"
        Me.txtnaz1.Top = 0!
        Me.txtnaz1.Width = 1.051181!
        '
        'txtteam1
        '
        Me.txtteam1.DataField = "tessera"
        Me.txtteam1.Height = 0.2!
        Me.txtteam1.Left = 5.905512!
        Me.txtteam1.Name = "txtteam1"
        Me.txtteam1.Text = "txtteam1"
        Me.txtteam1.Top = 0!
        Me.txtteam1.Width = 0.8661418!
        '
        'TextBox1
        '
        Me.TextBox1.DataField = "codice"
        Me.TextBox1.Height = 0.2!
        Me.TextBox1.Left = 0!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Style = "font-size: 9.75pt; font-weight: bold"
        Me.TextBox1.Text = "TextBox1"
        Me.TextBox1.Top = 0!
        Me.TextBox1.Width = 0.664!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line1, Me.Picture2, Me.Picture3, Me.Picture4, Me.Picture5, Me.Picture6, Me.Picture7, Me.ReportInfo1, Me.Picture9, Me.Picture10, Me.Picture11, Me.Picture12, Me.SponsorUnico})
        Me.PageFooter1.Height = 0.6673229!
        Me.PageFooter1.Name = "PageFooter1"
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
        'Picture2
        '
        Me.Picture2.Height = 0.3110236!
        Me.Picture2.ImageData = Nothing
        Me.Picture2.Left = 0!
        Me.Picture2.Name = "Picture2"
        Me.Picture2.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
        Me.Picture2.Top = 0.1181102!
        Me.Picture2.Width = 1.377953!
        '
        'Picture3
        '
        Me.Picture3.Height = 0.511811!
        Me.Picture3.ImageData = Nothing
        Me.Picture3.Left = 6.299213!
        Me.Picture3.Name = "Picture3"
        Me.Picture3.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture3.Top = 0.0984252!
        Me.Picture3.Width = 0.511811!
        '
        'Picture4
        '
        Me.Picture4.Height = 0.511811!
        Me.Picture4.ImageData = Nothing
        Me.Picture4.Left = 1.525591!
        Me.Picture4.Name = "Picture4"
        Me.Picture4.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture4.Top = 0.0984252!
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
        'Picture9
        '
        Me.Picture9.Height = 0.511811!
        Me.Picture9.HyperLink = Nothing
        Me.Picture9.ImageData = Nothing
        Me.Picture9.Left = 3.911417!
        Me.Picture9.Name = "Picture9"
        Me.Picture9.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture9.Top = 0.0984252!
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
        Me.Picture10.Top = 0.0984252!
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
        Me.Picture11.Top = 0.0984252!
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
        Me.Picture12.Top = 0.0984252!
        Me.Picture12.Width = 0.511811!
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Picture1, Me.Label2, Me.Shape1, Me.Picture13})
        Me.ReportHeader1.Height = 1.181102!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'Label1
        '
        Me.Label1.Height = 0.648!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.6641732!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 18pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label1.Text = "FEDERATION INTERNATIONALE DE TIR AUX ARMES SPORTIVES DE CHASSE"
        Me.Label1.Top = 0!
        Me.Label1.Width = 5.364174!
        '
        'Picture1
        '
        Me.Picture1.Height = 0.6397638!
        Me.Picture1.ImageData = Nothing
        Me.Picture1.Left = 0!
        Me.Picture1.Name = "Picture1"
        Me.Picture1.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture1.Top = 0!
        Me.Picture1.Width = 0.5657481!
        '
        'Label2
        '
        Me.Label2.Height = 0.3149606!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.3937008!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 14.25pt; font-weight: bold; text-align: center; vertical-align: middl" &
    "e"
        Me.Label2.Text = "Nome della gara"
        Me.Label2.Top = 0.738189!
        Me.Label2.Width = 5.905512!
        '
        'Shape1
        '
        Me.Shape1.Height = 0.3149606!
        Me.Shape1.Left = 0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape1.Top = 0.738189!
        Me.Shape1.Width = 6.771654!
        '
        'Picture13
        '
        Me.Picture13.Height = 0.6496063!
        Me.Picture13.HyperLink = Nothing
        Me.Picture13.ImageData = Nothing
        Me.Picture13.Left = 6.151575!
        Me.Picture13.Name = "Picture13"
        Me.Picture13.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture13.Top = 0!
        Me.Picture13.Width = 0.6496063!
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
        'EntryList_chip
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
        Me.PrintWidth = 6.837239!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; f" &
            "ont-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ital" &
            "ic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportInfo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtqua1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnaz1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtteam1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents txtnome1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents ReportHeader1 As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
    Private WithEvents ReportFooter1 As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Picture1 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Picture2 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents txtnaz1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Picture3 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture4 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture5 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture6 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture7 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Friend WithEvents txtcat1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtqua1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents ReportInfo2 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Private WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Private WithEvents Picture9 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture10 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture11 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture12 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture13 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtteam1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents SponsorUnico As GrapeCity.ActiveReports.SectionReportModel.Picture
End Class
