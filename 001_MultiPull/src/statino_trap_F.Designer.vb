<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class statino_trap_F
    Inherits GrapeCity.ActiveReports.SectionReport

    'Class overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail

    'NOTE: The following procedure is required by the ActiveReports report designer
    'It can be modified using the ActiveReports report designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(statino_trap_F))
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
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape51 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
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
        Me.Shape13 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape14 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape15 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape16 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape17 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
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
        Me.Shape56 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape57 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape19 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape59 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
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
        Me.Shape24 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape90 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape91 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape92 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape93 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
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
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label5, Me.txtnome1, Me.Label28, Me.Shape97, Me.Label27, Me.Shape95, Me.Label24, Me.Shape89, Me.Label6, Me.Label22, Me.Label21, Me.Label20, Me.Label15, Me.Label11, Me.Label10, Me.Label8, Me.Shape51, Me.Label9, Me.Label3, Me.Label2, Me.Label4, Me.Label1, Me.txtbib1, Me.txtnaz1, Me.txtcat1, Me.Shape1, Me.Line1, Me.Shape3, Me.Shape20, Me.Shape21, Me.Shape22, Me.Shape23, Me.Shape2, Me.Shape4, Me.Shape5, Me.Shape6, Me.Shape8, Me.Shape9, Me.Shape10, Me.Shape11, Me.Shape12, Me.Shape13, Me.Shape14, Me.Shape15, Me.Shape16, Me.Shape17, Me.Shape18, Me.Shape25, Me.Shape26, Me.Shape27, Me.Shape28, Me.Shape29, Me.Shape30, Me.Shape31, Me.Shape32, Me.Shape33, Me.Shape34, Me.Shape35, Me.Shape36, Me.Shape37, Me.Shape38, Me.Shape39, Me.Shape40, Me.Shape41, Me.Shape42, Me.Shape43, Me.Shape44, Me.Shape45, Me.Shape46, Me.Shape47, Me.Shape48, Me.Shape49, Me.Shape50, Me.Shape52, Me.Shape53, Me.Shape54, Me.Shape56, Me.Shape57, Me.Shape19, Me.Shape59, Me.Shape62, Me.Shape63, Me.Shape64, Me.Shape65, Me.Shape66, Me.Shape7, Me.Shape94, Me.Shape96, Me.Line2, Me.Shape55, Me.Shape24, Me.Shape90, Me.Shape91, Me.Shape92, Me.Shape93, Me.Shape58, Me.Shape60, Me.Shape61, Me.Shape67, Me.Label7, Me.Shape68, Me.Shape69, Me.Label12, Me.Shape70, Me.Shape71})
        Me.Detail1.Height = 0.7874016!
        Me.Detail1.Name = "Detail1"
        '
        'Label5
        '
        Me.Label5.Height = 0.1181102!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 3.469292!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 6.75pt; font-weight: bold; text-align: center"
        Me.Label5.Text = "Tot"
        Me.Label5.Top = 0.3937008!
        Me.Label5.Width = 0.3937008!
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
        Me.Label28.Top = 0!
        Me.Label28.Width = 0.2755905!
        '
        'Shape97
        '
        Me.Shape97.Height = 0.1181102!
        Me.Shape97.Left = 9.768505!
        Me.Shape97.Name = "Shape97"
        Me.Shape97.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape97.Top = 0!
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
        Me.Label27.Top = 0!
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
        Me.Label24.Left = 6.815749!
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "font-size: 6.75pt; font-weight: bold; text-align: center"
        Me.Label24.Text = "Tot 2 Phases"
        Me.Label24.Top = 0!
        Me.Label24.Width = 0.7874016!
        '
        'Shape89
        '
        Me.Shape89.Height = 0.1181102!
        Me.Shape89.Left = 6.815749!
        Me.Shape89.Name = "Shape89"
        Me.Shape89.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape89.Top = 5.960464E-08!
        Me.Shape89.Width = 0.7874016!
        '
        'Label6
        '
        Me.Label6.Height = 0.1181102!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 6.028347!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 6.75pt; font-weight: bold; text-align: center"
        Me.Label6.Text = "Tot Phase 1"
        Me.Label6.Top = 0!
        Me.Label6.Width = 0.7874016!
        '
        'Label22
        '
        Me.Label22.Height = 0.1181102!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 7.209449!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "font-size: 6.75pt; font-weight: bold; text-align: center"
        Me.Label22.Text = "Tot"
        Me.Label22.Top = 0.3937008!
        Me.Label22.Width = 0.3937008!
        '
        'Label21
        '
        Me.Label21.Height = 0.1181102!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 4.847244!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "font-size: 6.75pt; font-weight: bold; text-align: center"
        Me.Label21.Text = "Tot"
        Me.Label21.Top = 0.3937008!
        Me.Label21.Width = 0.3937008!
        '
        'Label20
        '
        Me.Label20.Height = 0.1181102!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 2.091339!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "font-size: 6.75pt; font-weight: bold; text-align: center"
        Me.Label20.Text = "Tot"
        Me.Label20.Top = 0.3937008!
        Me.Label20.Width = 0.3937008!
        '
        'Label15
        '
        Me.Label15.Height = 0.1181102!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 4.059843!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "font-size: 6.75pt; text-align: center"
        Me.Label15.Text = "20"
        Me.Label15.Top = 0!
        Me.Label15.Width = 0.984252!
        '
        'Label11
        '
        Me.Label11.Height = 0.1181102!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 5.240945!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 6.75pt; text-align: center"
        Me.Label11.Text = "50"
        Me.Label11.Top = 0.3937008!
        Me.Label11.Width = 1.968504!
        '
        'Label10
        '
        Me.Label10.Height = 0.1181102!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 2.48504!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 6.75pt; text-align: center"
        Me.Label10.Text = "35"
        Me.Label10.Top = 0.3937008!
        Me.Label10.Width = 0.984252!
        '
        'Label8
        '
        Me.Label8.Height = 0.1181102!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 2.091339!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 6.75pt; text-align: center"
        Me.Label8.Text = "10"
        Me.Label8.Top = 0!
        Me.Label8.Width = 0.984252!
        '
        'Shape51
        '
        Me.Shape51.Height = 0.1181102!
        Me.Shape51.Left = 2.091339!
        Me.Shape51.Name = "Shape51"
        Me.Shape51.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape51.Top = 0!
        Me.Shape51.Width = 0.984252!
        '
        'Label9
        '
        Me.Label9.Height = 0.1181102!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 5.044095!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 6.75pt; text-align: center"
        Me.Label9.Text = "25"
        Me.Label9.Top = 0!
        Me.Label9.Width = 0.984252!
        '
        'Label3
        '
        Me.Label3.Height = 0.1181102!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 3.862992!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 6.75pt; text-align: center"
        Me.Label3.Text = "40"
        Me.Label3.Top = 0.3937008!
        Me.Label3.Width = 0.984252!
        '
        'Label2
        '
        Me.Label2.Height = 0.1181102!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 1.107086!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 6.75pt; text-align: center"
        Me.Label2.Text = "30"
        Me.Label2.Top = 0.3937008!
        Me.Label2.Width = 0.984252!
        '
        'Label4
        '
        Me.Label4.Height = 0.1181102!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 1.107087!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 6.75pt; text-align: center"
        Me.Label4.Text = "5"
        Me.Label4.Top = 0!
        Me.Label4.Width = 0.984252!
        '
        'Label1
        '
        Me.Label1.Height = 0.1181102!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 3.075591!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 6.75pt; text-align: center"
        Me.Label1.Text = "15"
        Me.Label1.Top = 0!
        Me.Label1.Width = 0.984252!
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
        Me.txtnaz1.Top = 0!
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
        Me.txtcat1.Top = 0!
        Me.txtcat1.Width = 0.4181103!
        '
        'Shape1
        '
        Me.Shape1.Height = 0.2755905!
        Me.Shape1.Left = 1.107086!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape1.Top = 0.1181102!
        Me.Shape1.Width = 0.1968504!
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0!
        Me.Line1.LineWeight = 4.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.7874016!
        Me.Line1.Width = 10.07874!
        Me.Line1.X1 = 0!
        Me.Line1.X2 = 10.07874!
        Me.Line1.Y1 = 0.7874016!
        Me.Line1.Y2 = 0.7874016!
        '
        'Shape3
        '
        Me.Shape3.Height = 0.2755906!
        Me.Shape3.Left = 1.303937!
        Me.Shape3.Name = "Shape3"
        Me.Shape3.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape3.Top = 0.1181102!
        Me.Shape3.Width = 0.1968504!
        '
        'Shape20
        '
        Me.Shape20.Height = 0.2755906!
        Me.Shape20.Left = 1.500787!
        Me.Shape20.Name = "Shape20"
        Me.Shape20.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape20.Top = 0.1181102!
        Me.Shape20.Width = 0.1968504!
        '
        'Shape21
        '
        Me.Shape21.Height = 0.2755906!
        Me.Shape21.Left = 1.697637!
        Me.Shape21.Name = "Shape21"
        Me.Shape21.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape21.Top = 0.1181102!
        Me.Shape21.Width = 0.1968504!
        '
        'Shape22
        '
        Me.Shape22.Height = 0.2755906!
        Me.Shape22.Left = 1.894488!
        Me.Shape22.Name = "Shape22"
        Me.Shape22.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape22.Top = 0.1181102!
        Me.Shape22.Width = 0.1968504!
        '
        'Shape23
        '
        Me.Shape23.Height = 0.2755906!
        Me.Shape23.Left = 2.091338!
        Me.Shape23.Name = "Shape23"
        Me.Shape23.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape23.Top = 0.1181102!
        Me.Shape23.Width = 0.1968504!
        '
        'Shape2
        '
        Me.Shape2.Height = 0.2755906!
        Me.Shape2.Left = 2.288189!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape2.Top = 0.1181102!
        Me.Shape2.Width = 0.1968504!
        '
        'Shape4
        '
        Me.Shape4.Height = 0.2755906!
        Me.Shape4.Left = 2.485039!
        Me.Shape4.Name = "Shape4"
        Me.Shape4.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape4.Top = 0.1181102!
        Me.Shape4.Width = 0.1968504!
        '
        'Shape5
        '
        Me.Shape5.Height = 0.2755906!
        Me.Shape5.Left = 2.68189!
        Me.Shape5.Name = "Shape5"
        Me.Shape5.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape5.Top = 0.1181102!
        Me.Shape5.Width = 0.1968504!
        '
        'Shape6
        '
        Me.Shape6.Height = 0.2755906!
        Me.Shape6.Left = 2.87874!
        Me.Shape6.Name = "Shape6"
        Me.Shape6.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape6.Top = 0.1181102!
        Me.Shape6.Width = 0.1968504!
        '
        'Shape8
        '
        Me.Shape8.Height = 0.2755906!
        Me.Shape8.Left = 3.07559!
        Me.Shape8.Name = "Shape8"
        Me.Shape8.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape8.Top = 0.1181102!
        Me.Shape8.Width = 0.1968504!
        '
        'Shape9
        '
        Me.Shape9.Height = 0.2755906!
        Me.Shape9.Left = 3.272441!
        Me.Shape9.Name = "Shape9"
        Me.Shape9.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape9.Top = 0.1181102!
        Me.Shape9.Width = 0.1968504!
        '
        'Shape10
        '
        Me.Shape10.Height = 0.2755906!
        Me.Shape10.Left = 3.469291!
        Me.Shape10.Name = "Shape10"
        Me.Shape10.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape10.Top = 0.1181102!
        Me.Shape10.Width = 0.1968504!
        '
        'Shape11
        '
        Me.Shape11.Height = 0.2755906!
        Me.Shape11.Left = 3.666142!
        Me.Shape11.Name = "Shape11"
        Me.Shape11.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape11.Top = 0.1181102!
        Me.Shape11.Width = 0.1968504!
        '
        'Shape12
        '
        Me.Shape12.Height = 0.2755906!
        Me.Shape12.Left = 3.862992!
        Me.Shape12.Name = "Shape12"
        Me.Shape12.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape12.Top = 0.1181102!
        Me.Shape12.Width = 0.1968504!
        '
        'Shape13
        '
        Me.Shape13.Height = 0.2755906!
        Me.Shape13.Left = 4.059842!
        Me.Shape13.Name = "Shape13"
        Me.Shape13.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape13.Top = 0.1181102!
        Me.Shape13.Width = 0.1968504!
        '
        'Shape14
        '
        Me.Shape14.Height = 0.2755906!
        Me.Shape14.Left = 4.256693!
        Me.Shape14.Name = "Shape14"
        Me.Shape14.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape14.Top = 0.1181102!
        Me.Shape14.Width = 0.1968504!
        '
        'Shape15
        '
        Me.Shape15.Height = 0.2755906!
        Me.Shape15.Left = 4.453543!
        Me.Shape15.Name = "Shape15"
        Me.Shape15.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape15.Top = 0.1181102!
        Me.Shape15.Width = 0.1968504!
        '
        'Shape16
        '
        Me.Shape16.Height = 0.2755906!
        Me.Shape16.Left = 4.650393!
        Me.Shape16.Name = "Shape16"
        Me.Shape16.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape16.Top = 0.1181102!
        Me.Shape16.Width = 0.1968504!
        '
        'Shape17
        '
        Me.Shape17.Height = 0.2755906!
        Me.Shape17.Left = 4.847244!
        Me.Shape17.Name = "Shape17"
        Me.Shape17.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape17.Top = 0.1181102!
        Me.Shape17.Width = 0.1968504!
        '
        'Shape18
        '
        Me.Shape18.BackColor = System.Drawing.Color.Gainsboro
        Me.Shape18.Height = 0.2755905!
        Me.Shape18.Left = 6.028346!
        Me.Shape18.Name = "Shape18"
        Me.Shape18.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape18.Top = 0.1181102!
        Me.Shape18.Width = 0.7874016!
        '
        'Shape25
        '
        Me.Shape25.Height = 0.2755906!
        Me.Shape25.Left = 1.107086!
        Me.Shape25.Name = "Shape25"
        Me.Shape25.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape25.Top = 0.511811!
        Me.Shape25.Width = 0.1968504!
        '
        'Shape26
        '
        Me.Shape26.Height = 0.2755906!
        Me.Shape26.Left = 1.303937!
        Me.Shape26.Name = "Shape26"
        Me.Shape26.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape26.Top = 0.511811!
        Me.Shape26.Width = 0.1968504!
        '
        'Shape27
        '
        Me.Shape27.Height = 0.2755906!
        Me.Shape27.Left = 1.500787!
        Me.Shape27.Name = "Shape27"
        Me.Shape27.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape27.Top = 0.511811!
        Me.Shape27.Width = 0.1968504!
        '
        'Shape28
        '
        Me.Shape28.Height = 0.2755906!
        Me.Shape28.Left = 1.697637!
        Me.Shape28.Name = "Shape28"
        Me.Shape28.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape28.Top = 0.511811!
        Me.Shape28.Width = 0.1968504!
        '
        'Shape29
        '
        Me.Shape29.Height = 0.2755906!
        Me.Shape29.Left = 1.894488!
        Me.Shape29.Name = "Shape29"
        Me.Shape29.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape29.Top = 0.511811!
        Me.Shape29.Width = 0.1968504!
        '
        'Shape30
        '
        Me.Shape30.BackColor = System.Drawing.Color.Gainsboro
        Me.Shape30.Height = 0.2755905!
        Me.Shape30.Left = 2.091338!
        Me.Shape30.Name = "Shape30"
        Me.Shape30.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape30.Top = 0.511811!
        Me.Shape30.Width = 0.3937008!
        '
        'Shape31
        '
        Me.Shape31.Height = 0.2755906!
        Me.Shape31.Left = 2.48504!
        Me.Shape31.Name = "Shape31"
        Me.Shape31.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape31.Top = 0.511811!
        Me.Shape31.Width = 0.1968504!
        '
        'Shape32
        '
        Me.Shape32.Height = 0.2755906!
        Me.Shape32.Left = 2.68189!
        Me.Shape32.Name = "Shape32"
        Me.Shape32.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape32.Top = 0.511811!
        Me.Shape32.Width = 0.1968504!
        '
        'Shape33
        '
        Me.Shape33.Height = 0.2755906!
        Me.Shape33.Left = 2.878741!
        Me.Shape33.Name = "Shape33"
        Me.Shape33.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape33.Top = 0.511811!
        Me.Shape33.Width = 0.1968504!
        '
        'Shape34
        '
        Me.Shape34.Height = 0.2755906!
        Me.Shape34.Left = 3.075591!
        Me.Shape34.Name = "Shape34"
        Me.Shape34.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape34.Top = 0.511811!
        Me.Shape34.Width = 0.1968504!
        '
        'Shape35
        '
        Me.Shape35.Height = 0.2755906!
        Me.Shape35.Left = 3.272441!
        Me.Shape35.Name = "Shape35"
        Me.Shape35.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape35.Top = 0.511811!
        Me.Shape35.Width = 0.1968504!
        '
        'Shape36
        '
        Me.Shape36.BackColor = System.Drawing.Color.Gainsboro
        Me.Shape36.Height = 0.2755905!
        Me.Shape36.Left = 3.469292!
        Me.Shape36.Name = "Shape36"
        Me.Shape36.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape36.Top = 0.511811!
        Me.Shape36.Width = 0.3937008!
        '
        'Shape37
        '
        Me.Shape37.Height = 0.2755906!
        Me.Shape37.Left = 3.862992!
        Me.Shape37.Name = "Shape37"
        Me.Shape37.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape37.Top = 0.511811!
        Me.Shape37.Width = 0.1968504!
        '
        'Shape38
        '
        Me.Shape38.Height = 0.2755906!
        Me.Shape38.Left = 4.059843!
        Me.Shape38.Name = "Shape38"
        Me.Shape38.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape38.Top = 0.511811!
        Me.Shape38.Width = 0.1968504!
        '
        'Shape39
        '
        Me.Shape39.Height = 0.2755906!
        Me.Shape39.Left = 4.256692!
        Me.Shape39.Name = "Shape39"
        Me.Shape39.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape39.Top = 0.511811!
        Me.Shape39.Width = 0.1968504!
        '
        'Shape40
        '
        Me.Shape40.Height = 0.2755906!
        Me.Shape40.Left = 4.453543!
        Me.Shape40.Name = "Shape40"
        Me.Shape40.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape40.Top = 0.511811!
        Me.Shape40.Width = 0.1968504!
        '
        'Shape41
        '
        Me.Shape41.Height = 0.2755906!
        Me.Shape41.Left = 4.650393!
        Me.Shape41.Name = "Shape41"
        Me.Shape41.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape41.Top = 0.511811!
        Me.Shape41.Width = 0.1968504!
        '
        'Shape42
        '
        Me.Shape42.BackColor = System.Drawing.Color.Gainsboro
        Me.Shape42.Height = 0.2755905!
        Me.Shape42.Left = 4.847244!
        Me.Shape42.Name = "Shape42"
        Me.Shape42.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape42.Top = 0.511811!
        Me.Shape42.Width = 0.3937008!
        '
        'Shape43
        '
        Me.Shape43.Height = 0.2755906!
        Me.Shape43.Left = 5.240944!
        Me.Shape43.Name = "Shape43"
        Me.Shape43.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape43.Top = 0.511811!
        Me.Shape43.Width = 0.1968504!
        '
        'Shape44
        '
        Me.Shape44.Height = 0.2755906!
        Me.Shape44.Left = 5.437795!
        Me.Shape44.Name = "Shape44"
        Me.Shape44.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape44.Top = 0.511811!
        Me.Shape44.Width = 0.1968504!
        '
        'Shape45
        '
        Me.Shape45.Height = 0.2755906!
        Me.Shape45.Left = 5.634645!
        Me.Shape45.Name = "Shape45"
        Me.Shape45.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape45.Top = 0.511811!
        Me.Shape45.Width = 0.1968504!
        '
        'Shape46
        '
        Me.Shape46.Height = 0.2755906!
        Me.Shape46.Left = 5.831495!
        Me.Shape46.Name = "Shape46"
        Me.Shape46.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape46.Top = 0.511811!
        Me.Shape46.Width = 0.1968504!
        '
        'Shape47
        '
        Me.Shape47.Height = 0.2755906!
        Me.Shape47.Left = 6.028347!
        Me.Shape47.Name = "Shape47"
        Me.Shape47.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape47.Top = 0.511811!
        Me.Shape47.Width = 0.1968504!
        '
        'Shape48
        '
        Me.Shape48.Height = 0.2755906!
        Me.Shape48.Left = 6.225196!
        Me.Shape48.Name = "Shape48"
        Me.Shape48.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape48.Top = 0.511811!
        Me.Shape48.Width = 0.1968504!
        '
        'Shape49
        '
        Me.Shape49.Height = 0.1181102!
        Me.Shape49.Left = 1.107087!
        Me.Shape49.Name = "Shape49"
        Me.Shape49.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape49.Top = 5.960464E-08!
        Me.Shape49.Width = 0.984252!
        '
        'Shape50
        '
        Me.Shape50.Height = 0.1181102!
        Me.Shape50.Left = 1.107086!
        Me.Shape50.Name = "Shape50"
        Me.Shape50.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape50.Top = 0.3937008!
        Me.Shape50.Width = 0.984252!
        '
        'Shape52
        '
        Me.Shape52.Height = 0.1181102!
        Me.Shape52.Left = 2.48504!
        Me.Shape52.Name = "Shape52"
        Me.Shape52.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape52.Top = 0.3937008!
        Me.Shape52.Width = 0.984252!
        '
        'Shape53
        '
        Me.Shape53.Height = 0.1181102!
        Me.Shape53.Left = 3.075591!
        Me.Shape53.Name = "Shape53"
        Me.Shape53.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape53.Top = 5.960464E-08!
        Me.Shape53.Width = 0.984252!
        '
        'Shape54
        '
        Me.Shape54.Height = 0.1181102!
        Me.Shape54.Left = 3.862992!
        Me.Shape54.Name = "Shape54"
        Me.Shape54.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape54.Top = 0.3937008!
        Me.Shape54.Width = 0.984252!
        '
        'Shape56
        '
        Me.Shape56.Height = 0.1181102!
        Me.Shape56.Left = 5.044095!
        Me.Shape56.Name = "Shape56"
        Me.Shape56.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape56.Top = 0!
        Me.Shape56.Width = 0.984252!
        '
        'Shape57
        '
        Me.Shape57.Height = 0.1181102!
        Me.Shape57.Left = 5.240945!
        Me.Shape57.Name = "Shape57"
        Me.Shape57.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape57.Top = 0.3937008!
        Me.Shape57.Width = 1.968504!
        '
        'Shape19
        '
        Me.Shape19.Height = 0.1181102!
        Me.Shape19.Left = 6.028347!
        Me.Shape19.Name = "Shape19"
        Me.Shape19.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape19.Top = 5.960464E-08!
        Me.Shape19.Width = 0.7874016!
        '
        'Shape59
        '
        Me.Shape59.Height = 0.1181102!
        Me.Shape59.Left = 4.059843!
        Me.Shape59.Name = "Shape59"
        Me.Shape59.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape59.Top = 0!
        Me.Shape59.Width = 0.984252!
        '
        'Shape62
        '
        Me.Shape62.Height = 0.2755906!
        Me.Shape62.Left = 6.422047!
        Me.Shape62.Name = "Shape62"
        Me.Shape62.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape62.Top = 0.511811!
        Me.Shape62.Width = 0.1968504!
        '
        'Shape63
        '
        Me.Shape63.Height = 0.2755906!
        Me.Shape63.Left = 6.618897!
        Me.Shape63.Name = "Shape63"
        Me.Shape63.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape63.Top = 0.511811!
        Me.Shape63.Width = 0.1968504!
        '
        'Shape64
        '
        Me.Shape64.Height = 0.2755906!
        Me.Shape64.Left = 6.815747!
        Me.Shape64.Name = "Shape64"
        Me.Shape64.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape64.Top = 0.511811!
        Me.Shape64.Width = 0.1968504!
        '
        'Shape65
        '
        Me.Shape65.Height = 0.2755906!
        Me.Shape65.Left = 7.012599!
        Me.Shape65.Name = "Shape65"
        Me.Shape65.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape65.Top = 0.511811!
        Me.Shape65.Width = 0.1968504!
        '
        'Shape66
        '
        Me.Shape66.BackColor = System.Drawing.Color.Gainsboro
        Me.Shape66.Height = 0.2755905!
        Me.Shape66.Left = 7.209448!
        Me.Shape66.Name = "Shape66"
        Me.Shape66.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape66.Top = 0.511811!
        Me.Shape66.Width = 0.3937008!
        '
        'Shape7
        '
        Me.Shape7.BackColor = System.Drawing.Color.Gainsboro
        Me.Shape7.Height = 0.2755905!
        Me.Shape7.Left = 6.815749!
        Me.Shape7.Name = "Shape7"
        Me.Shape7.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape7.Top = 0.1181103!
        Me.Shape7.Width = 0.7874016!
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
        Me.Line2.Height = 0!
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
        Me.Shape55.Left = 0!
        Me.Shape55.Name = "Shape55"
        Me.Shape55.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape55.Top = 0!
        Me.Shape55.Width = 1.107087!
        '
        'Shape24
        '
        Me.Shape24.Height = 0.2755906!
        Me.Shape24.Left = 5.044095!
        Me.Shape24.Name = "Shape24"
        Me.Shape24.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape24.Top = 0.1181102!
        Me.Shape24.Width = 0.1968504!
        '
        'Shape90
        '
        Me.Shape90.Height = 0.2755906!
        Me.Shape90.Left = 5.240945!
        Me.Shape90.Name = "Shape90"
        Me.Shape90.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape90.Top = 0.1181102!
        Me.Shape90.Width = 0.1968504!
        '
        'Shape91
        '
        Me.Shape91.Height = 0.2755906!
        Me.Shape91.Left = 5.437796!
        Me.Shape91.Name = "Shape91"
        Me.Shape91.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape91.Top = 0.1181102!
        Me.Shape91.Width = 0.1968504!
        '
        'Shape92
        '
        Me.Shape92.Height = 0.2755906!
        Me.Shape92.Left = 5.634646!
        Me.Shape92.Name = "Shape92"
        Me.Shape92.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape92.Top = 0.1181102!
        Me.Shape92.Width = 0.1968504!
        '
        'Shape93
        '
        Me.Shape93.Height = 0.2755906!
        Me.Shape93.Left = 5.831496!
        Me.Shape93.Name = "Shape93"
        Me.Shape93.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape93.Top = 0.1181102!
        Me.Shape93.Width = 0.1968504!
        '
        'Shape58
        '
        Me.Shape58.Height = 0.1181102!
        Me.Shape58.Left = 7.209449!
        Me.Shape58.Name = "Shape58"
        Me.Shape58.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape58.Top = 0.3937008!
        Me.Shape58.Width = 0.3937008!
        '
        'Shape60
        '
        Me.Shape60.Height = 0.1181102!
        Me.Shape60.Left = 4.847244!
        Me.Shape60.Name = "Shape60"
        Me.Shape60.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape60.Top = 0.3937008!
        Me.Shape60.Width = 0.3937008!
        '
        'Shape61
        '
        Me.Shape61.Height = 0.1181102!
        Me.Shape61.Left = 2.091339!
        Me.Shape61.Name = "Shape61"
        Me.Shape61.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape61.Top = 0.3937008!
        Me.Shape61.Width = 0.3937008!
        '
        'Shape67
        '
        Me.Shape67.Height = 0.1181102!
        Me.Shape67.Left = 3.469292!
        Me.Shape67.Name = "Shape67"
        Me.Shape67.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape67.Top = 0.3937008!
        Me.Shape67.Width = 0.3937008!
        '
        'Label7
        '
        Me.Label7.Height = 0.1181103!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 7.60315!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 6.75pt; font-weight: bold; text-align: center"
        Me.Label7.Text = "Total 3 Phases"
        Me.Label7.Top = 0!
        Me.Label7.Width = 0.7874014!
        '
        'Shape68
        '
        Me.Shape68.Height = 0.1181103!
        Me.Shape68.Left = 7.60315!
        Me.Shape68.Name = "Shape68"
        Me.Shape68.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape68.Top = 5.960464E-08!
        Me.Shape68.Width = 0.7874014!
        '
        'Shape69
        '
        Me.Shape69.BackColor = System.Drawing.Color.Gainsboro
        Me.Shape69.Height = 0.2755906!
        Me.Shape69.Left = 7.60315!
        Me.Shape69.Name = "Shape69"
        Me.Shape69.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape69.Top = 0.1181103!
        Me.Shape69.Width = 0.7874014!
        '
        'Label12
        '
        Me.Label12.Height = 0.1181103!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 8.390552!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 6.75pt; font-weight: bold; text-align: center"
        Me.Label12.Text = "Total 4 Phases"
        Me.Label12.Top = 0!
        Me.Label12.Width = 0.7874014!
        '
        'Shape70
        '
        Me.Shape70.Height = 0.1181103!
        Me.Shape70.Left = 8.390552!
        Me.Shape70.Name = "Shape70"
        Me.Shape70.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape70.Top = 5.960464E-08!
        Me.Shape70.Width = 0.7874014!
        '
        'Shape71
        '
        Me.Shape71.BackColor = System.Drawing.Color.Gainsboro
        Me.Shape71.Height = 0.2755906!
        Me.Shape71.Left = 8.390552!
        Me.Shape71.Name = "Shape71"
        Me.Shape71.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape71.Top = 0.1181103!
        Me.Shape71.Width = 0.7874014!
        '
        'statino_trap_F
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-size:" &
            " 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "He" &
            "ading2", "Normal"))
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
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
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

    Private WithEvents txtnome1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtbib1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtnaz1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtcat1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape55 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Shape3 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape20 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape21 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape22 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape23 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape4 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape5 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape6 As GrapeCity.ActiveReports.SectionReportModel.Shape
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
    Private WithEvents Shape25 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape26 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape27 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape28 As GrapeCity.ActiveReports.SectionReportModel.Shape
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
    Private WithEvents Shape44 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape45 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape46 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape47 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape48 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape49 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape50 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape51 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape52 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape53 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape54 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape56 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape57 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape19 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape59 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape62 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape63 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape64 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape65 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape66 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape7 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape89 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape94 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape95 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape96 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape97 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape24 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape90 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape91 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape92 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape93 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape58 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape60 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape61 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape67 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape68 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape69 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape70 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape71 As GrapeCity.ActiveReports.SectionReportModel.Shape
End Class
