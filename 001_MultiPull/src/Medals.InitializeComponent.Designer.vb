' Designer part of the medal-match and semifinal sheet: the sections and controls the other parts declare.
Partial Public Class Medals
    Inherits GrapeCity.ActiveReports.SectionReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ReportHeader1 = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader()
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.ReportFooter1 = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Picture1 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Picture13 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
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
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.ReportInfo2 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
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
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line8 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line9 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line10 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label99 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label100 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label101 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label102 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label103 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label104 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label105 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label106 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line11 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label108 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label109 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label110 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label111 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label112 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label113 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label114 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label115 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label116 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label117 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label118 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label119 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label121 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label122 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label123 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label124 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label125 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label126 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label128 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label129 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label130 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label131 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label132 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label133 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label135 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label136 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label137 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label138 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label139 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label140 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label141 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label142 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label143 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label144 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label145 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label146 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label147 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label148 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line12 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.SubReport1 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.SubReport2 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.SubReport3 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.SubReport4 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.SubReport5 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.SubReport6 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.SubReport7 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.SubReport8 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.SubReport9 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.SubReport10 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.SponsorUnico = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        '
        'Label1
        '
        Me.Label1.Height = 0.4!
        Me.Label1.Left = 0.7!
        Me.Label1.Top = 0!
        Me.Label1.Width = 5!
        Me.Label1.Style = "font-size: 12pt; font-weight: bold; text-align: center"
        Me.Label1.Text = ""
        Me.Label1.Name = "Label1"
        '
        'Picture1
        '
        Me.Picture1.Height = 0.64!
        Me.Picture1.Left = 0!
        Me.Picture1.Top = 0!
        Me.Picture1.Width = 0.6!
        Me.Picture1.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture1.Name = "Picture1"
        '
        'Label2
        '
        Me.Label2.Height = 0.25!
        Me.Label2.Left = 0.7!
        Me.Label2.Top = 0.45!
        Me.Label2.Width = 5!
        Me.Label2.Style = "font-size: 10pt; text-align: center"
        Me.Label2.Text = ""
        Me.Label2.Name = "Label2"
        '
        'Shape1
        '
        Me.Shape1.Height = 0.31!
        Me.Shape1.Left = 0!
        Me.Shape1.Top = 0.74!
        Me.Shape1.Width = 6.77!
        Me.Shape1.Name = "Shape1"
        '
        'Picture13
        '
        Me.Picture13.Height = 0.64!
        Me.Picture13.Left = 6.1!
        Me.Picture13.Top = 0!
        Me.Picture13.Width = 0.6!
        Me.Picture13.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture13.Name = "Picture13"
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Top = 0!
        Me.Line1.Width = 6.77!
        Me.Line1.X1 = 0!
        Me.Line1.X2 = 6.77!
        Me.Line1.Y1 = 0!
        Me.Line1.Y2 = 0!
        Me.Line1.Name = "Line1"
        '
        'Picture2
        '
        Me.Picture2.Height = 0.4!
        Me.Picture2.Left = 0!
        Me.Picture2.Top = 0.05!
        Me.Picture2.Width = 1.4!
        Me.Picture2.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture2.Name = "Picture2"
        '
        'Picture3
        '
        Me.Picture3.Height = 0.5!
        Me.Picture3.Left = 6.2!
        Me.Picture3.Top = 0.05!
        Me.Picture3.Width = 0.55!
        Me.Picture3.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture3.Name = "Picture3"
        '
        'Picture4
        '
        Me.Picture4.Height = 0.5!
        Me.Picture4.Left = 1.526!
        Me.Picture4.Top = 0.05!
        Me.Picture4.Width = 0.55!
        Me.Picture4.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture4.Name = "Picture4"
        '
        'Picture5
        '
        Me.Picture5.Height = 0.5!
        Me.Picture5.Left = 2.122!
        Me.Picture5.Top = 0.05!
        Me.Picture5.Width = 0.55!
        Me.Picture5.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture5.Name = "Picture5"
        '
        'Picture6
        '
        Me.Picture6.Height = 0.5!
        Me.Picture6.Left = 2.718!
        Me.Picture6.Top = 0.05!
        Me.Picture6.Width = 0.55!
        Me.Picture6.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture6.Name = "Picture6"
        '
        'Picture7
        '
        Me.Picture7.Height = 0.5!
        Me.Picture7.Left = 3.314!
        Me.Picture7.Top = 0.05!
        Me.Picture7.Width = 0.55!
        Me.Picture7.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture7.Name = "Picture7"
        '
        'ReportInfo1
        '
        Me.ReportInfo1.Height = 0.2!
        Me.ReportInfo1.Left = 0!
        Me.ReportInfo1.Top = 0.47!
        Me.ReportInfo1.Width = 1.43!
        Me.ReportInfo1.Style = "font-size: 6.75pt"
        Me.ReportInfo1.FormatString = "{RunDateTime:dd/MM/yyyy  HH:mm}"
        Me.ReportInfo1.Name = "ReportInfo1"
        '
        'Picture9
        '
        Me.Picture9.Height = 0.5!
        Me.Picture9.Left = 3.91!
        Me.Picture9.Top = 0.05!
        Me.Picture9.Width = 0.55!
        Me.Picture9.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture9.Name = "Picture9"
        '
        'Picture10
        '
        Me.Picture10.Height = 0.5!
        Me.Picture10.Left = 4.506!
        Me.Picture10.Top = 0.05!
        Me.Picture10.Width = 0.55!
        Me.Picture10.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture10.Name = "Picture10"
        '
        'Picture11
        '
        Me.Picture11.Height = 0.5!
        Me.Picture11.Left = 5.102!
        Me.Picture11.Top = 0.05!
        Me.Picture11.Width = 0.55!
        Me.Picture11.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture11.Name = "Picture11"
        '
        'Picture12
        '
        Me.Picture12.Height = 0.5!
        Me.Picture12.Left = 5.698!
        Me.Picture12.Top = 0.05!
        Me.Picture12.Width = 0.55!
        Me.Picture12.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture12.Name = "Picture12"
        '
        'Label3
        '
        Me.Label3.Height = 0.25!
        Me.Label3.Left = 0!
        Me.Label3.Top = 0!
        Me.Label3.Width = 5!
        Me.Label3.Style = "font-size: 11pt; font-weight: bold"
        Me.Label3.Text = ""
        Me.Label3.Name = "Label3"
        '
        'Line2
        '
        Me.Line2.Height = 0!
        Me.Line2.Left = 0!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Top = 0.28!
        Me.Line2.Width = 6.77!
        Me.Line2.X1 = 0!
        Me.Line2.X2 = 6.77!
        Me.Line2.Y1 = 0.28!
        Me.Line2.Y2 = 0.28!
        Me.Line2.Name = "Line2"
        '
        'ReportInfo2
        '
        Me.ReportInfo2.Height = 0.2!
        Me.ReportInfo2.Left = 5.3!
        Me.ReportInfo2.Top = 0!
        Me.ReportInfo2.Width = 1.4!
        Me.ReportInfo2.Style = "font-size: 6.75pt"
        Me.ReportInfo2.FormatString = "{RunDateTime:dd/MM/yyyy  HH:mm}"
        Me.ReportInfo2.Name = "ReportInfo2"
        '
        'Label4
        '
        Me.Label4.Height = 0.2!
        Me.Label4.Left = 0!
        Me.Label4.Top = 0.3!
        Me.Label4.Width = 0.35!
        Me.Label4.Style = "font-size: 8pt"
        Me.Label4.Text = ""
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        Me.Label5.Height = 0.2!
        Me.Label5.Left = 0.35!
        Me.Label5.Top = 0.3!
        Me.Label5.Width = 0.45!
        Me.Label5.Style = "font-size: 8pt"
        Me.Label5.Text = ""
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        Me.Label6.Height = 0.2!
        Me.Label6.Left = 0.8!
        Me.Label6.Top = 0.3!
        Me.Label6.Width = 1.6!
        Me.Label6.Style = "font-size: 8pt"
        Me.Label6.Text = ""
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        Me.Label7.Height = 0.2!
        Me.Label7.Left = 2.4!
        Me.Label7.Top = 0.3!
        Me.Label7.Width = 0.5!
        Me.Label7.Style = "font-size: 8pt"
        Me.Label7.Text = ""
        Me.Label7.Name = "Label7"
        '
        'Label8
        '
        Me.Label8.Height = 0.2!
        Me.Label8.Left = 2.9!
        Me.Label8.Top = 0.3!
        Me.Label8.Width = 2.8!
        Me.Label8.Style = "font-size: 8pt"
        Me.Label8.Text = ""
        Me.Label8.Name = "Label8"
        '
        'Label9
        '
        Me.Label9.Height = 0.2!
        Me.Label9.Left = 5.7!
        Me.Label9.Top = 0.3!
        Me.Label9.Width = 0.5!
        Me.Label9.Style = "font-size: 8pt"
        Me.Label9.Text = ""
        Me.Label9.Name = "Label9"
        '
        'Label10
        '
        Me.Label10.Height = 0.2!
        Me.Label10.Left = 6.2!
        Me.Label10.Top = 0.3!
        Me.Label10.Width = 0.55!
        Me.Label10.Style = "font-size: 8pt"
        Me.Label10.Text = ""
        Me.Label10.Name = "Label10"
        '
        'Label11
        '
        Me.Label11.Height = 0.2!
        Me.Label11.Left = 0!
        Me.Label11.Top = 0.05!
        Me.Label11.Width = 0.35!
        Me.Label11.Style = "font-size: 8pt"
        Me.Label11.Text = ""
        Me.Label11.Name = "Label11"
        '
        'Label12
        '
        Me.Label12.Height = 0.2!
        Me.Label12.Left = 0.35!
        Me.Label12.Top = 0.05!
        Me.Label12.Width = 0.45!
        Me.Label12.Style = "font-size: 8pt"
        Me.Label12.Text = ""
        Me.Label12.Name = "Label12"
        '
        'Label13
        '
        Me.Label13.Height = 0.2!
        Me.Label13.Left = 0.8!
        Me.Label13.Top = 0.05!
        Me.Label13.Width = 0.8!
        Me.Label13.Style = "font-size: 8pt"
        Me.Label13.Text = ""
        Me.Label13.Name = "Label13"
        '
        'Label14
        '
        Me.Label14.Height = 0.2!
        Me.Label14.Left = 0.8!
        Me.Label14.Top = 0.25!
        Me.Label14.Width = 0.8!
        Me.Label14.Style = "font-size: 8pt"
        Me.Label14.Text = ""
        Me.Label14.Name = "Label14"
        '
        'Label15
        '
        Me.Label15.Height = 0.2!
        Me.Label15.Left = 2.4!
        Me.Label15.Top = 0.05!
        Me.Label15.Width = 0.5!
        Me.Label15.Style = "font-size: 8pt"
        Me.Label15.Text = ""
        Me.Label15.Name = "Label15"
        '
        'Label76
        '
        Me.Label76.Height = 0.2!
        Me.Label76.Left = 5.7!
        Me.Label76.Top = 0.05!
        Me.Label76.Width = 0.5!
        Me.Label76.Style = "font-size: 8pt"
        Me.Label76.Text = ""
        Me.Label76.Name = "Label76"
        '
        'Label77
        '
        Me.Label77.Height = 0.2!
        Me.Label77.Left = 6.2!
        Me.Label77.Top = 0.05!
        Me.Label77.Width = 0.55!
        Me.Label77.Style = "font-size: 8pt"
        Me.Label77.Text = ""
        Me.Label77.Name = "Label77"
        '
        'Label78
        '
        Me.Label78.Height = 0.2!
        Me.Label78.Left = 0!
        Me.Label78.Top = 0.55!
        Me.Label78.Width = 0.35!
        Me.Label78.Style = "font-size: 8pt"
        Me.Label78.Text = ""
        Me.Label78.Name = "Label78"
        '
        'Label79
        '
        Me.Label79.Height = 0.2!
        Me.Label79.Left = 0.35!
        Me.Label79.Top = 0.55!
        Me.Label79.Width = 0.45!
        Me.Label79.Style = "font-size: 8pt"
        Me.Label79.Text = ""
        Me.Label79.Name = "Label79"
        '
        'Label80
        '
        Me.Label80.Height = 0.2!
        Me.Label80.Left = 0.8!
        Me.Label80.Top = 0.55!
        Me.Label80.Width = 0.8!
        Me.Label80.Style = "font-size: 8pt"
        Me.Label80.Text = ""
        Me.Label80.Name = "Label80"
        '
        'Label81
        '
        Me.Label81.Height = 0.2!
        Me.Label81.Left = 0.8!
        Me.Label81.Top = 0.75!
        Me.Label81.Width = 0.8!
        Me.Label81.Style = "font-size: 8pt"
        Me.Label81.Text = ""
        Me.Label81.Name = "Label81"
        '
        'Label82
        '
        Me.Label82.Height = 0.2!
        Me.Label82.Left = 2.4!
        Me.Label82.Top = 0.55!
        Me.Label82.Width = 0.5!
        Me.Label82.Style = "font-size: 8pt"
        Me.Label82.Text = ""
        Me.Label82.Name = "Label82"
        '
        'Label83
        '
        Me.Label83.Height = 0.2!
        Me.Label83.Left = 5.7!
        Me.Label83.Top = 0.55!
        Me.Label83.Width = 0.5!
        Me.Label83.Style = "font-size: 8pt"
        Me.Label83.Text = ""
        Me.Label83.Name = "Label83"
        '
        'Label84
        '
        Me.Label84.Height = 0.2!
        Me.Label84.Left = 6.2!
        Me.Label84.Top = 0.55!
        Me.Label84.Width = 0.55!
        Me.Label84.Style = "font-size: 8pt"
        Me.Label84.Text = ""
        Me.Label84.Name = "Label84"
        '
        'Label85
        '
        Me.Label85.Height = 0.2!
        Me.Label85.Left = 0!
        Me.Label85.Top = 1.05!
        Me.Label85.Width = 0.35!
        Me.Label85.Style = "font-size: 8pt"
        Me.Label85.Text = ""
        Me.Label85.Name = "Label85"
        '
        'Label86
        '
        Me.Label86.Height = 0.2!
        Me.Label86.Left = 0.35!
        Me.Label86.Top = 1.05!
        Me.Label86.Width = 0.45!
        Me.Label86.Style = "font-size: 8pt"
        Me.Label86.Text = ""
        Me.Label86.Name = "Label86"
        '
        'Label87
        '
        Me.Label87.Height = 0.2!
        Me.Label87.Left = 0.8!
        Me.Label87.Top = 1.05!
        Me.Label87.Width = 0.8!
        Me.Label87.Style = "font-size: 8pt"
        Me.Label87.Text = ""
        Me.Label87.Name = "Label87"
        '
        'Label88
        '
        Me.Label88.Height = 0.2!
        Me.Label88.Left = 0.8!
        Me.Label88.Top = 1.25!
        Me.Label88.Width = 0.8!
        Me.Label88.Style = "font-size: 8pt"
        Me.Label88.Text = ""
        Me.Label88.Name = "Label88"
        '
        'Label89
        '
        Me.Label89.Height = 0.2!
        Me.Label89.Left = 2.4!
        Me.Label89.Top = 1.05!
        Me.Label89.Width = 0.5!
        Me.Label89.Style = "font-size: 8pt"
        Me.Label89.Text = ""
        Me.Label89.Name = "Label89"
        '
        'Label90
        '
        Me.Label90.Height = 0.2!
        Me.Label90.Left = 5.7!
        Me.Label90.Top = 1.05!
        Me.Label90.Width = 0.5!
        Me.Label90.Style = "font-size: 8pt"
        Me.Label90.Text = ""
        Me.Label90.Name = "Label90"
        '
        'Label91
        '
        Me.Label91.Height = 0.2!
        Me.Label91.Left = 6.2!
        Me.Label91.Top = 1.05!
        Me.Label91.Width = 0.55!
        Me.Label91.Style = "font-size: 8pt"
        Me.Label91.Text = ""
        Me.Label91.Name = "Label91"
        '
        'Label92
        '
        Me.Label92.Height = 0.2!
        Me.Label92.Left = 0!
        Me.Label92.Top = 1.55!
        Me.Label92.Width = 0.35!
        Me.Label92.Style = "font-size: 8pt"
        Me.Label92.Text = ""
        Me.Label92.Name = "Label92"
        '
        'Label93
        '
        Me.Label93.Height = 0.2!
        Me.Label93.Left = 0.35!
        Me.Label93.Top = 1.55!
        Me.Label93.Width = 0.45!
        Me.Label93.Style = "font-size: 8pt"
        Me.Label93.Text = ""
        Me.Label93.Name = "Label93"
        '
        'Label94
        '
        Me.Label94.Height = 0.2!
        Me.Label94.Left = 0.8!
        Me.Label94.Top = 1.55!
        Me.Label94.Width = 0.8!
        Me.Label94.Style = "font-size: 8pt"
        Me.Label94.Text = ""
        Me.Label94.Name = "Label94"
        '
        'Label95
        '
        Me.Label95.Height = 0.2!
        Me.Label95.Left = 0.8!
        Me.Label95.Top = 1.75!
        Me.Label95.Width = 0.8!
        Me.Label95.Style = "font-size: 8pt"
        Me.Label95.Text = ""
        Me.Label95.Name = "Label95"
        '
        'Label96
        '
        Me.Label96.Height = 0.2!
        Me.Label96.Left = 2.4!
        Me.Label96.Top = 1.55!
        Me.Label96.Width = 0.5!
        Me.Label96.Style = "font-size: 8pt"
        Me.Label96.Text = ""
        Me.Label96.Name = "Label96"
        '
        'Label97
        '
        Me.Label97.Height = 0.2!
        Me.Label97.Left = 5.7!
        Me.Label97.Top = 1.55!
        Me.Label97.Width = 0.5!
        Me.Label97.Style = "font-size: 8pt"
        Me.Label97.Text = ""
        Me.Label97.Name = "Label97"
        '
        'Label98
        '
        Me.Label98.Height = 0.2!
        Me.Label98.Left = 6.2!
        Me.Label98.Top = 1.55!
        Me.Label98.Width = 0.55!
        Me.Label98.Style = "font-size: 8pt"
        Me.Label98.Text = ""
        Me.Label98.Name = "Label98"
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Top = 0.5!
        Me.Line3.Width = 6.77!
        Me.Line3.X1 = 0!
        Me.Line3.X2 = 6.77!
        Me.Line3.Y1 = 0.5!
        Me.Line3.Y2 = 0.5!
        Me.Line3.Name = "Line3"
        '
        'Line4
        '
        Me.Line4.Height = 0!
        Me.Line4.Left = 0!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Top = 0.55!
        Me.Line4.Width = 0!
        Me.Line4.X1 = 0!
        Me.Line4.X2 = 0!
        Me.Line4.Y1 = 0.55!
        Me.Line4.Y2 = 0.55!
        Me.Line4.Name = "Line4"
        '
        'Line5
        '
        Me.Line5.Height = 0!
        Me.Line5.Left = 0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Top = 1!
        Me.Line5.Width = 6.77!
        Me.Line5.X1 = 0!
        Me.Line5.X2 = 6.77!
        Me.Line5.Y1 = 1!
        Me.Line5.Y2 = 1!
        Me.Line5.Name = "Line5"
        '
        'Line6
        '
        Me.Line6.Height = 0!
        Me.Line6.Left = 0!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Top = 1.03!
        Me.Line6.Width = 6.77!
        Me.Line6.X1 = 0!
        Me.Line6.X2 = 6.77!
        Me.Line6.Y1 = 1.03!
        Me.Line6.Y2 = 1.03!
        Me.Line6.Name = "Line6"
        '
        'Line7
        '
        Me.Line7.Height = 0!
        Me.Line7.Left = 0!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Top = 1.5!
        Me.Line7.Width = 6.77!
        Me.Line7.X1 = 0!
        Me.Line7.X2 = 6.77!
        Me.Line7.Y1 = 1.5!
        Me.Line7.Y2 = 1.5!
        Me.Line7.Name = "Line7"
        '
        'Line8
        '
        Me.Line8.Height = 0!
        Me.Line8.Left = 0!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Top = 1.55!
        Me.Line8.Width = 0!
        Me.Line8.X1 = 0!
        Me.Line8.X2 = 0!
        Me.Line8.Y1 = 1.55!
        Me.Line8.Y2 = 1.55!
        Me.Line8.Name = "Line8"
        '
        'Line9
        '
        Me.Line9.Height = 0!
        Me.Line9.Left = 0!
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Top = 2!
        Me.Line9.Width = 6.77!
        Me.Line9.X1 = 0!
        Me.Line9.X2 = 6.77!
        Me.Line9.Y1 = 2!
        Me.Line9.Y2 = 2!
        Me.Line9.Name = "Line9"
        '
        'Line10
        '
        Me.Line10.Height = 0!
        Me.Line10.Left = 0!
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Top = 2.03!
        Me.Line10.Width = 6.77!
        Me.Line10.X1 = 0!
        Me.Line10.X2 = 6.77!
        Me.Line10.Y1 = 2.03!
        Me.Line10.Y2 = 2.03!
        Me.Line10.Name = "Line10"
        '
        'Label99
        '
        Me.Label99.Height = 0.25!
        Me.Label99.Left = 0!
        Me.Label99.Top = 2.25!
        Me.Label99.Width = 5!
        Me.Label99.Style = "font-size: 11pt; font-weight: bold"
        Me.Label99.Text = ""
        Me.Label99.Name = "Label99"
        '
        'Label100
        '
        Me.Label100.Height = 0.2!
        Me.Label100.Left = 0!
        Me.Label100.Top = 2.57!
        Me.Label100.Width = 0.35!
        Me.Label100.Style = "font-size: 8pt"
        Me.Label100.Text = ""
        Me.Label100.Name = "Label100"
        '
        'Label101
        '
        Me.Label101.Height = 0.2!
        Me.Label101.Left = 0.35!
        Me.Label101.Top = 2.57!
        Me.Label101.Width = 0.45!
        Me.Label101.Style = "font-size: 8pt"
        Me.Label101.Text = ""
        Me.Label101.Name = "Label101"
        '
        'Label102
        '
        Me.Label102.Height = 0.2!
        Me.Label102.Left = 0.8!
        Me.Label102.Top = 2.57!
        Me.Label102.Width = 1.6!
        Me.Label102.Style = "font-size: 8pt"
        Me.Label102.Text = ""
        Me.Label102.Name = "Label102"
        '
        'Label103
        '
        Me.Label103.Height = 0.2!
        Me.Label103.Left = 2.4!
        Me.Label103.Top = 2.57!
        Me.Label103.Width = 0.5!
        Me.Label103.Style = "font-size: 8pt"
        Me.Label103.Text = ""
        Me.Label103.Name = "Label103"
        '
        'Label104
        '
        Me.Label104.Height = 0.2!
        Me.Label104.Left = 2.9!
        Me.Label104.Top = 2.57!
        Me.Label104.Width = 2.8!
        Me.Label104.Style = "font-size: 8pt"
        Me.Label104.Text = ""
        Me.Label104.Name = "Label104"
        '
        'Label105
        '
        Me.Label105.Height = 0.2!
        Me.Label105.Left = 5.7!
        Me.Label105.Top = 2.57!
        Me.Label105.Width = 0.5!
        Me.Label105.Style = "font-size: 8pt"
        Me.Label105.Text = ""
        Me.Label105.Name = "Label105"
        '
        'Label106
        '
        Me.Label106.Height = 0.2!
        Me.Label106.Left = 6.2!
        Me.Label106.Top = 2.57!
        Me.Label106.Width = 0.55!
        Me.Label106.Style = "font-size: 8pt"
        Me.Label106.Text = ""
        Me.Label106.Name = "Label106"
        '
        'Line11
        '
        Me.Line11.Height = 0!
        Me.Line11.Left = 0!
        Me.Line11.LineWeight = 1.0!
        Me.Line11.Top = 2.55!
        Me.Line11.Width = 6.77!
        Me.Line11.X1 = 0!
        Me.Line11.X2 = 6.77!
        Me.Line11.Y1 = 2.55!
        Me.Line11.Y2 = 2.55!
        Me.Line11.Name = "Line11"
        '
        'Label108
        '
        Me.Label108.Height = 0.2!
        Me.Label108.Left = 0.35!
        Me.Label108.Top = 2.82!
        Me.Label108.Width = 0.45!
        Me.Label108.Style = "font-size: 8pt"
        Me.Label108.Text = ""
        Me.Label108.Name = "Label108"
        '
        'Label109
        '
        Me.Label109.Height = 0.2!
        Me.Label109.Left = 0.8!
        Me.Label109.Top = 2.82!
        Me.Label109.Width = 0.8!
        Me.Label109.Style = "font-size: 8pt"
        Me.Label109.Text = ""
        Me.Label109.Name = "Label109"
        '
        'Label110
        '
        Me.Label110.Height = 0.2!
        Me.Label110.Left = 2.4!
        Me.Label110.Top = 2.82!
        Me.Label110.Width = 0.5!
        Me.Label110.Style = "font-size: 8pt"
        Me.Label110.Text = ""
        Me.Label110.Name = "Label110"
        '
        'Label111
        '
        Me.Label111.Height = 0.2!
        Me.Label111.Left = 0.8!
        Me.Label111.Top = 3.02!
        Me.Label111.Width = 0.8!
        Me.Label111.Style = "font-size: 8pt"
        Me.Label111.Text = ""
        Me.Label111.Name = "Label111"
        '
        'Label112
        '
        Me.Label112.Height = 0.2!
        Me.Label112.Left = 5.7!
        Me.Label112.Top = 2.82!
        Me.Label112.Width = 0.5!
        Me.Label112.Style = "font-size: 8pt"
        Me.Label112.Text = ""
        Me.Label112.Name = "Label112"
        '
        'Label113
        '
        Me.Label113.Height = 0.2!
        Me.Label113.Left = 6.2!
        Me.Label113.Top = 2.82!
        Me.Label113.Width = 0.55!
        Me.Label113.Style = "font-size: 8pt"
        Me.Label113.Text = ""
        Me.Label113.Name = "Label113"
        '
        'Label114
        '
        Me.Label114.Height = 0.2!
        Me.Label114.Left = 0.35!
        Me.Label114.Top = 3.32!
        Me.Label114.Width = 0.45!
        Me.Label114.Style = "font-size: 8pt"
        Me.Label114.Text = ""
        Me.Label114.Name = "Label114"
        '
        'Label115
        '
        Me.Label115.Height = 0.2!
        Me.Label115.Left = 0.8!
        Me.Label115.Top = 3.32!
        Me.Label115.Width = 0.8!
        Me.Label115.Style = "font-size: 8pt"
        Me.Label115.Text = ""
        Me.Label115.Name = "Label115"
        '
        'Label116
        '
        Me.Label116.Height = 0.2!
        Me.Label116.Left = 0.8!
        Me.Label116.Top = 3.52!
        Me.Label116.Width = 0.8!
        Me.Label116.Style = "font-size: 8pt"
        Me.Label116.Text = ""
        Me.Label116.Name = "Label116"
        '
        'Label117
        '
        Me.Label117.Height = 0.2!
        Me.Label117.Left = 2.4!
        Me.Label117.Top = 3.32!
        Me.Label117.Width = 0.5!
        Me.Label117.Style = "font-size: 8pt"
        Me.Label117.Text = ""
        Me.Label117.Name = "Label117"
        '
        'Label118
        '
        Me.Label118.Height = 0.2!
        Me.Label118.Left = 5.7!
        Me.Label118.Top = 3.32!
        Me.Label118.Width = 0.5!
        Me.Label118.Style = "font-size: 8pt"
        Me.Label118.Text = ""
        Me.Label118.Name = "Label118"
        '
        'Label119
        '
        Me.Label119.Height = 0.2!
        Me.Label119.Left = 6.2!
        Me.Label119.Top = 3.32!
        Me.Label119.Width = 0.55!
        Me.Label119.Style = "font-size: 8pt"
        Me.Label119.Text = ""
        Me.Label119.Name = "Label119"
        '
        'Label121
        '
        Me.Label121.Height = 0.2!
        Me.Label121.Left = 0.35!
        Me.Label121.Top = 3.82!
        Me.Label121.Width = 0.45!
        Me.Label121.Style = "font-size: 8pt"
        Me.Label121.Text = ""
        Me.Label121.Name = "Label121"
        '
        'Label122
        '
        Me.Label122.Height = 0.2!
        Me.Label122.Left = 0.8!
        Me.Label122.Top = 3.82!
        Me.Label122.Width = 0.8!
        Me.Label122.Style = "font-size: 8pt"
        Me.Label122.Text = ""
        Me.Label122.Name = "Label122"
        '
        'Label123
        '
        Me.Label123.Height = 0.2!
        Me.Label123.Left = 0.8!
        Me.Label123.Top = 4.02!
        Me.Label123.Width = 0.8!
        Me.Label123.Style = "font-size: 8pt"
        Me.Label123.Text = ""
        Me.Label123.Name = "Label123"
        '
        'Label124
        '
        Me.Label124.Height = 0.2!
        Me.Label124.Left = 2.4!
        Me.Label124.Top = 3.82!
        Me.Label124.Width = 0.5!
        Me.Label124.Style = "font-size: 8pt"
        Me.Label124.Text = ""
        Me.Label124.Name = "Label124"
        '
        'Label125
        '
        Me.Label125.Height = 0.2!
        Me.Label125.Left = 5.7!
        Me.Label125.Top = 3.82!
        Me.Label125.Width = 0.5!
        Me.Label125.Style = "font-size: 8pt"
        Me.Label125.Text = ""
        Me.Label125.Name = "Label125"
        '
        'Label126
        '
        Me.Label126.Height = 0.2!
        Me.Label126.Left = 6.2!
        Me.Label126.Top = 3.82!
        Me.Label126.Width = 0.55!
        Me.Label126.Style = "font-size: 8pt"
        Me.Label126.Text = ""
        Me.Label126.Name = "Label126"
        '
        'Label128
        '
        Me.Label128.Height = 0.2!
        Me.Label128.Left = 0.35!
        Me.Label128.Top = 4.32!
        Me.Label128.Width = 0.45!
        Me.Label128.Style = "font-size: 8pt"
        Me.Label128.Text = ""
        Me.Label128.Name = "Label128"
        '
        'Label129
        '
        Me.Label129.Height = 0.2!
        Me.Label129.Left = 0.8!
        Me.Label129.Top = 4.32!
        Me.Label129.Width = 0.8!
        Me.Label129.Style = "font-size: 8pt"
        Me.Label129.Text = ""
        Me.Label129.Name = "Label129"
        '
        'Label130
        '
        Me.Label130.Height = 0.2!
        Me.Label130.Left = 0.8!
        Me.Label130.Top = 4.52!
        Me.Label130.Width = 0.8!
        Me.Label130.Style = "font-size: 8pt"
        Me.Label130.Text = ""
        Me.Label130.Name = "Label130"
        '
        'Label131
        '
        Me.Label131.Height = 0.2!
        Me.Label131.Left = 2.4!
        Me.Label131.Top = 4.32!
        Me.Label131.Width = 0.5!
        Me.Label131.Style = "font-size: 8pt"
        Me.Label131.Text = ""
        Me.Label131.Name = "Label131"
        '
        'Label132
        '
        Me.Label132.Height = 0.2!
        Me.Label132.Left = 5.7!
        Me.Label132.Top = 4.32!
        Me.Label132.Width = 0.5!
        Me.Label132.Style = "font-size: 8pt"
        Me.Label132.Text = ""
        Me.Label132.Name = "Label132"
        '
        'Label133
        '
        Me.Label133.Height = 0.2!
        Me.Label133.Left = 6.2!
        Me.Label133.Top = 4.32!
        Me.Label133.Width = 0.55!
        Me.Label133.Style = "font-size: 8pt"
        Me.Label133.Text = ""
        Me.Label133.Name = "Label133"
        '
        'Label135
        '
        Me.Label135.Height = 0.2!
        Me.Label135.Left = 0.35!
        Me.Label135.Top = 4.82!
        Me.Label135.Width = 0.45!
        Me.Label135.Style = "font-size: 8pt"
        Me.Label135.Text = ""
        Me.Label135.Name = "Label135"
        '
        'Label136
        '
        Me.Label136.Height = 0.2!
        Me.Label136.Left = 0.8!
        Me.Label136.Top = 4.82!
        Me.Label136.Width = 0.8!
        Me.Label136.Style = "font-size: 8pt"
        Me.Label136.Text = ""
        Me.Label136.Name = "Label136"
        '
        'Label137
        '
        Me.Label137.Height = 0.2!
        Me.Label137.Left = 0.8!
        Me.Label137.Top = 5.02!
        Me.Label137.Width = 0.8!
        Me.Label137.Style = "font-size: 8pt"
        Me.Label137.Text = ""
        Me.Label137.Name = "Label137"
        '
        'Label138
        '
        Me.Label138.Height = 0.2!
        Me.Label138.Left = 2.4!
        Me.Label138.Top = 4.82!
        Me.Label138.Width = 0.5!
        Me.Label138.Style = "font-size: 8pt"
        Me.Label138.Text = ""
        Me.Label138.Name = "Label138"
        '
        'Label139
        '
        Me.Label139.Height = 0.2!
        Me.Label139.Left = 5.7!
        Me.Label139.Top = 4.82!
        Me.Label139.Width = 0.5!
        Me.Label139.Style = "font-size: 8pt"
        Me.Label139.Text = ""
        Me.Label139.Name = "Label139"
        '
        'Label140
        '
        Me.Label140.Height = 0.2!
        Me.Label140.Left = 6.2!
        Me.Label140.Top = 4.82!
        Me.Label140.Width = 0.55!
        Me.Label140.Style = "font-size: 8pt"
        Me.Label140.Text = ""
        Me.Label140.Name = "Label140"
        '
        'Label141
        '
        Me.Label141.Height = 0.2!
        Me.Label141.Left = 0!
        Me.Label141.Top = 4.82!
        Me.Label141.Width = 0.35!
        Me.Label141.Style = "font-size: 8pt"
        Me.Label141.Text = ""
        Me.Label141.Name = "Label141"
        '
        'Label142
        '
        Me.Label142.Height = 0.2!
        Me.Label142.Left = 0.35!
        Me.Label142.Top = 5.32!
        Me.Label142.Width = 0.45!
        Me.Label142.Style = "font-size: 8pt"
        Me.Label142.Text = ""
        Me.Label142.Name = "Label142"
        '
        'Label143
        '
        Me.Label143.Height = 0.2!
        Me.Label143.Left = 0.8!
        Me.Label143.Top = 5.32!
        Me.Label143.Width = 0.8!
        Me.Label143.Style = "font-size: 8pt"
        Me.Label143.Text = ""
        Me.Label143.Name = "Label143"
        '
        'Label144
        '
        Me.Label144.Height = 0.2!
        Me.Label144.Left = 0.8!
        Me.Label144.Top = 5.52!
        Me.Label144.Width = 0.8!
        Me.Label144.Style = "font-size: 8pt"
        Me.Label144.Text = ""
        Me.Label144.Name = "Label144"
        '
        'Label145
        '
        Me.Label145.Height = 0.2!
        Me.Label145.Left = 2.4!
        Me.Label145.Top = 5.32!
        Me.Label145.Width = 0.5!
        Me.Label145.Style = "font-size: 8pt"
        Me.Label145.Text = ""
        Me.Label145.Name = "Label145"
        '
        'Label146
        '
        Me.Label146.Height = 0.2!
        Me.Label146.Left = 5.7!
        Me.Label146.Top = 5.32!
        Me.Label146.Width = 0.5!
        Me.Label146.Style = "font-size: 8pt"
        Me.Label146.Text = ""
        Me.Label146.Name = "Label146"
        '
        'Label147
        '
        Me.Label147.Height = 0.2!
        Me.Label147.Left = 6.2!
        Me.Label147.Top = 5.32!
        Me.Label147.Width = 0.55!
        Me.Label147.Style = "font-size: 8pt"
        Me.Label147.Text = ""
        Me.Label147.Name = "Label147"
        '
        'Label148
        '
        Me.Label148.Height = 0.2!
        Me.Label148.Left = 0!
        Me.Label148.Top = 5.32!
        Me.Label148.Width = 0.35!
        Me.Label148.Style = "font-size: 8pt"
        Me.Label148.Text = ""
        Me.Label148.Name = "Label148"
        '
        'Line12
        '
        Me.Line12.Height = 0!
        Me.Line12.Left = 0!
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Top = 5.82!
        Me.Line12.Width = 6.77!
        Me.Line12.X1 = 0!
        Me.Line12.X2 = 6.77!
        Me.Line12.Y1 = 5.82!
        Me.Line12.Y2 = 5.82!
        Me.Line12.Name = "Line12"
        '
        'SubReport1
        '
        Me.SubReport1.Height = 0.4!
        Me.SubReport1.Left = 2.9!
        Me.SubReport1.Top = 0.05!
        Me.SubReport1.Width = 2.8!
        Me.SubReport1.Name = "SubReport1"
        '
        'SubReport2
        '
        Me.SubReport2.Height = 0.4!
        Me.SubReport2.Left = 2.9!
        Me.SubReport2.Top = 0.55!
        Me.SubReport2.Width = 2.8!
        Me.SubReport2.Name = "SubReport2"
        '
        'SubReport3
        '
        Me.SubReport3.Height = 0.4!
        Me.SubReport3.Left = 2.9!
        Me.SubReport3.Top = 1.05!
        Me.SubReport3.Width = 2.8!
        Me.SubReport3.Name = "SubReport3"
        '
        'SubReport4
        '
        Me.SubReport4.Height = 0.4!
        Me.SubReport4.Left = 2.9!
        Me.SubReport4.Top = 1.55!
        Me.SubReport4.Width = 2.8!
        Me.SubReport4.Name = "SubReport4"
        '
        'SubReport5
        '
        Me.SubReport5.Height = 0.4!
        Me.SubReport5.Left = 2.9!
        Me.SubReport5.Top = 2.82!
        Me.SubReport5.Width = 2.8!
        Me.SubReport5.Name = "SubReport5"
        '
        'SubReport6
        '
        Me.SubReport6.Height = 0.4!
        Me.SubReport6.Left = 2.9!
        Me.SubReport6.Top = 3.32!
        Me.SubReport6.Width = 2.8!
        Me.SubReport6.Name = "SubReport6"
        '
        'SubReport7
        '
        Me.SubReport7.Height = 0.4!
        Me.SubReport7.Left = 2.9!
        Me.SubReport7.Top = 3.82!
        Me.SubReport7.Width = 2.8!
        Me.SubReport7.Name = "SubReport7"
        '
        'SubReport8
        '
        Me.SubReport8.Height = 0.4!
        Me.SubReport8.Left = 2.9!
        Me.SubReport8.Top = 4.32!
        Me.SubReport8.Width = 2.8!
        Me.SubReport8.Name = "SubReport8"
        '
        'SubReport9
        '
        Me.SubReport9.Height = 0.4!
        Me.SubReport9.Left = 2.9!
        Me.SubReport9.Top = 4.82!
        Me.SubReport9.Width = 2.8!
        Me.SubReport9.Name = "SubReport9"
        '
        'SubReport10
        '
        Me.SubReport10.Height = 0.4!
        Me.SubReport10.Left = 2.9!
        Me.SubReport10.Top = 5.32!
        Me.SubReport10.Width = 2.8!
        Me.SubReport10.Name = "SubReport10"
        '
        'SponsorUnico
        '
        Me.SponsorUnico.Height = 0.512!
        Me.SponsorUnico.Left = 1.526!
        Me.SponsorUnico.Top = 0.05!
        Me.SponsorUnico.Width = 4.626!
        Me.SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.SponsorUnico.Name = "SponsorUnico"
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Picture1, Me.Label2, Me.Shape1, Me.Picture13})
        Me.ReportHeader1.Height = 1.1!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label3, Me.Line2, Me.ReportInfo2, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10})
        Me.PageHeader1.Height = 0.55!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label76, Me.Label77, Me.Label78, Me.Label79, Me.Label80, Me.Label81, Me.Label82, Me.Label83, Me.Label84, Me.Label85, Me.Label86, Me.Label87, Me.Label88, Me.Label89, Me.Label90, Me.Label91, Me.Label92, Me.Label93, Me.Label94, Me.Label95, Me.Label96, Me.Label97, Me.Label98, Me.Line3, Me.Line4, Me.Line5, Me.Line6, Me.Line7, Me.Line8, Me.Line9, Me.Line10, Me.Label99, Me.Label100, Me.Label101, Me.Label102, Me.Label103, Me.Label104, Me.Label105, Me.Label106, Me.Line11, Me.Label108, Me.Label109, Me.Label110, Me.Label111, Me.Label112, Me.Label113, Me.Label114, Me.Label115, Me.Label116, Me.Label117, Me.Label118, Me.Label119, Me.Label121, Me.Label122, Me.Label123, Me.Label124, Me.Label125, Me.Label126, Me.Label128, Me.Label129, Me.Label130, Me.Label131, Me.Label132, Me.Label133, Me.Label135, Me.Label136, Me.Label137, Me.Label138, Me.Label139, Me.Label140, Me.Label141, Me.Label142, Me.Label143, Me.Label144, Me.Label145, Me.Label146, Me.Label147, Me.Label148, Me.Line12, Me.SubReport1, Me.SubReport2, Me.SubReport3, Me.SubReport4, Me.SubReport5, Me.SubReport6, Me.SubReport7, Me.SubReport8, Me.SubReport9, Me.SubReport10})
        Me.Detail1.Height = 5.92!
        Me.Detail1.Name = "Detail1"
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line1, Me.Picture2, Me.Picture3, Me.Picture4, Me.Picture5, Me.Picture6, Me.Picture7, Me.ReportInfo1, Me.Picture9, Me.Picture10, Me.Picture11, Me.Picture12, Me.SponsorUnico})
        Me.PageFooter1.Height = 0.7!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Height = 0!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'Medals
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.511811!
        Me.PageSettings.Margins.Left = 0.7086614!
        Me.PageSettings.Margins.Right = 0.7086614!
        Me.PageSettings.Margins.Top = 0.5905512!
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 6.77!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.Sections.Add(Me.ReportFooter1)
    End Sub
End Class
