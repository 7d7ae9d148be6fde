Partial Public Class TimeTable2013_Hor
    Inherits GrapeCity.ActiveReports.SectionReport

    '''<summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TimeTable2013_Hor))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.ReportInfo2 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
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
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txtcampo_11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo_21 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo_31 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo_41 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo_51 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo_61 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo_71 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo_81 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.TxtSerie1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txtserie2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtSerie3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txtserie4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txtserie5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txtserie6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txtserie7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txtserie8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txttime1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txttime2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txttime3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txttime4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txttime5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txttime6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txttime7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txttime8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo_91 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo_101 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo_111 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo_121 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txtserie9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txtserie10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txtserie11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txtserie12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txttime9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txttime10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txttime11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txttime12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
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
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Picture13 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Picture1 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.ReportFooter1 = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.SponsorUnico = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportInfo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.txtcampo_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo_21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo_31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo_41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo_51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo_61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo_71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo_81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSerie1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtserie2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSerie3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtserie4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtserie5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtserie6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtserie7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtserie8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttime1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttime2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttime3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttime4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttime5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttime6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttime7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttime8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo_91, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo_101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo_111, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo_121, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtserie9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtserie10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtserie11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtserie12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txttime9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txttime10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txttime11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txttime12, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label3, Me.ReportInfo2, Me.Line2, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Line5, Me.Label4, Me.Label22, Me.Label23, Me.Label24, Me.Label25, Me.Label26, Me.Label27, Me.Label28, Me.Label29, Me.Label30, Me.Label31, Me.Label32, Me.Label33, Me.Label34, Me.Label35, Me.Label36})
        Me.PageHeader1.Height = 0.7480315!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label3
        '
        Me.Label3.Height = 0.2165354!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.0!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "color: MediumBlue; font-size: 12pt; font-weight: bold; text-align: center; verti" &
    "cal-align: middle"
        Me.Label3.Text = "Time Table"
        Me.Label3.Top = 0.0!
        Me.Label3.Width = 9.977954!
        '
        'ReportInfo2
        '
        Me.ReportInfo2.FormatString = "Page {PageNumber} of {PageCount}"
        Me.ReportInfo2.Height = 0.2!
        Me.ReportInfo2.Left = 9.101182!
        Me.ReportInfo2.Name = "ReportInfo2"
        Me.ReportInfo2.Style = "font-size: 6.75pt"
        Me.ReportInfo2.Top = 0.0!
        Me.ReportInfo2.Width = 0.8767716!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 0.0!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.5413386!
        Me.Line2.Width = 10.15748!
        Me.Line2.X1 = 0.0!
        Me.Line2.X2 = 10.15748!
        Me.Line2.Y1 = 0.5413386!
        Me.Line2.Y2 = 0.5413386!
        '
        'Label5
        '
        Me.Label5.Height = 0.1574803!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.07874016!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label5.Text = "Label5"
        Me.Label5.Top = 0.3700787!
        Me.Label5.Width = 1.181102!
        '
        'Label6
        '
        Me.Label6.Height = 0.1574803!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 1.338583!
        Me.Label6.MultiLine = False
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label6.Text = "Label6"
        Me.Label6.Top = 0.3700788!
        Me.Label6.Width = 1.181102!
        '
        'Label7
        '
        Me.Label7.Height = 0.1574803!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 2.598425!
        Me.Label7.MultiLine = False
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label7.Text = "Label7"
        Me.Label7.Top = 0.3700788!
        Me.Label7.Width = 1.181102!
        '
        'Label8
        '
        Me.Label8.Height = 0.1574803!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 3.858268!
        Me.Label8.MultiLine = False
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label8.Text = "Label8"
        Me.Label8.Top = 0.3700788!
        Me.Label8.Width = 1.181102!
        '
        'Label9
        '
        Me.Label9.Height = 0.1574803!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 5.11811!
        Me.Label9.MultiLine = False
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label9.Text = "Label9"
        Me.Label9.Top = 0.3700788!
        Me.Label9.Width = 1.181102!
        '
        'Label10
        '
        Me.Label10.Height = 0.1574803!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 6.377953!
        Me.Label10.MultiLine = False
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label10.Text = "Label10"
        Me.Label10.Top = 0.3700788!
        Me.Label10.Width = 1.181102!
        '
        'Label11
        '
        Me.Label11.Height = 0.1574803!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 7.637795!
        Me.Label11.MultiLine = False
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label11.Text = "Label11"
        Me.Label11.Top = 0.3700788!
        Me.Label11.Width = 1.181102!
        '
        'Label12
        '
        Me.Label12.Height = 0.1574803!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 8.897638!
        Me.Label12.MultiLine = False
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label12.Text = "Label12"
        Me.Label12.Top = 0.3700788!
        Me.Label12.Width = 1.181102!
        '
        'Line5
        '
        Me.Line5.Height = 0.0!
        Me.Line5.Left = 0.0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.7381889!
        Me.Line5.Width = 10.15748!
        Me.Line5.X1 = 0.0!
        Me.Line5.X2 = 10.15748!
        Me.Line5.Y1 = 0.7381889!
        Me.Line5.Y2 = 0.7381889!
        '
        'Label4
        '
        Me.Label4.Height = 0.1574803!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0.07874016!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-family: Arial Narrow; font-size: 8.25pt; font-style: italic; font-weight: bo" &
    "ld; text-align: center; text-justify: distribute; ddo-char-set: 0"
        Me.Label4.Text = "Bib"
        Me.Label4.Top = 0.5708663!
        Me.Label4.Width = 0.5905512!
        '
        'Label22
        '
        Me.Label22.Height = 0.1574803!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 1.338583!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "font-family: Arial Narrow; font-size: 8.25pt; font-style: italic; font-weight: bo" &
    "ld; text-align: center; ddo-char-set: 0"
        Me.Label22.Text = "Bib"
        Me.Label22.Top = 0.5708662!
        Me.Label22.Width = 0.5905512!
        '
        'Label23
        '
        Me.Label23.Height = 0.1574803!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 2.598425!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "font-family: Arial Narrow; font-size: 8.25pt; font-style: italic; font-weight: bo" &
    "ld; text-align: center; ddo-char-set: 0"
        Me.Label23.Text = "Bib"
        Me.Label23.Top = 0.5708662!
        Me.Label23.Width = 0.5905512!
        '
        'Label24
        '
        Me.Label24.Height = 0.1574803!
        Me.Label24.HyperLink = Nothing
        Me.Label24.Left = 3.858268!
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "font-family: Arial Narrow; font-size: 8.25pt; font-style: italic; font-weight: bo" &
    "ld; text-align: center; ddo-char-set: 0"
        Me.Label24.Text = "Bib"
        Me.Label24.Top = 0.5708662!
        Me.Label24.Width = 0.5905512!
        '
        'Label25
        '
        Me.Label25.Height = 0.1574803!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 5.118111!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "font-family: Arial Narrow; font-size: 8.25pt; font-style: italic; font-weight: bo" &
    "ld; text-align: center; ddo-char-set: 0"
        Me.Label25.Text = "Bib"
        Me.Label25.Top = 0.5708662!
        Me.Label25.Width = 0.5905512!
        '
        'Label26
        '
        Me.Label26.Height = 0.1574803!
        Me.Label26.HyperLink = Nothing
        Me.Label26.Left = 6.377953!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "font-family: Arial Narrow; font-size: 8.25pt; font-style: italic; font-weight: bo" &
    "ld; text-align: center; ddo-char-set: 0"
        Me.Label26.Text = "Bib"
        Me.Label26.Top = 0.5708662!
        Me.Label26.Width = 0.5905512!
        '
        'Label27
        '
        Me.Label27.Height = 0.1574803!
        Me.Label27.HyperLink = Nothing
        Me.Label27.Left = 7.637795!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "font-family: Arial Narrow; font-size: 8.25pt; font-style: italic; font-weight: bo" &
    "ld; text-align: center; ddo-char-set: 0"
        Me.Label27.Text = "Bib"
        Me.Label27.Top = 0.5708662!
        Me.Label27.Width = 0.5905512!
        '
        'Label28
        '
        Me.Label28.Height = 0.1574803!
        Me.Label28.HyperLink = Nothing
        Me.Label28.Left = 8.897638!
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "font-family: Arial Narrow; font-size: 8.25pt; font-style: italic; font-weight: bo" &
    "ld; text-align: center; ddo-char-set: 0"
        Me.Label28.Text = "Bib"
        Me.Label28.Top = 0.5708662!
        Me.Label28.Width = 0.5905512!
        '
        'Label29
        '
        Me.Label29.Height = 0.1574803!
        Me.Label29.HyperLink = Nothing
        Me.Label29.Left = 0.6692914!
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "font-family: Arial Narrow; font-size: 8.25pt; font-style: italic; font-weight: bo" &
    "ld; text-align: center; text-justify: distribute; ddo-char-set: 0"
        Me.Label29.Text = "Time"
        Me.Label29.Top = 0.5708662!
        Me.Label29.Width = 0.5905511!
        '
        'Label30
        '
        Me.Label30.Height = 0.1574803!
        Me.Label30.HyperLink = Nothing
        Me.Label30.Left = 1.929134!
        Me.Label30.Name = "Label30"
        Me.Label30.Style = "font-family: Arial Narrow; font-size: 8.25pt; font-style: italic; font-weight: bo" &
    "ld; text-align: center; text-justify: distribute; ddo-char-set: 0"
        Me.Label30.Text = "Time"
        Me.Label30.Top = 0.5708662!
        Me.Label30.Width = 0.5905511!
        '
        'Label31
        '
        Me.Label31.Height = 0.1574803!
        Me.Label31.HyperLink = Nothing
        Me.Label31.Left = 3.188977!
        Me.Label31.Name = "Label31"
        Me.Label31.Style = "font-family: Arial Narrow; font-size: 8.25pt; font-style: italic; font-weight: bo" &
    "ld; text-align: center; text-justify: distribute; ddo-char-set: 0"
        Me.Label31.Text = "Time"
        Me.Label31.Top = 0.5708662!
        Me.Label31.Width = 0.5905511!
        '
        'Label32
        '
        Me.Label32.Height = 0.1574803!
        Me.Label32.HyperLink = Nothing
        Me.Label32.Left = 4.448819!
        Me.Label32.Name = "Label32"
        Me.Label32.Style = "font-family: Arial Narrow; font-size: 8.25pt; font-style: italic; font-weight: bo" &
    "ld; text-align: center; text-justify: distribute; ddo-char-set: 0"
        Me.Label32.Text = "Time"
        Me.Label32.Top = 0.5708662!
        Me.Label32.Width = 0.5905511!
        '
        'Label33
        '
        Me.Label33.Height = 0.1574803!
        Me.Label33.HyperLink = Nothing
        Me.Label33.Left = 5.708662!
        Me.Label33.Name = "Label33"
        Me.Label33.Style = "font-family: Arial Narrow; font-size: 8.25pt; font-style: italic; font-weight: bo" &
    "ld; text-align: center; text-justify: distribute; ddo-char-set: 0"
        Me.Label33.Text = "Time"
        Me.Label33.Top = 0.5708662!
        Me.Label33.Width = 0.5905511!
        '
        'Label34
        '
        Me.Label34.Height = 0.1574803!
        Me.Label34.HyperLink = Nothing
        Me.Label34.Left = 6.968504!
        Me.Label34.Name = "Label34"
        Me.Label34.Style = "font-family: Arial Narrow; font-size: 8.25pt; font-style: italic; font-weight: bo" &
    "ld; text-align: center; text-justify: distribute; ddo-char-set: 0"
        Me.Label34.Text = "Time"
        Me.Label34.Top = 0.5708662!
        Me.Label34.Width = 0.5905511!
        '
        'Label35
        '
        Me.Label35.Height = 0.1574803!
        Me.Label35.HyperLink = Nothing
        Me.Label35.Left = 8.228347!
        Me.Label35.Name = "Label35"
        Me.Label35.Style = "font-family: Arial Narrow; font-size: 8.25pt; font-style: italic; font-weight: bo" &
    "ld; text-align: center; text-justify: distribute; ddo-char-set: 0"
        Me.Label35.Text = "Time"
        Me.Label35.Top = 0.5708662!
        Me.Label35.Width = 0.5905511!
        '
        'Label36
        '
        Me.Label36.Height = 0.1574803!
        Me.Label36.HyperLink = Nothing
        Me.Label36.Left = 9.48819!
        Me.Label36.Name = "Label36"
        Me.Label36.Style = "font-family: Arial Narrow; font-size: 8.25pt; font-style: italic; font-weight: bo" &
    "ld; text-align: center; text-justify: distribute; ddo-char-set: 0"
        Me.Label36.Text = "Time"
        Me.Label36.Top = 0.5708662!
        Me.Label36.Width = 0.5905511!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtcampo_11, Me.txtcampo_21, Me.txtcampo_31, Me.txtcampo_41, Me.txtcampo_51, Me.txtcampo_61, Me.txtcampo_71, Me.txtcampo_81, Me.Line4, Me.TxtSerie1, Me.Txtserie2, Me.TxtSerie3, Me.Txtserie4, Me.Txtserie5, Me.Txtserie6, Me.Txtserie7, Me.Txtserie8, Me.txttime1, Me.txttime2, Me.txttime3, Me.txttime4, Me.txttime5, Me.txttime6, Me.txttime7, Me.txttime8, Me.txtcampo_91, Me.txtcampo_101, Me.txtcampo_111, Me.txtcampo_121, Me.Txtserie9, Me.Txtserie10, Me.Txtserie11, Me.Txtserie12, Me.Txttime9, Me.Txttime10, Me.Txttime11, Me.Txttime12})
        Me.Detail1.Height = 0.2519685!
        Me.Detail1.Name = "Detail1"
        '
        'txtcampo_11
        '
        Me.txtcampo_11.DataField = "campo1"
        Me.txtcampo_11.Height = 0.2!
        Me.txtcampo_11.Left = 0.07874016!
        Me.txtcampo_11.MultiLine = False
        Me.txtcampo_11.Name = "txtcampo_11"
        Me.txtcampo_11.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.txtcampo_11.Text = "txtcampo_11"
        Me.txtcampo_11.Top = 0.02440945!
        Me.txtcampo_11.Width = 0.5905512!
        '
        'txtcampo_21
        '
        Me.txtcampo_21.DataField = "campo2"
        Me.txtcampo_21.Height = 0.2!
        Me.txtcampo_21.Left = 1.338583!
        Me.txtcampo_21.MultiLine = False
        Me.txtcampo_21.Name = "txtcampo_21"
        Me.txtcampo_21.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.txtcampo_21.Text = "txtcampo_21"
        Me.txtcampo_21.Top = 0.02440945!
        Me.txtcampo_21.Width = 0.5905512!
        '
        'txtcampo_31
        '
        Me.txtcampo_31.DataField = "campo3"
        Me.txtcampo_31.Height = 0.2!
        Me.txtcampo_31.Left = 2.598425!
        Me.txtcampo_31.MultiLine = False
        Me.txtcampo_31.Name = "txtcampo_31"
        Me.txtcampo_31.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.txtcampo_31.Text = "txtcampo_31"
        Me.txtcampo_31.Top = 0.02440945!
        Me.txtcampo_31.Width = 0.5905512!
        '
        'txtcampo_41
        '
        Me.txtcampo_41.DataField = "campo4"
        Me.txtcampo_41.Height = 0.2!
        Me.txtcampo_41.Left = 3.858268!
        Me.txtcampo_41.MultiLine = False
        Me.txtcampo_41.Name = "txtcampo_41"
        Me.txtcampo_41.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.txtcampo_41.Text = "txtcampo_41"
        Me.txtcampo_41.Top = 0.02440945!
        Me.txtcampo_41.Width = 0.5905512!
        '
        'txtcampo_51
        '
        Me.txtcampo_51.DataField = "campo5"
        Me.txtcampo_51.Height = 0.2!
        Me.txtcampo_51.Left = 5.118111!
        Me.txtcampo_51.MultiLine = False
        Me.txtcampo_51.Name = "txtcampo_51"
        Me.txtcampo_51.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.txtcampo_51.Text = "txtcampo_51"
        Me.txtcampo_51.Top = 0.02440945!
        Me.txtcampo_51.Width = 0.5905512!
        '
        'txtcampo_61
        '
        Me.txtcampo_61.DataField = "campo6"
        Me.txtcampo_61.Height = 0.2!
        Me.txtcampo_61.Left = 6.377953!
        Me.txtcampo_61.MultiLine = False
        Me.txtcampo_61.Name = "txtcampo_61"
        Me.txtcampo_61.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.txtcampo_61.Text = "txtcampo_61"
        Me.txtcampo_61.Top = 0.02440945!
        Me.txtcampo_61.Width = 0.5905512!
        '
        'txtcampo_71
        '
        Me.txtcampo_71.DataField = "campo7"
        Me.txtcampo_71.Height = 0.2!
        Me.txtcampo_71.Left = 7.637796!
        Me.txtcampo_71.MultiLine = False
        Me.txtcampo_71.Name = "txtcampo_71"
        Me.txtcampo_71.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.txtcampo_71.Text = "txtcampo_71"
        Me.txtcampo_71.Top = 0.02440945!
        Me.txtcampo_71.Width = 0.5905512!
        '
        'txtcampo_81
        '
        Me.txtcampo_81.DataField = "campo8"
        Me.txtcampo_81.Height = 0.2!
        Me.txtcampo_81.Left = 8.897638!
        Me.txtcampo_81.MultiLine = False
        Me.txtcampo_81.Name = "txtcampo_81"
        Me.txtcampo_81.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.txtcampo_81.Text = "txtcampo_81"
        Me.txtcampo_81.Top = 0.02440945!
        Me.txtcampo_81.Width = 0.5905512!
        '
        'Line4
        '
        Me.Line4.Height = 0.0!
        Me.Line4.Left = 0.0!
        Me.Line4.LineColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.0!
        Me.Line4.Width = 10.07874!
        Me.Line4.X1 = 0.0!
        Me.Line4.X2 = 10.07874!
        Me.Line4.Y1 = 0.0!
        Me.Line4.Y2 = 0.0!
        '
        'TxtSerie1
        '
        Me.TxtSerie1.DataField = "serie1"
        Me.TxtSerie1.Height = 0.2!
        Me.TxtSerie1.Left = 0.3444882!
        Me.TxtSerie1.MultiLine = False
        Me.TxtSerie1.Name = "TxtSerie1"
        Me.TxtSerie1.Style = "text-align: center"
        Me.TxtSerie1.Text = "serie1"
        Me.TxtSerie1.Top = 0.0!
        Me.TxtSerie1.Visible = False
        Me.TxtSerie1.Width = 0.2460629!
        '
        'Txtserie2
        '
        Me.Txtserie2.DataField = "serie2"
        Me.Txtserie2.Height = 0.2!
        Me.Txtserie2.Left = 0.0!
        Me.Txtserie2.MultiLine = False
        Me.Txtserie2.Name = "Txtserie2"
        Me.Txtserie2.Style = "text-align: center"
        Me.Txtserie2.Text = "serie2"
        Me.Txtserie2.Top = 0.0!
        Me.Txtserie2.Visible = False
        Me.Txtserie2.Width = 0.2460629!
        '
        'TxtSerie3
        '
        Me.TxtSerie3.DataField = "serie3"
        Me.TxtSerie3.Height = 0.2!
        Me.TxtSerie3.Left = 0.0!
        Me.TxtSerie3.MultiLine = False
        Me.TxtSerie3.Name = "TxtSerie3"
        Me.TxtSerie3.Style = "text-align: center"
        Me.TxtSerie3.Text = "serie3"
        Me.TxtSerie3.Top = 0.0!
        Me.TxtSerie3.Visible = False
        Me.TxtSerie3.Width = 0.2460629!
        '
        'Txtserie4
        '
        Me.Txtserie4.DataField = "serie4"
        Me.Txtserie4.Height = 0.2!
        Me.Txtserie4.Left = 0.0!
        Me.Txtserie4.MultiLine = False
        Me.Txtserie4.Name = "Txtserie4"
        Me.Txtserie4.Style = "text-align: center"
        Me.Txtserie4.Text = "serie4"
        Me.Txtserie4.Top = 0.0!
        Me.Txtserie4.Visible = False
        Me.Txtserie4.Width = 0.2460629!
        '
        'Txtserie5
        '
        Me.Txtserie5.DataField = "serie5"
        Me.Txtserie5.Height = 0.2!
        Me.Txtserie5.Left = 0.0!
        Me.Txtserie5.MultiLine = False
        Me.Txtserie5.Name = "Txtserie5"
        Me.Txtserie5.Style = "text-align: center"
        Me.Txtserie5.Text = "serie5"
        Me.Txtserie5.Top = 0.0!
        Me.Txtserie5.Visible = False
        Me.Txtserie5.Width = 0.2460629!
        '
        'Txtserie6
        '
        Me.Txtserie6.DataField = "serie6"
        Me.Txtserie6.Height = 0.2!
        Me.Txtserie6.Left = 0.0!
        Me.Txtserie6.MultiLine = False
        Me.Txtserie6.Name = "Txtserie6"
        Me.Txtserie6.Style = "text-align: center"
        Me.Txtserie6.Text = "serie6"
        Me.Txtserie6.Top = 0.0!
        Me.Txtserie6.Visible = False
        Me.Txtserie6.Width = 0.2460629!
        '
        'Txtserie7
        '
        Me.Txtserie7.DataField = "serie7"
        Me.Txtserie7.Height = 0.2!
        Me.Txtserie7.Left = 0.0!
        Me.Txtserie7.MultiLine = False
        Me.Txtserie7.Name = "Txtserie7"
        Me.Txtserie7.Style = "text-align: center"
        Me.Txtserie7.Text = "serie7"
        Me.Txtserie7.Top = 0.0!
        Me.Txtserie7.Visible = False
        Me.Txtserie7.Width = 0.2460629!
        '
        'Txtserie8
        '
        Me.Txtserie8.DataField = "serie8"
        Me.Txtserie8.Height = 0.2!
        Me.Txtserie8.Left = 0.0!
        Me.Txtserie8.MultiLine = False
        Me.Txtserie8.Name = "Txtserie8"
        Me.Txtserie8.Style = "text-align: center"
        Me.Txtserie8.Text = "serie8"
        Me.Txtserie8.Top = 0.0!
        Me.Txtserie8.Visible = False
        Me.Txtserie8.Width = 0.2460629!
        '
        'txttime1
        '
        Me.txttime1.DataField = "time1"
        Me.txttime1.Height = 0.2!
        Me.txttime1.Left = 0.6692914!
        Me.txttime1.MultiLine = False
        Me.txttime1.Name = "txttime1"
        Me.txttime1.Style = "text-align: center"
        Me.txttime1.Text = "time1"
        Me.txttime1.Top = 0.02440945!
        Me.txttime1.Width = 0.5905512!
        '
        'txttime2
        '
        Me.txttime2.DataField = "time2"
        Me.txttime2.Height = 0.2!
        Me.txttime2.Left = 1.929134!
        Me.txttime2.MultiLine = False
        Me.txttime2.Name = "txttime2"
        Me.txttime2.Style = "font-size: 9.75pt; text-align: center"
        Me.txttime2.Text = "time2"
        Me.txttime2.Top = 0.02440945!
        Me.txttime2.Width = 0.5905512!
        '
        'txttime3
        '
        Me.txttime3.DataField = "time3"
        Me.txttime3.Height = 0.2!
        Me.txttime3.Left = 3.188977!
        Me.txttime3.MultiLine = False
        Me.txttime3.Name = "txttime3"
        Me.txttime3.Style = "text-align: center"
        Me.txttime3.Text = "time3"
        Me.txttime3.Top = 0.02440945!
        Me.txttime3.Visible = True
        Me.txttime3.Width = 0.5905512!
        '
        'txttime4
        '
        Me.txttime4.DataField = "time4"
        Me.txttime4.Height = 0.2!
        Me.txttime4.Left = 4.448819!
        Me.txttime4.MultiLine = False
        Me.txttime4.Name = "txttime4"
        Me.txttime4.Style = "text-align: center"
        Me.txttime4.Text = "time4"
        Me.txttime4.Top = 0.02440945!
        Me.txttime4.Width = 0.5905512!
        '
        'txttime5
        '
        Me.txttime5.DataField = "time5"
        Me.txttime5.Height = 0.2!
        Me.txttime5.Left = 5.708662!
        Me.txttime5.MultiLine = False
        Me.txttime5.Name = "txttime5"
        Me.txttime5.Style = "text-align: center"
        Me.txttime5.Text = "time5"
        Me.txttime5.Top = 0.02440945!
        Me.txttime5.Width = 0.5905512!
        '
        'txttime6
        '
        Me.txttime6.DataField = "time6"
        Me.txttime6.Height = 0.2!
        Me.txttime6.Left = 6.968504!
        Me.txttime6.MultiLine = False
        Me.txttime6.Name = "txttime6"
        Me.txttime6.Style = "text-align: center"
        Me.txttime6.Text = "time6"
        Me.txttime6.Top = 0.02440945!
        Me.txttime6.Width = 0.5905512!
        '
        'txttime7
        '
        Me.txttime7.DataField = "time7"
        Me.txttime7.Height = 0.2!
        Me.txttime7.Left = 8.228347!
        Me.txttime7.MultiLine = False
        Me.txttime7.Name = "txttime7"
        Me.txttime7.Style = "text-align: center"
        Me.txttime7.Text = "time7"
        Me.txttime7.Top = 0.02440945!
        Me.txttime7.Width = 0.5905512!
        '
        'txttime8
        '
        Me.txttime8.DataField = "time8"
        Me.txttime8.Height = 0.2!
        Me.txttime8.Left = 9.48819!
        Me.txttime8.MultiLine = False
        Me.txttime8.Name = "txttime8"
        Me.txttime8.Style = "text-align: center"
        Me.txttime8.Text = "time8"
        Me.txttime8.Top = 0.02440945!
        Me.txttime8.Width = 0.5905512!
        '
        'txtcampo_91
        '
        Me.txtcampo_91.DataField = "campo9"
        Me.txtcampo_91.Height = 0.2!
        Me.txtcampo_91.Left = 0.0!
        Me.txtcampo_91.MultiLine = False
        Me.txtcampo_91.Name = "txtcampo_91"
        Me.txtcampo_91.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.txtcampo_91.Text = "txtcampo_91"
        Me.txtcampo_91.Top = 0.0!
        Me.txtcampo_91.Visible = False
        Me.txtcampo_91.Width = 0.5905511!
        '
        'txtcampo_101
        '
        Me.txtcampo_101.DataField = "campo10"
        Me.txtcampo_101.Height = 0.2!
        Me.txtcampo_101.Left = 0.0!
        Me.txtcampo_101.MultiLine = False
        Me.txtcampo_101.Name = "txtcampo_101"
        Me.txtcampo_101.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.txtcampo_101.Text = "txtcampo_101"
        Me.txtcampo_101.Top = 0.0!
        Me.txtcampo_101.Visible = False
        Me.txtcampo_101.Width = 0.5905511!
        '
        'txtcampo_111
        '
        Me.txtcampo_111.DataField = "campo11"
        Me.txtcampo_111.Height = 0.2!
        Me.txtcampo_111.Left = 0.0!
        Me.txtcampo_111.MultiLine = False
        Me.txtcampo_111.Name = "txtcampo_111"
        Me.txtcampo_111.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.txtcampo_111.Text = "txtcampo_111"
        Me.txtcampo_111.Top = 0.0!
        Me.txtcampo_111.Visible = False
        Me.txtcampo_111.Width = 0.5905511!
        '
        'txtcampo_121
        '
        Me.txtcampo_121.DataField = "campo12"
        Me.txtcampo_121.Height = 0.2!
        Me.txtcampo_121.Left = 0.0!
        Me.txtcampo_121.MultiLine = False
        Me.txtcampo_121.Name = "txtcampo_121"
        Me.txtcampo_121.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.txtcampo_121.Text = "txtcampo_121"
        Me.txtcampo_121.Top = 0.0!
        Me.txtcampo_121.Visible = False
        Me.txtcampo_121.Width = 0.5905511!
        '
        'Txtserie9
        '
        Me.Txtserie9.DataField = "serie9"
        Me.Txtserie9.Height = 0.2!
        Me.Txtserie9.Left = 0.0!
        Me.Txtserie9.MultiLine = False
        Me.Txtserie9.Name = "Txtserie9"
        Me.Txtserie9.Style = "text-align: center"
        Me.Txtserie9.Text = "serie9"
        Me.Txtserie9.Top = 0.0!
        Me.Txtserie9.Visible = False
        Me.Txtserie9.Width = 0.2460629!
        '
        'Txtserie10
        '
        Me.Txtserie10.DataField = "serie10"
        Me.Txtserie10.Height = 0.2!
        Me.Txtserie10.Left = 0.0!
        Me.Txtserie10.MultiLine = False
        Me.Txtserie10.Name = "Txtserie10"
        Me.Txtserie10.Style = "text-align: center"
        Me.Txtserie10.Text = "serie10"
        Me.Txtserie10.Top = 0.0!
        Me.Txtserie10.Visible = False
        Me.Txtserie10.Width = 0.2460629!
        '
        'Txtserie11
        '
        Me.Txtserie11.DataField = "serie11"
        Me.Txtserie11.Height = 0.2!
        Me.Txtserie11.Left = 0.0!
        Me.Txtserie11.MultiLine = False
        Me.Txtserie11.Name = "Txtserie11"
        Me.Txtserie11.Style = "text-align: center"
        Me.Txtserie11.Text = "serie11"
        Me.Txtserie11.Top = 0.0!
        Me.Txtserie11.Visible = False
        Me.Txtserie11.Width = 0.2460629!
        '
        'Txtserie12
        '
        Me.Txtserie12.DataField = "serie12"
        Me.Txtserie12.Height = 0.2!
        Me.Txtserie12.Left = 0.0!
        Me.Txtserie12.MultiLine = False
        Me.Txtserie12.Name = "Txtserie12"
        Me.Txtserie12.Style = "text-align: center"
        Me.Txtserie12.Text = "serie12"
        Me.Txtserie12.Top = 0.0!
        Me.Txtserie12.Visible = False
        Me.Txtserie12.Width = 0.2460629!
        '
        'Txttime9
        '
        Me.Txttime9.DataField = "time9"
        Me.Txttime9.Height = 0.2!
        Me.Txttime9.Left = 0.0!
        Me.Txttime9.MultiLine = False
        Me.Txttime9.Name = "Txttime9"
        Me.Txttime9.Style = "text-align: center"
        Me.Txttime9.Text = "time9"
        Me.Txttime9.Top = 0.0!
        Me.Txttime9.Visible = False
        Me.Txttime9.Width = 0.5905511!
        '
        'Txttime10
        '
        Me.Txttime10.DataField = "time10"
        Me.Txttime10.Height = 0.2!
        Me.Txttime10.Left = 0.0!
        Me.Txttime10.MultiLine = False
        Me.Txttime10.Name = "Txttime10"
        Me.Txttime10.Style = "text-align: center"
        Me.Txttime10.Text = "time10"
        Me.Txttime10.Top = 0.0!
        Me.Txttime10.Visible = False
        Me.Txttime10.Width = 0.5905511!
        '
        'Txttime11
        '
        Me.Txttime11.DataField = "time11"
        Me.Txttime11.Height = 0.2!
        Me.Txttime11.Left = 0.0!
        Me.Txttime11.MultiLine = False
        Me.Txttime11.Name = "Txttime11"
        Me.Txttime11.Style = "text-align: center"
        Me.Txttime11.Text = "time11"
        Me.Txttime11.Top = 0.0!
        Me.Txttime11.Visible = False
        Me.Txttime11.Width = 0.5905511!
        '
        'Txttime12
        '
        Me.Txttime12.DataField = "time12"
        Me.Txttime12.Height = 0.2!
        Me.Txttime12.Left = 0.0!
        Me.Txttime12.MultiLine = False
        Me.Txttime12.Name = "Txttime12"
        Me.Txttime12.Style = "text-align: center"
        Me.Txttime12.Text = "time12"
        Me.Txttime12.Top = 0.0!
        Me.Txttime12.Visible = False
        Me.Txttime12.Width = 0.5905511!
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
        Me.ReportInfo1.Left = 0.0!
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
        Me.Picture2.Left = 0.0!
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
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.0!
        Me.Line1.Width = 10.15748!
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 10.15748!
        Me.Line1.Y1 = 0.0!
        Me.Line1.Y2 = 0.0!
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label2, Me.Shape1, Me.Picture13, Me.Label1, Me.Picture1})
        Me.ReportHeader1.Height = 1.181102!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'Label2
        '
        Me.Label2.Height = 0.3149606!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.3937007!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 14.25pt; font-weight: bold; text-align: center; vertical-align: middle" &
    ""
        Me.Label2.Text = "Nome della gara"
        Me.Label2.Top = 0.7381889!
        Me.Label2.Width = 9.252757!
        '
        'Shape1
        '
        Me.Shape1.Height = 0.3149606!
        Me.Shape1.Left = 0.0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape1.Top = 0.7381889!
        Me.Shape1.Width = 10.11378!
        '
        'Picture13
        '
        Me.Picture13.Height = 0.6496062!
        Me.Picture13.HyperLink = Nothing
        Me.Picture13.ImageData = Nothing
        Me.Picture13.Left = 9.464174!
        Me.Picture13.Name = "Picture13"
        Me.Picture13.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture13.Top = 0.0!
        Me.Picture13.Width = 0.6496062!
        '
        'Label1
        '
        Me.Label1.Height = 0.648!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 1.945276!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 18pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label1.Text = "FEDERATION INTERNATIONALE DE TIR AUX ARMES SPORTIVES DE CHASSE"
        Me.Label1.Top = 0.0!
        Me.Label1.Width = 6.343701!
        '
        'Picture1
        '
        Me.Picture1.Height = 0.6397638!
        Me.Picture1.HyperLink = Nothing
        Me.Picture1.ImageData = Nothing
        Me.Picture1.Left = 0.0!
        Me.Picture1.Name = "Picture1"
        Me.Picture1.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture1.Top = 0.0!
        Me.Picture1.Width = 0.565748!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Height = 0.0!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Height = 0.0!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line3, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.Label18, Me.Label19, Me.Label20, Me.Label21})
        Me.GroupFooter1.Height = 0.7874016!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.0!
        Me.Line3.Width = 10.15748!
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 10.15748!
        Me.Line3.Y1 = 0.0!
        Me.Line3.Y2 = 0.0!
        '
        'Label13
        '
        Me.Label13.Height = 0.5169291!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 0.0!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "text-align: center"
        Me.Label13.Text = resources.GetString("Label13.Text")
        Me.Label13.Top = 0.02440945!
        Me.Label13.Width = 10.06299!
        '
        'Label14
        '
        Me.Label14.Height = 0.1574803!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 0.07874016!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "background-color: Aquamarine; font-size: 8.25pt; font-weight: bold; text-align: " &
    "center; ddo-char-set: 0"
        Me.Label14.Text = "Label14"
        Me.Label14.Top = 0.5905512!
        Me.Label14.Width = 1.181102!
        '
        'Label15
        '
        Me.Label15.Height = 0.1574803!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 1.338583!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "background-color: Yellow; font-size: 8.25pt; font-weight: bold; text-align: cent" &
    "er; ddo-char-set: 0"
        Me.Label15.Text = "Label4"
        Me.Label15.Top = 0.5905513!
        Me.Label15.Width = 1.181102!
        '
        'Label16
        '
        Me.Label16.Height = 0.1574803!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 2.598425!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "background-color: LightPink; font-size: 8.25pt; font-weight: bold; text-align: c" &
    "enter; ddo-char-set: 0"
        Me.Label16.Text = "Label4"
        Me.Label16.Top = 0.5905513!
        Me.Label16.Width = 1.181102!
        '
        'Label17
        '
        Me.Label17.Height = 0.1574803!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 3.858268!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "background-color: LightSkyBlue; font-size: 8.25pt; font-weight: bold; text-align" &
    ": center; ddo-char-set: 0"
        Me.Label17.Text = "Label4"
        Me.Label17.Top = 0.5905513!
        Me.Label17.Width = 1.181102!
        '
        'Label18
        '
        Me.Label18.Height = 0.1574803!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 5.11811!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "background-color: GreenYellow; font-size: 8.25pt; font-weight: bold; text-align:" &
    " center; ddo-char-set: 0"
        Me.Label18.Text = "Label4"
        Me.Label18.Top = 0.5905513!
        Me.Label18.Width = 1.181102!
        '
        'Label19
        '
        Me.Label19.Height = 0.1574803!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 6.377953!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "background-color: Orange; font-size: 8.25pt; font-weight: bold; text-align: cent" &
    "er; ddo-char-set: 0"
        Me.Label19.Text = "Label4"
        Me.Label19.Top = 0.5905513!
        Me.Label19.Width = 1.181102!
        '
        'Label20
        '
        Me.Label20.Height = 0.1574803!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 7.637795!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "background-color: Thistle; font-size: 8.25pt; font-weight: bold; text-align: cen" &
    "ter; ddo-char-set: 0"
        Me.Label20.Text = "Label4"
        Me.Label20.Top = 0.5905513!
        Me.Label20.Width = 1.181102!
        '
        'Label21
        '
        Me.Label21.Height = 0.1574803!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 8.897638!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "background-color: Lime; font-size: 8.25pt; font-weight: bold; text-align: center;" &
    " ddo-char-set: 0"
        Me.Label21.Text = "Label4"
        Me.Label21.Top = 0.5905513!
        Me.Label21.Width = 1.181102!
        '
        'SponsorUnico
        '
        Me.SponsorUnico.Height = 0.709!
        Me.SponsorUnico.HyperLink = Nothing
        Me.SponsorUnico.ImageData = Nothing
        Me.SponsorUnico.Left = 2.254331!
        Me.SponsorUnico.Name = "SponsorUnico"
        Me.SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.SponsorUnico.Top = 0.1377953!
        Me.SponsorUnico.Visible = False
        Me.SponsorUnico.Width = 6.847001!
        '
        'TimeTable2013_Hor
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.3937008!
        Me.PageSettings.Margins.Left = 0.4330709!
        Me.PageSettings.Margins.Right = 0.4330709!
        Me.PageSettings.Margins.Top = 0.5905512!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 10.22917!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-size: 1" &
                    "0pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportInfo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.txtcampo_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo_21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo_31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo_41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo_51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo_61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo_71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo_81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSerie1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtserie2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSerie3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtserie4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtserie5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtserie6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtserie7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtserie8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttime1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttime2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttime3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttime4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttime5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttime6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttime7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttime8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo_91, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo_101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo_111, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo_121, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtserie9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtserie10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtserie11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtserie12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txttime9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txttime10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txttime11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txttime12, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
