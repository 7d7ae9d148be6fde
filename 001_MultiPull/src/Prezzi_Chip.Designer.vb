<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Prezzi_Chip
    Inherits GrapeCity.ActiveReports.SectionReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Report overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Prezzi_Chip))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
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
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label31 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label34 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label35 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label36 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label37 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label38 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label39 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label40 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label41 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label42 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label43 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label44 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label45 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label46 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label47 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label48 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label49 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label50 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label51 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label52 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label53 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label54 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label55 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label56 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label57 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label58 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label59 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label60 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label61 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label62 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label63 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label64 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label65 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label66 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label67 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label68 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label69 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label70 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label71 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label72 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label73 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label74 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label75 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label76 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label77 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label78 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label79 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label80 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label81 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label82 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label83 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label84 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label85 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label86 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label87 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label88 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label89 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label90 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label91 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label92 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label93 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label94 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label95 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label96 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label97 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label98 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label99 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Picture2 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture3 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.ReportHeader1 = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.ReportFooter1 = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label79, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label84, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label86, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label89, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label91, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label92, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label93, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label94, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label95, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label96, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label97, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label98, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label99, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label3, Me.Line2, Me.Line3, Me.Label5, Me.Label4, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.Label18, Me.Label19, Me.Label20, Me.Label21, Me.Label22, Me.Label23, Me.Label24, Me.Label25, Me.Label26, Me.Label27, Me.Label28, Me.Label29, Me.Label30, Me.Label31, Me.Label32, Me.Label33, Me.Label34, Me.Label35, Me.Label36, Me.Label37, Me.Label38, Me.Label39, Me.Label40, Me.Label41, Me.Label42, Me.Label43, Me.Label44, Me.Label45, Me.Label46, Me.Label47, Me.Label48, Me.Label49, Me.Label50, Me.Label51, Me.Label52, Me.Label53, Me.Label54, Me.Label55, Me.Label56, Me.Label57, Me.Label58, Me.Label59, Me.Label60, Me.Label61, Me.Label62, Me.Label63, Me.Label64, Me.Label65, Me.Label66, Me.Label67, Me.Label68, Me.Label69, Me.Label70, Me.Label71, Me.Label72, Me.Label73, Me.Label74, Me.Label75, Me.Label76, Me.Label77, Me.Label78, Me.Label79, Me.Label80, Me.Label81, Me.Label82, Me.Label83, Me.Label84, Me.Label85, Me.Label86, Me.Label87, Me.Label88, Me.Label89, Me.Label90, Me.Label91, Me.Label92, Me.Label93, Me.Label94, Me.Label95, Me.Label96, Me.Label97, Me.Label98, Me.Label99})
        Me.PageHeader.Height = 4.72441!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label3
        '
        Me.Label3.Height = 0.3210631!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.00472441!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "color: MediumBlue; font-size: 12pt; font-weight: bold; text-align: center; vertic" & _
    "al-align: middle"
        Me.Label3.Text = "Prezzi --- Chip Card System"
        Me.Label3.Top = 0.0!
        Me.Label3.Width = 6.771654!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 0.0!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.8039371!
        Me.Line2.Width = 6.771654!
        Me.Line2.X1 = 0.0!
        Me.Line2.X2 = 6.771654!
        Me.Line2.Y1 = 0.8039371!
        Me.Line2.Y2 = 0.8039371!
        '
        'Line3
        '
        Me.Line3.Height = 3.102757!
        Me.Line3.Left = 1.150787!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.6374016!
        Me.Line3.Width = 0.0!
        Me.Line3.X1 = 1.150787!
        Me.Line3.X2 = 1.150787!
        Me.Line3.Y1 = 0.6374016!
        Me.Line3.Y2 = 3.740158!
        '
        'Label5
        '
        Me.Label5.Height = 0.1574803!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.08976378!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label5.Text = "Tipologia"
        Me.Label5.Top = 0.5905512!
        Me.Label5.Width = 0.8826771!
        '
        'Label4
        '
        Me.Label4.Height = 0.1574803!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 1.427166!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.Label4.Text = "Discipline"
        Me.Label4.Top = 0.3212599!
        Me.Label4.Width = 4.583465!
        '
        'Label6
        '
        Me.Label6.Height = 0.1574803!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 0.08976378!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label6.Text = "Tipologia"
        Me.Label6.Top = 0.968504!
        Me.Label6.Width = 0.9574803!
        '
        'Label7
        '
        Me.Label7.Height = 0.1574803!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 0.08976378!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label7.Text = "Tipologia"
        Me.Label7.Top = 1.248031!
        Me.Label7.Width = 0.9574805!
        '
        'Label8
        '
        Me.Label8.Height = 0.1574803!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 0.08976378!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label8.Text = "Tipologia"
        Me.Label8.Top = 1.527559!
        Me.Label8.Width = 0.9574805!
        '
        'Label9
        '
        Me.Label9.Height = 0.1574803!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 0.08976378!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label9.Text = "Tipologia"
        Me.Label9.Top = 1.807087!
        Me.Label9.Width = 0.9574805!
        '
        'Label10
        '
        Me.Label10.Height = 0.1574803!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 0.08976378!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label10.Text = "Tipologia"
        Me.Label10.Top = 2.086614!
        Me.Label10.Width = 0.9574805!
        '
        'Label11
        '
        Me.Label11.Height = 0.1574803!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 0.08976378!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label11.Text = "Tipologia"
        Me.Label11.Top = 2.366142!
        Me.Label11.Width = 0.9574805!
        '
        'Label12
        '
        Me.Label12.Height = 0.1574803!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 0.08976378!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label12.Text = "Tipologia"
        Me.Label12.Top = 2.645669!
        Me.Label12.Width = 0.9574805!
        '
        'Label13
        '
        Me.Label13.Height = 0.1574803!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 0.08976378!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label13.Text = "Tipologia"
        Me.Label13.Top = 2.925197!
        Me.Label13.Width = 0.9574805!
        '
        'Label14
        '
        Me.Label14.Height = 0.1574803!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 0.08976378!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label14.Text = "Tipologia"
        Me.Label14.Top = 3.204725!
        Me.Label14.Width = 0.9574805!
        '
        'Label15
        '
        Me.Label15.Height = 0.1574803!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 0.08976378!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label15.Text = "Tipologia"
        Me.Label15.Top = 3.484252!
        Me.Label15.Width = 0.9574805!
        '
        'Label16
        '
        Me.Label16.Height = 0.1574803!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 1.244094!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label16.Text = "Disciplina"
        Me.Label16.Top = 0.5905512!
        Me.Label16.Width = 0.7086614!
        '
        'Label17
        '
        Me.Label17.Height = 0.1574803!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 1.952756!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label17.Text = "Disciplina"
        Me.Label17.Top = 0.5905511!
        Me.Label17.Width = 0.7074805!
        '
        'Label18
        '
        Me.Label18.Height = 0.1574803!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 2.661417!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label18.Text = "Disciplina"
        Me.Label18.Top = 0.5905512!
        Me.Label18.Width = 0.7074805!
        '
        'Label19
        '
        Me.Label19.Height = 0.1574803!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 3.370079!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label19.Text = "Disciplina"
        Me.Label19.Top = 0.5905512!
        Me.Label19.Width = 0.7074805!
        '
        'Label20
        '
        Me.Label20.Height = 0.1574803!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 4.07874!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label20.Text = "Disciplina"
        Me.Label20.Top = 0.5905512!
        Me.Label20.Width = 0.7074805!
        '
        'Label21
        '
        Me.Label21.Height = 0.1574803!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 4.787402!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label21.Text = "Disciplina"
        Me.Label21.Top = 0.5905512!
        Me.Label21.Width = 0.7074805!
        '
        'Label22
        '
        Me.Label22.Height = 0.1574803!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 5.496063!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label22.Text = "Disciplina"
        Me.Label22.Top = 0.5905512!
        Me.Label22.Width = 0.7074805!
        '
        'Label23
        '
        Me.Label23.Height = 0.1574803!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 1.244095!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label23.Text = "prezzo"
        Me.Label23.Top = 0.968504!
        Me.Label23.Width = 0.7086611!
        '
        'Label24
        '
        Me.Label24.Height = 0.1574803!
        Me.Label24.HyperLink = Nothing
        Me.Label24.Left = 1.244095!
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label24.Text = "prezzo"
        Me.Label24.Top = 1.248032!
        Me.Label24.Width = 0.7086611!
        '
        'Label25
        '
        Me.Label25.Height = 0.1574803!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 1.244095!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label25.Text = "prezzo"
        Me.Label25.Top = 1.527559!
        Me.Label25.Width = 0.7086611!
        '
        'Label26
        '
        Me.Label26.Height = 0.1574803!
        Me.Label26.HyperLink = Nothing
        Me.Label26.Left = 1.244095!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label26.Text = "prezzo"
        Me.Label26.Top = 1.807087!
        Me.Label26.Width = 0.7086611!
        '
        'Label27
        '
        Me.Label27.Height = 0.1574803!
        Me.Label27.HyperLink = Nothing
        Me.Label27.Left = 1.244095!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label27.Text = "prezzo"
        Me.Label27.Top = 2.086614!
        Me.Label27.Width = 0.7086611!
        '
        'Label28
        '
        Me.Label28.Height = 0.1574803!
        Me.Label28.HyperLink = Nothing
        Me.Label28.Left = 1.244095!
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label28.Text = "prezzo"
        Me.Label28.Top = 2.366142!
        Me.Label28.Width = 0.7086611!
        '
        'Label29
        '
        Me.Label29.Height = 0.1574803!
        Me.Label29.HyperLink = Nothing
        Me.Label29.Left = 1.244095!
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label29.Text = "prezzo"
        Me.Label29.Top = 2.645669!
        Me.Label29.Width = 0.7086611!
        '
        'Label30
        '
        Me.Label30.Height = 0.1574803!
        Me.Label30.HyperLink = Nothing
        Me.Label30.Left = 1.244095!
        Me.Label30.Name = "Label30"
        Me.Label30.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label30.Text = "prezzo"
        Me.Label30.Top = 2.925197!
        Me.Label30.Width = 0.7086611!
        '
        'Label31
        '
        Me.Label31.Height = 0.1574803!
        Me.Label31.HyperLink = Nothing
        Me.Label31.Left = 1.244095!
        Me.Label31.Name = "Label31"
        Me.Label31.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label31.Text = "prezzo"
        Me.Label31.Top = 3.204725!
        Me.Label31.Width = 0.7086611!
        '
        'Label32
        '
        Me.Label32.Height = 0.1574803!
        Me.Label32.HyperLink = Nothing
        Me.Label32.Left = 1.244095!
        Me.Label32.Name = "Label32"
        Me.Label32.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label32.Text = "prezzo"
        Me.Label32.Top = 3.484252!
        Me.Label32.Width = 0.7086611!
        '
        'Label33
        '
        Me.Label33.Height = 0.1574803!
        Me.Label33.HyperLink = Nothing
        Me.Label33.Left = 1.952756!
        Me.Label33.Name = "Label33"
        Me.Label33.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label33.Text = "prezzo"
        Me.Label33.Top = 0.968504!
        Me.Label33.Width = 0.7086611!
        '
        'Label34
        '
        Me.Label34.Height = 0.1574803!
        Me.Label34.HyperLink = Nothing
        Me.Label34.Left = 1.952756!
        Me.Label34.Name = "Label34"
        Me.Label34.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label34.Text = "prezzo"
        Me.Label34.Top = 1.248032!
        Me.Label34.Width = 0.7086611!
        '
        'Label35
        '
        Me.Label35.Height = 0.1574803!
        Me.Label35.HyperLink = Nothing
        Me.Label35.Left = 1.952756!
        Me.Label35.Name = "Label35"
        Me.Label35.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label35.Text = "prezzo"
        Me.Label35.Top = 1.527559!
        Me.Label35.Width = 0.7086611!
        '
        'Label36
        '
        Me.Label36.Height = 0.1574803!
        Me.Label36.HyperLink = Nothing
        Me.Label36.Left = 1.952756!
        Me.Label36.Name = "Label36"
        Me.Label36.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label36.Text = "prezzo"
        Me.Label36.Top = 1.807087!
        Me.Label36.Width = 0.7086611!
        '
        'Label37
        '
        Me.Label37.Height = 0.1574803!
        Me.Label37.HyperLink = Nothing
        Me.Label37.Left = 1.952756!
        Me.Label37.Name = "Label37"
        Me.Label37.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label37.Text = "prezzo"
        Me.Label37.Top = 2.086614!
        Me.Label37.Width = 0.7086611!
        '
        'Label38
        '
        Me.Label38.Height = 0.1574803!
        Me.Label38.HyperLink = Nothing
        Me.Label38.Left = 1.952756!
        Me.Label38.Name = "Label38"
        Me.Label38.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label38.Text = "prezzo"
        Me.Label38.Top = 2.366142!
        Me.Label38.Width = 0.7086611!
        '
        'Label39
        '
        Me.Label39.Height = 0.1574803!
        Me.Label39.HyperLink = Nothing
        Me.Label39.Left = 1.952756!
        Me.Label39.Name = "Label39"
        Me.Label39.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label39.Text = "prezzo"
        Me.Label39.Top = 2.645669!
        Me.Label39.Width = 0.7086611!
        '
        'Label40
        '
        Me.Label40.Height = 0.1574803!
        Me.Label40.HyperLink = Nothing
        Me.Label40.Left = 1.952756!
        Me.Label40.Name = "Label40"
        Me.Label40.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label40.Text = "prezzo"
        Me.Label40.Top = 2.925197!
        Me.Label40.Width = 0.7086611!
        '
        'Label41
        '
        Me.Label41.Height = 0.1574803!
        Me.Label41.HyperLink = Nothing
        Me.Label41.Left = 1.952756!
        Me.Label41.Name = "Label41"
        Me.Label41.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label41.Text = "prezzo"
        Me.Label41.Top = 3.204725!
        Me.Label41.Width = 0.7086611!
        '
        'Label42
        '
        Me.Label42.Height = 0.1574803!
        Me.Label42.HyperLink = Nothing
        Me.Label42.Left = 1.952756!
        Me.Label42.Name = "Label42"
        Me.Label42.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label42.Text = "prezzo"
        Me.Label42.Top = 3.484252!
        Me.Label42.Width = 0.7086611!
        '
        'Label43
        '
        Me.Label43.Height = 0.1574803!
        Me.Label43.HyperLink = Nothing
        Me.Label43.Left = 2.661417!
        Me.Label43.Name = "Label43"
        Me.Label43.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label43.Text = "prezzo"
        Me.Label43.Top = 0.968504!
        Me.Label43.Width = 0.7086611!
        '
        'Label44
        '
        Me.Label44.Height = 0.1574803!
        Me.Label44.HyperLink = Nothing
        Me.Label44.Left = 2.661417!
        Me.Label44.Name = "Label44"
        Me.Label44.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label44.Text = "prezzo"
        Me.Label44.Top = 1.248032!
        Me.Label44.Width = 0.7086611!
        '
        'Label45
        '
        Me.Label45.Height = 0.1574803!
        Me.Label45.HyperLink = Nothing
        Me.Label45.Left = 2.661417!
        Me.Label45.Name = "Label45"
        Me.Label45.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label45.Text = "prezzo"
        Me.Label45.Top = 1.527559!
        Me.Label45.Width = 0.7086611!
        '
        'Label46
        '
        Me.Label46.Height = 0.1574803!
        Me.Label46.HyperLink = Nothing
        Me.Label46.Left = 2.661417!
        Me.Label46.Name = "Label46"
        Me.Label46.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label46.Text = "prezzo"
        Me.Label46.Top = 1.807087!
        Me.Label46.Width = 0.7086611!
        '
        'Label47
        '
        Me.Label47.Height = 0.1574803!
        Me.Label47.HyperLink = Nothing
        Me.Label47.Left = 2.661417!
        Me.Label47.Name = "Label47"
        Me.Label47.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label47.Text = "prezzo"
        Me.Label47.Top = 2.086614!
        Me.Label47.Width = 0.7086611!
        '
        'Label48
        '
        Me.Label48.Height = 0.1574803!
        Me.Label48.HyperLink = Nothing
        Me.Label48.Left = 2.661417!
        Me.Label48.Name = "Label48"
        Me.Label48.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label48.Text = "prezzo"
        Me.Label48.Top = 2.366142!
        Me.Label48.Width = 0.7086611!
        '
        'Label49
        '
        Me.Label49.Height = 0.1574803!
        Me.Label49.HyperLink = Nothing
        Me.Label49.Left = 2.661417!
        Me.Label49.Name = "Label49"
        Me.Label49.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label49.Text = "prezzo"
        Me.Label49.Top = 2.645669!
        Me.Label49.Width = 0.7086611!
        '
        'Label50
        '
        Me.Label50.Height = 0.1574803!
        Me.Label50.HyperLink = Nothing
        Me.Label50.Left = 2.661417!
        Me.Label50.Name = "Label50"
        Me.Label50.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label50.Text = "prezzo"
        Me.Label50.Top = 2.925197!
        Me.Label50.Width = 0.7086611!
        '
        'Label51
        '
        Me.Label51.Height = 0.1574803!
        Me.Label51.HyperLink = Nothing
        Me.Label51.Left = 2.661417!
        Me.Label51.Name = "Label51"
        Me.Label51.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label51.Text = "prezzo"
        Me.Label51.Top = 3.204725!
        Me.Label51.Width = 0.7086611!
        '
        'Label52
        '
        Me.Label52.Height = 0.1574803!
        Me.Label52.HyperLink = Nothing
        Me.Label52.Left = 2.661417!
        Me.Label52.Name = "Label52"
        Me.Label52.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label52.Text = "prezzo"
        Me.Label52.Top = 3.484252!
        Me.Label52.Width = 0.7086611!
        '
        'Label53
        '
        Me.Label53.Height = 0.1574803!
        Me.Label53.HyperLink = Nothing
        Me.Label53.Left = 3.370079!
        Me.Label53.Name = "Label53"
        Me.Label53.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label53.Text = "prezzo"
        Me.Label53.Top = 0.968504!
        Me.Label53.Width = 0.7086611!
        '
        'Label54
        '
        Me.Label54.Height = 0.1574803!
        Me.Label54.HyperLink = Nothing
        Me.Label54.Left = 3.370079!
        Me.Label54.Name = "Label54"
        Me.Label54.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label54.Text = "prezzo"
        Me.Label54.Top = 1.248032!
        Me.Label54.Width = 0.7086611!
        '
        'Label55
        '
        Me.Label55.Height = 0.1574803!
        Me.Label55.HyperLink = Nothing
        Me.Label55.Left = 3.370079!
        Me.Label55.Name = "Label55"
        Me.Label55.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label55.Text = "prezzo"
        Me.Label55.Top = 1.527559!
        Me.Label55.Width = 0.7086611!
        '
        'Label56
        '
        Me.Label56.Height = 0.1574803!
        Me.Label56.HyperLink = Nothing
        Me.Label56.Left = 3.370079!
        Me.Label56.Name = "Label56"
        Me.Label56.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label56.Text = "prezzo"
        Me.Label56.Top = 1.807087!
        Me.Label56.Width = 0.7086611!
        '
        'Label57
        '
        Me.Label57.Height = 0.1574803!
        Me.Label57.HyperLink = Nothing
        Me.Label57.Left = 3.370079!
        Me.Label57.Name = "Label57"
        Me.Label57.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label57.Text = "prezzo"
        Me.Label57.Top = 2.086614!
        Me.Label57.Width = 0.7086611!
        '
        'Label58
        '
        Me.Label58.Height = 0.1574803!
        Me.Label58.HyperLink = Nothing
        Me.Label58.Left = 3.370079!
        Me.Label58.Name = "Label58"
        Me.Label58.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label58.Text = "prezzo"
        Me.Label58.Top = 2.366142!
        Me.Label58.Width = 0.7086611!
        '
        'Label59
        '
        Me.Label59.Height = 0.1574803!
        Me.Label59.HyperLink = Nothing
        Me.Label59.Left = 3.370079!
        Me.Label59.Name = "Label59"
        Me.Label59.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label59.Text = "prezzo"
        Me.Label59.Top = 2.645669!
        Me.Label59.Width = 0.7086611!
        '
        'Label60
        '
        Me.Label60.Height = 0.1574803!
        Me.Label60.HyperLink = Nothing
        Me.Label60.Left = 3.370079!
        Me.Label60.Name = "Label60"
        Me.Label60.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label60.Text = "prezzo"
        Me.Label60.Top = 2.925197!
        Me.Label60.Width = 0.7086611!
        '
        'Label61
        '
        Me.Label61.Height = 0.1574803!
        Me.Label61.HyperLink = Nothing
        Me.Label61.Left = 3.370079!
        Me.Label61.Name = "Label61"
        Me.Label61.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label61.Text = "prezzo"
        Me.Label61.Top = 3.204725!
        Me.Label61.Width = 0.7086611!
        '
        'Label62
        '
        Me.Label62.Height = 0.1574803!
        Me.Label62.HyperLink = Nothing
        Me.Label62.Left = 3.370079!
        Me.Label62.Name = "Label62"
        Me.Label62.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label62.Text = "prezzo"
        Me.Label62.Top = 3.484252!
        Me.Label62.Width = 0.7086611!
        '
        'Label63
        '
        Me.Label63.Height = 0.1574803!
        Me.Label63.HyperLink = Nothing
        Me.Label63.Left = 4.078741!
        Me.Label63.Name = "Label63"
        Me.Label63.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label63.Text = "prezzo"
        Me.Label63.Top = 0.968504!
        Me.Label63.Width = 0.7086611!
        '
        'Label64
        '
        Me.Label64.Height = 0.1574803!
        Me.Label64.HyperLink = Nothing
        Me.Label64.Left = 4.078741!
        Me.Label64.Name = "Label64"
        Me.Label64.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label64.Text = "prezzo"
        Me.Label64.Top = 1.248032!
        Me.Label64.Width = 0.7086611!
        '
        'Label65
        '
        Me.Label65.Height = 0.1574803!
        Me.Label65.HyperLink = Nothing
        Me.Label65.Left = 4.078741!
        Me.Label65.Name = "Label65"
        Me.Label65.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label65.Text = "prezzo"
        Me.Label65.Top = 1.527559!
        Me.Label65.Width = 0.7086611!
        '
        'Label66
        '
        Me.Label66.Height = 0.1574803!
        Me.Label66.HyperLink = Nothing
        Me.Label66.Left = 4.078741!
        Me.Label66.Name = "Label66"
        Me.Label66.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label66.Text = "prezzo"
        Me.Label66.Top = 1.807087!
        Me.Label66.Width = 0.7086611!
        '
        'Label67
        '
        Me.Label67.Height = 0.1574803!
        Me.Label67.HyperLink = Nothing
        Me.Label67.Left = 4.078741!
        Me.Label67.Name = "Label67"
        Me.Label67.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label67.Text = "prezzo"
        Me.Label67.Top = 2.086614!
        Me.Label67.Width = 0.7086611!
        '
        'Label68
        '
        Me.Label68.Height = 0.1574803!
        Me.Label68.HyperLink = Nothing
        Me.Label68.Left = 4.078741!
        Me.Label68.Name = "Label68"
        Me.Label68.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label68.Text = "prezzo"
        Me.Label68.Top = 2.366142!
        Me.Label68.Width = 0.7086611!
        '
        'Label69
        '
        Me.Label69.Height = 0.1574803!
        Me.Label69.HyperLink = Nothing
        Me.Label69.Left = 4.078741!
        Me.Label69.Name = "Label69"
        Me.Label69.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label69.Text = "prezzo"
        Me.Label69.Top = 2.645669!
        Me.Label69.Width = 0.7086611!
        '
        'Label70
        '
        Me.Label70.Height = 0.1574803!
        Me.Label70.HyperLink = Nothing
        Me.Label70.Left = 4.078741!
        Me.Label70.Name = "Label70"
        Me.Label70.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label70.Text = "prezzo"
        Me.Label70.Top = 2.925197!
        Me.Label70.Width = 0.7086611!
        '
        'Label71
        '
        Me.Label71.Height = 0.1574803!
        Me.Label71.HyperLink = Nothing
        Me.Label71.Left = 4.078741!
        Me.Label71.Name = "Label71"
        Me.Label71.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label71.Text = "prezzo"
        Me.Label71.Top = 3.204725!
        Me.Label71.Width = 0.7086611!
        '
        'Label72
        '
        Me.Label72.Height = 0.1574803!
        Me.Label72.HyperLink = Nothing
        Me.Label72.Left = 4.078741!
        Me.Label72.Name = "Label72"
        Me.Label72.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label72.Text = "prezzo"
        Me.Label72.Top = 3.484252!
        Me.Label72.Width = 0.7086611!
        '
        'Label73
        '
        Me.Label73.Height = 0.1574803!
        Me.Label73.HyperLink = Nothing
        Me.Label73.Left = 4.786221!
        Me.Label73.Name = "Label73"
        Me.Label73.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label73.Text = "prezzo"
        Me.Label73.Top = 0.968504!
        Me.Label73.Width = 0.7086611!
        '
        'Label74
        '
        Me.Label74.Height = 0.1574803!
        Me.Label74.HyperLink = Nothing
        Me.Label74.Left = 4.787402!
        Me.Label74.Name = "Label74"
        Me.Label74.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label74.Text = "prezzo"
        Me.Label74.Top = 1.248032!
        Me.Label74.Width = 0.7086611!
        '
        'Label75
        '
        Me.Label75.Height = 0.1574803!
        Me.Label75.HyperLink = Nothing
        Me.Label75.Left = 4.787402!
        Me.Label75.Name = "Label75"
        Me.Label75.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label75.Text = "prezzo"
        Me.Label75.Top = 1.527559!
        Me.Label75.Width = 0.7086611!
        '
        'Label76
        '
        Me.Label76.Height = 0.1574803!
        Me.Label76.HyperLink = Nothing
        Me.Label76.Left = 4.787402!
        Me.Label76.Name = "Label76"
        Me.Label76.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label76.Text = "prezzo"
        Me.Label76.Top = 1.807087!
        Me.Label76.Width = 0.7086611!
        '
        'Label77
        '
        Me.Label77.Height = 0.1574803!
        Me.Label77.HyperLink = Nothing
        Me.Label77.Left = 4.787402!
        Me.Label77.Name = "Label77"
        Me.Label77.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label77.Text = "prezzo"
        Me.Label77.Top = 2.086614!
        Me.Label77.Width = 0.7086611!
        '
        'Label78
        '
        Me.Label78.Height = 0.1574803!
        Me.Label78.HyperLink = Nothing
        Me.Label78.Left = 4.787402!
        Me.Label78.Name = "Label78"
        Me.Label78.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label78.Text = "prezzo"
        Me.Label78.Top = 2.366142!
        Me.Label78.Width = 0.7086611!
        '
        'Label79
        '
        Me.Label79.Height = 0.1574803!
        Me.Label79.HyperLink = Nothing
        Me.Label79.Left = 4.787402!
        Me.Label79.Name = "Label79"
        Me.Label79.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label79.Text = "prezzo"
        Me.Label79.Top = 2.645669!
        Me.Label79.Width = 0.7086611!
        '
        'Label80
        '
        Me.Label80.Height = 0.1574803!
        Me.Label80.HyperLink = Nothing
        Me.Label80.Left = 4.787402!
        Me.Label80.Name = "Label80"
        Me.Label80.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label80.Text = "prezzo"
        Me.Label80.Top = 2.925197!
        Me.Label80.Width = 0.7086611!
        '
        'Label81
        '
        Me.Label81.Height = 0.1574803!
        Me.Label81.HyperLink = Nothing
        Me.Label81.Left = 4.787402!
        Me.Label81.Name = "Label81"
        Me.Label81.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label81.Text = "prezzo"
        Me.Label81.Top = 3.204725!
        Me.Label81.Width = 0.7086611!
        '
        'Label82
        '
        Me.Label82.Height = 0.1574803!
        Me.Label82.HyperLink = Nothing
        Me.Label82.Left = 4.787402!
        Me.Label82.Name = "Label82"
        Me.Label82.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label82.Text = "prezzo"
        Me.Label82.Top = 3.484252!
        Me.Label82.Width = 0.7086611!
        '
        'Label83
        '
        Me.Label83.Height = 0.1574803!
        Me.Label83.HyperLink = Nothing
        Me.Label83.Left = 5.496063!
        Me.Label83.Name = "Label83"
        Me.Label83.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label83.Text = "prezzo"
        Me.Label83.Top = 0.968504!
        Me.Label83.Width = 0.7086611!
        '
        'Label84
        '
        Me.Label84.Height = 0.1574803!
        Me.Label84.HyperLink = Nothing
        Me.Label84.Left = 5.496063!
        Me.Label84.Name = "Label84"
        Me.Label84.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label84.Text = "prezzo"
        Me.Label84.Top = 1.248032!
        Me.Label84.Width = 0.7086611!
        '
        'Label85
        '
        Me.Label85.Height = 0.1574803!
        Me.Label85.HyperLink = Nothing
        Me.Label85.Left = 5.496063!
        Me.Label85.Name = "Label85"
        Me.Label85.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label85.Text = "prezzo"
        Me.Label85.Top = 1.527559!
        Me.Label85.Width = 0.7086611!
        '
        'Label86
        '
        Me.Label86.Height = 0.1574803!
        Me.Label86.HyperLink = Nothing
        Me.Label86.Left = 5.496063!
        Me.Label86.Name = "Label86"
        Me.Label86.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label86.Text = "prezzo"
        Me.Label86.Top = 1.807087!
        Me.Label86.Width = 0.7086611!
        '
        'Label87
        '
        Me.Label87.Height = 0.1574803!
        Me.Label87.HyperLink = Nothing
        Me.Label87.Left = 5.496063!
        Me.Label87.Name = "Label87"
        Me.Label87.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label87.Text = "prezzo"
        Me.Label87.Top = 2.086614!
        Me.Label87.Width = 0.7086611!
        '
        'Label88
        '
        Me.Label88.Height = 0.1574803!
        Me.Label88.HyperLink = Nothing
        Me.Label88.Left = 5.496063!
        Me.Label88.Name = "Label88"
        Me.Label88.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label88.Text = "prezzo"
        Me.Label88.Top = 2.366142!
        Me.Label88.Width = 0.7086611!
        '
        'Label89
        '
        Me.Label89.Height = 0.1574803!
        Me.Label89.HyperLink = Nothing
        Me.Label89.Left = 5.496063!
        Me.Label89.Name = "Label89"
        Me.Label89.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label89.Text = "prezzo"
        Me.Label89.Top = 2.645669!
        Me.Label89.Width = 0.7086611!
        '
        'Label90
        '
        Me.Label90.Height = 0.1574803!
        Me.Label90.HyperLink = Nothing
        Me.Label90.Left = 5.496063!
        Me.Label90.Name = "Label90"
        Me.Label90.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label90.Text = "prezzo"
        Me.Label90.Top = 2.925197!
        Me.Label90.Width = 0.7086611!
        '
        'Label91
        '
        Me.Label91.Height = 0.1574803!
        Me.Label91.HyperLink = Nothing
        Me.Label91.Left = 5.496063!
        Me.Label91.Name = "Label91"
        Me.Label91.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label91.Text = "prezzo"
        Me.Label91.Top = 3.204725!
        Me.Label91.Width = 0.7086611!
        '
        'Label92
        '
        Me.Label92.Height = 0.1574803!
        Me.Label92.HyperLink = Nothing
        Me.Label92.Left = 5.496063!
        Me.Label92.Name = "Label92"
        Me.Label92.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label92.Text = "prezzo"
        Me.Label92.Top = 3.484252!
        Me.Label92.Width = 0.7086611!
        '
        'Label93
        '
        Me.Label93.Height = 0.1574803!
        Me.Label93.HyperLink = Nothing
        Me.Label93.Left = 0.08976388!
        Me.Label93.Name = "Label93"
        Me.Label93.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label93.Text = "bonus per una carica eguale o superiore a:"
        Me.Label93.Top = 3.929134!
        Me.Label93.Width = 3.382677!
        '
        'Label94
        '
        Me.Label94.Height = 0.1574803!
        Me.Label94.HyperLink = Nothing
        Me.Label94.Left = 3.903543!
        Me.Label94.Name = "Label94"
        Me.Label94.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label94.Text = "prezzo"
        Me.Label94.Top = 3.929134!
        Me.Label94.Width = 0.7086611!
        '
        'Label95
        '
        Me.Label95.Height = 0.1574803!
        Me.Label95.HyperLink = Nothing
        Me.Label95.Left = 5.320866!
        Me.Label95.Name = "Label95"
        Me.Label95.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label95.Text = "prezzo"
        Me.Label95.Top = 3.929134!
        Me.Label95.Width = 0.7086611!
        '
        'Label96
        '
        Me.Label96.Height = 0.1574803!
        Me.Label96.HyperLink = Nothing
        Me.Label96.Left = 3.903543!
        Me.Label96.Name = "Label96"
        Me.Label96.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label96.Text = "prezzo"
        Me.Label96.Top = 4.204725!
        Me.Label96.Width = 0.7086611!
        '
        'Label97
        '
        Me.Label97.Height = 0.1574803!
        Me.Label97.HyperLink = Nothing
        Me.Label97.Left = 5.319685!
        Me.Label97.Name = "Label97"
        Me.Label97.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label97.Text = "prezzo"
        Me.Label97.Top = 4.204725!
        Me.Label97.Width = 0.7086611!
        '
        'Label98
        '
        Me.Label98.Height = 0.1574803!
        Me.Label98.HyperLink = Nothing
        Me.Label98.Left = 3.902362!
        Me.Label98.Name = "Label98"
        Me.Label98.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label98.Text = "prezzo"
        Me.Label98.Top = 4.480315!
        Me.Label98.Width = 0.7086611!
        '
        'Label99
        '
        Me.Label99.Height = 0.1574803!
        Me.Label99.HyperLink = Nothing
        Me.Label99.Left = 5.320866!
        Me.Label99.Name = "Label99"
        Me.Label99.Style = "font-size: 9.75pt; font-weight: normal"
        Me.Label99.Text = "prezzo"
        Me.Label99.Top = 4.480315!
        Me.Label99.Width = 0.7086611!
        '
        'Detail
        '
        Me.Detail.Height = 0.0!
        Me.Detail.Name = "Detail"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line1, Me.Picture2, Me.Picture3, Me.ReportInfo1})
        Me.PageFooter.Height = 0.6673229!
        Me.PageFooter.Name = "PageFooter"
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
        Me.Picture2.Top = 0.07911024!
        Me.Picture2.Width = 1.377953!
        '
        'Picture3
        '
        Me.Picture3.Height = 0.511811!
        Me.Picture3.HyperLink = Nothing
        Me.Picture3.ImageData = Nothing
        Me.Picture3.Left = 6.111812!
        Me.Picture3.Name = "Picture3"
        Me.Picture3.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture3.Top = 0.07913386!
        Me.Picture3.Width = 0.511811!
        '
        'ReportInfo1
        '
        Me.ReportInfo1.FormatString = "{RunDateTime:dd/MM/yyyy  HH:mm}"
        Me.ReportInfo1.Height = 0.2!
        Me.ReportInfo1.Left = 0.0!
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Style = "font-size: 6.75pt"
        Me.ReportInfo1.Top = 0.4283228!
        Me.ReportInfo1.Width = 1.427166!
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
        Me.Label1.Top = 0.06397647!
        Me.Label1.Width = 5.364174!
        '
        'Label2
        '
        Me.Label2.Height = 0.3149606!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.3937007!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 14.25pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.Label2.Text = "Nome Report"
        Me.Label2.Top = 0.8021653!
        Me.Label2.Width = 5.905513!
        '
        'Shape1
        '
        Me.Shape1.Height = 0.3149606!
        Me.Shape1.Left = 0.08976378!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, System.Nullable(Of Single)), Nothing, Nothing, Nothing, Nothing)
        Me.Shape1.Top = 0.8019686!
        Me.Shape1.Width = 6.299212!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Height = 0.0!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'Prezzi_Chip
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
        Me.PrintWidth = 6.833333!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; fo" & _
            "nt-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
            "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label86, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label89, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label91, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label92, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label93, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label94, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label95, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label96, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label97, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label98, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label99, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents ReportHeader1 As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
    Private WithEvents ReportFooter1 As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Picture2 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture3 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label31 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label34 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label35 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label36 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label37 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label38 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label39 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label40 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label41 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label42 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label43 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label44 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label45 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label46 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label47 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label48 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label49 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label50 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label51 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label52 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label53 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label54 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label55 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label56 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label57 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label58 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label59 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label60 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label61 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label62 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label63 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label64 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label65 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label66 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label67 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label68 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label69 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label70 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label71 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label72 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label73 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label74 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label75 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label76 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label77 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label78 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label79 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label80 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label81 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label82 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label83 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label84 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label85 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label86 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label87 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label88 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label89 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label90 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label91 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label92 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label93 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label94 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label95 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label96 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label97 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label98 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label99 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
