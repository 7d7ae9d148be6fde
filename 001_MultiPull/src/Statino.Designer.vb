<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Statino
    Inherits GrapeCity.ActiveReports.SectionReport

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Statino))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Picture1 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Picture8 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtserie1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtsquadra1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtdata1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtbatteria1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtn_campo1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape3 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape4 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape5 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape6 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape7 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txttimeint1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtdesgara1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtdisciplina1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape8 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape9 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape10 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtsquadra2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.StatinoSubRep = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Picture2 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.Picture4 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture5 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture6 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture7 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture10 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture11 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture12 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture9 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture3 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.SponsorUnico = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtserie1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsquadra1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdata1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbatteria1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtn_campo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttimeint1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdesgara1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdisciplina1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsquadra2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label14, Me.Label15, Me.Label16, Me.Label13, Me.Label2, Me.Shape1, Me.Picture1, Me.Label1, Me.Picture8, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.txtserie1, Me.txtsquadra1, Me.txtdata1, Me.txtbatteria1, Me.txtn_campo1, Me.Label8, Me.Label10, Me.Label11, Me.Label12, Me.Shape2, Me.Shape3, Me.Shape4, Me.Shape5, Me.Shape6, Me.Label17, Me.Label18, Me.Label19, Me.Label20, Me.Shape7, Me.Label21, Me.txttimeint1, Me.txtdesgara1, Me.txtdisciplina1, Me.Shape8, Me.Shape9, Me.Shape10, Me.Label22, Me.Label23, Me.Label24, Me.txtsquadra2, Me.Line2})
        Me.PageHeader1.Height = 2.362205!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label14
        '
        Me.Label14.Height = 0.2216532!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 4.330709!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "text-align: center; vertical-align: middle"
        Me.Label14.Text = "3"
        Me.Label14.Top = 2.091339!
        Me.Label14.Width = 0.9842521!
        '
        'Label15
        '
        Me.Label15.Height = 0.2216532!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 5.314961!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "text-align: center; vertical-align: middle"
        Me.Label15.Text = "4"
        Me.Label15.Top = 2.091339!
        Me.Label15.Width = 0.9842521!
        '
        'Label16
        '
        Me.Label16.Height = 0.2216532!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 6.299213!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "text-align: center; vertical-align: middle"
        Me.Label16.Text = "5"
        Me.Label16.Top = 2.091339!
        Me.Label16.Width = 0.9842521!
        '
        'Label13
        '
        Me.Label13.Height = 0.2216532!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 3.346457!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "text-align: center; vertical-align: middle"
        Me.Label13.Text = "2"
        Me.Label13.Top = 2.091339!
        Me.Label13.Width = 0.9842521!
        '
        'Label2
        '
        Me.Label2.Height = 0.438189!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.3688977!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 18pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.Label2.Text = "Nome della gara"
        Me.Label2.Top = 0.8610236!
        Me.Label2.Width = 9.448819!
        '
        'Shape1
        '
        Me.Shape1.Height = 0.438189!
        Me.Shape1.Left = 0.0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape1.Top = 0.8610236!
        Me.Shape1.Width = 10.06378!
        '
        'Picture1
        '
        Me.Picture1.Height = 0.8118111!
        Me.Picture1.HyperLink = Nothing
        Me.Picture1.ImageData = Nothing
        Me.Picture1.Left = 0.1228347!
        Me.Picture1.Name = "Picture1"
        Me.Picture1.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture1.Top = 0.0!
        Me.Picture1.Width = 0.8610236!
        '
        'Label1
        '
        Me.Label1.Height = 0.648!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 1.402362!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 20.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label1.Text = "FEDERATION INTERNATIONALE DE TIR AUX ARMES SPORTIVES DE CHASSE"
        Me.Label1.Top = 0.0!
        Me.Label1.Width = 7.086618!
        '
        'Picture8
        '
        Me.Picture8.Height = 0.8118111!
        Me.Picture8.HyperLink = Nothing
        Me.Picture8.ImageData = Nothing
        Me.Picture8.Left = 9.227166!
        Me.Picture8.Name = "Picture8"
        Me.Picture8.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture8.Top = 0.0!
        Me.Picture8.Width = 0.8610236!
        '
        'Label3
        '
        Me.Label3.Height = 0.3937007!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.0!
        Me.Label3.MultiLine = False
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "color: MediumBlue; font-size: 15.75pt; font-weight: bold; text-align: right; vert" & _
    "ical-align: middle"
        Me.Label3.Text = "BROWNING"
        Me.Label3.Top = 1.377953!
        Me.Label3.Width = 1.624016!
        '
        'Label4
        '
        Me.Label4.Height = 0.3937007!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 2.091339!
        Me.Label4.MultiLine = False
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "color: MediumBlue; font-size: 15.75pt; font-weight: bold; text-align: right; vert" & _
    "ical-align: middle"
        Me.Label4.Text = "Round:"
        Me.Label4.Top = 1.377953!
        Me.Label4.Width = 1.102362!
        '
        'Label5
        '
        Me.Label5.Height = 0.3937007!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 3.690945!
        Me.Label5.MultiLine = False
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "color: MediumBlue; font-size: 15.75pt; font-weight: bold; text-align: right; vert" & _
    "ical-align: middle"
        Me.Label5.Text = "Squad:"
        Me.Label5.Top = 1.377953!
        Me.Label5.Width = 1.25!
        '
        'Label6
        '
        Me.Label6.Height = 0.3937007!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 5.610237!
        Me.Label6.MultiLine = False
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "color: MediumBlue; font-size: 14.25pt; font-weight: bold; text-align: right; vert" & _
    "ical-align: middle"
        Me.Label6.Text = "Date:"
        Me.Label6.Top = 1.377953!
        Me.Label6.Width = 0.7629914!
        '
        'Label7
        '
        Me.Label7.Height = 0.3937007!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 7.652363!
        Me.Label7.MultiLine = False
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "color: MediumBlue; font-size: 14.25pt; font-weight: bold; text-align: right; vert" & _
    "ical-align: middle"
        Me.Label7.Text = "Time:"
        Me.Label7.Top = 1.377953!
        Me.Label7.Width = 0.8122044!
        '
        'txtserie1
        '
        Me.txtserie1.DataField = "serie"
        Me.txtserie1.Height = 0.3937008!
        Me.txtserie1.Left = 3.198819!
        Me.txtserie1.MultiLine = False
        Me.txtserie1.Name = "txtserie1"
        Me.txtserie1.Style = "color: MediumBlue; font-size: 15.75pt; font-weight: bold; text-align: left; verti" & _
    "cal-align: middle"
        Me.txtserie1.Text = "34"
        Me.txtserie1.Top = 1.377953!
        Me.txtserie1.Width = 0.4480309!
        '
        'txtsquadra1
        '
        Me.txtsquadra1.DataField = "squadravera"
        Me.txtsquadra1.Height = 0.3937008!
        Me.txtsquadra1.Left = 4.970473!
        Me.txtsquadra1.MultiLine = False
        Me.txtsquadra1.Name = "txtsquadra1"
        Me.txtsquadra1.Style = "color: MediumBlue; font-size: 15.75pt; font-weight: bold; text-align: left; verti" & _
    "cal-align: middle"
        Me.txtsquadra1.Text = "0"
        Me.txtsquadra1.Top = 1.377953!
        Me.txtsquadra1.Width = 0.5413387!
        '
        'txtdata1
        '
        Me.txtdata1.DataField = "data"
        Me.txtdata1.Height = 0.3937008!
        Me.txtdata1.Left = 6.397638!
        Me.txtdata1.MultiLine = False
        Me.txtdata1.Name = "txtdata1"
        Me.txtdata1.Style = "color: MediumBlue; font-size: 14.25pt; font-weight: bold; text-align: left; verti" & _
    "cal-align: middle"
        Me.txtdata1.Text = "22/12/2011"
        Me.txtdata1.Top = 1.377953!
        Me.txtdata1.Width = 1.181103!
        '
        'txtbatteria1
        '
        Me.txtbatteria1.DataField = "batteria"
        Me.txtbatteria1.Height = 0.3937008!
        Me.txtbatteria1.Left = 9.719292!
        Me.txtbatteria1.MultiLine = False
        Me.txtbatteria1.Name = "txtbatteria1"
        Me.txtbatteria1.Style = "color: MediumBlue; font-size: 14.25pt; font-weight: bold; text-align: center; ver" & _
    "tical-align: middle"
        Me.txtbatteria1.Text = "34"
        Me.txtbatteria1.Top = 1.377953!
        Me.txtbatteria1.Width = 0.3937008!
        '
        'txtn_campo1
        '
        Me.txtn_campo1.DataField = "n_campo"
        Me.txtn_campo1.Height = 0.3937008!
        Me.txtn_campo1.Left = 1.279528!
        Me.txtn_campo1.MultiLine = False
        Me.txtn_campo1.Name = "txtn_campo1"
        Me.txtn_campo1.Style = "color: MediumBlue; font-size: 9.75pt; font-weight: normal; text-align: center; ver" & _
    "tical-align: middle"
        Me.txtn_campo1.Text = "A"
        Me.txtn_campo1.Top = 0.6149607!
        Me.txtn_campo1.Width = 0.3937008!
        '
        'Label8
        '
        Me.Label8.Height = 0.3937007!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 9.325591!
        Me.Label8.MultiLine = False
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "color: MediumBlue; font-size: 14.25pt; font-weight: bold; text-align: right; vert" & _
    "ical-align: middle"
        Me.Label8.Text = "P:"
        Me.Label8.Top = 1.377953!
        Me.Label8.Width = 0.3937008!
        '
        'Label10
        '
        Me.Label10.Height = 0.2!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 0.2952756!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label10.Text = "Shooter"
        Me.Label10.Top = 2.091339!
        Me.Label10.Width = 1.156299!
        '
        'Label11
        '
        Me.Label11.Height = 0.2!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 1.771654!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = ""
        Me.Label11.Text = "Scores"
        Me.Label11.Top = 2.091339!
        Me.Label11.Width = 0.5511811!
        '
        'Label12
        '
        Me.Label12.Height = 0.2216532!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 2.362205!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "text-align: center; vertical-align: middle"
        Me.Label12.Text = "1"
        Me.Label12.Top = 2.091339!
        Me.Label12.Width = 0.984252!
        '
        'Shape2
        '
        Me.Shape2.Height = 0.2212598!
        Me.Shape2.Left = 2.362205!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape2.Top = 2.091339!
        Me.Shape2.Width = 0.984252!
        '
        'Shape3
        '
        Me.Shape3.Height = 0.2212599!
        Me.Shape3.Left = 3.346457!
        Me.Shape3.Name = "Shape3"
        Me.Shape3.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape3.Top = 2.091339!
        Me.Shape3.Width = 0.9842521!
        '
        'Shape4
        '
        Me.Shape4.Height = 0.2212599!
        Me.Shape4.Left = 4.330709!
        Me.Shape4.Name = "Shape4"
        Me.Shape4.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape4.Top = 2.091339!
        Me.Shape4.Width = 0.9842521!
        '
        'Shape5
        '
        Me.Shape5.Height = 0.2212599!
        Me.Shape5.Left = 5.314961!
        Me.Shape5.Name = "Shape5"
        Me.Shape5.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape5.Top = 2.091339!
        Me.Shape5.Width = 0.9842521!
        '
        'Shape6
        '
        Me.Shape6.Height = 0.2212599!
        Me.Shape6.Left = 6.299213!
        Me.Shape6.Name = "Shape6"
        Me.Shape6.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape6.Top = 2.091339!
        Me.Shape6.Width = 0.9842521!
        '
        'Label17
        '
        Me.Label17.Height = 0.2!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 8.267717!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "font-size: 9.75pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.Label17.Text = "ZERO/OK"
        Me.Label17.Top = 2.091339!
        Me.Label17.Width = 0.7874016!
        '
        'Label18
        '
        Me.Label18.Height = 0.2!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 9.251969!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "text-align: center"
        Me.Label18.Text = "Signature"
        Me.Label18.Top = 2.091339!
        Me.Label18.Width = 0.7625978!
        '
        'Label19
        '
        Me.Label19.Height = 0.3937008!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 1.624016!
        Me.Label19.MultiLine = False
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "color: MediumBlue; font-size: 15.75pt; font-weight: bold; text-align: left; verti" & _
    "cal-align: middle"
        Me.Label19.Text = "- A"
        Me.Label19.Top = 1.377953!
        Me.Label19.Width = 0.4677165!
        '
        'Label20
        '
        Me.Label20.Height = 0.2216537!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 7.283465!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "text-align: center; vertical-align: middle"
        Me.Label20.Text = "6"
        Me.Label20.Top = 2.091339!
        Me.Label20.Width = 0.9842525!
        '
        'Shape7
        '
        Me.Shape7.Height = 0.2212599!
        Me.Shape7.Left = 7.283465!
        Me.Shape7.Name = "Shape7"
        Me.Shape7.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape7.Top = 2.091339!
        Me.Shape7.Width = 0.9842521!
        '
        'Label21
        '
        Me.Label21.Height = 0.3937007!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 8.464567!
        Me.Label21.MultiLine = False
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "color: MediumBlue; font-size: 14.25pt; font-weight: bold; text-align: left; verti" & _
    "cal-align: middle"
        Me.Label21.Text = "hh:mm"
        Me.Label21.Top = 1.377953!
        Me.Label21.Width = 0.8366147!
        '
        'txttimeint1
        '
        Me.txttimeint1.DataField = "timeint"
        Me.txttimeint1.Height = 0.2!
        Me.txttimeint1.Left = 8.046063!
        Me.txttimeint1.Name = "txttimeint1"
        Me.txttimeint1.Text = "txttimeint1"
        Me.txttimeint1.Top = 0.6397638!
        Me.txttimeint1.Width = 1.0!
        '
        'txtdesgara1
        '
        Me.txtdesgara1.DataField = "desgara"
        Me.txtdesgara1.Height = 0.2!
        Me.txtdesgara1.Left = 6.864961!
        Me.txtdesgara1.Name = "txtdesgara1"
        Me.txtdesgara1.Text = "txtdesgara1"
        Me.txtdesgara1.Top = 0.9594488!
        Me.txtdesgara1.Visible = False
        Me.txtdesgara1.Width = 1.0!
        '
        'txtdisciplina1
        '
        Me.txtdisciplina1.DataField = "disciplina"
        Me.txtdisciplina1.Height = 0.2!
        Me.txtdisciplina1.Left = 8.046063!
        Me.txtdisciplina1.Name = "txtdisciplina1"
        Me.txtdisciplina1.Text = "txtdisciplina1"
        Me.txtdisciplina1.Top = 0.9594488!
        Me.txtdisciplina1.Visible = False
        Me.txtdisciplina1.Width = 1.0!
        '
        'Shape8
        '
        Me.Shape8.Height = 0.2212599!
        Me.Shape8.Left = 0.0!
        Me.Shape8.Name = "Shape8"
        Me.Shape8.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape8.Top = 0.0!
        Me.Shape8.Width = 0.3937008!
        '
        'Shape9
        '
        Me.Shape9.Height = 0.2212599!
        Me.Shape9.Left = 0.1720473!
        Me.Shape9.Name = "Shape9"
        Me.Shape9.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape9.Top = 0.1228347!
        Me.Shape9.Width = 0.7874016!
        '
        'Shape10
        '
        Me.Shape10.Height = 0.2212599!
        Me.Shape10.Left = 0.0!
        Me.Shape10.Name = "Shape10"
        Me.Shape10.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape10.Top = 0.2837599!
        Me.Shape10.Width = 0.3937008!
        '
        'Label22
        '
        Me.Label22.Height = 0.2216536!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 0.9594489!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "text-align: center; vertical-align: middle"
        Me.Label22.Text = "7"
        Me.Label22.Top = 0.0!
        Me.Label22.Width = 0.3937008!
        '
        'Label23
        '
        Me.Label23.Height = 0.2216535!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 0.8858268!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "text-align: center; vertical-align: middle"
        Me.Label23.Text = "4"
        Me.Label23.Top = 0.3577756!
        Me.Label23.Width = 0.7874016!
        '
        'Label24
        '
        Me.Label24.Height = 0.2216535!
        Me.Label24.HyperLink = Nothing
        Me.Label24.Left = 0.9594489!
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "text-align: center; vertical-align: middle"
        Me.Label24.Text = "8"
        Me.Label24.Top = 0.2841536!
        Me.Label24.Width = 0.3937007!
        '
        'txtsquadra2
        '
        Me.txtsquadra2.DataField = "squadra"
        Me.txtsquadra2.Height = 0.3937007!
        Me.txtsquadra2.Left = 4.970473!
        Me.txtsquadra2.MultiLine = False
        Me.txtsquadra2.Name = "txtsquadra2"
        Me.txtsquadra2.Style = "color: MediumBlue; font-size: 15.75pt; font-weight: bold; text-align: left; verti" & _
    "cal-align: middle"
        Me.txtsquadra2.Text = "56"
        Me.txtsquadra2.Top = 1.377953!
        Me.txtsquadra2.Width = 0.5413387!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 0.0!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 1.771654!
        Me.Line2.Width = 10.07874!
        Me.Line2.X1 = 0.0!
        Me.Line2.X2 = 10.07874!
        Me.Line2.Y1 = 1.771654!
        Me.Line2.Y2 = 1.771654!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.StatinoSubRep})
        Me.Detail1.Height = 0.7874016!
        Me.Detail1.Name = "Detail1"
        Me.Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
        '
        'StatinoSubRep
        '
        Me.StatinoSubRep.CloseBorder = False
        Me.StatinoSubRep.Height = 0.7874016!
        Me.StatinoSubRep.Left = 0.0!
        Me.StatinoSubRep.Name = "StatinoSubRep"
        Me.StatinoSubRep.Report = Nothing
        Me.StatinoSubRep.ReportName = "SubReport1"
        Me.StatinoSubRep.Top = 0.0!
        Me.StatinoSubRep.Width = 10.07874!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line1, Me.Picture2, Me.ReportInfo1, Me.Picture4, Me.Picture5, Me.Picture6, Me.Picture7, Me.Picture10, Me.Picture11, Me.Picture12, Me.Picture9, Me.Picture3, Me.Label9, Me.SponsorUnico})
        Me.PageFooter1.Height = 1.110236!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.2212599!
        Me.Line1.Width = 10.07874!
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 10.07874!
        Me.Line1.Y1 = 0.2212599!
        Me.Line1.Y2 = 0.2212599!
        '
        'Picture2
        '
        Me.Picture2.Height = 0.551181!
        Me.Picture2.HyperLink = Nothing
        Me.Picture2.ImageData = Nothing
        Me.Picture2.Left = 0.0!
        Me.Picture2.Name = "Picture2"
        Me.Picture2.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture2.Top = 0.3688977!
        Me.Picture2.Width = 1.968504!
        '
        'ReportInfo1
        '
        Me.ReportInfo1.FormatString = "{RunDateTime:dd/MM/yyyy  HH:mm}"
        Me.ReportInfo1.Height = 0.2!
        Me.ReportInfo1.Left = 0.0!
        Me.ReportInfo1.MultiLine = False
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Style = "font-size: 6.75pt; vertical-align: middle"
        Me.ReportInfo1.Top = 0.9102358!
        Me.ReportInfo1.Width = 1.968504!
        '
        'Picture4
        '
        Me.Picture4.Height = 0.7086611!
        Me.Picture4.HyperLink = Nothing
        Me.Picture4.ImageData = Nothing
        Me.Picture4.Left = 2.091339!
        Me.Picture4.Name = "Picture4"
        Me.Picture4.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture4.Top = 0.2704725!
        Me.Picture4.Width = 0.7086611!
        '
        'Picture5
        '
        Me.Picture5.Height = 0.7086611!
        Me.Picture5.HyperLink = Nothing
        Me.Picture5.ImageData = Nothing
        Me.Picture5.Left = 3.000788!
        Me.Picture5.Name = "Picture5"
        Me.Picture5.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture5.Top = 0.2704725!
        Me.Picture5.Width = 0.7086611!
        '
        'Picture6
        '
        Me.Picture6.Height = 0.7086611!
        Me.Picture6.HyperLink = Nothing
        Me.Picture6.ImageData = Nothing
        Me.Picture6.Left = 3.910237!
        Me.Picture6.Name = "Picture6"
        Me.Picture6.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture6.Top = 0.2704725!
        Me.Picture6.Width = 0.7086611!
        '
        'Picture7
        '
        Me.Picture7.Height = 0.7086611!
        Me.Picture7.HyperLink = Nothing
        Me.Picture7.ImageData = Nothing
        Me.Picture7.Left = 4.819686!
        Me.Picture7.Name = "Picture7"
        Me.Picture7.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture7.Top = 0.2704725!
        Me.Picture7.Width = 0.7086611!
        '
        'Picture10
        '
        Me.Picture10.Height = 0.7086611!
        Me.Picture10.HyperLink = Nothing
        Me.Picture10.ImageData = Nothing
        Me.Picture10.Left = 5.729135!
        Me.Picture10.Name = "Picture10"
        Me.Picture10.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture10.Top = 0.2704725!
        Me.Picture10.Width = 0.7086611!
        '
        'Picture11
        '
        Me.Picture11.Height = 0.7086611!
        Me.Picture11.HyperLink = Nothing
        Me.Picture11.ImageData = Nothing
        Me.Picture11.Left = 6.638584!
        Me.Picture11.Name = "Picture11"
        Me.Picture11.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture11.Top = 0.2704725!
        Me.Picture11.Width = 0.7086611!
        '
        'Picture12
        '
        Me.Picture12.Height = 0.7086611!
        Me.Picture12.HyperLink = Nothing
        Me.Picture12.ImageData = Nothing
        Me.Picture12.Left = 7.548033!
        Me.Picture12.Name = "Picture12"
        Me.Picture12.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture12.Top = 0.2704725!
        Me.Picture12.Width = 0.7086611!
        '
        'Picture9
        '
        Me.Picture9.Height = 0.7086611!
        Me.Picture9.HyperLink = Nothing
        Me.Picture9.ImageData = Nothing
        Me.Picture9.Left = 8.457481!
        Me.Picture9.Name = "Picture9"
        Me.Picture9.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture9.Top = 0.2704725!
        Me.Picture9.Width = 0.7086611!
        '
        'Picture3
        '
        Me.Picture3.Height = 0.7086611!
        Me.Picture3.HyperLink = Nothing
        Me.Picture3.ImageData = Nothing
        Me.Picture3.Left = 9.325591!
        Me.Picture3.Name = "Picture3"
        Me.Picture3.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture3.Top = 0.2704725!
        Me.Picture3.Width = 0.7086611!
        '
        'Label9
        '
        Me.Label9.Height = 0.2!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 0.02440945!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = ""
        Me.Label9.Text = "REFEREE:"
        Me.Label9.Top = 0.0!
        Me.Label9.Width = 1.501181!
        '
        'SponsorUnico
        '
        Me.SponsorUnico.Height = 0.709!
        Me.SponsorUnico.HyperLink = Nothing
        Me.SponsorUnico.ImageData = Nothing
        Me.SponsorUnico.Left = 2.199213!
        Me.SponsorUnico.Name = "SponsorUnico"
        Me.SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.SponsorUnico.Top = 0.2704725!
        Me.SponsorUnico.Visible = False
        Me.SponsorUnico.Width = 6.847001!
        '
        'Statino
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.2362204!
        Me.PageSettings.Margins.Left = 0.3149606!
        Me.PageSettings.Margins.Right = 0.3149606!
        Me.PageSettings.Margins.Top = 0.2362204!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 10.14566!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norm" & _
            "al; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
            "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtserie1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsquadra1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdata1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbatteria1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtn_campo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttimeint1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdesgara1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdisciplina1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsquadra2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Picture1 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Picture8 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Picture2 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Private WithEvents Picture4 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture5 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture6 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture7 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture10 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture11 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture12 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture9 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture3 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtserie1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtsquadra1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtdata1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtbatteria1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents StatinoSubRep As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Friend WithEvents txtn_campo1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape3 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape4 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape5 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape6 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape7 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txttimeint1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtdesgara1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtdisciplina1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape8 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape9 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape10 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtsquadra2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents SponsorUnico As GrapeCity.ActiveReports.SectionReportModel.Picture
End Class
