<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Statino_30
    Inherits GrapeCity.ActiveReports.SectionReport

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Note: the following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Statino_30))
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape4 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.txtnome1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtbib1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtnaz1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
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
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtcat1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtqualifica1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape5 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape6 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape7 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape8 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape9 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape10 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape11 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape12 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape13 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape14 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape15 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape16 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape17 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape18 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape29 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape30 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape31 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape32 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape33 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape34 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape35 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape36 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape37 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape38 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape39 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape40 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape41 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape42 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape43 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape55 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Shape72 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbib1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnaz1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.txtcat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtqualifica1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Shape2, Me.Shape4, Me.txtnome1, Me.txtbib1, Me.txtnaz1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.txtcat1, Me.txtqualifica1, Me.Shape5, Me.Shape6, Me.Shape7, Me.Shape8, Me.Shape9, Me.Shape10, Me.Shape11, Me.Shape12, Me.Shape13, Me.Shape14, Me.Shape15, Me.Shape16, Me.Shape17, Me.Shape18, Me.Shape1, Me.Shape29, Me.Shape30, Me.Shape31, Me.Shape32, Me.Shape33, Me.Shape34, Me.Shape35, Me.Shape36, Me.Shape37, Me.Shape38, Me.Shape39, Me.Shape40, Me.Shape41, Me.Shape42, Me.Shape43, Me.Shape55, Me.Line1, Me.Line2, Me.Line3, Me.Line6, Me.Shape72, Me.Line7})
        Me.Detail1.Height = 0.5511811!
        Me.Detail1.Name = "Detail1"
        '
        'Shape2
        '
        Me.Shape2.Height = 0.5511811!
        Me.Shape2.Left = 7.677166!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape2.Top = 0.0!
        Me.Shape2.Width = 0.984252!
        '
        'Shape4
        '
        Me.Shape4.Height = 0.5511811!
        Me.Shape4.Left = 8.661417!
        Me.Shape4.Name = "Shape4"
        Me.Shape4.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape4.Top = 0.0!
        Me.Shape4.Width = 1.417323!
        '
        'txtnome1
        '
        Me.txtnome1.DataField = "nome"
        Me.txtnome1.Height = 0.2755905!
        Me.txtnome1.Left = 0.07874014!
        Me.txtnome1.MultiLine = False
        Me.txtnome1.Name = "txtnome1"
        Me.txtnome1.Style = "font-size: 12pt; vertical-align: middle"
        Me.txtnome1.Text = "txtnome1lungho, nomelunghissimo"
        Me.txtnome1.Top = 0.0!
        Me.txtnome1.Width = 2.874016!
        '
        'txtbib1
        '
        Me.txtbib1.DataField = "bib"
        Me.txtbib1.Height = 0.2755905!
        Me.txtbib1.Left = 0.2362205!
        Me.txtbib1.MultiLine = False
        Me.txtbib1.Name = "txtbib1"
        Me.txtbib1.Style = "font-size: 12pt; font-weight: bold; vertical-align: middle"
        Me.txtbib1.Text = "tbib"
        Me.txtbib1.Top = 0.2755905!
        Me.txtbib1.Width = 0.6692914!
        '
        'txtnaz1
        '
        Me.txtnaz1.DataField = "naz"
        Me.txtnaz1.Height = 0.2755905!
        Me.txtnaz1.Left = 0.9055118!
        Me.txtnaz1.MultiLine = False
        Me.txtnaz1.Name = "txtnaz1"
        Me.txtnaz1.Style = "font-size: 12pt; vertical-align: middle"
        Me.txtnaz1.Text = "tnaz"
        Me.txtnaz1.Top = 0.2755905!
        Me.txtnaz1.Width = 0.6299213!
        '
        'Label2
        '
        Me.Label2.Height = 0.1968504!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 2.952756!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label2.Text = "1"
        Me.Label2.Top = 0.0!
        Me.Label2.Width = 0.3149606!
        '
        'Label3
        '
        Me.Label3.Height = 0.1968504!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 3.267717!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label3.Text = "2"
        Me.Label3.Top = 0.0!
        Me.Label3.Width = 0.3149606!
        '
        'Label4
        '
        Me.Label4.Height = 0.1968504!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 3.582677!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label4.Text = "3"
        Me.Label4.Top = 0.0!
        Me.Label4.Width = 0.3149606!
        '
        'Label5
        '
        Me.Label5.Height = 0.1968504!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 3.897638!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label5.Text = "4"
        Me.Label5.Top = 0.0!
        Me.Label5.Width = 0.3149606!
        '
        'Label6
        '
        Me.Label6.Height = 0.1968504!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 4.212598!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label6.Text = "5"
        Me.Label6.Top = 0.0!
        Me.Label6.Width = 0.3149606!
        '
        'Label7
        '
        Me.Label7.Height = 0.1968504!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 4.527559!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label7.Text = "6"
        Me.Label7.Top = 0.0!
        Me.Label7.Width = 0.3149606!
        '
        'Label8
        '
        Me.Label8.Height = 0.1968504!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 4.84252!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label8.Text = "7"
        Me.Label8.Top = 0.0!
        Me.Label8.Width = 0.3149606!
        '
        'Label9
        '
        Me.Label9.Height = 0.1968504!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 5.157481!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label9.Text = "8"
        Me.Label9.Top = 0.0!
        Me.Label9.Width = 0.3149606!
        '
        'Label10
        '
        Me.Label10.Height = 0.1968504!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 5.472441!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label10.Text = "9"
        Me.Label10.Top = 0.0!
        Me.Label10.Width = 0.3149606!
        '
        'Label11
        '
        Me.Label11.Height = 0.1968504!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 5.787402!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label11.Text = "10"
        Me.Label11.Top = 0.0!
        Me.Label11.Width = 0.3149606!
        '
        'Label12
        '
        Me.Label12.Height = 0.1968504!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 6.102362!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label12.Text = "11"
        Me.Label12.Top = 0.0!
        Me.Label12.Width = 0.3149606!
        '
        'Label13
        '
        Me.Label13.Height = 0.1968504!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 6.417323!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label13.Text = "12"
        Me.Label13.Top = 0.0!
        Me.Label13.Width = 0.3149606!
        '
        'Label14
        '
        Me.Label14.Height = 0.1968504!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 6.732284!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label14.Text = "13"
        Me.Label14.Top = 0.0!
        Me.Label14.Width = 0.3149606!
        '
        'Label15
        '
        Me.Label15.Height = 0.1968504!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 7.047244!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label15.Text = "14"
        Me.Label15.Top = 0.0!
        Me.Label15.Width = 0.3149606!
        '
        'Label16
        '
        Me.Label16.Height = 0.1968504!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 7.362205!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label16.Text = "15"
        Me.Label16.Top = 0.0!
        Me.Label16.Width = 0.3149606!
        '
        'txtcat1
        '
        Me.txtcat1.DataField = "cat"
        Me.txtcat1.Height = 0.2755905!
        Me.txtcat1.Left = 1.535433!
        Me.txtcat1.MultiLine = False
        Me.txtcat1.Name = "txtcat1"
        Me.txtcat1.Style = "font-size: 12pt; vertical-align: middle"
        Me.txtcat1.Text = "tcat/qua"
        Me.txtcat1.Top = 0.2755905!
        Me.txtcat1.Width = 0.7874014!
        '
        'txtqualifica1
        '
        Me.txtqualifica1.DataField = "qualifica"
        Me.txtqualifica1.Height = 0.2755905!
        Me.txtqualifica1.Left = 2.322835!
        Me.txtqualifica1.MultiLine = False
        Me.txtqualifica1.Name = "txtqualifica1"
        Me.txtqualifica1.Style = "font-size: 12pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.txtqualifica1.Text = "t125"
        Me.txtqualifica1.Top = 0.2755905!
        Me.txtqualifica1.Width = 0.6299213!
        '
        'Shape5
        '
        Me.Shape5.Height = 0.3543307!
        Me.Shape5.Left = 3.267717!
        Me.Shape5.Name = "Shape5"
        Me.Shape5.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape5.Top = 0.1968504!
        Me.Shape5.Width = 0.3149606!
        '
        'Shape6
        '
        Me.Shape6.Height = 0.3543307!
        Me.Shape6.Left = 3.582677!
        Me.Shape6.Name = "Shape6"
        Me.Shape6.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape6.Top = 0.1968504!
        Me.Shape6.Width = 0.3149606!
        '
        'Shape7
        '
        Me.Shape7.Height = 0.3543307!
        Me.Shape7.Left = 3.897638!
        Me.Shape7.Name = "Shape7"
        Me.Shape7.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape7.Top = 0.1968504!
        Me.Shape7.Width = 0.3149606!
        '
        'Shape8
        '
        Me.Shape8.Height = 0.3543307!
        Me.Shape8.Left = 4.212598!
        Me.Shape8.Name = "Shape8"
        Me.Shape8.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape8.Top = 0.1968504!
        Me.Shape8.Width = 0.3149606!
        '
        'Shape9
        '
        Me.Shape9.Height = 0.3543307!
        Me.Shape9.Left = 4.527559!
        Me.Shape9.Name = "Shape9"
        Me.Shape9.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape9.Top = 0.1968504!
        Me.Shape9.Width = 0.3149606!
        '
        'Shape10
        '
        Me.Shape10.Height = 0.3543307!
        Me.Shape10.Left = 4.84252!
        Me.Shape10.Name = "Shape10"
        Me.Shape10.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape10.Top = 0.1968504!
        Me.Shape10.Width = 0.3149606!
        '
        'Shape11
        '
        Me.Shape11.Height = 0.3543307!
        Me.Shape11.Left = 7.362205!
        Me.Shape11.Name = "Shape11"
        Me.Shape11.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape11.Top = 0.1968504!
        Me.Shape11.Width = 0.3149606!
        '
        'Shape12
        '
        Me.Shape12.Height = 0.3543307!
        Me.Shape12.Left = 5.157481!
        Me.Shape12.Name = "Shape12"
        Me.Shape12.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape12.Top = 0.1968504!
        Me.Shape12.Width = 0.3149606!
        '
        'Shape13
        '
        Me.Shape13.Height = 0.3543307!
        Me.Shape13.Left = 5.472441!
        Me.Shape13.Name = "Shape13"
        Me.Shape13.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape13.Top = 0.1968504!
        Me.Shape13.Width = 0.3149606!
        '
        'Shape14
        '
        Me.Shape14.Height = 0.3543307!
        Me.Shape14.Left = 5.787402!
        Me.Shape14.Name = "Shape14"
        Me.Shape14.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape14.Top = 0.1968504!
        Me.Shape14.Width = 0.3149606!
        '
        'Shape15
        '
        Me.Shape15.Height = 0.3543307!
        Me.Shape15.Left = 6.102363!
        Me.Shape15.Name = "Shape15"
        Me.Shape15.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape15.Top = 0.1968504!
        Me.Shape15.Width = 0.3149606!
        '
        'Shape16
        '
        Me.Shape16.Height = 0.3543307!
        Me.Shape16.Left = 6.417323!
        Me.Shape16.Name = "Shape16"
        Me.Shape16.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape16.Top = 0.1968504!
        Me.Shape16.Width = 0.3149606!
        '
        'Shape17
        '
        Me.Shape17.Height = 0.3543307!
        Me.Shape17.Left = 6.732284!
        Me.Shape17.Name = "Shape17"
        Me.Shape17.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape17.Top = 0.1968504!
        Me.Shape17.Width = 0.3149606!
        '
        'Shape18
        '
        Me.Shape18.Height = 0.3543307!
        Me.Shape18.Left = 7.047244!
        Me.Shape18.Name = "Shape18"
        Me.Shape18.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape18.Top = 0.1968504!
        Me.Shape18.Width = 0.3149606!
        '
        'Shape1
        '
        Me.Shape1.Height = 0.3543307!
        Me.Shape1.Left = 2.952756!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape1.Top = 0.1968504!
        Me.Shape1.Width = 0.3149606!
        '
        'Shape29
        '
        Me.Shape29.Height = 0.1968504!
        Me.Shape29.Left = 2.952756!
        Me.Shape29.Name = "Shape29"
        Me.Shape29.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape29.Top = 0.0!
        Me.Shape29.Width = 0.3149606!
        '
        'Shape30
        '
        Me.Shape30.Height = 0.1968504!
        Me.Shape30.Left = 3.267717!
        Me.Shape30.Name = "Shape30"
        Me.Shape30.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape30.Top = 0.0!
        Me.Shape30.Width = 0.3149606!
        '
        'Shape31
        '
        Me.Shape31.Height = 0.1968504!
        Me.Shape31.Left = 3.582677!
        Me.Shape31.Name = "Shape31"
        Me.Shape31.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape31.Top = 0.0!
        Me.Shape31.Width = 0.3149606!
        '
        'Shape32
        '
        Me.Shape32.Height = 0.1968504!
        Me.Shape32.Left = 3.897638!
        Me.Shape32.Name = "Shape32"
        Me.Shape32.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape32.Top = 0.0!
        Me.Shape32.Width = 0.3149606!
        '
        'Shape33
        '
        Me.Shape33.Height = 0.1968504!
        Me.Shape33.Left = 4.212598!
        Me.Shape33.Name = "Shape33"
        Me.Shape33.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape33.Top = 0.0!
        Me.Shape33.Width = 0.3149606!
        '
        'Shape34
        '
        Me.Shape34.Height = 0.1968504!
        Me.Shape34.Left = 4.527559!
        Me.Shape34.Name = "Shape34"
        Me.Shape34.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape34.Top = 0.0!
        Me.Shape34.Width = 0.3149606!
        '
        'Shape35
        '
        Me.Shape35.Height = 0.1968504!
        Me.Shape35.Left = 4.84252!
        Me.Shape35.Name = "Shape35"
        Me.Shape35.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape35.Top = 0.0!
        Me.Shape35.Width = 0.3149606!
        '
        'Shape36
        '
        Me.Shape36.Height = 0.1968504!
        Me.Shape36.Left = 7.362205!
        Me.Shape36.Name = "Shape36"
        Me.Shape36.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape36.Top = 0.0!
        Me.Shape36.Width = 0.3149606!
        '
        'Shape37
        '
        Me.Shape37.Height = 0.1968504!
        Me.Shape37.Left = 5.157481!
        Me.Shape37.Name = "Shape37"
        Me.Shape37.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape37.Top = 0.0!
        Me.Shape37.Width = 0.3149606!
        '
        'Shape38
        '
        Me.Shape38.Height = 0.1968504!
        Me.Shape38.Left = 5.472441!
        Me.Shape38.Name = "Shape38"
        Me.Shape38.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape38.Top = 0.0!
        Me.Shape38.Width = 0.3149606!
        '
        'Shape39
        '
        Me.Shape39.Height = 0.1968504!
        Me.Shape39.Left = 5.787402!
        Me.Shape39.Name = "Shape39"
        Me.Shape39.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape39.Top = 0.0!
        Me.Shape39.Width = 0.3149606!
        '
        'Shape40
        '
        Me.Shape40.Height = 0.1968504!
        Me.Shape40.Left = 6.102363!
        Me.Shape40.Name = "Shape40"
        Me.Shape40.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape40.Top = 0.0!
        Me.Shape40.Width = 0.3149606!
        '
        'Shape41
        '
        Me.Shape41.Height = 0.1968504!
        Me.Shape41.Left = 6.417323!
        Me.Shape41.Name = "Shape41"
        Me.Shape41.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape41.Top = 0.0!
        Me.Shape41.Width = 0.3149606!
        '
        'Shape42
        '
        Me.Shape42.Height = 0.1968504!
        Me.Shape42.Left = 6.732284!
        Me.Shape42.Name = "Shape42"
        Me.Shape42.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape42.Top = 0.0!
        Me.Shape42.Width = 0.3149606!
        '
        'Shape43
        '
        Me.Shape43.Height = 0.1968504!
        Me.Shape43.Left = 7.047244!
        Me.Shape43.Name = "Shape43"
        Me.Shape43.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape43.Top = 0.0!
        Me.Shape43.Width = 0.3149606!
        '
        'Shape55
        '
        Me.Shape55.Height = 0.551181!
        Me.Shape55.Left = 0.0!
        Me.Shape55.Name = "Shape55"
        Me.Shape55.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape55.Top = 0.0!
        Me.Shape55.Width = 2.952756!
        '
        'Line1
        '
        Me.Line1.Height = 0.551181!
        Me.Line1.Left = 6.102363!
        Me.Line1.LineWeight = 4.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.0!
        Me.Line1.Width = 0.0!
        Me.Line1.X1 = 6.102363!
        Me.Line1.X2 = 6.102363!
        Me.Line1.Y1 = 0.0!
        Me.Line1.Y2 = 0.551181!
        '
        'Line2
        '
        Me.Line2.Height = 0.551181!
        Me.Line2.Left = 4.527559!
        Me.Line2.LineWeight = 4.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.0!
        Me.Line2.Width = 0.0!
        Me.Line2.X1 = 4.527559!
        Me.Line2.X2 = 4.527559!
        Me.Line2.Y1 = 0.0!
        Me.Line2.Y2 = 0.551181!
        '
        'Line3
        '
        Me.Line3.Height = 0.551181!
        Me.Line3.Left = 7.677166!
        Me.Line3.LineWeight = 4.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.0!
        Me.Line3.Width = 0.0!
        Me.Line3.X1 = 7.677166!
        Me.Line3.X2 = 7.677166!
        Me.Line3.Y1 = 0.0!
        Me.Line3.Y2 = 0.551181!
        '
        'Line6
        '
        Me.Line6.Height = 0.0!
        Me.Line6.Left = 2.952756!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.3740157!
        Me.Line6.Width = 4.72441!
        Me.Line6.X1 = 2.952756!
        Me.Line6.X2 = 7.677166!
        Me.Line6.Y1 = 0.3740157!
        Me.Line6.Y2 = 0.3740157!
        '
        'Shape72
        '
        Me.Shape72.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Shape72.Height = 0.07874014!
        Me.Shape72.Left = 0.05905513!
        Me.Shape72.Name = "Shape72"
        Me.Shape72.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape72.Top = 0.3688977!
        Me.Shape72.Width = 0.07874014!
        '
        'Line7
        '
        Me.Line7.Height = 0.0!
        Me.Line7.Left = 2.952756!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.3740157!
        Me.Line7.Width = 2.952757!
        Me.Line7.X1 = 2.952756!
        Me.Line7.X2 = 5.905513!
        Me.Line7.Y1 = 0.3740157!
        Me.Line7.Y2 = 0.3740157!
        '
        'Statino_30
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.0!
        Me.PageSettings.Margins.Left = 0.0!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.0!
        Me.PageSettings.PaperHeight = 0.5511811!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Custom
        Me.PageSettings.PaperName = "Custom paper"
        Me.PageSettings.PaperWidth = 10.24016!
        Me.PrintWidth = 10.09375!
        Me.Sections.Add(Me.Detail1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; f" &
                    "ont-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbib1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnaz1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.txtcat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtqualifica1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents txtnome1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtbib1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtnaz1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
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
    Private WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape4 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents txtcat1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtqualifica1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape5 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape6 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape7 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape8 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape9 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape10 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape11 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape12 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape13 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape14 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape15 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape16 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape17 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape18 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape29 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape30 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape31 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape32 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape33 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape34 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape35 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape36 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape37 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape38 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape39 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape40 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape41 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape42 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape43 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape55 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Shape72 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
End Class
