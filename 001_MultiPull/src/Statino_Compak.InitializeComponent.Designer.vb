Partial Public Class Statino_Compak
    Inherits GrapeCity.ActiveReports.SectionReport
    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Statino_Compak))
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Shape66 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape71 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape70 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape69 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape68 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape67 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label37 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label36 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label35 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label34 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label31 = New GrapeCity.ActiveReports.SectionReportModel.Label()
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
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape4 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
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
        Me.Shape19 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape20 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape21 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape22 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape23 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape24 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape25 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape26 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape27 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape28 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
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
        Me.Shape44 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape45 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape46 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape47 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape48 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape49 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape50 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape51 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape52 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape53 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape55 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Shape56 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape57 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape58 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape59 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape60 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape61 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape62 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape63 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape64 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape65 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Shape72 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.txtcat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtqualifica1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0!
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Shape66, Me.Shape71, Me.Shape70, Me.Shape69, Me.Shape68, Me.Shape67, Me.Label37, Me.Label36, Me.Label35, Me.Label34, Me.Label33, Me.Label32, Me.Label27, Me.Label28, Me.Label29, Me.Label30, Me.Label31, Me.txtnome1, Me.txtbib1, Me.txtnaz1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.Label18, Me.Label19, Me.Label20, Me.Label21, Me.Label22, Me.Label23, Me.Label24, Me.Label25, Me.Label26, Me.Shape2, Me.Shape4, Me.txtcat1, Me.txtqualifica1, Me.Shape5, Me.Shape6, Me.Shape7, Me.Shape8, Me.Shape9, Me.Shape10, Me.Shape11, Me.Shape12, Me.Shape13, Me.Shape14, Me.Shape15, Me.Shape16, Me.Shape17, Me.Shape18, Me.Shape19, Me.Shape20, Me.Shape21, Me.Shape22, Me.Shape23, Me.Shape24, Me.Shape25, Me.Shape26, Me.Shape27, Me.Shape28, Me.Shape1, Me.Shape29, Me.Shape30, Me.Shape31, Me.Shape32, Me.Shape33, Me.Shape34, Me.Shape35, Me.Shape36, Me.Shape37, Me.Shape38, Me.Shape39, Me.Shape40, Me.Shape41, Me.Shape42, Me.Shape43, Me.Shape44, Me.Shape45, Me.Shape46, Me.Shape47, Me.Shape48, Me.Shape49, Me.Shape50, Me.Shape51, Me.Shape52, Me.Shape53, Me.Shape55, Me.Line1, Me.Line2, Me.Line3, Me.Line4, Me.Line5, Me.Shape56, Me.Shape57, Me.Shape58, Me.Shape59, Me.Shape60, Me.Shape61, Me.Shape62, Me.Shape63, Me.Shape64, Me.Shape65, Me.Line6, Me.Shape72})
        Me.Detail1.Height = 0.5590551!
        Me.Detail1.Name = "Detail1"
        '
        'Shape66
        '
        Me.Shape66.Height = 0.551181!
        Me.Shape66.Left = 2.362205!
        Me.Shape66.Name = "Shape66"
        Me.Shape66.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape66.Top = 0!
        Me.Shape66.Width = 0.984252!
        '
        'Shape71
        '
        Me.Shape71.Height = 0.551181!
        Me.Shape71.Left = 7.283465!
        Me.Shape71.Name = "Shape71"
        Me.Shape71.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape71.Top = 0!
        Me.Shape71.Width = 0.9842521!
        '
        'Shape70
        '
        Me.Shape70.Height = 0.551181!
        Me.Shape70.Left = 6.299212!
        Me.Shape70.Name = "Shape70"
        Me.Shape70.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape70.Top = 0!
        Me.Shape70.Width = 0.9842521!
        '
        'Shape69
        '
        Me.Shape69.Height = 0.551181!
        Me.Shape69.Left = 5.31496!
        Me.Shape69.Name = "Shape69"
        Me.Shape69.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape69.Top = 0!
        Me.Shape69.Width = 0.9842521!
        '
        'Shape68
        '
        Me.Shape68.Height = 0.551181!
        Me.Shape68.Left = 4.330709!
        Me.Shape68.Name = "Shape68"
        Me.Shape68.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape68.Top = 0!
        Me.Shape68.Width = 0.9842521!
        '
        'Shape67
        '
        Me.Shape67.Height = 0.551181!
        Me.Shape67.Left = 3.346457!
        Me.Shape67.Name = "Shape67"
        Me.Shape67.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape67.Top = 0!
        Me.Shape67.Width = 0.9842521!
        '
        'Label37
        '
        Me.Label37.Height = 0.1968505!
        Me.Label37.HyperLink = Nothing
        Me.Label37.Left = 7.519685!
        Me.Label37.MultiLine = False
        Me.Label37.Name = "Label37"
        Me.Label37.Style = ""
        Me.Label37.Text = "WAIT 32"
        Me.Label37.Top = 0.1968504!
        Me.Label37.Width = 0.6149606!
        '
        'Label36
        '
        Me.Label36.Height = 0.1968505!
        Me.Label36.HyperLink = Nothing
        Me.Label36.Left = 6.535433!
        Me.Label36.MultiLine = False
        Me.Label36.Name = "Label36"
        Me.Label36.Style = ""
        Me.Label36.Text = "WAIT 32"
        Me.Label36.Top = 0.1968504!
        Me.Label36.Width = 0.6149606!
        '
        'Label35
        '
        Me.Label35.Height = 0.1968505!
        Me.Label35.HyperLink = Nothing
        Me.Label35.Left = 5.551181!
        Me.Label35.MultiLine = False
        Me.Label35.Name = "Label35"
        Me.Label35.Style = ""
        Me.Label35.Text = "WAIT 32"
        Me.Label35.Top = 0.1968504!
        Me.Label35.Width = 0.6149606!
        '
        'Label34
        '
        Me.Label34.Height = 0.1968505!
        Me.Label34.HyperLink = Nothing
        Me.Label34.Left = 4.566929!
        Me.Label34.MultiLine = False
        Me.Label34.Name = "Label34"
        Me.Label34.Style = ""
        Me.Label34.Text = "WAIT 32"
        Me.Label34.Top = 0.1968504!
        Me.Label34.Width = 0.6149606!
        '
        'Label33
        '
        Me.Label33.Height = 0.1968505!
        Me.Label33.HyperLink = Nothing
        Me.Label33.Left = 3.582677!
        Me.Label33.MultiLine = False
        Me.Label33.Name = "Label33"
        Me.Label33.Style = ""
        Me.Label33.Text = "WAIT 32"
        Me.Label33.Top = 0.1968504!
        Me.Label33.Width = 0.6149606!
        '
        'Label32
        '
        Me.Label32.Height = 0.1968505!
        Me.Label32.HyperLink = Nothing
        Me.Label32.Left = 2.598425!
        Me.Label32.MultiLine = False
        Me.Label32.Name = "Label32"
        Me.Label32.Style = ""
        Me.Label32.Text = "WAIT 32"
        Me.Label32.Top = 0.1968504!
        Me.Label32.Width = 0.6149607!
        '
        'Label27
        '
        Me.Label27.Height = 0.1968504!
        Me.Label27.HyperLink = Nothing
        Me.Label27.Left = 7.283465!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label27.Text = "26"
        Me.Label27.Top = 0!
        Me.Label27.Width = 0.1968504!
        '
        'Label28
        '
        Me.Label28.Height = 0.1968504!
        Me.Label28.HyperLink = Nothing
        Me.Label28.Left = 7.480316!
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label28.Text = "27"
        Me.Label28.Top = 0!
        Me.Label28.Width = 0.1968504!
        '
        'Label29
        '
        Me.Label29.Height = 0.1968504!
        Me.Label29.HyperLink = Nothing
        Me.Label29.Left = 7.677166!
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label29.Text = "28"
        Me.Label29.Top = 0!
        Me.Label29.Width = 0.1968504!
        '
        'Label30
        '
        Me.Label30.Height = 0.1968504!
        Me.Label30.HyperLink = Nothing
        Me.Label30.Left = 7.874016!
        Me.Label30.Name = "Label30"
        Me.Label30.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label30.Text = "29"
        Me.Label30.Top = 0!
        Me.Label30.Width = 0.1968504!
        '
        'Label31
        '
        Me.Label31.Height = 0.1968504!
        Me.Label31.HyperLink = Nothing
        Me.Label31.Left = 8.070867!
        Me.Label31.Name = "Label31"
        Me.Label31.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label31.Text = "30"
        Me.Label31.Top = 0!
        Me.Label31.Width = 0.1968504!
        '
        'txtnome1
        '
        Me.txtnome1.DataField = "nome"
        Me.txtnome1.Height = 0.2755905!
        Me.txtnome1.Left = 0.07874016!
        Me.txtnome1.MultiLine = False
        Me.txtnome1.Name = "txtnome1"
        Me.txtnome1.Style = "font-size: 12pt; vertical-align: middle"
        Me.txtnome1.Text = "txtnome1lungho, nomelunghissimo"
        Me.txtnome1.Top = 0!
        Me.txtnome1.Width = 2.283465!
        '
        'txtbib1
        '
        Me.txtbib1.DataField = "bib"
        Me.txtbib1.Height = 0.2755905!
        Me.txtbib1.Left = 0.1968504!
        Me.txtbib1.MultiLine = False
        Me.txtbib1.Name = "txtbib1"
        Me.txtbib1.Style = "font-size: 12pt; font-weight: bold; vertical-align: middle"
        Me.txtbib1.Text = "tbib"
        Me.txtbib1.Top = 0.2755905!
        Me.txtbib1.Width = 0.5511811!
        '
        'txtnaz1
        '
        Me.txtnaz1.DataField = "naz"
        Me.txtnaz1.Height = 0.2755905!
        Me.txtnaz1.Left = 0.7874016!
        Me.txtnaz1.MultiLine = False
        Me.txtnaz1.Name = "txtnaz1"
        Me.txtnaz1.Style = "font-size: 12pt; vertical-align: middle"
        Me.txtnaz1.Text = "tnaz"
        Me.txtnaz1.Top = 0.2755905!
        Me.txtnaz1.Width = 0.472441!
        '
        'Label2
        '
        Me.Label2.Height = 0.1968504!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 2.362205!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label2.Text = "1"
        Me.Label2.Top = 0!
        Me.Label2.Width = 0.1968504!
        '
        'Label3
        '
        Me.Label3.Height = 0.1968504!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 2.559055!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label3.Text = "2"
        Me.Label3.Top = 0!
        Me.Label3.Width = 0.1968504!
        '
        'Label4
        '
        Me.Label4.Height = 0.1968504!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 2.755906!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label4.Text = "3"
        Me.Label4.Top = 0!
        Me.Label4.Width = 0.1968504!
        '
        'Label5
        '
        Me.Label5.Height = 0.1968504!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 2.952756!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label5.Text = "4"
        Me.Label5.Top = 0!
        Me.Label5.Width = 0.1968504!
        '
        'Label6
        '
        Me.Label6.Height = 0.1968504!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 3.149606!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label6.Text = "5"
        Me.Label6.Top = 0!
        Me.Label6.Width = 0.1968504!
        '
        'Label7
        '
        Me.Label7.Height = 0.1968504!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 3.346457!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label7.Text = "6"
        Me.Label7.Top = 0!
        Me.Label7.Width = 0.1968504!
        '
        'Label8
        '
        Me.Label8.Height = 0.1968504!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 3.543307!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label8.Text = "7"
        Me.Label8.Top = 0!
        Me.Label8.Width = 0.1968504!
        '
        'Label9
        '
        Me.Label9.Height = 0.1968504!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 3.740158!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label9.Text = "8"
        Me.Label9.Top = 0!
        Me.Label9.Width = 0.1968504!
        '
        'Label10
        '
        Me.Label10.Height = 0.1968504!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 3.937008!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label10.Text = "9"
        Me.Label10.Top = 0!
        Me.Label10.Width = 0.1968504!
        '
        'Label11
        '
        Me.Label11.Height = 0.1968504!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 4.133859!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label11.Text = "10"
        Me.Label11.Top = 0!
        Me.Label11.Width = 0.1968504!
        '
        'Label12
        '
        Me.Label12.Height = 0.1968504!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 4.330709!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label12.Text = "11"
        Me.Label12.Top = 0!
        Me.Label12.Width = 0.1968504!
        '
        'Label13
        '
        Me.Label13.Height = 0.1968504!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 4.527559!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label13.Text = "12"
        Me.Label13.Top = 0!
        Me.Label13.Width = 0.1968504!
        '
        'Label14
        '
        Me.Label14.Height = 0.1968504!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 4.72441!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label14.Text = "13"
        Me.Label14.Top = 0!
        Me.Label14.Width = 0.1968504!
        '
        'Label15
        '
        Me.Label15.Height = 0.1968504!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 4.92126!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label15.Text = "14"
        Me.Label15.Top = 0!
        Me.Label15.Width = 0.1968504!
        '
        'Label16
        '
        Me.Label16.Height = 0.1968504!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 5.118111!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label16.Text = "15"
        Me.Label16.Top = 0!
        Me.Label16.Width = 0.1968504!
        '
        'Label17
        '
        Me.Label17.Height = 0.1968504!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 5.314961!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label17.Text = "16"
        Me.Label17.Top = 0!
        Me.Label17.Width = 0.1968504!
        '
        'Label18
        '
        Me.Label18.Height = 0.1968504!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 5.511811!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label18.Text = "17"
        Me.Label18.Top = 0!
        Me.Label18.Width = 0.1968504!
        '
        'Label19
        '
        Me.Label19.Height = 0.1968504!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 5.708662!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label19.Text = "18"
        Me.Label19.Top = 0!
        Me.Label19.Width = 0.1968504!
        '
        'Label20
        '
        Me.Label20.Height = 0.1968504!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 5.905512!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label20.Text = "19"
        Me.Label20.Top = 0!
        Me.Label20.Width = 0.1968504!
        '
        'Label21
        '
        Me.Label21.Height = 0.1968504!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 6.102363!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label21.Text = "20"
        Me.Label21.Top = 0!
        Me.Label21.Width = 0.1968504!
        '
        'Label22
        '
        Me.Label22.Height = 0.1968504!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 6.299213!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label22.Text = "21"
        Me.Label22.Top = 0!
        Me.Label22.Width = 0.1968504!
        '
        'Label23
        '
        Me.Label23.Height = 0.1968504!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 6.496063!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label23.Text = "22"
        Me.Label23.Top = 0!
        Me.Label23.Width = 0.1968504!
        '
        'Label24
        '
        Me.Label24.Height = 0.1968504!
        Me.Label24.HyperLink = Nothing
        Me.Label24.Left = 6.692914!
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label24.Text = "23"
        Me.Label24.Top = 0!
        Me.Label24.Width = 0.1968504!
        '
        'Label25
        '
        Me.Label25.Height = 0.1968504!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 6.889764!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label25.Text = "24"
        Me.Label25.Top = 0!
        Me.Label25.Width = 0.1968504!
        '
        'Label26
        '
        Me.Label26.Height = 0.1968504!
        Me.Label26.HyperLink = Nothing
        Me.Label26.Left = 7.086615!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label26.Text = "25"
        Me.Label26.Top = 0!
        Me.Label26.Width = 0.1968504!
        '
        'Shape2
        '
        Me.Shape2.Height = 0.551181!
        Me.Shape2.Left = 8.267717!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape2.Top = 0!
        Me.Shape2.Width = 0.7874016!
        '
        'Shape4
        '
        Me.Shape4.Height = 0.5511811!
        Me.Shape4.Left = 9.055119!
        Me.Shape4.Name = "Shape4"
        Me.Shape4.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape4.Top = 0!
        Me.Shape4.Width = 1.023622!
        '
        'txtcat1
        '
        Me.txtcat1.DataField = "cat"
        Me.txtcat1.Height = 0.2755905!
        Me.txtcat1.Left = 1.299213!
        Me.txtcat1.MultiLine = False
        Me.txtcat1.Name = "txtcat1"
        Me.txtcat1.Style = "font-size: 12pt; vertical-align: middle"
        Me.txtcat1.Text = "tcat/qua"
        Me.txtcat1.Top = 0.2755905!
        Me.txtcat1.Width = 0.472441!
        '
        'txtqualifica1
        '
        Me.txtqualifica1.DataField = "qualifica"
        Me.txtqualifica1.Height = 0.2755905!
        Me.txtqualifica1.Left = 1.850394!
        Me.txtqualifica1.MultiLine = False
        Me.txtqualifica1.Name = "txtqualifica1"
        Me.txtqualifica1.Style = "font-size: 12pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.txtqualifica1.Text = "t125"
        Me.txtqualifica1.Top = 0.2755905!
        Me.txtqualifica1.Width = 0.472441!
        '
        'Shape5
        '
        Me.Shape5.Height = 0.3543307!
        Me.Shape5.Left = 2.559055!
        Me.Shape5.Name = "Shape5"
        Me.Shape5.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape5.Top = 0.1968504!
        Me.Shape5.Width = 0.1968504!
        '
        'Shape6
        '
        Me.Shape6.Height = 0.3543307!
        Me.Shape6.Left = 2.755906!
        Me.Shape6.Name = "Shape6"
        Me.Shape6.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape6.Top = 0.1968504!
        Me.Shape6.Width = 0.1968504!
        '
        'Shape7
        '
        Me.Shape7.Height = 0.3543307!
        Me.Shape7.Left = 2.952756!
        Me.Shape7.Name = "Shape7"
        Me.Shape7.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape7.Top = 0.1968504!
        Me.Shape7.Width = 0.1968504!
        '
        'Shape8
        '
        Me.Shape8.Height = 0.3543307!
        Me.Shape8.Left = 3.149606!
        Me.Shape8.Name = "Shape8"
        Me.Shape8.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape8.Top = 0.1968504!
        Me.Shape8.Width = 0.1968504!
        '
        'Shape9
        '
        Me.Shape9.Height = 0.3543307!
        Me.Shape9.Left = 3.346457!
        Me.Shape9.Name = "Shape9"
        Me.Shape9.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape9.Top = 0.1968504!
        Me.Shape9.Width = 0.1968504!
        '
        'Shape10
        '
        Me.Shape10.Height = 0.3543307!
        Me.Shape10.Left = 3.543307!
        Me.Shape10.Name = "Shape10"
        Me.Shape10.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape10.Top = 0.1968504!
        Me.Shape10.Width = 0.1968504!
        '
        'Shape11
        '
        Me.Shape11.Height = 0.3543307!
        Me.Shape11.Left = 3.740158!
        Me.Shape11.Name = "Shape11"
        Me.Shape11.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape11.Top = 0.1968504!
        Me.Shape11.Width = 0.1968504!
        '
        'Shape12
        '
        Me.Shape12.Height = 0.3543307!
        Me.Shape12.Left = 3.937008!
        Me.Shape12.Name = "Shape12"
        Me.Shape12.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape12.Top = 0.1968504!
        Me.Shape12.Width = 0.1968504!
        '
        'Shape13
        '
        Me.Shape13.Height = 0.3543307!
        Me.Shape13.Left = 4.133859!
        Me.Shape13.Name = "Shape13"
        Me.Shape13.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape13.Top = 0.1968504!
        Me.Shape13.Width = 0.1968504!
        '
        'Shape14
        '
        Me.Shape14.Height = 0.3543307!
        Me.Shape14.Left = 4.330709!
        Me.Shape14.Name = "Shape14"
        Me.Shape14.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape14.Top = 0.1968504!
        Me.Shape14.Width = 0.1968504!
        '
        'Shape15
        '
        Me.Shape15.Height = 0.3543307!
        Me.Shape15.Left = 4.527559!
        Me.Shape15.Name = "Shape15"
        Me.Shape15.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape15.Top = 0.1968504!
        Me.Shape15.Width = 0.1968504!
        '
        'Shape16
        '
        Me.Shape16.Height = 0.3543307!
        Me.Shape16.Left = 4.72441!
        Me.Shape16.Name = "Shape16"
        Me.Shape16.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape16.Top = 0.1968504!
        Me.Shape16.Width = 0.1968504!
        '
        'Shape17
        '
        Me.Shape17.Height = 0.3543307!
        Me.Shape17.Left = 4.92126!
        Me.Shape17.Name = "Shape17"
        Me.Shape17.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape17.Top = 0.1968504!
        Me.Shape17.Width = 0.1968504!
        '
        'Shape18
        '
        Me.Shape18.Height = 0.3543307!
        Me.Shape18.Left = 5.118111!
        Me.Shape18.Name = "Shape18"
        Me.Shape18.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape18.Top = 0.1968504!
        Me.Shape18.Width = 0.1968504!
        '
        'Shape19
        '
        Me.Shape19.Height = 0.3543307!
        Me.Shape19.Left = 5.314961!
        Me.Shape19.Name = "Shape19"
        Me.Shape19.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape19.Top = 0.1968504!
        Me.Shape19.Width = 0.1968504!
        '
        'Shape20
        '
        Me.Shape20.Height = 0.3543307!
        Me.Shape20.Left = 5.511811!
        Me.Shape20.Name = "Shape20"
        Me.Shape20.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape20.Top = 0.1968504!
        Me.Shape20.Width = 0.1968504!
        '
        'Shape21
        '
        Me.Shape21.Height = 0.3543307!
        Me.Shape21.Left = 5.708662!
        Me.Shape21.Name = "Shape21"
        Me.Shape21.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape21.Top = 0.1968504!
        Me.Shape21.Width = 0.1968504!
        '
        'Shape22
        '
        Me.Shape22.Height = 0.3543307!
        Me.Shape22.Left = 5.905512!
        Me.Shape22.Name = "Shape22"
        Me.Shape22.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape22.Top = 0.1968504!
        Me.Shape22.Width = 0.1968504!
        '
        'Shape23
        '
        Me.Shape23.Height = 0.3543307!
        Me.Shape23.Left = 6.102363!
        Me.Shape23.Name = "Shape23"
        Me.Shape23.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape23.Top = 0.1968504!
        Me.Shape23.Width = 0.1968504!
        '
        'Shape24
        '
        Me.Shape24.Height = 0.3543307!
        Me.Shape24.Left = 6.299213!
        Me.Shape24.Name = "Shape24"
        Me.Shape24.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape24.Top = 0.1968504!
        Me.Shape24.Width = 0.1968504!
        '
        'Shape25
        '
        Me.Shape25.Height = 0.3543307!
        Me.Shape25.Left = 6.496063!
        Me.Shape25.Name = "Shape25"
        Me.Shape25.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape25.Top = 0.1968504!
        Me.Shape25.Width = 0.1968504!
        '
        'Shape26
        '
        Me.Shape26.Height = 0.3543307!
        Me.Shape26.Left = 6.692914!
        Me.Shape26.Name = "Shape26"
        Me.Shape26.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape26.Top = 0.1968504!
        Me.Shape26.Width = 0.1968504!
        '
        'Shape27
        '
        Me.Shape27.Height = 0.3543307!
        Me.Shape27.Left = 6.889764!
        Me.Shape27.Name = "Shape27"
        Me.Shape27.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape27.Top = 0.1968504!
        Me.Shape27.Width = 0.1968504!
        '
        'Shape28
        '
        Me.Shape28.Height = 0.3543307!
        Me.Shape28.Left = 7.086615!
        Me.Shape28.Name = "Shape28"
        Me.Shape28.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape28.Top = 0.1968504!
        Me.Shape28.Width = 0.1968504!
        '
        'Shape1
        '
        Me.Shape1.Height = 0.3543307!
        Me.Shape1.Left = 2.362205!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape1.Top = 0.1968504!
        Me.Shape1.Width = 0.1968504!
        '
        'Shape29
        '
        Me.Shape29.Height = 0.1968504!
        Me.Shape29.Left = 2.362205!
        Me.Shape29.Name = "Shape29"
        Me.Shape29.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape29.Top = 0!
        Me.Shape29.Width = 0.1968504!
        '
        'Shape30
        '
        Me.Shape30.Height = 0.1968504!
        Me.Shape30.Left = 2.559055!
        Me.Shape30.Name = "Shape30"
        Me.Shape30.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape30.Top = 0!
        Me.Shape30.Width = 0.1968504!
        '
        'Shape31
        '
        Me.Shape31.Height = 0.1968504!
        Me.Shape31.Left = 2.755906!
        Me.Shape31.Name = "Shape31"
        Me.Shape31.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape31.Top = 0!
        Me.Shape31.Width = 0.1968504!
        '
        'Shape32
        '
        Me.Shape32.Height = 0.1968504!
        Me.Shape32.Left = 2.952756!
        Me.Shape32.Name = "Shape32"
        Me.Shape32.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape32.Top = 0!
        Me.Shape32.Width = 0.1968504!
        '
        'Shape33
        '
        Me.Shape33.Height = 0.1968504!
        Me.Shape33.Left = 3.149606!
        Me.Shape33.Name = "Shape33"
        Me.Shape33.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape33.Top = 0!
        Me.Shape33.Width = 0.1968504!
        '
        'Shape34
        '
        Me.Shape34.Height = 0.1968504!
        Me.Shape34.Left = 3.346457!
        Me.Shape34.Name = "Shape34"
        Me.Shape34.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape34.Top = 0!
        Me.Shape34.Width = 0.1968504!
        '
        'Shape35
        '
        Me.Shape35.Height = 0.1968504!
        Me.Shape35.Left = 3.543307!
        Me.Shape35.Name = "Shape35"
        Me.Shape35.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape35.Top = 0!
        Me.Shape35.Width = 0.1968504!
        '
        'Shape36
        '
        Me.Shape36.Height = 0.1968504!
        Me.Shape36.Left = 3.740158!
        Me.Shape36.Name = "Shape36"
        Me.Shape36.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape36.Top = 0!
        Me.Shape36.Width = 0.1968504!
        '
        'Shape37
        '
        Me.Shape37.Height = 0.1968504!
        Me.Shape37.Left = 3.937008!
        Me.Shape37.Name = "Shape37"
        Me.Shape37.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape37.Top = 0!
        Me.Shape37.Width = 0.1968504!
        '
        'Shape38
        '
        Me.Shape38.Height = 0.1968504!
        Me.Shape38.Left = 4.133859!
        Me.Shape38.Name = "Shape38"
        Me.Shape38.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape38.Top = 0!
        Me.Shape38.Width = 0.1968504!
        '
        'Shape39
        '
        Me.Shape39.Height = 0.1968504!
        Me.Shape39.Left = 4.330709!
        Me.Shape39.Name = "Shape39"
        Me.Shape39.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape39.Top = 0!
        Me.Shape39.Width = 0.1968504!
        '
        'Shape40
        '
        Me.Shape40.Height = 0.1968504!
        Me.Shape40.Left = 4.527559!
        Me.Shape40.Name = "Shape40"
        Me.Shape40.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape40.Top = 0!
        Me.Shape40.Width = 0.1968504!
        '
        'Shape41
        '
        Me.Shape41.Height = 0.1968504!
        Me.Shape41.Left = 4.72441!
        Me.Shape41.Name = "Shape41"
        Me.Shape41.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape41.Top = 0!
        Me.Shape41.Width = 0.1968504!
        '
        'Shape42
        '
        Me.Shape42.Height = 0.1968504!
        Me.Shape42.Left = 4.92126!
        Me.Shape42.Name = "Shape42"
        Me.Shape42.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape42.Top = 0!
        Me.Shape42.Width = 0.1968504!
        '
        'Shape43
        '
        Me.Shape43.Height = 0.1968504!
        Me.Shape43.Left = 5.118111!
        Me.Shape43.Name = "Shape43"
        Me.Shape43.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape43.Top = 0!
        Me.Shape43.Width = 0.1968504!
        '
        'Shape44
        '
        Me.Shape44.Height = 0.1968504!
        Me.Shape44.Left = 5.314961!
        Me.Shape44.Name = "Shape44"
        Me.Shape44.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape44.Top = 0!
        Me.Shape44.Width = 0.1968504!
        '
        'Shape45
        '
        Me.Shape45.Height = 0.1968504!
        Me.Shape45.Left = 5.511811!
        Me.Shape45.Name = "Shape45"
        Me.Shape45.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape45.Top = 0!
        Me.Shape45.Width = 0.1968504!
        '
        'Shape46
        '
        Me.Shape46.Height = 0.1968504!
        Me.Shape46.Left = 5.708662!
        Me.Shape46.Name = "Shape46"
        Me.Shape46.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape46.Top = 0!
        Me.Shape46.Width = 0.1968504!
        '
        'Shape47
        '
        Me.Shape47.Height = 0.1968504!
        Me.Shape47.Left = 5.905512!
        Me.Shape47.Name = "Shape47"
        Me.Shape47.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape47.Top = 0!
        Me.Shape47.Width = 0.1968504!
        '
        'Shape48
        '
        Me.Shape48.Height = 0.1968504!
        Me.Shape48.Left = 6.102363!
        Me.Shape48.Name = "Shape48"
        Me.Shape48.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape48.Top = 0!
        Me.Shape48.Width = 0.1968504!
        '
        'Shape49
        '
        Me.Shape49.Height = 0.1968504!
        Me.Shape49.Left = 6.299213!
        Me.Shape49.Name = "Shape49"
        Me.Shape49.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape49.Top = 0!
        Me.Shape49.Width = 0.1968504!
        '
        'Shape50
        '
        Me.Shape50.Height = 0.1968504!
        Me.Shape50.Left = 6.496063!
        Me.Shape50.Name = "Shape50"
        Me.Shape50.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape50.Top = 0!
        Me.Shape50.Width = 0.1968504!
        '
        'Shape51
        '
        Me.Shape51.Height = 0.1968504!
        Me.Shape51.Left = 6.692914!
        Me.Shape51.Name = "Shape51"
        Me.Shape51.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape51.Top = 0!
        Me.Shape51.Width = 0.1968504!
        '
        'Shape52
        '
        Me.Shape52.Height = 0.1968504!
        Me.Shape52.Left = 6.889764!
        Me.Shape52.Name = "Shape52"
        Me.Shape52.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape52.Top = 0!
        Me.Shape52.Width = 0.1968504!
        '
        'Shape53
        '
        Me.Shape53.Height = 0.1968504!
        Me.Shape53.Left = 7.086615!
        Me.Shape53.Name = "Shape53"
        Me.Shape53.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape53.Top = 0!
        Me.Shape53.Width = 0.1968504!
        '
        'Shape55
        '
        Me.Shape55.Height = 0.551181!
        Me.Shape55.Left = 0!
        Me.Shape55.Name = "Shape55"
        Me.Shape55.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape55.Top = 0!
        Me.Shape55.Width = 2.362205!
        '
        'Line1
        '
        Me.Line1.Height = 0.551181!
        Me.Line1.Left = 3.346457!
        Me.Line1.LineWeight = 4.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0!
        Me.Line1.Width = 0!
        Me.Line1.X1 = 3.346457!
        Me.Line1.X2 = 3.346457!
        Me.Line1.Y1 = 0!
        Me.Line1.Y2 = 0.551181!
        '
        'Line2
        '
        Me.Line2.Height = 0.551181!
        Me.Line2.Left = 4.355118!
        Me.Line2.LineWeight = 4.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0!
        Me.Line2.Width = 0!
        Me.Line2.X1 = 4.355118!
        Me.Line2.X2 = 4.355118!
        Me.Line2.Y1 = 0!
        Me.Line2.Y2 = 0.551181!
        '
        'Line3
        '
        Me.Line3.Height = 0.551181!
        Me.Line3.Left = 5.314961!
        Me.Line3.LineWeight = 4.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0!
        Me.Line3.Width = 0!
        Me.Line3.X1 = 5.314961!
        Me.Line3.X2 = 5.314961!
        Me.Line3.Y1 = 0!
        Me.Line3.Y2 = 0.551181!
        '
        'Line4
        '
        Me.Line4.Height = 0.551181!
        Me.Line4.Left = 6.299213!
        Me.Line4.LineWeight = 4.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0!
        Me.Line4.Width = 0!
        Me.Line4.X1 = 6.299213!
        Me.Line4.X2 = 6.299213!
        Me.Line4.Y1 = 0!
        Me.Line4.Y2 = 0.551181!
        '
        'Line5
        '
        Me.Line5.Height = 0.551181!
        Me.Line5.Left = 7.283465!
        Me.Line5.LineWeight = 4.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0!
        Me.Line5.Width = 0!
        Me.Line5.X1 = 7.283465!
        Me.Line5.X2 = 7.283465!
        Me.Line5.Y1 = 0!
        Me.Line5.Y2 = 0.551181!
        '
        'Shape56
        '
        Me.Shape56.Height = 0.3543307!
        Me.Shape56.Left = 7.283465!
        Me.Shape56.Name = "Shape56"
        Me.Shape56.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape56.Top = 0.1968504!
        Me.Shape56.Width = 0.1968504!
        '
        'Shape57
        '
        Me.Shape57.Height = 0.3543307!
        Me.Shape57.Left = 7.480316!
        Me.Shape57.Name = "Shape57"
        Me.Shape57.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape57.Top = 0.1968504!
        Me.Shape57.Width = 0.1968504!
        '
        'Shape58
        '
        Me.Shape58.Height = 0.3543307!
        Me.Shape58.Left = 7.677166!
        Me.Shape58.Name = "Shape58"
        Me.Shape58.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape58.Top = 0.1968504!
        Me.Shape58.Width = 0.1968504!
        '
        'Shape59
        '
        Me.Shape59.Height = 0.3543307!
        Me.Shape59.Left = 7.874016!
        Me.Shape59.Name = "Shape59"
        Me.Shape59.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape59.Top = 0.1968504!
        Me.Shape59.Width = 0.1968504!
        '
        'Shape60
        '
        Me.Shape60.Height = 0.3543307!
        Me.Shape60.Left = 8.070867!
        Me.Shape60.Name = "Shape60"
        Me.Shape60.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape60.Top = 0.1968504!
        Me.Shape60.Width = 0.1968504!
        '
        'Shape61
        '
        Me.Shape61.Height = 0.1968504!
        Me.Shape61.Left = 7.283465!
        Me.Shape61.Name = "Shape61"
        Me.Shape61.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape61.Top = 0!
        Me.Shape61.Width = 0.1968504!
        '
        'Shape62
        '
        Me.Shape62.Height = 0.1968504!
        Me.Shape62.Left = 7.480316!
        Me.Shape62.Name = "Shape62"
        Me.Shape62.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape62.Top = 0!
        Me.Shape62.Width = 0.1968504!
        '
        'Shape63
        '
        Me.Shape63.Height = 0.1968504!
        Me.Shape63.Left = 7.677166!
        Me.Shape63.Name = "Shape63"
        Me.Shape63.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape63.Top = 0!
        Me.Shape63.Width = 0.1968504!
        '
        'Shape64
        '
        Me.Shape64.Height = 0.1968504!
        Me.Shape64.Left = 7.874016!
        Me.Shape64.Name = "Shape64"
        Me.Shape64.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape64.Top = 0!
        Me.Shape64.Width = 0.1968504!
        '
        'Shape65
        '
        Me.Shape65.Height = 0.1968504!
        Me.Shape65.Left = 8.070867!
        Me.Shape65.Name = "Shape65"
        Me.Shape65.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape65.Top = 0!
        Me.Shape65.Width = 0.1968504!
        '
        'Line6
        '
        Me.Line6.Height = 0.551181!
        Me.Line6.Left = 8.267717!
        Me.Line6.LineWeight = 4.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0!
        Me.Line6.Width = 0!
        Me.Line6.X1 = 8.267717!
        Me.Line6.X2 = 8.267717!
        Me.Line6.Y1 = 0!
        Me.Line6.Y2 = 0.551181!
        '
        'Shape72
        '
        Me.Shape72.BackColor = System.Drawing.Color.Black
        Me.Shape72.Height = 0.07874016!
        Me.Shape72.Left = 0.05905512!
        Me.Shape72.Name = "Shape72"
        Me.Shape72.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.Shape72.Top = 0.3688977!
        Me.Shape72.Width = 0.07874016!
        '
        'Statino_Compak
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0!
        Me.PageSettings.Margins.Left = 0!
        Me.PageSettings.Margins.Right = 0!
        Me.PageSettings.Margins.Top = 0!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 9.06!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Custom
        Me.PageSettings.PaperName = "Custom paper"
        Me.PageSettings.PaperWidth = 0.55!
        Me.PrintWidth = 10.1031!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.Detail1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; fo" &
                    "nt-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.txtcat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtqualifica1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
