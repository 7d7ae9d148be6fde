Partial Class TimeTable
    Inherits GrapeCity.ActiveReports.SectionReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TimeTable))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.ReportInfo2 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txttime1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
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
        Me.txtgara1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtgara2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtgara3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtgara4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtgara5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtgara6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtgara7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtgara8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo_91 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo_101 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo_111 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo_121 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txtserie9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txtserie10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txtserie11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txtserie12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txtgara9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txtgara10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txtgara11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txtgara12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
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
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.SponsorUnico = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportInfo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttime1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.txtgara1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgara2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgara3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgara4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgara5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgara6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgara7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgara8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo_91, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo_101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo_111, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo_121, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtserie9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtserie10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtserie11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtserie12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtgara9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtgara10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtgara11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtgara12, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label3, Me.ReportInfo2, Me.Line2, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label12})
        Me.PageHeader1.Height = 0.5905512!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label3
        '
        Me.Label3.Height = 0.2165354!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "color: MediumBlue; font-size: 12pt; font-weight: bold; text-align: center; verti" &
    "cal-align: middle"
        Me.Label3.Text = "Time Table"
        Me.Label3.Top = 0!
        Me.Label3.Width = 6.771654!
        '
        'ReportInfo2
        '
        Me.ReportInfo2.FormatString = "Page {PageNumber} of {PageCount}"
        Me.ReportInfo2.Height = 0.2!
        Me.ReportInfo2.Left = 6.028347!
        Me.ReportInfo2.Name = "ReportInfo2"
        Me.ReportInfo2.Style = "font-size: 6.75pt"
        Me.ReportInfo2.Top = 0!
        Me.ReportInfo2.Width = 0.8767716!
        '
        'Line2
        '
        Me.Line2.Height = 0!
        Me.Line2.Left = 0!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.5413386!
        Me.Line2.Width = 6.919292!
        Me.Line2.X1 = 0!
        Me.Line2.X2 = 6.919292!
        Me.Line2.Y1 = 0.5413386!
        Me.Line2.Y2 = 0.5413386!
        '
        'Label4
        '
        Me.Label4.Height = 0.1574803!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 8.25pt; font-weight: bold; ddo-char-set: 0"
        Me.Label4.Text = "Label4qqqqqqqqqqqqqqqqqq"
        Me.Label4.Top = 0.3700787!
        Me.Label4.Width = 0.5657481!
        '
        'Label5
        '
        Me.Label5.Height = 0.1574803!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.5905512!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label5.Text = "Label4"
        Me.Label5.Top = 0.3700788!
        Me.Label5.Width = 0.7480315!
        '
        'Label6
        '
        Me.Label6.Height = 0.1574803!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 1.377953!
        Me.Label6.MultiLine = False
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label6.Text = "Label4"
        Me.Label6.Top = 0.3700787!
        Me.Label6.Width = 0.7480313!
        '
        'Label7
        '
        Me.Label7.Height = 0.1574803!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 2.165354!
        Me.Label7.MultiLine = False
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label7.Text = "Label4"
        Me.Label7.Top = 0.3700788!
        Me.Label7.Width = 0.7480313!
        '
        'Label8
        '
        Me.Label8.Height = 0.1574803!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 2.952756!
        Me.Label8.MultiLine = False
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label8.Text = "Label4"
        Me.Label8.Top = 0.3700787!
        Me.Label8.Width = 0.7480313!
        '
        'Label9
        '
        Me.Label9.Height = 0.1574803!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 3.740158!
        Me.Label9.MultiLine = False
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label9.Text = "Label4"
        Me.Label9.Top = 0.3700788!
        Me.Label9.Width = 0.7480313!
        '
        'Label10
        '
        Me.Label10.Height = 0.1574803!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 4.527559!
        Me.Label10.MultiLine = False
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label10.Text = "Label4"
        Me.Label10.Top = 0.3700788!
        Me.Label10.Width = 0.7480313!
        '
        'Label11
        '
        Me.Label11.Height = 0.1574803!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 5.31496!
        Me.Label11.MultiLine = False
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label11.Text = "Label4"
        Me.Label11.Top = 0.3700788!
        Me.Label11.Width = 0.7480313!
        '
        'Label12
        '
        Me.Label12.Height = 0.1574803!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 6.102362!
        Me.Label12.MultiLine = False
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label12.Text = "Label4"
        Me.Label12.Top = 0.3700788!
        Me.Label12.Width = 0.7480313!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txttime1, Me.txtcampo_11, Me.txtcampo_21, Me.txtcampo_31, Me.txtcampo_41, Me.txtcampo_51, Me.txtcampo_61, Me.txtcampo_71, Me.txtcampo_81, Me.Line4, Me.TxtSerie1, Me.Txtserie2, Me.TxtSerie3, Me.Txtserie4, Me.Txtserie5, Me.Txtserie6, Me.Txtserie7, Me.Txtserie8, Me.txtgara1, Me.txtgara2, Me.txtgara3, Me.txtgara4, Me.txtgara5, Me.txtgara6, Me.txtgara7, Me.txtgara8, Me.txtcampo_91, Me.txtcampo_101, Me.txtcampo_111, Me.txtcampo_121, Me.Txtserie9, Me.Txtserie10, Me.Txtserie11, Me.Txtserie12, Me.Txtgara9, Me.Txtgara10, Me.Txtgara11, Me.Txtgara12})
        Me.Detail1.Height = 0.2519685!
        Me.Detail1.Name = "Detail1"
        '
        'txttime1
        '
        Me.txttime1.DataField = "time"
        Me.txttime1.Height = 0.2!
        Me.txttime1.Left = 0!
        Me.txttime1.Name = "txttime1"
        Me.txttime1.Text = "txttime1"
        Me.txttime1.Top = 0.03149606!
        Me.txttime1.Width = 0.5657481!
        '
        'txtcampo_11
        '
        Me.txtcampo_11.DataField = "campo_1"
        Me.txtcampo_11.Height = 0.2!
        Me.txtcampo_11.Left = 0.5905512!
        Me.txtcampo_11.MultiLine = False
        Me.txtcampo_11.Name = "txtcampo_11"
        Me.txtcampo_11.Style = "text-align: center"
        Me.txtcampo_11.Text = "txtcampo_11"
        Me.txtcampo_11.Top = 0.02440945!
        Me.txtcampo_11.Width = 0.7480315!
        '
        'txtcampo_21
        '
        Me.txtcampo_21.DataField = "campo_2"
        Me.txtcampo_21.Height = 0.2!
        Me.txtcampo_21.Left = 1.377953!
        Me.txtcampo_21.MultiLine = False
        Me.txtcampo_21.Name = "txtcampo_21"
        Me.txtcampo_21.Style = "text-align: center"
        Me.txtcampo_21.Text = "txtcampo_21"
        Me.txtcampo_21.Top = 0.02440945!
        Me.txtcampo_21.Width = 0.7480315!
        '
        'txtcampo_31
        '
        Me.txtcampo_31.DataField = "campo_3"
        Me.txtcampo_31.Height = 0.2!
        Me.txtcampo_31.Left = 2.165354!
        Me.txtcampo_31.MultiLine = False
        Me.txtcampo_31.Name = "txtcampo_31"
        Me.txtcampo_31.Style = "text-align: center"
        Me.txtcampo_31.Text = "txtcampo_31"
        Me.txtcampo_31.Top = 0.02440945!
        Me.txtcampo_31.Width = 0.7480315!
        '
        'txtcampo_41
        '
        Me.txtcampo_41.DataField = "campo_4"
        Me.txtcampo_41.Height = 0.2!
        Me.txtcampo_41.Left = 2.952756!
        Me.txtcampo_41.MultiLine = False
        Me.txtcampo_41.Name = "txtcampo_41"
        Me.txtcampo_41.Style = "text-align: center"
        Me.txtcampo_41.Text = "txtcampo_41"
        Me.txtcampo_41.Top = 0.02440945!
        Me.txtcampo_41.Width = 0.7480315!
        '
        'txtcampo_51
        '
        Me.txtcampo_51.DataField = "campo_5"
        Me.txtcampo_51.Height = 0.2!
        Me.txtcampo_51.Left = 3.740158!
        Me.txtcampo_51.MultiLine = False
        Me.txtcampo_51.Name = "txtcampo_51"
        Me.txtcampo_51.Style = "text-align: center"
        Me.txtcampo_51.Text = "txtcampo_51"
        Me.txtcampo_51.Top = 0.02440945!
        Me.txtcampo_51.Width = 0.7480315!
        '
        'txtcampo_61
        '
        Me.txtcampo_61.DataField = "campo_6"
        Me.txtcampo_61.Height = 0.2!
        Me.txtcampo_61.Left = 4.527559!
        Me.txtcampo_61.MultiLine = False
        Me.txtcampo_61.Name = "txtcampo_61"
        Me.txtcampo_61.Style = "text-align: center"
        Me.txtcampo_61.Text = "txtcampo_61"
        Me.txtcampo_61.Top = 0.02440945!
        Me.txtcampo_61.Width = 0.7480315!
        '
        'txtcampo_71
        '
        Me.txtcampo_71.DataField = "campo_7"
        Me.txtcampo_71.Height = 0.2!
        Me.txtcampo_71.Left = 5.31496!
        Me.txtcampo_71.MultiLine = False
        Me.txtcampo_71.Name = "txtcampo_71"
        Me.txtcampo_71.Style = "text-align: center"
        Me.txtcampo_71.Text = "txtcampo_71"
        Me.txtcampo_71.Top = 0.02440945!
        Me.txtcampo_71.Width = 0.7480315!
        '
        'txtcampo_81
        '
        Me.txtcampo_81.DataField = "campo_8"
        Me.txtcampo_81.Height = 0.2!
        Me.txtcampo_81.Left = 6.102362!
        Me.txtcampo_81.MultiLine = False
        Me.txtcampo_81.Name = "txtcampo_81"
        Me.txtcampo_81.Style = "text-align: center"
        Me.txtcampo_81.Text = "txtcampo_81"
        Me.txtcampo_81.Top = 0.02440945!
        Me.txtcampo_81.Width = 0.7480315!
        '
        'Line4
        '
        Me.Line4.Height = 0!
        Me.Line4.Left = 0!
        Me.Line4.LineColor = System.Drawing.Color.LightGray
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0!
        Me.Line4.Width = 6.919292!
        Me.Line4.X1 = 0!
        Me.Line4.X2 = 6.919292!
        Me.Line4.Y1 = 0!
        Me.Line4.Y2 = 0!
        '
        'TxtSerie1
        '
        Me.TxtSerie1.DataField = "serie_1"
        Me.TxtSerie1.Height = 0.2!
        Me.TxtSerie1.Left = 0.3444882!
        Me.TxtSerie1.MultiLine = False
        Me.TxtSerie1.Name = "TxtSerie1"
        Me.TxtSerie1.Style = "text-align: center"
        Me.TxtSerie1.Text = "serie1"
        Me.TxtSerie1.Top = 0!
        Me.TxtSerie1.Visible = False
        Me.TxtSerie1.Width = 0.2460629!
        '
        'Txtserie2
        '
        Me.Txtserie2.DataField = "serie_2"
        Me.Txtserie2.Height = 0.2!
        Me.Txtserie2.Left = 0!
        Me.Txtserie2.MultiLine = False
        Me.Txtserie2.Name = "Txtserie2"
        Me.Txtserie2.Style = "text-align: center"
        Me.Txtserie2.Text = "serie2"
        Me.Txtserie2.Top = 0!
        Me.Txtserie2.Visible = False
        Me.Txtserie2.Width = 0.2460629!
        '
        'TxtSerie3
        '
        Me.TxtSerie3.DataField = "serie_3"
        Me.TxtSerie3.Height = 0.2!
        Me.TxtSerie3.Left = 0!
        Me.TxtSerie3.MultiLine = False
        Me.TxtSerie3.Name = "TxtSerie3"
        Me.TxtSerie3.Style = "text-align: center"
        Me.TxtSerie3.Text = "serie3"
        Me.TxtSerie3.Top = 0!
        Me.TxtSerie3.Visible = False
        Me.TxtSerie3.Width = 0.2460629!
        '
        'Txtserie4
        '
        Me.Txtserie4.DataField = "serie_4"
        Me.Txtserie4.Height = 0.2!
        Me.Txtserie4.Left = 0!
        Me.Txtserie4.MultiLine = False
        Me.Txtserie4.Name = "Txtserie4"
        Me.Txtserie4.Style = "text-align: center"
        Me.Txtserie4.Text = "serie4"
        Me.Txtserie4.Top = 0!
        Me.Txtserie4.Visible = False
        Me.Txtserie4.Width = 0.2460629!
        '
        'Txtserie5
        '
        Me.Txtserie5.DataField = "serie_5"
        Me.Txtserie5.Height = 0.2!
        Me.Txtserie5.Left = 0!
        Me.Txtserie5.MultiLine = False
        Me.Txtserie5.Name = "Txtserie5"
        Me.Txtserie5.Style = "text-align: center"
        Me.Txtserie5.Text = "serie5"
        Me.Txtserie5.Top = 0!
        Me.Txtserie5.Visible = False
        Me.Txtserie5.Width = 0.2460629!
        '
        'Txtserie6
        '
        Me.Txtserie6.DataField = "serie_6"
        Me.Txtserie6.Height = 0.2!
        Me.Txtserie6.Left = 0!
        Me.Txtserie6.MultiLine = False
        Me.Txtserie6.Name = "Txtserie6"
        Me.Txtserie6.Style = "text-align: center"
        Me.Txtserie6.Text = "serie6"
        Me.Txtserie6.Top = 0!
        Me.Txtserie6.Visible = False
        Me.Txtserie6.Width = 0.2460629!
        '
        'Txtserie7
        '
        Me.Txtserie7.DataField = "serie_7"
        Me.Txtserie7.Height = 0.2!
        Me.Txtserie7.Left = 0!
        Me.Txtserie7.MultiLine = False
        Me.Txtserie7.Name = "Txtserie7"
        Me.Txtserie7.Style = "text-align: center"
        Me.Txtserie7.Text = "serie7"
        Me.Txtserie7.Top = 0!
        Me.Txtserie7.Visible = False
        Me.Txtserie7.Width = 0.2460629!
        '
        'Txtserie8
        '
        Me.Txtserie8.DataField = "serie_8"
        Me.Txtserie8.Height = 0.2!
        Me.Txtserie8.Left = 0!
        Me.Txtserie8.MultiLine = False
        Me.Txtserie8.Name = "Txtserie8"
        Me.Txtserie8.Style = "text-align: center"
        Me.Txtserie8.Text = "serie8"
        Me.Txtserie8.Top = 0!
        Me.Txtserie8.Visible = False
        Me.Txtserie8.Width = 0.2460629!
        '
        'txtgara1
        '
        Me.txtgara1.DataField = "gara_1"
        Me.txtgara1.Height = 0.2!
        Me.txtgara1.Left = 0!
        Me.txtgara1.MultiLine = False
        Me.txtgara1.Name = "txtgara1"
        Me.txtgara1.Style = "text-align: center"
        Me.txtgara1.Text = "gara1"
        Me.txtgara1.Top = 0!
        Me.txtgara1.Visible = False
        Me.txtgara1.Width = 0.2460629!
        '
        'txtgara2
        '
        Me.txtgara2.DataField = "gara_2"
        Me.txtgara2.Height = 0.2!
        Me.txtgara2.Left = 0!
        Me.txtgara2.MultiLine = False
        Me.txtgara2.Name = "txtgara2"
        Me.txtgara2.Style = "text-align: center"
        Me.txtgara2.Text = "gara2"
        Me.txtgara2.Top = 0!
        Me.txtgara2.Visible = False
        Me.txtgara2.Width = 0.2460629!
        '
        'txtgara3
        '
        Me.txtgara3.DataField = "gara_3"
        Me.txtgara3.Height = 0.2!
        Me.txtgara3.Left = 0!
        Me.txtgara3.MultiLine = False
        Me.txtgara3.Name = "txtgara3"
        Me.txtgara3.Style = "text-align: center"
        Me.txtgara3.Text = "gara3"
        Me.txtgara3.Top = 0!
        Me.txtgara3.Visible = False
        Me.txtgara3.Width = 0.2460629!
        '
        'txtgara4
        '
        Me.txtgara4.DataField = "gara_4"
        Me.txtgara4.Height = 0.2!
        Me.txtgara4.Left = 0!
        Me.txtgara4.MultiLine = False
        Me.txtgara4.Name = "txtgara4"
        Me.txtgara4.Style = "text-align: center"
        Me.txtgara4.Text = "gara4"
        Me.txtgara4.Top = 0!
        Me.txtgara4.Visible = False
        Me.txtgara4.Width = 0.2460629!
        '
        'txtgara5
        '
        Me.txtgara5.DataField = "gara_5"
        Me.txtgara5.Height = 0.2!
        Me.txtgara5.Left = 0!
        Me.txtgara5.MultiLine = False
        Me.txtgara5.Name = "txtgara5"
        Me.txtgara5.Style = "text-align: center"
        Me.txtgara5.Text = "gara5"
        Me.txtgara5.Top = 0!
        Me.txtgara5.Visible = False
        Me.txtgara5.Width = 0.2460629!
        '
        'txtgara6
        '
        Me.txtgara6.DataField = "gara_6"
        Me.txtgara6.Height = 0.2!
        Me.txtgara6.Left = 0!
        Me.txtgara6.MultiLine = False
        Me.txtgara6.Name = "txtgara6"
        Me.txtgara6.Style = "text-align: center"
        Me.txtgara6.Text = "gara6"
        Me.txtgara6.Top = 0!
        Me.txtgara6.Visible = False
        Me.txtgara6.Width = 0.2460629!
        '
        'txtgara7
        '
        Me.txtgara7.DataField = "gara_7"
        Me.txtgara7.Height = 0.2!
        Me.txtgara7.Left = 0!
        Me.txtgara7.MultiLine = False
        Me.txtgara7.Name = "txtgara7"
        Me.txtgara7.Style = "text-align: center"
        Me.txtgara7.Text = "gara7"
        Me.txtgara7.Top = 0!
        Me.txtgara7.Visible = False
        Me.txtgara7.Width = 0.2460629!
        '
        'txtgara8
        '
        Me.txtgara8.DataField = "gara_8"
        Me.txtgara8.Height = 0.2!
        Me.txtgara8.Left = 0!
        Me.txtgara8.MultiLine = False
        Me.txtgara8.Name = "txtgara8"
        Me.txtgara8.Style = "text-align: center"
        Me.txtgara8.Text = "gara8"
        Me.txtgara8.Top = 0!
        Me.txtgara8.Visible = False
        Me.txtgara8.Width = 0.2460629!
        '
        'txtcampo_91
        '
        Me.txtcampo_91.DataField = "campo_9"
        Me.txtcampo_91.Height = 0.2!
        Me.txtcampo_91.Left = 0!
        Me.txtcampo_91.MultiLine = False
        Me.txtcampo_91.Name = "txtcampo_91"
        Me.txtcampo_91.Style = "text-align: center"
        Me.txtcampo_91.Text = "txtcampo_91"
        Me.txtcampo_91.Top = 0!
        Me.txtcampo_91.Visible = False
        Me.txtcampo_91.Width = 0.7480313!
        '
        'txtcampo_101
        '
        Me.txtcampo_101.DataField = "campo_10"
        Me.txtcampo_101.Height = 0.2!
        Me.txtcampo_101.Left = 0!
        Me.txtcampo_101.MultiLine = False
        Me.txtcampo_101.Name = "txtcampo_101"
        Me.txtcampo_101.Style = "text-align: center"
        Me.txtcampo_101.Text = "txtcampo_101"
        Me.txtcampo_101.Top = 0!
        Me.txtcampo_101.Visible = False
        Me.txtcampo_101.Width = 0.7480313!
        '
        'txtcampo_111
        '
        Me.txtcampo_111.DataField = "campo_11"
        Me.txtcampo_111.Height = 0.2!
        Me.txtcampo_111.Left = 0!
        Me.txtcampo_111.MultiLine = False
        Me.txtcampo_111.Name = "txtcampo_111"
        Me.txtcampo_111.Style = "text-align: center"
        Me.txtcampo_111.Text = "txtcampo_111"
        Me.txtcampo_111.Top = 0!
        Me.txtcampo_111.Visible = False
        Me.txtcampo_111.Width = 0.7480313!
        '
        'txtcampo_121
        '
        Me.txtcampo_121.DataField = "campo_12"
        Me.txtcampo_121.Height = 0.2!
        Me.txtcampo_121.Left = 0!
        Me.txtcampo_121.MultiLine = False
        Me.txtcampo_121.Name = "txtcampo_121"
        Me.txtcampo_121.Style = "text-align: center"
        Me.txtcampo_121.Text = "txtcampo_121"
        Me.txtcampo_121.Top = 0!
        Me.txtcampo_121.Visible = False
        Me.txtcampo_121.Width = 0.7480313!
        '
        'Txtserie9
        '
        Me.Txtserie9.DataField = "serie_9"
        Me.Txtserie9.Height = 0.2!
        Me.Txtserie9.Left = 0!
        Me.Txtserie9.MultiLine = False
        Me.Txtserie9.Name = "Txtserie9"
        Me.Txtserie9.Style = "text-align: center"
        Me.Txtserie9.Text = "serie9"
        Me.Txtserie9.Top = 0!
        Me.Txtserie9.Visible = False
        Me.Txtserie9.Width = 0.2460629!
        '
        'Txtserie10
        '
        Me.Txtserie10.DataField = "serie_10"
        Me.Txtserie10.Height = 0.2!
        Me.Txtserie10.Left = 0!
        Me.Txtserie10.MultiLine = False
        Me.Txtserie10.Name = "Txtserie10"
        Me.Txtserie10.Style = "text-align: center"
        Me.Txtserie10.Text = "serie10"
        Me.Txtserie10.Top = 0!
        Me.Txtserie10.Visible = False
        Me.Txtserie10.Width = 0.2460629!
        '
        'Txtserie11
        '
        Me.Txtserie11.DataField = "serie_11"
        Me.Txtserie11.Height = 0.2!
        Me.Txtserie11.Left = 0!
        Me.Txtserie11.MultiLine = False
        Me.Txtserie11.Name = "Txtserie11"
        Me.Txtserie11.Style = "text-align: center"
        Me.Txtserie11.Text = "serie11"
        Me.Txtserie11.Top = 0!
        Me.Txtserie11.Visible = False
        Me.Txtserie11.Width = 0.2460629!
        '
        'Txtserie12
        '
        Me.Txtserie12.DataField = "serie_12"
        Me.Txtserie12.Height = 0.2!
        Me.Txtserie12.Left = 0!
        Me.Txtserie12.MultiLine = False
        Me.Txtserie12.Name = "Txtserie12"
        Me.Txtserie12.Style = "text-align: center"
        Me.Txtserie12.Text = "serie12"
        Me.Txtserie12.Top = 0!
        Me.Txtserie12.Visible = False
        Me.Txtserie12.Width = 0.2460629!
        '
        'Txtgara9
        '
        Me.Txtgara9.DataField = "gara_9"
        Me.Txtgara9.Height = 0.2!
        Me.Txtgara9.Left = 0!
        Me.Txtgara9.MultiLine = False
        Me.Txtgara9.Name = "Txtgara9"
        Me.Txtgara9.Style = "text-align: center"
        Me.Txtgara9.Text = "gara9"
        Me.Txtgara9.Top = 0!
        Me.Txtgara9.Visible = False
        Me.Txtgara9.Width = 0.2460629!
        '
        'Txtgara10
        '
        Me.Txtgara10.DataField = "gara_10"
        Me.Txtgara10.Height = 0.2!
        Me.Txtgara10.Left = 0!
        Me.Txtgara10.MultiLine = False
        Me.Txtgara10.Name = "Txtgara10"
        Me.Txtgara10.Style = "text-align: center"
        Me.Txtgara10.Text = "gara10"
        Me.Txtgara10.Top = 0!
        Me.Txtgara10.Visible = False
        Me.Txtgara10.Width = 0.2460629!
        '
        'Txtgara11
        '
        Me.Txtgara11.DataField = "gara_11"
        Me.Txtgara11.Height = 0.2!
        Me.Txtgara11.Left = 0!
        Me.Txtgara11.MultiLine = False
        Me.Txtgara11.Name = "Txtgara11"
        Me.Txtgara11.Style = "text-align: center"
        Me.Txtgara11.Text = "gara11"
        Me.Txtgara11.Top = 0!
        Me.Txtgara11.Visible = False
        Me.Txtgara11.Width = 0.2460629!
        '
        'Txtgara12
        '
        Me.Txtgara12.DataField = "gara_12"
        Me.Txtgara12.Height = 0.2!
        Me.Txtgara12.Left = 0!
        Me.Txtgara12.MultiLine = False
        Me.Txtgara12.Name = "Txtgara12"
        Me.Txtgara12.Style = "text-align: center"
        Me.Txtgara12.Text = "gara12"
        Me.Txtgara12.Top = 0!
        Me.Txtgara12.Visible = False
        Me.Txtgara12.Width = 0.2460629!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line1, Me.Picture2, Me.ReportInfo1, Me.Picture4, Me.Picture5, Me.Picture6, Me.Picture7, Me.Picture9, Me.Picture10, Me.Picture11, Me.Picture12, Me.Picture3, Me.SponsorUnico})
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
        Me.Line1.Width = 6.919292!
        Me.Line1.X1 = 0!
        Me.Line1.X2 = 6.919292!
        Me.Line1.Y1 = 0!
        Me.Line1.Y2 = 0!
        '
        'Picture2
        '
        Me.Picture2.Height = 0.3110236!
        Me.Picture2.HyperLink = Nothing
        Me.Picture2.ImageData = Nothing
        Me.Picture2.Left = 0!
        Me.Picture2.Name = "Picture2"
        Me.Picture2.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
        Me.Picture2.Top = 0.1181102!
        Me.Picture2.Width = 1.377953!
        '
        'ReportInfo1
        '
        Me.ReportInfo1.FormatString = "{RunDateTime:dd/MM/yyyy  HH:mm}"
        Me.ReportInfo1.Height = 0.2!
        Me.ReportInfo1.Left = 0!
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Style = "font-size: 6.75pt"
        Me.ReportInfo1.Top = 0.4429134!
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
        Me.Label2.Left = 0.246063!
        Me.Label2.MultiLine = False
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 14.25pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.Label2.Text = "GARA CON NOME E CON TIPO DI DISCIPLINA SEPARATA CON SEGNO MENO"
        Me.Label2.Top = 0.7381889!
        Me.Label2.Width = 6.397638!
        '
        'Shape1
        '
        Me.Shape1.Height = 0.3149606!
        Me.Shape1.Left = 0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single), Nothing, Nothing, Nothing, Nothing)
        Me.Shape1.Top = 0.7381889!
        Me.Shape1.Width = 6.938977!
        '
        'Picture13
        '
        Me.Picture13.Height = 0.6496062!
        Me.Picture13.HyperLink = Nothing
        Me.Picture13.ImageData = Nothing
        Me.Picture13.Left = 6.151576!
        Me.Picture13.Name = "Picture13"
        Me.Picture13.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture13.Top = 0!
        Me.Picture13.Width = 0.6496062!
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
        Me.Picture1.HyperLink = Nothing
        Me.Picture1.ImageData = Nothing
        Me.Picture1.Left = 0!
        Me.Picture1.Name = "Picture1"
        Me.Picture1.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture1.Top = 0!
        Me.Picture1.Width = 0.565748!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Height = 0!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Height = 0!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line3, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.Label18, Me.Label19, Me.Label20, Me.Label21, Me.Label22, Me.Label23})
        Me.GroupFooter1.Height = 1.771654!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0!
        Me.Line3.Width = 6.919292!
        Me.Line3.X1 = 0!
        Me.Line3.X2 = 6.919292!
        Me.Line3.Y1 = 0!
        Me.Line3.Y2 = 0!
        '
        'Label13
        '
        Me.Label13.Height = 0.738189!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 0!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "text-align: center"
        Me.Label13.Text = resources.GetString("Label13.Text")
        Me.Label13.Top = 0.02440945!
        Me.Label13.Width = 6.864961!
        '
        'Label14
        '
        Me.Label14.Height = 0.1574803!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 0.1720473!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "background-color: Aquamarine; font-size: 8.25pt; font-weight: bold; text-align: " &
    "center; ddo-char-set: 0"
        Me.Label14.Text = "Label14"
        Me.Label14.Top = 0.8118107!
        Me.Label14.Width = 0.7480313!
        '
        'Label15
        '
        Me.Label15.Height = 0.1574803!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 0.9988191!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "background-color: Yellow; font-size: 8.25pt; font-weight: bold; text-align: cent" &
    "er; ddo-char-set: 0"
        Me.Label15.Text = "Label4"
        Me.Label15.Top = 0.8118107!
        Me.Label15.Width = 0.7480313!
        '
        'Label16
        '
        Me.Label16.Height = 0.1574803!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 1.825591!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "background-color: LightPink; font-size: 8.25pt; font-weight: bold; text-align: c" &
    "enter; ddo-char-set: 0"
        Me.Label16.Text = "Label4"
        Me.Label16.Top = 0.8118107!
        Me.Label16.Width = 0.7480313!
        '
        'Label17
        '
        Me.Label17.Height = 0.1574803!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 2.652363!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "background-color: LightSkyBlue; font-size: 8.25pt; font-weight: bold; text-align" &
    ": center; ddo-char-set: 0"
        Me.Label17.Text = "Label4"
        Me.Label17.Top = 0.8118107!
        Me.Label17.Width = 0.7480313!
        '
        'Label18
        '
        Me.Label18.Height = 0.1574803!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 3.479134!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "background-color: GreenYellow; font-size: 8.25pt; font-weight: bold; text-align:" &
    " center; ddo-char-set: 0"
        Me.Label18.Text = "Label4"
        Me.Label18.Top = 0.8118107!
        Me.Label18.Width = 0.7480313!
        '
        'Label19
        '
        Me.Label19.Height = 0.1574803!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 4.305905!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "background-color: Orange; font-size: 8.25pt; font-weight: bold; text-align: cent" &
    "er; ddo-char-set: 0"
        Me.Label19.Text = "Label4"
        Me.Label19.Top = 0.8118107!
        Me.Label19.Width = 0.7480313!
        '
        'Label20
        '
        Me.Label20.Height = 0.1574803!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 5.132677!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "background-color: Thistle; font-size: 8.25pt; font-weight: bold; text-align: cen" &
    "ter; ddo-char-set: 0"
        Me.Label20.Text = "Label4"
        Me.Label20.Top = 0.8118107!
        Me.Label20.Width = 0.7480313!
        '
        'Label21
        '
        Me.Label21.Height = 0.1574803!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 5.959448!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "background-color: Lime; font-size: 8.25pt; font-weight: bold; text-align: center;" &
    " ddo-char-set: 0"
        Me.Label21.Text = "Label4"
        Me.Label21.Top = 0.8118107!
        Me.Label21.Width = 0.7480313!
        '
        'Label22
        '
        Me.Label22.Height = 0.3200788!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 0.02440945!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "font-size: 12pt; font-weight: bold; text-align: center; vertical-align: bottom"
        Me.Label22.Text = "Giorno 1:     1  -   2   -   3  -  4  -  5  -  6"
        Me.Label22.Top = 1.057874!
        Me.Label22.Width = 6.864961!
        '
        'Label23
        '
        Me.Label23.Height = 0.3200788!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 0.02440945!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "font-size: 12pt; font-weight: bold; text-align: center; vertical-align: bottom"
        Me.Label23.Text = "Giorno 2:     1  -   2   -   3  -  4  -  5  -  6"
        Me.Label23.Top = 1.377953!
        Me.Label23.Width = 6.864961!
        '
        'SponsorUnico
        '
        Me.SponsorUnico.Height = 0.511811!
        Me.SponsorUnico.HyperLink = Nothing
        Me.SponsorUnico.ImageData = Nothing
        Me.SponsorUnico.Left = 1.586614!
        Me.SponsorUnico.Name = "SponsorUnico"
        Me.SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.SponsorUnico.Top = 0.07795276!
        Me.SponsorUnico.Visible = False
        Me.SponsorUnico.Width = 4.626!
        '
        'TimeTable
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.511811!
        Me.PageSettings.Margins.Left = 0.5905512!
        Me.PageSettings.Margins.Right = 0.5905512!
        Me.PageSettings.Margins.Top = 0.5905512!
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 7.052083!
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
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportInfo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttime1, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.txtgara1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgara2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgara3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgara4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgara5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgara6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgara7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgara8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo_91, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo_101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo_111, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo_121, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtserie9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtserie10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtserie11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtserie12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtgara9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtgara10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtgara11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtgara12, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
