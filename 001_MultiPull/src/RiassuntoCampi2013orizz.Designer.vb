<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RiassuntoCampi2013orizz
    Inherits GrapeCity.ActiveReports.SectionReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Note: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RiassuntoCampi2013orizz))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.ReportInfo2 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Picture1 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture8 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Picture13 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txtbib1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtnome1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcriterio11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcriterio21 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape3 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape4 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape5 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape6 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape7 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.txtsquadra1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape8 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape9 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape10 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.Picture2 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture4 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture5 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture6 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture7 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture10 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture11 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture12 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture9 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture3 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.ReportHeader1 = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader()
        Me.ReportFooter1 = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
        Me.SponsorUnico = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportInfo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbib1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcriterio11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcriterio21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsquadra1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label33, Me.Line2, Me.ReportInfo2, Me.Label4, Me.Label5, Me.Label6, Me.Label9, Me.Label10, Me.Label7, Me.Label3, Me.Picture1, Me.Picture8, Me.Label2, Me.Shape2, Me.Label1, Me.Label8, Me.Picture13})
        Me.PageHeader1.Height = 2.086614!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label33
        '
        Me.Label33.Height = 0.2165354!
        Me.Label33.HyperLink = Nothing
        Me.Label33.Left = 0!
        Me.Label33.Name = "Label33"
        Me.Label33.Style = "color: MediumBlue; font-size: 12pt; font-weight: bold; text-align: center; verti" &
    "cal-align: middle"
        Me.Label33.Text = "Elenco Iscritti, sort by ..."
        Me.Label33.Top = 1.402756!
        Me.Label33.Width = 10.35906!
        '
        'Line2
        '
        Me.Line2.Height = 0!
        Me.Line2.Left = 0!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 2.066929!
        Me.Line2.Width = 10.5315!
        Me.Line2.X1 = 0!
        Me.Line2.X2 = 10.5315!
        Me.Line2.Y1 = 2.066929!
        Me.Line2.Y2 = 2.066929!
        '
        'ReportInfo2
        '
        Me.ReportInfo2.FormatString = "Page {PageNumber} of {PageCount}"
        Me.ReportInfo2.Height = 0.2!
        Me.ReportInfo2.Left = 9.473229!
        Me.ReportInfo2.Name = "ReportInfo2"
        Me.ReportInfo2.Style = "font-size: 6.75pt"
        Me.ReportInfo2.Top = 1.451969!
        Me.ReportInfo2.Width = 0.8767716!
        '
        'Label4
        '
        Me.Label4.Height = 0.2!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0.6397638!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 9.75pt; font-style: italic; font-weight: bold"
        Me.Label4.Text = "Lab4"
        Me.Label4.Top = 1.820866!
        Me.Label4.Width = 0.551181!
        '
        'Label5
        '
        Me.Label5.Height = 0.2!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 1.230315!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 9.75pt; font-style: italic; font-weight: bold"
        Me.Label5.Text = "Lab5"
        Me.Label5.Top = 1.820866!
        Me.Label5.Width = 0.551181!
        '
        'Label6
        '
        Me.Label6.Height = 0.2!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 6.27441!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 9.75pt; font-style: italic; font-weight: bold"
        Me.Label6.Text = "Lab6"
        Me.Label6.Top = 1.820866!
        Me.Label6.Width = 1.500787!
        '
        'Label9
        '
        Me.Label9.Height = 0.2!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 8.685827!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 9.75pt; font-style: italic; font-weight: bold"
        Me.Label9.Text = "Lab9"
        Me.Label9.Top = 1.845669!
        Me.Label9.Width = 1.35315!
        '
        'Label10
        '
        Me.Label10.Height = 0.2!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 0.0492126!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 9.75pt; font-style: italic; font-weight: bold"
        Me.Label10.Text = "Lab10"
        Me.Label10.Top = 1.820866!
        Me.Label10.Width = 0.551181!
        '
        'Label7
        '
        Me.Label7.Height = 0.2!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 5.118111!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 9.75pt; font-style: italic; font-weight: bold"
        Me.Label7.Text = "Lab7"
        Me.Label7.Top = 1.820866!
        Me.Label7.Width = 0.9350395!
        '
        'Label3
        '
        Me.Label3.Height = 0.648!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 1.722441!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 20.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label3.Text = "FEDERATION INTERNATIONALE DE TIR AUX ARMES SPORTIVES DE CHASSE"
        Me.Label3.Top = 0!
        Me.Label3.Width = 7.086618!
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
        Me.Picture1.Width = 0.8610236!
        '
        'Picture8
        '
        Me.Picture8.Height = 0.8118111!
        Me.Picture8.HyperLink = Nothing
        Me.Picture8.ImageData = Nothing
        Me.Picture8.Left = 9.498033!
        Me.Picture8.Name = "Picture8"
        Me.Picture8.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture8.Top = 0!
        Me.Picture8.Width = 0.8610236!
        '
        'Label2
        '
        Me.Label2.Height = 0.4429134!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.2212599!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 18pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.Label2.Text = "Nome della gara"
        Me.Label2.Top = 0.8610237!
        Me.Label2.Width = 10.06417!
        '
        'Shape2
        '
        Me.Shape2.Height = 0.438189!
        Me.Shape2.Left = 0!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape2.Top = 0.8610236!
        Me.Shape2.Width = 10.48228!
        '
        'Label1
        '
        Me.Label1.Height = 0.2!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 2.608268!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 9.75pt; font-style: italic; font-weight: bold"
        Me.Label1.Text = "Lab1"
        Me.Label1.Top = 1.820866!
        Me.Label1.Width = 1.181103!
        '
        'Label8
        '
        Me.Label8.Height = 0.2!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 3.862992!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 9.75pt; font-style: italic; font-weight: bold"
        Me.Label8.Text = "1° penalización"
        Me.Label8.Top = 1.820866!
        Me.Label8.Width = 1.205512!
        '
        'Picture13
        '
        Me.Picture13.Height = 0.261811!
        Me.Picture13.ImageData = Nothing
        Me.Picture13.Left = 1.919291!
        Me.Picture13.Name = "Picture13"
        Me.Picture13.Top = 1.771654!
        Me.Picture13.Width = 0.3110237!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtbib1, Me.txtnome1, Me.txtcriterio11, Me.txtcriterio21, Me.Shape3, Me.Shape4, Me.Shape5, Me.Shape6, Me.Shape7, Me.Shape1, Me.txtsquadra1, Me.Shape8, Me.Shape9, Me.Shape10})
        Me.Detail1.Height = 0.3543307!
        Me.Detail1.Name = "Detail1"
        '
        'txtbib1
        '
        Me.txtbib1.DataField = "bib"
        Me.txtbib1.Height = 0.3149606!
        Me.txtbib1.Left = 0.03937018!
        Me.txtbib1.MultiLine = False
        Me.txtbib1.Name = "txtbib1"
        Me.txtbib1.Style = "font-size: 12pt; font-weight: bold; vertical-align: middle"
        Me.txtbib1.Text = "txtbib1"
        Me.txtbib1.Top = 0!
        Me.txtbib1.Width = 0.551181!
        '
        'txtnome1
        '
        Me.txtnome1.DataField = "nome"
        Me.txtnome1.Height = 0.3149606!
        Me.txtnome1.Left = 6.05315!
        Me.txtnome1.MultiLine = False
        Me.txtnome1.Name = "txtnome1"
        Me.txtnome1.Style = "font-size: 12pt; font-weight: bold; vertical-align: middle"
        Me.txtnome1.Text = "txtnome1ABCDEFGHJUHJTRF"
        Me.txtnome1.Top = 0!
        Me.txtnome1.Width = 2.509843!
        '
        'txtcriterio11
        '
        Me.txtcriterio11.DataField = "criterio1"
        Me.txtcriterio11.Height = 0.3149606!
        Me.txtcriterio11.Left = 0.6299211!
        Me.txtcriterio11.MultiLine = False
        Me.txtcriterio11.Name = "txtcriterio11"
        Me.txtcriterio11.Style = "font-size: 12pt; font-weight: bold; vertical-align: middle"
        Me.txtcriterio11.Text = "txtcriterio11"
        Me.txtcriterio11.Top = 0!
        Me.txtcriterio11.Width = 0.551181!
        '
        'txtcriterio21
        '
        Me.txtcriterio21.DataField = "criterio2"
        Me.txtcriterio21.Height = 0.3149606!
        Me.txtcriterio21.Left = 1.220473!
        Me.txtcriterio21.MultiLine = False
        Me.txtcriterio21.Name = "txtcriterio21"
        Me.txtcriterio21.Style = "font-size: 12pt; font-weight: bold; vertical-align: middle"
        Me.txtcriterio21.Text = "txtcriterio21"
        Me.txtcriterio21.Top = 0!
        Me.txtcriterio21.Width = 0.551181!
        '
        'Shape3
        '
        Me.Shape3.Height = 0.3149606!
        Me.Shape3.Left = 8.582677!
        Me.Shape3.Name = "Shape3"
        Me.Shape3.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape3.Top = 0!
        Me.Shape3.Width = 1.919293!
        '
        'Shape4
        '
        Me.Shape4.Height = 0.3149606!
        Me.Shape4.Left = 0!
        Me.Shape4.Name = "Shape4"
        Me.Shape4.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape4.Top = 0!
        Me.Shape4.Width = 0.5905511!
        '
        'Shape5
        '
        Me.Shape5.Height = 0.3149606!
        Me.Shape5.Left = 0.5905509!
        Me.Shape5.Name = "Shape5"
        Me.Shape5.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape5.Top = 0!
        Me.Shape5.Width = 0.5905511!
        '
        'Shape6
        '
        Me.Shape6.Height = 0.3149606!
        Me.Shape6.Left = 1.181103!
        Me.Shape6.Name = "Shape6"
        Me.Shape6.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape6.Top = 0!
        Me.Shape6.Width = 0.5905511!
        '
        'Shape7
        '
        Me.Shape7.Height = 0.3149606!
        Me.Shape7.Left = 6.023622!
        Me.Shape7.Name = "Shape7"
        Me.Shape7.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape7.Top = 0!
        Me.Shape7.Width = 2.559055!
        '
        'Shape1
        '
        Me.Shape1.Height = 0.3149606!
        Me.Shape1.Left = 5.07874!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape1.Top = 0!
        Me.Shape1.Width = 0.9448819!
        '
        'txtsquadra1
        '
        Me.txtsquadra1.DataField = "squadra"
        Me.txtsquadra1.Height = 0.1968504!
        Me.txtsquadra1.Left = 9.055119!
        Me.txtsquadra1.MultiLine = False
        Me.txtsquadra1.Name = "txtsquadra1"
        Me.txtsquadra1.Style = "font-size: 12pt; font-weight: bold; vertical-align: middle"
        Me.txtsquadra1.Text = "txtsquadra1"
        Me.txtsquadra1.Top = 0.0492126!
        Me.txtsquadra1.Visible = False
        Me.txtsquadra1.Width = 0.7133861!
        '
        'Shape8
        '
        Me.Shape8.Height = 0.3149606!
        Me.Shape8.Left = 2.559055!
        Me.Shape8.Name = "Shape8"
        Me.Shape8.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape8.Top = 0!
        Me.Shape8.Width = 1.259843!
        '
        'Shape9
        '
        Me.Shape9.Height = 0.3149606!
        Me.Shape9.Left = 3.818898!
        Me.Shape9.Name = "Shape9"
        Me.Shape9.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape9.Top = 0!
        Me.Shape9.Width = 1.259843!
        '
        'Shape10
        '
        Me.Shape10.Height = 0.3149606!
        Me.Shape10.Left = 1.771654!
        Me.Shape10.Name = "Shape10"
        Me.Shape10.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape10.Top = 0!
        Me.Shape10.Width = 0.7874016!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.ReportInfo1, Me.Picture2, Me.Picture4, Me.Picture5, Me.Picture6, Me.Picture7, Me.Picture10, Me.Picture11, Me.Picture12, Me.Picture9, Me.Picture3, Me.Line1, Me.SponsorUnico})
        Me.PageFooter1.Height = 0.984252!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'ReportInfo1
        '
        Me.ReportInfo1.FormatString = "{RunDateTime:dd/MM/yyyy  HH:mm}"
        Me.ReportInfo1.Height = 0.2!
        Me.ReportInfo1.Left = 0!
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Style = "font-size: 6.75pt"
        Me.ReportInfo1.Top = 0.7625986!
        Me.ReportInfo1.Width = 1.919291!
        '
        'Picture2
        '
        Me.Picture2.Height = 0.551181!
        Me.Picture2.HyperLink = Nothing
        Me.Picture2.ImageData = Nothing
        Me.Picture2.Left = 0!
        Me.Picture2.Name = "Picture2"
        Me.Picture2.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture2.Top = 0.1968503!
        Me.Picture2.Width = 1.968504!
        '
        'Picture4
        '
        Me.Picture4.Height = 0.7086611!
        Me.Picture4.HyperLink = Nothing
        Me.Picture4.ImageData = Nothing
        Me.Picture4.Left = 2.125984!
        Me.Picture4.Name = "Picture4"
        Me.Picture4.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture4.Top = 0.09842507!
        Me.Picture4.Width = 0.7086611!
        '
        'Picture5
        '
        Me.Picture5.Height = 0.7086611!
        Me.Picture5.HyperLink = Nothing
        Me.Picture5.ImageData = Nothing
        Me.Picture5.Left = 3.035433!
        Me.Picture5.Name = "Picture5"
        Me.Picture5.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture5.Top = 0.09842507!
        Me.Picture5.Width = 0.7086611!
        '
        'Picture6
        '
        Me.Picture6.Height = 0.7086611!
        Me.Picture6.HyperLink = Nothing
        Me.Picture6.ImageData = Nothing
        Me.Picture6.Left = 3.944882!
        Me.Picture6.Name = "Picture6"
        Me.Picture6.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture6.Top = 0.09842507!
        Me.Picture6.Width = 0.7086611!
        '
        'Picture7
        '
        Me.Picture7.Height = 0.7086611!
        Me.Picture7.HyperLink = Nothing
        Me.Picture7.ImageData = Nothing
        Me.Picture7.Left = 4.854331!
        Me.Picture7.Name = "Picture7"
        Me.Picture7.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture7.Top = 0.09842507!
        Me.Picture7.Width = 0.7086611!
        '
        'Picture10
        '
        Me.Picture10.Height = 0.7086611!
        Me.Picture10.HyperLink = Nothing
        Me.Picture10.ImageData = Nothing
        Me.Picture10.Left = 5.763781!
        Me.Picture10.Name = "Picture10"
        Me.Picture10.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture10.Top = 0.09842507!
        Me.Picture10.Width = 0.7086611!
        '
        'Picture11
        '
        Me.Picture11.Height = 0.7086611!
        Me.Picture11.HyperLink = Nothing
        Me.Picture11.ImageData = Nothing
        Me.Picture11.Left = 6.673229!
        Me.Picture11.Name = "Picture11"
        Me.Picture11.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture11.Top = 0.09842507!
        Me.Picture11.Width = 0.7086611!
        '
        'Picture12
        '
        Me.Picture12.Height = 0.7086611!
        Me.Picture12.HyperLink = Nothing
        Me.Picture12.ImageData = Nothing
        Me.Picture12.Left = 7.582674!
        Me.Picture12.Name = "Picture12"
        Me.Picture12.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture12.Top = 0.09842507!
        Me.Picture12.Width = 0.7086611!
        '
        'Picture9
        '
        Me.Picture9.Height = 0.7086611!
        Me.Picture9.HyperLink = Nothing
        Me.Picture9.ImageData = Nothing
        Me.Picture9.Left = 8.492126!
        Me.Picture9.Name = "Picture9"
        Me.Picture9.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture9.Top = 0.09842507!
        Me.Picture9.Width = 0.7086611!
        '
        'Picture3
        '
        Me.Picture3.Height = 0.7086611!
        Me.Picture3.HyperLink = Nothing
        Me.Picture3.ImageData = Nothing
        Me.Picture3.Left = 9.409451!
        Me.Picture3.Name = "Picture3"
        Me.Picture3.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture3.Top = 0.09842507!
        Me.Picture3.Width = 0.7086611!
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0!
        Me.Line1.Width = 10.5315!
        Me.Line1.X1 = 0!
        Me.Line1.X2 = 10.5315!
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
        Me.SponsorUnico.Height = 0.709!
        Me.SponsorUnico.HyperLink = Nothing
        Me.SponsorUnico.ImageData = Nothing
        Me.SponsorUnico.Left = 2.208268!
        Me.SponsorUnico.Name = "SponsorUnico"
        Me.SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.SponsorUnico.Top = 0.1377953!
        Me.SponsorUnico.Visible = False
        Me.SponsorUnico.Width = 6.847001!
        '
        'RiassuntoCampi2013orizz
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.2755905!
        Me.PageSettings.Margins.Left = 0.5511811!
        Me.PageSettings.Margins.Right = 0.5511811!
        Me.PageSettings.Margins.Top = 0.5905512!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 10.55914!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-si" &
            "ze: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportInfo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbib1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcriterio11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcriterio21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsquadra1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Private WithEvents Picture2 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture4 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture5 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture6 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture7 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture10 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture11 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture12 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture9 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture3 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents ReportHeader1 As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Picture8 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Picture1 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents ReportFooter1 As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Private WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents ReportInfo2 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txtbib1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtnome1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtcriterio11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtcriterio21 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape3 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape4 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape5 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape6 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape7 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents txtsquadra1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape8 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape9 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Picture13 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Shape10 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents SponsorUnico As GrapeCity.ActiveReports.SectionReportModel.Picture
End Class
