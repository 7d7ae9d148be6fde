Partial Public Class statino_dt_F
    Inherits GrapeCity.ActiveReports.SectionReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(statino_dt_F))
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtnome1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape97 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape95 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape89 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape51 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtbib1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtnaz1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcat1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Shape3 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape20 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape21 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape22 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape23 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape4 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape5 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape6 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape8 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape9 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape10 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape11 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape12 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape18 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape25 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape26 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape27 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape28 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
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
        Me.Shape52 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape53 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape54 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape57 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape19 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape62 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape63 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape64 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape65 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape66 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape7 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape94 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape96 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Shape55 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape58 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape60 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape61 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape67 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape68 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape69 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape70 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape71 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape13 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line8 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line9 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line10 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line11 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line12 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line13 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line14 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line15 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line16 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line17 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line18 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line19 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line20 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line21 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line22 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line23 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line24 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line25 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line26 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line27 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line28 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line29 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line30 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line31 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line32 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line33 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line34 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line35 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line36 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line37 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line38 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line39 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line40 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line41 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line42 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbib1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnaz1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label5, Me.txtnome1, Me.Label28, Me.Shape97, Me.Label27, Me.Shape95, Me.Label24, Me.Shape89, Me.Label6, Me.Label22, Me.Label21, Me.Label20, Me.Label11, Me.Label10, Me.Label8, Me.Shape51, Me.Label3, Me.Label2, Me.Label4, Me.Label1, Me.txtbib1, Me.txtnaz1, Me.txtcat1, Me.Shape1, Me.Line1, Me.Shape3, Me.Shape20, Me.Shape21, Me.Shape22, Me.Shape23, Me.Shape2, Me.Shape4, Me.Shape5, Me.Shape6, Me.Shape8, Me.Shape9, Me.Shape10, Me.Shape11, Me.Shape12, Me.Shape18, Me.Shape25, Me.Shape26, Me.Shape27, Me.Shape28, Me.Shape29, Me.Shape30, Me.Shape31, Me.Shape32, Me.Shape33, Me.Shape34, Me.Shape35, Me.Shape36, Me.Shape37, Me.Shape38, Me.Shape39, Me.Shape40, Me.Shape41, Me.Shape42, Me.Shape43, Me.Shape44, Me.Shape45, Me.Shape46, Me.Shape47, Me.Shape48, Me.Shape49, Me.Shape50, Me.Shape52, Me.Shape53, Me.Shape54, Me.Shape57, Me.Shape19, Me.Shape62, Me.Shape63, Me.Shape64, Me.Shape65, Me.Shape66, Me.Shape7, Me.Shape94, Me.Shape96, Me.Line2, Me.Shape55, Me.Shape58, Me.Shape60, Me.Shape61, Me.Shape67, Me.Label7, Me.Shape68, Me.Shape69, Me.Label12, Me.Shape70, Me.Shape71, Me.Shape13, Me.Line3, Me.Line4, Me.Line5, Me.Line6, Me.Line7, Me.Line8, Me.Line9, Me.Line10, Me.Line11, Me.Line12, Me.Line13, Me.Line14, Me.Line15, Me.Line16, Me.Line17, Me.Line18, Me.Line19, Me.Line20, Me.Line21, Me.Line22, Me.Line23, Me.Line24, Me.Line25, Me.Line26, Me.Line27, Me.Line28, Me.Line29, Me.Line30, Me.Line31, Me.Line32, Me.Line33, Me.Line34, Me.Line35, Me.Line36, Me.Line37, Me.Line38, Me.Line39, Me.Line40, Me.Line41, Me.Line42})
        Me.Detail1.Height = 0.7874016!
        Me.Detail1.Name = "Detail1"
        '
        'Label5
        '
        Me.Label5.Height = 0.1181102!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 3.81378!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 6.75pt; font-weight: bold; text-align: center"
        Me.Label5.Text = "Tot"
        Me.Label5.Top = 0.3937008!
        Me.Label5.Width = 0.246063!
        '
        'txtnome1
        '
        Me.txtnome1.DataField = "nome"
        Me.txtnome1.Height = 0.3200788!
        Me.txtnome1.Left = 0.02440945!
        Me.txtnome1.Name = "txtnome1"
        Me.txtnome1.Style = "font-size: 9.75pt; vertical-align: middle"
        Me.txtnome1.Text = "txtnome1lungho, nomelunghissimo"
        Me.txtnome1.Top = 0.2704725!
        Me.txtnome1.Width = 1.082677!
        '
        'Label28
        '
        Me.Label28.Height = 0.1181102!
        Me.Label28.HyperLink = Nothing
        Me.Label28.Left = 9.768505!
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "font-size: 6.75pt; font-weight: bold; text-align: center"
        Me.Label28.Text = "R"
        Me.Label28.Top = 0.0!
        Me.Label28.Width = 0.2755905!
        '
        'Shape97
        '
        Me.Shape97.Height = 0.1181102!
        Me.Shape97.Left = 9.768505!
        Me.Shape97.Name = "Shape97"
        Me.Shape97.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape97.Top = 0.0!
        Me.Shape97.Width = 0.2755905!
        '
        'Label27
        '
        Me.Label27.Height = 0.1181102!
        Me.Label27.HyperLink = Nothing
        Me.Label27.Left = 9.177954!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "font-size: 6.75pt; font-weight: bold; text-align: center"
        Me.Label27.Text = "FINAL"
        Me.Label27.Top = 0.0!
        Me.Label27.Width = 0.5905512!
        '
        'Shape95
        '
        Me.Shape95.Height = 0.1181102!
        Me.Shape95.Left = 9.177954!
        Me.Shape95.LineWeight = 2.0!
        Me.Shape95.Name = "Shape95"
        Me.Shape95.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape95.Top = 5.960464E-08!
        Me.Shape95.Width = 0.5905512!
        '
        'Label24
        '
        Me.Label24.Height = 0.1181102!
        Me.Label24.HyperLink = Nothing
        Me.Label24.Left = 5.929922!
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "font-size: 6.75pt; font-weight: bold; text-align: center"
        Me.Label24.Text = "Tot 2 Phases"
        Me.Label24.Top = 0.0!
        Me.Label24.Width = 0.738189!
        '
        'Shape89
        '
        Me.Shape89.Height = 0.1181102!
        Me.Shape89.Left = 5.929922!
        Me.Shape89.Name = "Shape89"
        Me.Shape89.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape89.Top = 5.960464E-08!
        Me.Shape89.Width = 0.738189!
        '
        'Label6
        '
        Me.Label6.Height = 0.1181102!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 4.798032!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 6.75pt; font-weight: bold; text-align: center"
        Me.Label6.Text = "Tot Phase 1"
        Me.Label6.Top = 0.0!
        Me.Label6.Width = 0.738189!
        '
        'Label22
        '
        Me.Label22.Height = 0.1181102!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 7.996851!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "font-size: 6.75pt; font-weight: bold; text-align: center"
        Me.Label22.Text = "Tot"
        Me.Label22.Top = 0.3937008!
        Me.Label22.Width = 0.246063!
        '
        'Label21
        '
        Me.Label21.Height = 0.1181102!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 5.290158!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "font-size: 6.75pt; font-weight: bold; text-align: center"
        Me.Label21.Text = "Tot"
        Me.Label21.Top = 0.3937008!
        Me.Label21.Width = 0.246063!
        '
        'Label20
        '
        Me.Label20.Height = 0.1181102!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 2.337402!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "font-size: 6.75pt; font-weight: bold; text-align: center"
        Me.Label20.Text = "Tot"
        Me.Label20.Top = 0.3937008!
        Me.Label20.Width = 0.246063!
        '
        'Label11
        '
        Me.Label11.Height = 0.1181102!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 5.536221!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 6.75pt; text-align: center"
        Me.Label11.Text = "80"
        Me.Label11.Top = 0.3937008!
        Me.Label11.Width = 2.46063!
        '
        'Label10
        '
        Me.Label10.Height = 0.1181102!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 2.583465!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 6.75pt; text-align: center"
        Me.Label10.Text = "50"
        Me.Label10.Top = 0.3937008!
        Me.Label10.Width = 1.230315!
        '
        'Label8
        '
        Me.Label8.Height = 0.1181102!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 2.337402!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 6.75pt; text-align: center"
        Me.Label8.Text = "20"
        Me.Label8.Top = 0.0!
        Me.Label8.Width = 1.230315!
        '
        'Shape51
        '
        Me.Shape51.Height = 0.1181102!
        Me.Shape51.Left = 2.337402!
        Me.Shape51.Name = "Shape51"
        Me.Shape51.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape51.Top = 0.0!
        Me.Shape51.Width = 1.230315!
        '
        'Label3
        '
        Me.Label3.Height = 0.1181102!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 4.059843!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 6.75pt; text-align: center"
        Me.Label3.Text = "60"
        Me.Label3.Top = 0.3937008!
        Me.Label3.Width = 1.230315!
        '
        'Label2
        '
        Me.Label2.Height = 0.1181102!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 1.107086!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 6.75pt; text-align: center"
        Me.Label2.Text = "40"
        Me.Label2.Top = 0.3937008!
        Me.Label2.Width = 1.230315!
        '
        'Label4
        '
        Me.Label4.Height = 0.1181102!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 1.107087!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 6.75pt; text-align: center"
        Me.Label4.Text = "10"
        Me.Label4.Top = 0.0!
        Me.Label4.Width = 1.230315!
        '
        'Label1
        '
        Me.Label1.Height = 0.1181102!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 3.567717!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 6.75pt; text-align: center"
        Me.Label1.Text = "30"
        Me.Label1.Top = 0.0!
        Me.Label1.Width = 1.230315!
        '
        'txtbib1
        '
        Me.txtbib1.DataField = "bib"
        Me.txtbib1.Height = 0.2755905!
        Me.txtbib1.Left = 0.02440945!
        Me.txtbib1.MultiLine = False
        Me.txtbib1.Name = "txtbib1"
        Me.txtbib1.Style = "font-size: 15.75pt; font-weight: bold; vertical-align: middle"
        Me.txtbib1.Text = "6"
        Me.txtbib1.Top = 0.02440945!
        Me.txtbib1.Width = 0.1968504!
        '
        'txtnaz1
        '
        Me.txtnaz1.DataField = "naz"
        Me.txtnaz1.Height = 0.2755905!
        Me.txtnaz1.Left = 0.2212599!
        Me.txtnaz1.MultiLine = False
        Me.txtnaz1.Name = "txtnaz1"
        Me.txtnaz1.Style = "font-size: 12pt; vertical-align: middle"
        Me.txtnaz1.Text = "CYP"
        Me.txtnaz1.Top = 0.0!
        Me.txtnaz1.Width = 0.4429134!
        '
        'txtcat1
        '
        Me.txtcat1.DataField = "cat"
        Me.txtcat1.Height = 0.2755905!
        Me.txtcat1.Left = 0.6889764!
        Me.txtcat1.MultiLine = False
        Me.txtcat1.Name = "txtcat1"
        Me.txtcat1.Style = "font-size: 12pt; vertical-align: middle"
        Me.txtcat1.Text = "tcat/qua"
        Me.txtcat1.Top = 0.0!
        Me.txtcat1.Width = 0.4181103!
        '
        'Shape1
        '
        Me.Shape1.Height = 0.2755905!
        Me.Shape1.Left = 1.107086!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape1.Top = 0.1181102!
        Me.Shape1.Width = 0.246063!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0!
        Me.Line1.LineWeight = 4.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.7874016!
        Me.Line1.Width = 10.07874!
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 10.07874!
        Me.Line1.Y1 = 0.7874016!
        Me.Line1.Y2 = 0.7874016!
        '
        'Shape3
        '
        Me.Shape3.Height = 0.2755905!
        Me.Shape3.Left = 1.35315!
        Me.Shape3.Name = "Shape3"
        Me.Shape3.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape3.Top = 0.1181102!
        Me.Shape3.Width = 0.246063!
        '
        'Shape20
        '
        Me.Shape20.Height = 0.2755905!
        Me.Shape20.Left = 1.599213!
        Me.Shape20.Name = "Shape20"
        Me.Shape20.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape20.Top = 0.1181102!
        Me.Shape20.Width = 0.246063!
        '
        'Shape21
        '
        Me.Shape21.Height = 0.2755905!
        Me.Shape21.Left = 1.845276!
        Me.Shape21.Name = "Shape21"
        Me.Shape21.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape21.Top = 0.1181102!
        Me.Shape21.Width = 0.246063!
        '
        'Shape22
        '
        Me.Shape22.Height = 0.2755905!
        Me.Shape22.Left = 2.091339!
        Me.Shape22.Name = "Shape22"
        Me.Shape22.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape22.Top = 0.1181102!
        Me.Shape22.Width = 0.246063!
        '
        'Shape23
        '
        Me.Shape23.Height = 0.2755905!
        Me.Shape23.Left = 2.337402!
        Me.Shape23.Name = "Shape23"
        Me.Shape23.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape23.Top = 0.1181102!
        Me.Shape23.Width = 0.246063!
        '
        'Shape2
        '
        Me.Shape2.Height = 0.2755905!
        Me.Shape2.Left = 2.583465!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape2.Top = 0.1181102!
        Me.Shape2.Width = 0.246063!
        '
        'Shape4
        '
        Me.Shape4.Height = 0.2755905!
        Me.Shape4.Left = 2.829528!
        Me.Shape4.Name = "Shape4"
        Me.Shape4.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape4.Top = 0.1181102!
        Me.Shape4.Width = 0.246063!
        '
        'Shape5
        '
        Me.Shape5.Height = 0.2755905!
        Me.Shape5.Left = 3.075591!
        Me.Shape5.Name = "Shape5"
        Me.Shape5.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape5.Top = 0.1181102!
        Me.Shape5.Width = 0.246063!
        '
        'Shape6
        '
        Me.Shape6.Height = 0.2755905!
        Me.Shape6.Left = 3.321654!
        Me.Shape6.Name = "Shape6"
        Me.Shape6.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape6.Top = 0.1181102!
        Me.Shape6.Width = 0.246063!
        '
        'Shape8
        '
        Me.Shape8.Height = 0.2755905!
        Me.Shape8.Left = 3.567717!
        Me.Shape8.Name = "Shape8"
        Me.Shape8.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape8.Top = 0.1181102!
        Me.Shape8.Width = 0.246063!
        '
        'Shape9
        '
        Me.Shape9.Height = 0.2755905!
        Me.Shape9.Left = 3.81378!
        Me.Shape9.Name = "Shape9"
        Me.Shape9.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape9.Top = 0.1181102!
        Me.Shape9.Width = 0.246063!
        '
        'Shape10
        '
        Me.Shape10.Height = 0.2755905!
        Me.Shape10.Left = 4.059843!
        Me.Shape10.Name = "Shape10"
        Me.Shape10.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape10.Top = 0.1181102!
        Me.Shape10.Width = 0.246063!
        '
        'Shape11
        '
        Me.Shape11.Height = 0.2755905!
        Me.Shape11.Left = 4.305906!
        Me.Shape11.Name = "Shape11"
        Me.Shape11.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape11.Top = 0.1181102!
        Me.Shape11.Width = 0.246063!
        '
        'Shape12
        '
        Me.Shape12.Height = 0.2755905!
        Me.Shape12.Left = 4.551969!
        Me.Shape12.Name = "Shape12"
        Me.Shape12.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape12.Top = 0.1181102!
        Me.Shape12.Width = 0.246063!
        '
        'Shape18
        '
        Me.Shape18.BackColor = System.Drawing.Color.Gainsboro
        Me.Shape18.Height = 0.2755905!
        Me.Shape18.Left = 4.798031!
        Me.Shape18.Name = "Shape18"
        Me.Shape18.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape18.Top = 0.1181102!
        Me.Shape18.Width = 0.738189!
        '
        'Shape25
        '
        Me.Shape25.Height = 0.2755905!
        Me.Shape25.Left = 1.107086!
        Me.Shape25.Name = "Shape25"
        Me.Shape25.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape25.Top = 0.511811!
        Me.Shape25.Width = 0.246063!
        '
        'Shape26
        '
        Me.Shape26.Height = 0.2755905!
        Me.Shape26.Left = 1.35315!
        Me.Shape26.Name = "Shape26"
        Me.Shape26.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape26.Top = 0.5118111!
        Me.Shape26.Width = 0.246063!
        '
        'Shape27
        '
        Me.Shape27.Height = 0.2755905!
        Me.Shape27.Left = 1.599213!
        Me.Shape27.Name = "Shape27"
        Me.Shape27.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape27.Top = 0.5118111!
        Me.Shape27.Width = 0.246063!
        '
        'Shape28
        '
        Me.Shape28.Height = 0.2755905!
        Me.Shape28.Left = 1.845276!
        Me.Shape28.Name = "Shape28"
        Me.Shape28.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape28.Top = 0.5118111!
        Me.Shape28.Width = 0.246063!
        '
        'Shape29
        '
        Me.Shape29.Height = 0.2755905!
        Me.Shape29.Left = 2.091339!
        Me.Shape29.Name = "Shape29"
        Me.Shape29.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape29.Top = 0.5118111!
        Me.Shape29.Width = 0.246063!
        '
        'Shape30
        '
        Me.Shape30.BackColor = System.Drawing.Color.Gainsboro
        Me.Shape30.Height = 0.2755905!
        Me.Shape30.Left = 2.337402!
        Me.Shape30.Name = "Shape30"
        Me.Shape30.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape30.Top = 0.5118111!
        Me.Shape30.Width = 0.246063!
        '
        'Shape31
        '
        Me.Shape31.Height = 0.2755905!
        Me.Shape31.Left = 2.583465!
        Me.Shape31.Name = "Shape31"
        Me.Shape31.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape31.Top = 0.5118111!
        Me.Shape31.Width = 0.246063!
        '
        'Shape32
        '
        Me.Shape32.Height = 0.2755905!
        Me.Shape32.Left = 2.829528!
        Me.Shape32.Name = "Shape32"
        Me.Shape32.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape32.Top = 0.5118111!
        Me.Shape32.Width = 0.246063!
        '
        'Shape33
        '
        Me.Shape33.Height = 0.2755905!
        Me.Shape33.Left = 3.075591!
        Me.Shape33.Name = "Shape33"
        Me.Shape33.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape33.Top = 0.5118111!
        Me.Shape33.Width = 0.246063!
        '
        'Shape34
        '
        Me.Shape34.Height = 0.2755905!
        Me.Shape34.Left = 3.321654!
        Me.Shape34.Name = "Shape34"
        Me.Shape34.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape34.Top = 0.5118111!
        Me.Shape34.Width = 0.246063!
        '
        'Shape35
        '
        Me.Shape35.Height = 0.2755905!
        Me.Shape35.Left = 3.567717!
        Me.Shape35.Name = "Shape35"
        Me.Shape35.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape35.Top = 0.5118111!
        Me.Shape35.Width = 0.246063!
        '
        'Shape36
        '
        Me.Shape36.BackColor = System.Drawing.Color.Gainsboro
        Me.Shape36.Height = 0.2755905!
        Me.Shape36.Left = 3.81378!
        Me.Shape36.Name = "Shape36"
        Me.Shape36.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape36.Top = 0.5118111!
        Me.Shape36.Width = 0.246063!
        '
        'Shape37
        '
        Me.Shape37.Height = 0.2755905!
        Me.Shape37.Left = 4.059843!
        Me.Shape37.Name = "Shape37"
        Me.Shape37.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape37.Top = 0.5118111!
        Me.Shape37.Width = 0.246063!
        '
        'Shape38
        '
        Me.Shape38.Height = 0.2755905!
        Me.Shape38.Left = 4.305906!
        Me.Shape38.Name = "Shape38"
        Me.Shape38.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape38.Top = 0.5118111!
        Me.Shape38.Width = 0.246063!
        '
        'Shape39
        '
        Me.Shape39.Height = 0.2755905!
        Me.Shape39.Left = 4.551969!
        Me.Shape39.Name = "Shape39"
        Me.Shape39.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape39.Top = 0.5118111!
        Me.Shape39.Width = 0.246063!
        '
        'Shape40
        '
        Me.Shape40.Height = 0.2755905!
        Me.Shape40.Left = 4.798032!
        Me.Shape40.Name = "Shape40"
        Me.Shape40.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape40.Top = 0.5118111!
        Me.Shape40.Width = 0.246063!
        '
        'Shape41
        '
        Me.Shape41.Height = 0.2755905!
        Me.Shape41.Left = 5.044095!
        Me.Shape41.Name = "Shape41"
        Me.Shape41.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape41.Top = 0.5118111!
        Me.Shape41.Width = 0.246063!
        '
        'Shape42
        '
        Me.Shape42.BackColor = System.Drawing.Color.Gainsboro
        Me.Shape42.Height = 0.2755905!
        Me.Shape42.Left = 5.290158!
        Me.Shape42.Name = "Shape42"
        Me.Shape42.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape42.Top = 0.5118111!
        Me.Shape42.Width = 0.246063!
        '
        'Shape43
        '
        Me.Shape43.Height = 0.2755905!
        Me.Shape43.Left = 5.536221!
        Me.Shape43.Name = "Shape43"
        Me.Shape43.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape43.Top = 0.5118111!
        Me.Shape43.Width = 0.246063!
        '
        'Shape44
        '
        Me.Shape44.Height = 0.2755905!
        Me.Shape44.Left = 5.782283!
        Me.Shape44.Name = "Shape44"
        Me.Shape44.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape44.Top = 0.511811!
        Me.Shape44.Width = 0.246063!
        '
        'Shape45
        '
        Me.Shape45.Height = 0.2755905!
        Me.Shape45.Left = 6.028347!
        Me.Shape45.Name = "Shape45"
        Me.Shape45.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape45.Top = 0.5118111!
        Me.Shape45.Width = 0.246063!
        '
        'Shape46
        '
        Me.Shape46.Height = 0.2755905!
        Me.Shape46.Left = 6.27441!
        Me.Shape46.Name = "Shape46"
        Me.Shape46.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape46.Top = 0.5118111!
        Me.Shape46.Width = 0.246063!
        '
        'Shape47
        '
        Me.Shape47.Height = 0.2755905!
        Me.Shape47.Left = 6.520473!
        Me.Shape47.Name = "Shape47"
        Me.Shape47.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape47.Top = 0.5118111!
        Me.Shape47.Width = 0.246063!
        '
        'Shape48
        '
        Me.Shape48.Height = 0.2755905!
        Me.Shape48.Left = 6.766536!
        Me.Shape48.Name = "Shape48"
        Me.Shape48.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape48.Top = 0.5118111!
        Me.Shape48.Width = 0.246063!
        '
        'Shape49
        '
        Me.Shape49.Height = 0.1181102!
        Me.Shape49.Left = 1.107087!
        Me.Shape49.Name = "Shape49"
        Me.Shape49.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape49.Top = 5.960464E-08!
        Me.Shape49.Width = 1.230314!
        '
        'Shape50
        '
        Me.Shape50.Height = 0.1181102!
        Me.Shape50.Left = 1.107086!
        Me.Shape50.Name = "Shape50"
        Me.Shape50.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape50.Top = 0.3937008!
        Me.Shape50.Width = 1.230315!
        '
        'Shape52
        '
        Me.Shape52.Height = 0.1181102!
        Me.Shape52.Left = 2.583465!
        Me.Shape52.Name = "Shape52"
        Me.Shape52.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape52.Top = 0.3937008!
        Me.Shape52.Width = 1.230315!
        '
        'Shape53
        '
        Me.Shape53.Height = 0.1181102!
        Me.Shape53.Left = 3.567717!
        Me.Shape53.Name = "Shape53"
        Me.Shape53.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape53.Top = 0.0!
        Me.Shape53.Width = 1.230315!
        '
        'Shape54
        '
        Me.Shape54.Height = 0.1181102!
        Me.Shape54.Left = 4.059843!
        Me.Shape54.Name = "Shape54"
        Me.Shape54.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape54.Top = 0.3937008!
        Me.Shape54.Width = 1.230315!
        '
        'Shape57
        '
        Me.Shape57.Height = 0.1181102!
        Me.Shape57.Left = 5.536221!
        Me.Shape57.Name = "Shape57"
        Me.Shape57.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape57.Top = 0.3937008!
        Me.Shape57.Width = 2.46063!
        '
        'Shape19
        '
        Me.Shape19.Height = 0.1181102!
        Me.Shape19.Left = 4.798032!
        Me.Shape19.Name = "Shape19"
        Me.Shape19.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape19.Top = 5.960464E-08!
        Me.Shape19.Width = 0.738189!
        '
        'Shape62
        '
        Me.Shape62.Height = 0.2755905!
        Me.Shape62.Left = 7.012599!
        Me.Shape62.Name = "Shape62"
        Me.Shape62.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape62.Top = 0.5118111!
        Me.Shape62.Width = 0.246063!
        '
        'Shape63
        '
        Me.Shape63.Height = 0.2755905!
        Me.Shape63.Left = 7.258662!
        Me.Shape63.Name = "Shape63"
        Me.Shape63.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape63.Top = 0.5118111!
        Me.Shape63.Width = 0.246063!
        '
        'Shape64
        '
        Me.Shape64.Height = 0.2755905!
        Me.Shape64.Left = 7.504725!
        Me.Shape64.Name = "Shape64"
        Me.Shape64.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape64.Top = 0.5118111!
        Me.Shape64.Width = 0.246063!
        '
        'Shape65
        '
        Me.Shape65.Height = 0.2755905!
        Me.Shape65.Left = 7.750788!
        Me.Shape65.Name = "Shape65"
        Me.Shape65.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape65.Top = 0.5118111!
        Me.Shape65.Width = 0.246063!
        '
        'Shape66
        '
        Me.Shape66.BackColor = System.Drawing.Color.Gainsboro
        Me.Shape66.Height = 0.2755905!
        Me.Shape66.Left = 7.996851!
        Me.Shape66.Name = "Shape66"
        Me.Shape66.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape66.Top = 0.5118111!
        Me.Shape66.Width = 0.246063!
        '
        'Shape7
        '
        Me.Shape7.BackColor = System.Drawing.Color.Gainsboro
        Me.Shape7.Height = 0.2755905!
        Me.Shape7.Left = 5.929922!
        Me.Shape7.Name = "Shape7"
        Me.Shape7.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape7.Top = 0.1181103!
        Me.Shape7.Width = 0.738189!
        '
        'Shape94
        '
        Me.Shape94.BackColor = System.Drawing.Color.Gainsboro
        Me.Shape94.Height = 0.6692914!
        Me.Shape94.Left = 9.177954!
        Me.Shape94.LineWeight = 2.0!
        Me.Shape94.Name = "Shape94"
        Me.Shape94.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape94.Top = 0.1181103!
        Me.Shape94.Width = 0.5905512!
        '
        'Shape96
        '
        Me.Shape96.BackColor = System.Drawing.Color.Gainsboro
        Me.Shape96.Height = 0.6692914!
        Me.Shape96.Left = 9.768505!
        Me.Shape96.LineWeight = 2.0!
        Me.Shape96.Name = "Shape96"
        Me.Shape96.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape96.Top = 0.1181102!
        Me.Shape96.Width = 0.2755905!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 0.02440945!
        Me.Line2.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Dot
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.7625985!
        Me.Line2.Width = 1.082678!
        Me.Line2.X1 = 0.02440945!
        Me.Line2.X2 = 1.107087!
        Me.Line2.Y1 = 0.7625985!
        Me.Line2.Y2 = 0.7625985!
        '
        'Shape55
        '
        Me.Shape55.Height = 0.7874016!
        Me.Shape55.Left = 0.0!
        Me.Shape55.Name = "Shape55"
        Me.Shape55.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape55.Top = 0.0!
        Me.Shape55.Width = 1.107087!
        '
        'Shape58
        '
        Me.Shape58.Height = 0.1181102!
        Me.Shape58.Left = 7.996851!
        Me.Shape58.Name = "Shape58"
        Me.Shape58.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape58.Top = 0.3937008!
        Me.Shape58.Width = 0.246063!
        '
        'Shape60
        '
        Me.Shape60.Height = 0.1181102!
        Me.Shape60.Left = 5.290158!
        Me.Shape60.Name = "Shape60"
        Me.Shape60.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape60.Top = 0.3937008!
        Me.Shape60.Width = 0.246063!
        '
        'Shape61
        '
        Me.Shape61.Height = 0.1181102!
        Me.Shape61.Left = 2.337402!
        Me.Shape61.Name = "Shape61"
        Me.Shape61.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape61.Top = 0.3937008!
        Me.Shape61.Width = 0.246063!
        '
        'Shape67
        '
        Me.Shape67.Height = 0.1181102!
        Me.Shape67.Left = 3.81378!
        Me.Shape67.Name = "Shape67"
        Me.Shape67.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape67.Top = 0.3937008!
        Me.Shape67.Width = 0.246063!
        '
        'Label7
        '
        Me.Label7.Height = 0.1181102!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 7.037402!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 6.75pt; font-weight: bold; text-align: center"
        Me.Label7.Text = "Total 3 Phases"
        Me.Label7.Top = 0.0!
        Me.Label7.Width = 0.738189!
        '
        'Shape68
        '
        Me.Shape68.Height = 0.1181102!
        Me.Shape68.Left = 7.037402!
        Me.Shape68.Name = "Shape68"
        Me.Shape68.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape68.Top = 5.960464E-08!
        Me.Shape68.Width = 0.738189!
        '
        'Shape69
        '
        Me.Shape69.BackColor = System.Drawing.Color.Gainsboro
        Me.Shape69.Height = 0.2755905!
        Me.Shape69.Left = 7.037402!
        Me.Shape69.Name = "Shape69"
        Me.Shape69.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape69.Top = 0.1181103!
        Me.Shape69.Width = 0.738189!
        '
        'Label12
        '
        Me.Label12.Height = 0.1181102!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 8.242914!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 6.75pt; font-weight: bold; text-align: center"
        Me.Label12.Text = "Total 4 Phases"
        Me.Label12.Top = 0.0!
        Me.Label12.Width = 0.738189!
        '
        'Shape70
        '
        Me.Shape70.Height = 0.1181102!
        Me.Shape70.Left = 8.242914!
        Me.Shape70.Name = "Shape70"
        Me.Shape70.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape70.Top = 5.960464E-08!
        Me.Shape70.Width = 0.738189!
        '
        'Shape71
        '
        Me.Shape71.BackColor = System.Drawing.Color.Gainsboro
        Me.Shape71.Height = 0.2755905!
        Me.Shape71.Left = 8.242914!
        Me.Shape71.Name = "Shape71"
        Me.Shape71.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape71.Top = 0.1181103!
        Me.Shape71.Width = 0.738189!
        '
        'Shape13
        '
        Me.Shape13.Height = 0.1181103!
        Me.Shape13.Left = 3.81378!
        Me.Shape13.Name = "Shape13"
        Me.Shape13.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape13.Top = 0.3937008!
        Me.Shape13.Width = 0.246063!
        '
        'Line3
        '
        Me.Line3.Height = 0.2755906!
        Me.Line3.Left = 1.107087!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.1181102!
        Me.Line3.Width = 0.246063!
        Me.Line3.X1 = 1.107087!
        Me.Line3.X2 = 1.35315!
        Me.Line3.Y1 = 0.3937008!
        Me.Line3.Y2 = 0.1181102!
        '
        'Line4
        '
        Me.Line4.Height = 0.2755904!
        Me.Line4.Left = 1.35315!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.1181104!
        Me.Line4.Width = 0.246063!
        Me.Line4.X1 = 1.35315!
        Me.Line4.X2 = 1.599213!
        Me.Line4.Y1 = 0.3937008!
        Me.Line4.Y2 = 0.1181104!
        '
        'Line5
        '
        Me.Line5.Height = 0.2755904!
        Me.Line5.Left = 1.599213!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.1181104!
        Me.Line5.Width = 0.246063!
        Me.Line5.X1 = 1.599213!
        Me.Line5.X2 = 1.845276!
        Me.Line5.Y1 = 0.3937008!
        Me.Line5.Y2 = 0.1181104!
        '
        'Line6
        '
        Me.Line6.Height = 0.2755904!
        Me.Line6.Left = 1.845276!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.1181104!
        Me.Line6.Width = 0.2460631!
        Me.Line6.X1 = 1.845276!
        Me.Line6.X2 = 2.091339!
        Me.Line6.Y1 = 0.3937008!
        Me.Line6.Y2 = 0.1181104!
        '
        'Line7
        '
        Me.Line7.Height = 0.2755904!
        Me.Line7.Left = 2.091339!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.1181104!
        Me.Line7.Width = 0.246063!
        Me.Line7.X1 = 2.091339!
        Me.Line7.X2 = 2.337402!
        Me.Line7.Y1 = 0.3937008!
        Me.Line7.Y2 = 0.1181104!
        '
        'Line8
        '
        Me.Line8.Height = 0.2755904!
        Me.Line8.Left = 2.337402!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.1181104!
        Me.Line8.Width = 0.246063!
        Me.Line8.X1 = 2.337402!
        Me.Line8.X2 = 2.583465!
        Me.Line8.Y1 = 0.3937008!
        Me.Line8.Y2 = 0.1181104!
        '
        'Line9
        '
        Me.Line9.Height = 0.2755904!
        Me.Line9.Left = 2.583465!
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 0.1181104!
        Me.Line9.Width = 0.246063!
        Me.Line9.X1 = 2.583465!
        Me.Line9.X2 = 2.829528!
        Me.Line9.Y1 = 0.3937008!
        Me.Line9.Y2 = 0.1181104!
        '
        'Line10
        '
        Me.Line10.Height = 0.2755904!
        Me.Line10.Left = 2.829528!
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 0.1181104!
        Me.Line10.Width = 0.246063!
        Me.Line10.X1 = 2.829528!
        Me.Line10.X2 = 3.075591!
        Me.Line10.Y1 = 0.3937008!
        Me.Line10.Y2 = 0.1181104!
        '
        'Line11
        '
        Me.Line11.Height = 0.2755904!
        Me.Line11.Left = 3.075591!
        Me.Line11.LineWeight = 1.0!
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 0.1181104!
        Me.Line11.Width = 0.246063!
        Me.Line11.X1 = 3.075591!
        Me.Line11.X2 = 3.321654!
        Me.Line11.Y1 = 0.3937008!
        Me.Line11.Y2 = 0.1181104!
        '
        'Line12
        '
        Me.Line12.Height = 0.2755904!
        Me.Line12.Left = 3.321654!
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 0.1181104!
        Me.Line12.Width = 0.246063!
        Me.Line12.X1 = 3.321654!
        Me.Line12.X2 = 3.567717!
        Me.Line12.Y1 = 0.3937008!
        Me.Line12.Y2 = 0.1181104!
        '
        'Line13
        '
        Me.Line13.Height = 0.2755904!
        Me.Line13.Left = 3.567717!
        Me.Line13.LineWeight = 1.0!
        Me.Line13.Name = "Line13"
        Me.Line13.Top = 0.1181104!
        Me.Line13.Width = 0.246063!
        Me.Line13.X1 = 3.567717!
        Me.Line13.X2 = 3.81378!
        Me.Line13.Y1 = 0.3937008!
        Me.Line13.Y2 = 0.1181104!
        '
        'Line14
        '
        Me.Line14.Height = 0.2755904!
        Me.Line14.Left = 3.81378!
        Me.Line14.LineWeight = 1.0!
        Me.Line14.Name = "Line14"
        Me.Line14.Top = 0.1181104!
        Me.Line14.Width = 0.246063!
        Me.Line14.X1 = 3.81378!
        Me.Line14.X2 = 4.059843!
        Me.Line14.Y1 = 0.3937008!
        Me.Line14.Y2 = 0.1181104!
        '
        'Line15
        '
        Me.Line15.Height = 0.2755904!
        Me.Line15.Left = 4.059843!
        Me.Line15.LineWeight = 1.0!
        Me.Line15.Name = "Line15"
        Me.Line15.Top = 0.1181104!
        Me.Line15.Width = 0.2460628!
        Me.Line15.X1 = 4.059843!
        Me.Line15.X2 = 4.305906!
        Me.Line15.Y1 = 0.3937008!
        Me.Line15.Y2 = 0.1181104!
        '
        'Line16
        '
        Me.Line16.Height = 0.2755904!
        Me.Line16.Left = 4.305906!
        Me.Line16.LineWeight = 1.0!
        Me.Line16.Name = "Line16"
        Me.Line16.Top = 0.1181104!
        Me.Line16.Width = 0.2460632!
        Me.Line16.X1 = 4.305906!
        Me.Line16.X2 = 4.551969!
        Me.Line16.Y1 = 0.3937008!
        Me.Line16.Y2 = 0.1181104!
        '
        'Line17
        '
        Me.Line17.Height = 0.2755904!
        Me.Line17.Left = 4.551969!
        Me.Line17.LineWeight = 1.0!
        Me.Line17.Name = "Line17"
        Me.Line17.Top = 0.1181104!
        Me.Line17.Width = 0.2460628!
        Me.Line17.X1 = 4.551969!
        Me.Line17.X2 = 4.798032!
        Me.Line17.Y1 = 0.3937008!
        Me.Line17.Y2 = 0.1181104!
        '
        'Line18
        '
        Me.Line18.Height = 0.2755905!
        Me.Line18.Left = 1.107087!
        Me.Line18.LineWeight = 1.0!
        Me.Line18.Name = "Line18"
        Me.Line18.Top = 0.5118111!
        Me.Line18.Width = 0.246063!
        Me.Line18.X1 = 1.107087!
        Me.Line18.X2 = 1.35315!
        Me.Line18.Y1 = 0.7874016!
        Me.Line18.Y2 = 0.5118111!
        '
        'Line19
        '
        Me.Line19.Height = 0.2755902!
        Me.Line19.Left = 1.35315!
        Me.Line19.LineWeight = 1.0!
        Me.Line19.Name = "Line19"
        Me.Line19.Top = 0.5118114!
        Me.Line19.Width = 0.246063!
        Me.Line19.X1 = 1.35315!
        Me.Line19.X2 = 1.599213!
        Me.Line19.Y1 = 0.7874016!
        Me.Line19.Y2 = 0.5118114!
        '
        'Line20
        '
        Me.Line20.Height = 0.2755902!
        Me.Line20.Left = 1.599213!
        Me.Line20.LineWeight = 1.0!
        Me.Line20.Name = "Line20"
        Me.Line20.Top = 0.5118114!
        Me.Line20.Width = 0.246063!
        Me.Line20.X1 = 1.599213!
        Me.Line20.X2 = 1.845276!
        Me.Line20.Y1 = 0.7874016!
        Me.Line20.Y2 = 0.5118114!
        '
        'Line21
        '
        Me.Line21.Height = 0.2755902!
        Me.Line21.Left = 1.845276!
        Me.Line21.LineWeight = 1.0!
        Me.Line21.Name = "Line21"
        Me.Line21.Top = 0.5118114!
        Me.Line21.Width = 0.2460631!
        Me.Line21.X1 = 1.845276!
        Me.Line21.X2 = 2.091339!
        Me.Line21.Y1 = 0.7874016!
        Me.Line21.Y2 = 0.5118114!
        '
        'Line22
        '
        Me.Line22.Height = 0.2755902!
        Me.Line22.Left = 2.091339!
        Me.Line22.LineWeight = 1.0!
        Me.Line22.Name = "Line22"
        Me.Line22.Top = 0.5118114!
        Me.Line22.Width = 0.246063!
        Me.Line22.X1 = 2.091339!
        Me.Line22.X2 = 2.337402!
        Me.Line22.Y1 = 0.7874016!
        Me.Line22.Y2 = 0.5118114!
        '
        'Line23
        '
        Me.Line23.Height = 0.2755902!
        Me.Line23.Left = 2.583465!
        Me.Line23.LineWeight = 1.0!
        Me.Line23.Name = "Line23"
        Me.Line23.Top = 0.5118114!
        Me.Line23.Width = 0.246063!
        Me.Line23.X1 = 2.583465!
        Me.Line23.X2 = 2.829528!
        Me.Line23.Y1 = 0.7874016!
        Me.Line23.Y2 = 0.5118114!
        '
        'Line24
        '
        Me.Line24.Height = 0.2755902!
        Me.Line24.Left = 2.829528!
        Me.Line24.LineWeight = 1.0!
        Me.Line24.Name = "Line24"
        Me.Line24.Top = 0.5118114!
        Me.Line24.Width = 0.246063!
        Me.Line24.X1 = 2.829528!
        Me.Line24.X2 = 3.075591!
        Me.Line24.Y1 = 0.7874016!
        Me.Line24.Y2 = 0.5118114!
        '
        'Line25
        '
        Me.Line25.Height = 0.2755902!
        Me.Line25.Left = 3.075591!
        Me.Line25.LineWeight = 1.0!
        Me.Line25.Name = "Line25"
        Me.Line25.Top = 0.5118114!
        Me.Line25.Width = 0.246063!
        Me.Line25.X1 = 3.075591!
        Me.Line25.X2 = 3.321654!
        Me.Line25.Y1 = 0.7874016!
        Me.Line25.Y2 = 0.5118114!
        '
        'Line26
        '
        Me.Line26.Height = 0.2755902!
        Me.Line26.Left = 3.321654!
        Me.Line26.LineWeight = 1.0!
        Me.Line26.Name = "Line26"
        Me.Line26.Top = 0.5118114!
        Me.Line26.Width = 0.246063!
        Me.Line26.X1 = 3.321654!
        Me.Line26.X2 = 3.567717!
        Me.Line26.Y1 = 0.7874016!
        Me.Line26.Y2 = 0.5118114!
        '
        'Line27
        '
        Me.Line27.Height = 0.2755902!
        Me.Line27.Left = 3.567717!
        Me.Line27.LineWeight = 1.0!
        Me.Line27.Name = "Line27"
        Me.Line27.Top = 0.5118114!
        Me.Line27.Width = 0.246063!
        Me.Line27.X1 = 3.567717!
        Me.Line27.X2 = 3.81378!
        Me.Line27.Y1 = 0.7874016!
        Me.Line27.Y2 = 0.5118114!
        '
        'Line28
        '
        Me.Line28.Height = 0.2755902!
        Me.Line28.Left = 4.059843!
        Me.Line28.LineWeight = 1.0!
        Me.Line28.Name = "Line28"
        Me.Line28.Top = 0.5118114!
        Me.Line28.Width = 0.2460628!
        Me.Line28.X1 = 4.059843!
        Me.Line28.X2 = 4.305906!
        Me.Line28.Y1 = 0.7874016!
        Me.Line28.Y2 = 0.5118114!
        '
        'Line29
        '
        Me.Line29.Height = 0.2755902!
        Me.Line29.Left = 4.305906!
        Me.Line29.LineWeight = 1.0!
        Me.Line29.Name = "Line29"
        Me.Line29.Top = 0.5118114!
        Me.Line29.Width = 0.2460632!
        Me.Line29.X1 = 4.305906!
        Me.Line29.X2 = 4.551969!
        Me.Line29.Y1 = 0.7874016!
        Me.Line29.Y2 = 0.5118114!
        '
        'Line30
        '
        Me.Line30.Height = 0.2755902!
        Me.Line30.Left = 4.551969!
        Me.Line30.LineWeight = 1.0!
        Me.Line30.Name = "Line30"
        Me.Line30.Top = 0.5118114!
        Me.Line30.Width = 0.2460628!
        Me.Line30.X1 = 4.551969!
        Me.Line30.X2 = 4.798032!
        Me.Line30.Y1 = 0.7874016!
        Me.Line30.Y2 = 0.5118114!
        '
        'Line31
        '
        Me.Line31.Height = 0.2755902!
        Me.Line31.Left = 4.798032!
        Me.Line31.LineWeight = 1.0!
        Me.Line31.Name = "Line31"
        Me.Line31.Top = 0.5118114!
        Me.Line31.Width = 0.2460632!
        Me.Line31.X1 = 4.798032!
        Me.Line31.X2 = 5.044095!
        Me.Line31.Y1 = 0.7874016!
        Me.Line31.Y2 = 0.5118114!
        '
        'Line32
        '
        Me.Line32.Height = 0.2755902!
        Me.Line32.Left = 5.044095!
        Me.Line32.LineWeight = 1.0!
        Me.Line32.Name = "Line32"
        Me.Line32.Top = 0.5118114!
        Me.Line32.Width = 0.2460628!
        Me.Line32.X1 = 5.044095!
        Me.Line32.X2 = 5.290158!
        Me.Line32.Y1 = 0.7874016!
        Me.Line32.Y2 = 0.5118114!
        '
        'Line33
        '
        Me.Line33.Height = 0.2755902!
        Me.Line33.Left = 5.536221!
        Me.Line33.LineWeight = 1.0!
        Me.Line33.Name = "Line33"
        Me.Line33.Top = 0.5118114!
        Me.Line33.Width = 0.2460628!
        Me.Line33.X1 = 5.536221!
        Me.Line33.X2 = 5.782284!
        Me.Line33.Y1 = 0.7874016!
        Me.Line33.Y2 = 0.5118114!
        '
        'Line34
        '
        Me.Line34.Height = 0.2755902!
        Me.Line34.Left = 5.782284!
        Me.Line34.LineWeight = 1.0!
        Me.Line34.Name = "Line34"
        Me.Line34.Top = 0.5118114!
        Me.Line34.Width = 0.2460632!
        Me.Line34.X1 = 5.782284!
        Me.Line34.X2 = 6.028347!
        Me.Line34.Y1 = 0.7874016!
        Me.Line34.Y2 = 0.5118114!
        '
        'Line35
        '
        Me.Line35.Height = 0.2755902!
        Me.Line35.Left = 6.028347!
        Me.Line35.LineWeight = 1.0!
        Me.Line35.Name = "Line35"
        Me.Line35.Top = 0.5118114!
        Me.Line35.Width = 0.2460628!
        Me.Line35.X1 = 6.028347!
        Me.Line35.X2 = 6.27441!
        Me.Line35.Y1 = 0.7874016!
        Me.Line35.Y2 = 0.5118114!
        '
        'Line36
        '
        Me.Line36.Height = 0.2755902!
        Me.Line36.Left = 6.27441!
        Me.Line36.LineWeight = 1.0!
        Me.Line36.Name = "Line36"
        Me.Line36.Top = 0.5118114!
        Me.Line36.Width = 0.2460632!
        Me.Line36.X1 = 6.27441!
        Me.Line36.X2 = 6.520473!
        Me.Line36.Y1 = 0.7874016!
        Me.Line36.Y2 = 0.5118114!
        '
        'Line37
        '
        Me.Line37.Height = 0.2755902!
        Me.Line37.Left = 6.520473!
        Me.Line37.LineWeight = 1.0!
        Me.Line37.Name = "Line37"
        Me.Line37.Top = 0.5118114!
        Me.Line37.Width = 0.2460632!
        Me.Line37.X1 = 6.520473!
        Me.Line37.X2 = 6.766536!
        Me.Line37.Y1 = 0.7874016!
        Me.Line37.Y2 = 0.5118114!
        '
        'Line38
        '
        Me.Line38.Height = 0.2755902!
        Me.Line38.Left = 6.766536!
        Me.Line38.LineWeight = 1.0!
        Me.Line38.Name = "Line38"
        Me.Line38.Top = 0.5118114!
        Me.Line38.Width = 0.2460628!
        Me.Line38.X1 = 6.766536!
        Me.Line38.X2 = 7.012599!
        Me.Line38.Y1 = 0.7874016!
        Me.Line38.Y2 = 0.5118114!
        '
        'Line39
        '
        Me.Line39.Height = 0.2755902!
        Me.Line39.Left = 7.012599!
        Me.Line39.LineWeight = 1.0!
        Me.Line39.Name = "Line39"
        Me.Line39.Top = 0.5118114!
        Me.Line39.Width = 0.2460632!
        Me.Line39.X1 = 7.012599!
        Me.Line39.X2 = 7.258662!
        Me.Line39.Y1 = 0.7874016!
        Me.Line39.Y2 = 0.5118114!
        '
        'Line40
        '
        Me.Line40.Height = 0.2755902!
        Me.Line40.Left = 7.258662!
        Me.Line40.LineWeight = 1.0!
        Me.Line40.Name = "Line40"
        Me.Line40.Top = 0.5118114!
        Me.Line40.Width = 0.2460628!
        Me.Line40.X1 = 7.258662!
        Me.Line40.X2 = 7.504725!
        Me.Line40.Y1 = 0.7874016!
        Me.Line40.Y2 = 0.5118114!
        '
        'Line41
        '
        Me.Line41.Height = 0.2755902!
        Me.Line41.Left = 7.504725!
        Me.Line41.LineWeight = 1.0!
        Me.Line41.Name = "Line41"
        Me.Line41.Top = 0.5118114!
        Me.Line41.Width = 0.2460632!
        Me.Line41.X1 = 7.504725!
        Me.Line41.X2 = 7.750788!
        Me.Line41.Y1 = 0.7874016!
        Me.Line41.Y2 = 0.5118114!
        '
        'Line42
        '
        Me.Line42.Height = 0.2755902!
        Me.Line42.Left = 7.750788!
        Me.Line42.LineWeight = 1.0!
        Me.Line42.Name = "Line42"
        Me.Line42.Top = 0.5118114!
        Me.Line42.Width = 0.2460628!
        Me.Line42.X1 = 7.750788!
        Me.Line42.X2 = 7.996851!
        Me.Line42.Y1 = 0.7874016!
        Me.Line42.Y2 = 0.5118114!
        '
        'statino_dt_F
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.0!
        Me.PageSettings.Margins.Left = 0.0!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.0!
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.07997!
        Me.Sections.Add(Me.Detail1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" &
            "l; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
            "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbib1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnaz1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
