<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Reports_Chip
    Inherits GrapeCity.ActiveReports.SectionReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents txtnome1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtcat1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtqua1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtteam1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents ReportHeader1 As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents ReportFooter1 As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents ReportInfo2 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Picture2 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture3 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Private WithEvents TextBox2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBox3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBox4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub
    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Reports_Chip))
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txtnome1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcat1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtqua1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtteam1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.ReportHeader1 = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.ReportFooter1 = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.ReportInfo2 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Picture2 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture3 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtqua1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtteam1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportInfo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtnome1, Me.txtcat1, Me.txtqua1, Me.txtteam1, Me.TextBox1, Me.TextBox2, Me.TextBox3, Me.TextBox4})
        Me.Detail1.Height = 0.2362205!
        Me.Detail1.Name = "Detail1"
        '
        'txtnome1
        '
        Me.txtnome1.DataField = "nominativo"
        Me.txtnome1.Height = 0.1574803!
        Me.txtnome1.Left = 1.181102!
        Me.txtnome1.MultiLine = False
        Me.txtnome1.Name = "txtnome1"
        Me.txtnome1.Style = "font-family: Microsoft Sans Serif; font-size: 8.25pt; ddo-char-set: 0"
        Me.txtnome1.Text = "txtnome"
        Me.txtnome1.Top = 0.0!
        Me.txtnome1.Width = 1.336614!
        '
        'txtcat1
        '
        Me.txtcat1.DataField = "device"
        Me.txtcat1.Height = 0.1574803!
        Me.txtcat1.Left = 2.637795!
        Me.txtcat1.Name = "txtcat1"
        Me.txtcat1.Style = "font-family: Microsoft Sans Serif; font-size: 8.25pt; text-align: left; ddo-char-" &
    "set: 0"
        Me.txtcat1.Text = "txtdevice"
        Me.txtcat1.Top = 0.0!
        Me.txtcat1.Width = 0.5511811!
        '
        'txtqua1
        '
        Me.txtqua1.DataField = "Importo"
        Me.txtqua1.Height = 0.1574803!
        Me.txtqua1.Left = 3.346457!
        Me.txtqua1.Name = "txtqua1"
        Me.txtqua1.Style = "font-family: Microsoft Sans Serif; font-size: 8.25pt; text-align: right; ddo-char-" &
    "set: 0"
        Me.txtqua1.Text = "txtimporto"
        Me.txtqua1.Top = 0.0!
        Me.txtqua1.Width = 0.5511811!
        '
        'txtteam1
        '
        Me.txtteam1.DataField = "bonus"
        Me.txtteam1.Height = 0.1574803!
        Me.txtteam1.Left = 4.68504!
        Me.txtteam1.Name = "txtteam1"
        Me.txtteam1.Style = "font-family: Microsoft Sans Serif; font-size: 8.25pt; text-align: right; ddo-char-" &
    "set: 0"
        Me.txtteam1.Text = "txtbonus"
        Me.txtteam1.Top = 0.0!
        Me.txtteam1.Width = 0.5511811!
        '
        'TextBox1
        '
        Me.TextBox1.DataField = "data"
        Me.TextBox1.Height = 0.1574803!
        Me.TextBox1.Left = 0.0!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Style = "font-size: 8.25pt; font-weight: normal"
        Me.TextBox1.Text = "20/05/2019 09:12:36"
        Me.TextBox1.Top = 0.0!
        Me.TextBox1.Width = 1.173228!
        '
        'TextBox2
        '
        Me.TextBox2.DataField = "importo_cassa"
        Me.TextBox2.Height = 0.1574803!
        Me.TextBox2.Left = 4.015748!
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Style = "font-family: Microsoft Sans Serif; font-size: 8.25pt; text-align: right; ddo-char-" &
    "set: 0"
        Me.TextBox2.Text = "importo_cassa"
        Me.TextBox2.Top = 0.0!
        Me.TextBox2.Width = 0.5511811!
        '
        'TextBox3
        '
        Me.TextBox3.DataField = "saldo"
        Me.TextBox3.Height = 0.1574803!
        Me.TextBox3.Left = 6.062992!
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Style = "font-family: Microsoft Sans Serif; font-size: 8.25pt; text-align: right; ddo-char-" &
    "set: 0"
        Me.TextBox3.Text = "txtchip"
        Me.TextBox3.Top = 0.0!
        Me.TextBox3.Width = 0.5511811!
        '
        'TextBox4
        '
        Me.TextBox4.DataField = "premio"
        Me.TextBox4.Height = 0.1574803!
        Me.TextBox4.Left = 5.354331!
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Style = "font-family: Microsoft Sans Serif; font-size: 8.25pt; text-align: right; ddo-char-" &
    "set: 0"
        Me.TextBox4.Text = "txtpremio"
        Me.TextBox4.Top = 0.0!
        Me.TextBox4.Width = 0.551181!
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Label2, Me.Shape1})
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
        Me.Label1.Text = "CLUB NAME & ADDRESS"
        Me.Label1.Top = 0.0!
        Me.Label1.Width = 5.364174!
        '
        'Label2
        '
        Me.Label2.Height = 0.3149606!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.3937007!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 14.25pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.Label2.Text = "Nome della gara"
        Me.Label2.Top = 0.7381889!
        Me.Label2.Width = 5.905513!
        '
        'Shape1
        '
        Me.Shape1.Height = 0.3149606!
        Me.Shape1.Left = 0.0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape1.Top = 0.7381889!
        Me.Shape1.Width = 6.771654!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Height = 0.0!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label3, Me.Label5, Me.Label6, Me.Label7, Me.Label9, Me.Line2, Me.ReportInfo2, Me.Label4, Me.Label8, Me.Label14, Me.Label23})
        Me.PageHeader1.Height = 1.181102!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label3
        '
        Me.Label3.Height = 0.9350396!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.0!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "color: MediumBlue; font-size: 12pt; font-weight: bold; text-align: center; vertica" &
    "l-align: middle"
        Me.Label3.Text = "Elenco Iscritti, sort by . ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff ffff ddddddddd ddrrrrrrrrrrrrtttttttt.."
        Me.Label3.Top = 0.0!
        Me.Label3.Width = 6.771654!
        '
        'Label5
        '
        Me.Label5.Height = 0.1968504!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.0!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label5.Text = "Data"
        Me.Label5.Top = 0.9350395!
        Me.Label5.Width = 0.6641732!
        '
        'Label6
        '
        Me.Label6.Height = 0.1968504!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 1.181102!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label6.Text = "Nominativo"
        Me.Label6.Top = 0.9350394!
        Me.Label6.Width = 1.574803!
        '
        'Label7
        '
        Me.Label7.Height = 0.1968504!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 2.637795!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label7.Text = "Device"
        Me.Label7.Top = 0.9350394!
        Me.Label7.Width = 0.6165356!
        '
        'Label9
        '
        Me.Label9.Height = 0.1968504!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 3.188977!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 9.75pt; font-weight: bold; text-align: right; vertical-align: top"
        Me.Label9.Text = "Importo"
        Me.Label9.Top = 0.9350394!
        Me.Label9.Width = 0.7086613!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 0.0!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 1.156693!
        Me.Line2.Width = 6.771654!
        Me.Line2.X1 = 0.0!
        Me.Line2.X2 = 6.771654!
        Me.Line2.Y1 = 1.156693!
        Me.Line2.Y2 = 1.156693!
        '
        'ReportInfo2
        '
        Me.ReportInfo2.FormatString = "Page {PageNumber} of {PageCount}"
        Me.ReportInfo2.Height = 0.2!
        Me.ReportInfo2.Left = 5.905513!
        Me.ReportInfo2.Name = "ReportInfo2"
        Me.ReportInfo2.Style = "font-size: 6.75pt"
        Me.ReportInfo2.Top = 0.0!
        Me.ReportInfo2.Width = 0.8767716!
        '
        'Label4
        '
        Me.Label4.Height = 0.1968504!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 4.566929!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 9.75pt; font-weight: bold; text-align: right; vertical-align: top"
        Me.Label4.Text = "Bonus"
        Me.Label4.Top = 0.9350394!
        Me.Label4.Width = 0.669292!
        '
        'Label8
        '
        Me.Label8.Height = 0.1968504!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 4.015748!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 9.75pt; font-weight: bold; text-align: right; vertical-align: top"
        Me.Label8.Text = "Pagato"
        Me.Label8.Top = 0.9350394!
        Me.Label8.Width = 0.5511811!
        '
        'Label14
        '
        Me.Label14.Height = 0.1968504!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 5.944882!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label14.Text = "Saldo"
        Me.Label14.Top = 0.9350394!
        Me.Label14.Width = 0.669291!
        '
        'Label23
        '
        Me.Label23.Height = 0.1968504!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 5.354331!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "font-size: 9.75pt; font-weight: bold; text-align: right; vertical-align: top"
        Me.Label23.Text = "Premio"
        Me.Label23.Top = 0.9350395!
        Me.Label23.Width = 0.551181!
        '
        'Label18
        '
        Me.Label18.Height = 0.1574803!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 0.0!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "font-size: 8.25pt"
        Me.Label18.Text = "Label18"
        Me.Label18.Top = 0.05393696!
        Me.Label18.Width = 1.11063!
        '
        'Label19
        '
        Me.Label19.Height = 0.1574803!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 6.062992!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "font-size: 8.25pt; font-weight: bold; text-align: right"
        Me.Label19.Text = "Label19"
        Me.Label19.Top = 0.05393701!
        Me.Label19.Width = 0.5511811!
        '
        'Label20
        '
        Me.Label20.Height = 0.1574803!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 1.181102!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "font-size: 8.25pt"
        Me.Label20.Text = "Label20"
        Me.Label20.Top = 0.05393701!
        Me.Label20.Width = 1.496063!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line1, Me.Picture2, Me.Picture3, Me.ReportInfo1})
        Me.PageFooter1.Height = 0.6673228!
        Me.PageFooter1.Name = "PageFooter1"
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
        'Picture3
        '
        Me.Picture3.Height = 0.511811!
        Me.Picture3.HyperLink = Nothing
        Me.Picture3.ImageData = Nothing
        Me.Picture3.Left = 6.299212!
        Me.Picture3.Name = "Picture3"
        Me.Picture3.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture3.Top = 0.09842521!
        Me.Picture3.Width = 0.511811!
        '
        'ReportInfo1
        '
        Me.ReportInfo1.FormatString = "{RunDateTime:dd/MM/yyyy  HH:mm}"
        Me.ReportInfo1.Height = 0.2!
        Me.ReportInfo1.Left = 0.0!
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Style = "font-size: 6.75pt"
        Me.ReportInfo1.Top = 0.4673228!
        Me.ReportInfo1.Width = 1.427166!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Height = 0.0!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label10, Me.Line3, Me.Label11, Me.Label12, Me.Label16, Me.Label17, Me.Label21, Me.Label22, Me.Label24, Me.Label25, Me.Label26, Me.Label18, Me.Label20, Me.Label19, Me.Label13, Me.Label15, Me.Label27})
        Me.GroupFooter1.Height = 1.692914!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Label10
        '
        Me.Label10.Height = 0.1574803!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 2.637795!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 8.25pt; font-weight: bold; text-align: right"
        Me.Label10.Text = "Totale"
        Me.Label10.Top = 0.492126!
        Me.Label10.Width = 0.5511811!
        '
        'Line3
        '
        Me.Line3.Height = 8.940697E-08!
        Me.Line3.Left = 0.0295278!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.438189!
        Me.Line3.Width = 6.771653!
        Me.Line3.X1 = 0.0295278!
        Me.Line3.X2 = 6.801181!
        Me.Line3.Y1 = 0.438189!
        Me.Line3.Y2 = 0.4381891!
        '
        'Label11
        '
        Me.Label11.Height = 0.1574803!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 3.346457!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 8.25pt; font-weight: bold; text-align: right"
        Me.Label11.Text = "120,99"
        Me.Label11.Top = 0.492126!
        Me.Label11.Width = 0.5511811!
        '
        'Label12
        '
        Me.Label12.Height = 0.1574803!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 4.015749!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 8.25pt; font-weight: bold; text-align: right"
        Me.Label12.Text = "100,99"
        Me.Label12.Top = 0.492126!
        Me.Label12.Width = 0.5511811!
        '
        'Label16
        '
        Me.Label16.Height = 0.1574803!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 6.062992!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "font-size: 8.25pt; font-weight: bold; text-align: right"
        Me.Label16.Text = "100,99"
        Me.Label16.Top = 0.492126!
        Me.Label16.Width = 0.5511811!
        '
        'Label17
        '
        Me.Label17.Height = 0.1574803!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 4.68504!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "font-size: 8.25pt; font-weight: bold; text-align: right"
        Me.Label17.Text = "100,99"
        Me.Label17.Top = 0.492126!
        Me.Label17.Width = 0.5511811!
        '
        'Label21
        '
        Me.Label21.Height = 0.1968504!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 0.6350394!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "font-size: 8.25pt; font-weight: bold; text-align: right"
        Me.Label21.Text = "credito"
        Me.Label21.Top = 0.7874016!
        Me.Label21.Width = 2.553937!
        '
        'Label22
        '
        Me.Label22.Height = 0.1574803!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 4.015748!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "font-size: 8.25pt; font-weight: bold; text-align: right"
        Me.Label22.Text = "20,99"
        Me.Label22.Top = 0.7874016!
        Me.Label22.Width = 0.5511811!
        '
        'Label24
        '
        Me.Label24.Height = 0.1574803!
        Me.Label24.HyperLink = Nothing
        Me.Label24.Left = 5.354331!
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "font-size: 8.25pt; font-weight: bold; text-align: right"
        Me.Label24.Text = "100,99"
        Me.Label24.Top = 0.492126!
        Me.Label24.Width = 0.551181!
        '
        'Label25
        '
        Me.Label25.Height = 0.1968504!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 0.6350394!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "font-size: 8.25pt; font-weight: bold; text-align: right"
        Me.Label25.Text = "Cauzione"
        Me.Label25.Top = 1.082677!
        Me.Label25.Width = 2.553937!
        '
        'Label26
        '
        Me.Label26.Height = 0.1574803!
        Me.Label26.HyperLink = Nothing
        Me.Label26.Left = 4.015748!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "font-size: 8.25pt; font-weight: bold; text-align: right"
        Me.Label26.Text = "20,99"
        Me.Label26.Top = 1.082677!
        Me.Label26.Width = 0.551181!
        '
        'Label13
        '
        Me.Label13.Height = 0.1968504!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 0.6350394!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-size: 8.25pt; font-weight: bold; text-align: right"
        Me.Label13.Text = "Totale senza lo speso"
        Me.Label13.Top = 1.377953!
        Me.Label13.Width = 2.553937!
        '
        'Label15
        '
        Me.Label15.Height = 0.1574803!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 3.346457!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "font-size: 8.25pt; font-weight: bold; text-align: right"
        Me.Label15.Text = "20,99"
        Me.Label15.Top = 1.377953!
        Me.Label15.Width = 0.551181!
        '
        'Label27
        '
        Me.Label27.Height = 0.1574803!
        Me.Label27.HyperLink = Nothing
        Me.Label27.Left = 4.015749!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "font-size: 8.25pt; font-weight: bold; text-align: right"
        Me.Label27.Text = "20,99"
        Me.Label27.Top = 1.377953!
        Me.Label27.Width = 0.551181!
        '
        'Reports_Chip
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.5118055!
        Me.PageSettings.Margins.Left = 0.7083333!
        Me.PageSettings.Margins.Right = 0.7083333!
        Me.PageSettings.Margins.Top = 0.5902778!
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 6.837239!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" &
            "l; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
            "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtqua1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtteam1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportInfo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
