<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MenuPiazzola8
    Inherits GrapeCity.ActiveReports.SectionReport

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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MenuPiazzola8))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txttiro1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Picture13 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Picture1 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtpiattello11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtpiattello21 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtpiattello31 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtpiattello41 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtpiattello51 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape4 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape5 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape7 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape9 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape10 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtpiattello61 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtpiattello71 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txttipo_lancio11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txttipo_lancio21 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txttipo_lancio31 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txttipo_lancio41 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txttipo_lancio51 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txttipo_lancio61 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txttipo_lancio71 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape3 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape8 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape17 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txttipo_lancio81 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape12 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape16 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.txtpiattello81 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape19 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape13 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape11 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape18 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape6 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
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
        Me.ReportFooter1 = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
        Me.SponsorUnico = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttiro1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpiattello11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpiattello21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpiattello31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpiattello41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpiattello51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpiattello61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpiattello71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttipo_lancio11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttipo_lancio21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttipo_lancio31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttipo_lancio41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttipo_lancio51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttipo_lancio61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttipo_lancio71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttipo_lancio81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpiattello81, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label3, Me.Label4, Me.txttiro1, Me.Label2, Me.Shape1, Me.Picture13, Me.Label1, Me.Picture1})
        Me.PageHeader1.Height = 2.283465!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label3
        '
        Me.Label3.Height = 0.5169291!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.03937008!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "color: MediumBlue; font-size: 26.25pt; font-weight: bold; text-align: center; ver" &
    "tical-align: middle"
        Me.Label3.Text = "Menu' del Campo n. ...."
        Me.Label3.Top = 1.057874!
        Me.Label3.Width = 7.071654!
        '
        'Label4
        '
        Me.Label4.Height = 0.6692914!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 45pt; font-weight: bold; text-align: right; vertical-align: middle"
        Me.Label4.Text = "Pedana N.:"
        Me.Label4.Top = 1.574803!
        Me.Label4.Width = 4.72441!
        '
        'txttiro1
        '
        Me.txttiro1.DataField = "tiro"
        Me.txttiro1.Height = 0.6692914!
        Me.txttiro1.Left = 4.72441!
        Me.txttiro1.MultiLine = False
        Me.txttiro1.Name = "txttiro1"
        Me.txttiro1.Style = "font-size: 45pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.txttiro1.Text = "1"
        Me.txttiro1.Top = 1.574803!
        Me.txttiro1.Width = 1.181102!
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
        Me.Label2.Width = 6.372835!
        '
        'Shape1
        '
        Me.Shape1.Height = 0.3149606!
        Me.Shape1.Left = 0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape1.Top = 0.7381889!
        Me.Shape1.Width = 7.135827!
        '
        'Picture13
        '
        Me.Picture13.Height = 0.6496062!
        Me.Picture13.HyperLink = Nothing
        Me.Picture13.ImageData = Nothing
        Me.Picture13.Left = 6.545276!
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
        Me.Label1.Width = 5.807087!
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
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label12, Me.txtpiattello11, Me.txtpiattello21, Me.txtpiattello31, Me.txtpiattello41, Me.txtpiattello51, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Shape2, Me.Shape4, Me.Shape5, Me.Shape7, Me.Shape9, Me.Shape10, Me.Label11, Me.txtpiattello61, Me.txtpiattello71, Me.txttipo_lancio11, Me.txttipo_lancio21, Me.txttipo_lancio31, Me.txttipo_lancio41, Me.txttipo_lancio51, Me.txttipo_lancio61, Me.txttipo_lancio71, Me.Shape3, Me.Shape8, Me.Shape17, Me.Label10, Me.txttipo_lancio81, Me.Shape12, Me.Shape16, Me.txtpiattello81, Me.Shape19, Me.Shape13, Me.Shape11, Me.Shape18, Me.Shape6})
        Me.Detail1.Height = 7.188484!
        Me.Detail1.Name = "Detail1"
        '
        'Label12
        '
        Me.Label12.Height = 1.259843!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 0!
        Me.Label12.MultiLine = False
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 45pt; font-weight: bold; vertical-align: middle"
        Me.Label12.Text = "Piattello 8"
        Me.Label12.Top = 6.062992!
        Me.Label12.Width = 4.355118!
        '
        'txtpiattello11
        '
        Me.txtpiattello11.DataField = "piattello1"
        Me.txtpiattello11.Height = 1.259843!
        Me.txtpiattello11.Left = 4.281497!
        Me.txtpiattello11.MultiLine = False
        Me.txtpiattello11.Name = "txtpiattello11"
        Me.txtpiattello11.Style = "font-size: 69.75pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.txtpiattello11.Text = "A--F"
        Me.txtpiattello11.Top = 0!
        Me.txtpiattello11.Width = 2.883858!
        '
        'txtpiattello21
        '
        Me.txtpiattello21.DataField = "piattello2"
        Me.txtpiattello21.Height = 1.259843!
        Me.txtpiattello21.Left = 4.281497!
        Me.txtpiattello21.MultiLine = False
        Me.txtpiattello21.Name = "txtpiattello21"
        Me.txtpiattello21.Style = "font-size: 69.75pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.txtpiattello21.Text = "AE"
        Me.txtpiattello21.Top = 0.8661417!
        Me.txtpiattello21.Width = 2.883858!
        '
        'txtpiattello31
        '
        Me.txtpiattello31.DataField = "piattello3"
        Me.txtpiattello31.Height = 1.259843!
        Me.txtpiattello31.Left = 4.281497!
        Me.txtpiattello31.MultiLine = False
        Me.txtpiattello31.Name = "txtpiattello31"
        Me.txtpiattello31.Style = "font-size: 69.75pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.txtpiattello31.Text = "t3"
        Me.txtpiattello31.Top = 1.732283!
        Me.txtpiattello31.Width = 2.883858!
        '
        'txtpiattello41
        '
        Me.txtpiattello41.DataField = "piattello4"
        Me.txtpiattello41.Height = 1.259843!
        Me.txtpiattello41.Left = 4.281497!
        Me.txtpiattello41.MultiLine = False
        Me.txtpiattello41.Name = "txtpiattello41"
        Me.txtpiattello41.Style = "font-size: 69.75pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.txtpiattello41.Text = "t4"
        Me.txtpiattello41.Top = 2.598425!
        Me.txtpiattello41.Width = 2.883858!
        '
        'txtpiattello51
        '
        Me.txtpiattello51.DataField = "piattello5"
        Me.txtpiattello51.Height = 1.259843!
        Me.txtpiattello51.Left = 4.281497!
        Me.txtpiattello51.MultiLine = False
        Me.txtpiattello51.Name = "txtpiattello51"
        Me.txtpiattello51.Style = "font-size: 69.75pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.txtpiattello51.Text = "AF"
        Me.txtpiattello51.Top = 3.464567!
        Me.txtpiattello51.Width = 2.883858!
        '
        'Label5
        '
        Me.Label5.Height = 1.259843!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0!
        Me.Label5.MultiLine = False
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 45pt; font-weight: bold; vertical-align: middle"
        Me.Label5.Text = "D. Simult."
        Me.Label5.Top = 0!
        Me.Label5.Width = 4.330709!
        '
        'Label6
        '
        Me.Label6.Height = 1.259843!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 0!
        Me.Label6.MultiLine = False
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 45pt; font-weight: bold; vertical-align: middle"
        Me.Label6.Text = "Piattello 2"
        Me.Label6.Top = 0.8661417!
        Me.Label6.Width = 4.355118!
        '
        'Label7
        '
        Me.Label7.Height = 1.259843!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 0!
        Me.Label7.MultiLine = False
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 45pt; font-weight: bold; vertical-align: middle"
        Me.Label7.Text = "Piattello 3"
        Me.Label7.Top = 1.732283!
        Me.Label7.Width = 4.379921!
        '
        'Label8
        '
        Me.Label8.Height = 1.259843!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 0!
        Me.Label8.MultiLine = False
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 45pt; font-weight: bold; vertical-align: middle"
        Me.Label8.Text = "Piattello 4"
        Me.Label8.Top = 2.598425!
        Me.Label8.Width = 4.379921!
        '
        'Label9
        '
        Me.Label9.Height = 1.259843!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 0!
        Me.Label9.MultiLine = False
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 45pt; font-weight: bold; vertical-align: middle"
        Me.Label9.Text = "Piattello 5"
        Me.Label9.Top = 3.464567!
        Me.Label9.Width = 4.379921!
        '
        'Shape2
        '
        Me.Shape2.Height = 0.8661417!
        Me.Shape2.Left = 4.281497!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape2.Top = 0.1968504!
        Me.Shape2.Width = 2.883858!
        '
        'Shape4
        '
        Me.Shape4.Height = 0.8661417!
        Me.Shape4.Left = 4.281497!
        Me.Shape4.Name = "Shape4"
        Me.Shape4.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape4.Top = 1.929134!
        Me.Shape4.Width = 2.883858!
        '
        'Shape5
        '
        Me.Shape5.Height = 0.8661417!
        Me.Shape5.Left = 4.281497!
        Me.Shape5.Name = "Shape5"
        Me.Shape5.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape5.Top = 2.795276!
        Me.Shape5.Width = 2.883858!
        '
        'Shape7
        '
        Me.Shape7.Height = 0.8661417!
        Me.Shape7.Left = 0!
        Me.Shape7.Name = "Shape7"
        Me.Shape7.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape7.Top = 0.1968504!
        Me.Shape7.Width = 4.281497!
        '
        'Shape9
        '
        Me.Shape9.Height = 0.8661417!
        Me.Shape9.Left = 0!
        Me.Shape9.Name = "Shape9"
        Me.Shape9.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape9.Top = 1.929134!
        Me.Shape9.Width = 4.281497!
        '
        'Shape10
        '
        Me.Shape10.Height = 0.8661417!
        Me.Shape10.Left = 0!
        Me.Shape10.Name = "Shape10"
        Me.Shape10.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape10.Top = 2.795276!
        Me.Shape10.Width = 4.281497!
        '
        'Label11
        '
        Me.Label11.Height = 1.259843!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 0!
        Me.Label11.MultiLine = False
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 45pt; font-weight: bold; vertical-align: middle"
        Me.Label11.Text = "Piattello 7"
        Me.Label11.Top = 5.19685!
        Me.Label11.Width = 4.355118!
        '
        'txtpiattello61
        '
        Me.txtpiattello61.DataField = "piattello6"
        Me.txtpiattello61.Height = 1.259843!
        Me.txtpiattello61.Left = 4.281497!
        Me.txtpiattello61.MultiLine = False
        Me.txtpiattello61.Name = "txtpiattello61"
        Me.txtpiattello61.Style = "font-size: 69.75pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.txtpiattello61.Text = "DE"
        Me.txtpiattello61.Top = 4.330709!
        Me.txtpiattello61.Width = 2.883858!
        '
        'txtpiattello71
        '
        Me.txtpiattello71.DataField = "piattello7"
        Me.txtpiattello71.Height = 1.259843!
        Me.txtpiattello71.Left = 4.281497!
        Me.txtpiattello71.MultiLine = False
        Me.txtpiattello71.Name = "txtpiattello71"
        Me.txtpiattello71.Style = "font-size: 69.75pt; font-weight: bold; text-align: center; text-justify: auto; v" &
    "ertical-align: middle"
        Me.txtpiattello71.Text = "EF"
        Me.txtpiattello71.Top = 5.19685!
        Me.txtpiattello71.Width = 2.883858!
        '
        'txttipo_lancio11
        '
        Me.txttipo_lancio11.DataField = "tipo_lancio1"
        Me.txttipo_lancio11.Height = 0.2!
        Me.txttipo_lancio11.Left = 3.862992!
        Me.txttipo_lancio11.Name = "txttipo_lancio11"
        Me.txttipo_lancio11.Text = "txttipo_lancio11"
        Me.txttipo_lancio11.Top = 0.1720474!
        Me.txttipo_lancio11.Width = 1!
        '
        'txttipo_lancio21
        '
        Me.txttipo_lancio21.DataField = "tipo_lancio2"
        Me.txttipo_lancio21.Height = 0.2!
        Me.txttipo_lancio21.Left = 3.81378!
        Me.txttipo_lancio21.Name = "txttipo_lancio21"
        Me.txttipo_lancio21.Text = "txttipo_lancio21"
        Me.txttipo_lancio21.Top = 0.4181101!
        Me.txttipo_lancio21.Width = 1!
        '
        'txttipo_lancio31
        '
        Me.txttipo_lancio31.DataField = "tipo_lancio3"
        Me.txttipo_lancio31.Height = 0.2!
        Me.txttipo_lancio31.Left = 3.81378!
        Me.txttipo_lancio31.Name = "txttipo_lancio31"
        Me.txttipo_lancio31.Text = "txttipo_lancio31"
        Me.txttipo_lancio31.Top = 0.7137799!
        Me.txttipo_lancio31.Width = 1!
        '
        'txttipo_lancio41
        '
        Me.txttipo_lancio41.DataField = "tipo_lancio4"
        Me.txttipo_lancio41.Height = 0.2!
        Me.txttipo_lancio41.Left = 3.81378!
        Me.txttipo_lancio41.Name = "txttipo_lancio41"
        Me.txttipo_lancio41.Text = "txttipo_lancio41"
        Me.txttipo_lancio41.Top = 0.9594486!
        Me.txttipo_lancio41.Width = 1!
        '
        'txttipo_lancio51
        '
        Me.txttipo_lancio51.DataField = "tipo_lancio5"
        Me.txttipo_lancio51.Height = 0.2!
        Me.txttipo_lancio51.Left = 3.81378!
        Me.txttipo_lancio51.Name = "txttipo_lancio51"
        Me.txttipo_lancio51.Text = "txttipo_lancio51"
        Me.txttipo_lancio51.Top = 1.377953!
        Me.txttipo_lancio51.Width = 1!
        '
        'txttipo_lancio61
        '
        Me.txttipo_lancio61.DataField = "tipo_lancio6"
        Me.txttipo_lancio61.Height = 0.2!
        Me.txttipo_lancio61.Left = 3.961417!
        Me.txttipo_lancio61.Name = "txttipo_lancio61"
        Me.txttipo_lancio61.Text = "txttipo_lancio61"
        Me.txttipo_lancio61.Top = 1.648425!
        Me.txttipo_lancio61.Width = 1!
        '
        'txttipo_lancio71
        '
        Me.txttipo_lancio71.DataField = "tipo_lancio7"
        Me.txttipo_lancio71.Height = 0.2!
        Me.txttipo_lancio71.Left = 3.862992!
        Me.txttipo_lancio71.Name = "txttipo_lancio71"
        Me.txttipo_lancio71.Text = "txttipo_lancio71"
        Me.txttipo_lancio71.Top = 1.992914!
        Me.txttipo_lancio71.Width = 1!
        '
        'Shape3
        '
        Me.Shape3.Height = 0.8661417!
        Me.Shape3.Left = 4.281497!
        Me.Shape3.Name = "Shape3"
        Me.Shape3.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape3.Top = 1.062992!
        Me.Shape3.Width = 2.883858!
        '
        'Shape8
        '
        Me.Shape8.Height = 0.8661417!
        Me.Shape8.Left = 0!
        Me.Shape8.Name = "Shape8"
        Me.Shape8.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape8.Top = 1.062992!
        Me.Shape8.Width = 4.281497!
        '
        'Shape17
        '
        Me.Shape17.Height = 0.8661417!
        Me.Shape17.Left = 4.281497!
        Me.Shape17.Name = "Shape17"
        Me.Shape17.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape17.Top = 4.527559!
        Me.Shape17.Width = 2.883858!
        '
        'Label10
        '
        Me.Label10.Height = 1.259843!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 0!
        Me.Label10.MultiLine = False
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 45pt; font-weight: bold; vertical-align: middle"
        Me.Label10.Text = "Piattello 6"
        Me.Label10.Top = 4.330709!
        Me.Label10.Width = 4.379921!
        '
        'txttipo_lancio81
        '
        Me.txttipo_lancio81.DataField = "tipo_lancio8"
        Me.txttipo_lancio81.Height = 0.2!
        Me.txttipo_lancio81.Left = 3.887795!
        Me.txttipo_lancio81.Name = "txttipo_lancio81"
        Me.txttipo_lancio81.Text = "txttipo_lancio81"
        Me.txttipo_lancio81.Top = 2.238976!
        Me.txttipo_lancio81.Width = 1!
        '
        'Shape12
        '
        Me.Shape12.Height = 0.8661417!
        Me.Shape12.Left = 0!
        Me.Shape12.Name = "Shape12"
        Me.Shape12.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape12.Top = 4.527559!
        Me.Shape12.Width = 4.281497!
        '
        'Shape16
        '
        Me.Shape16.Height = 0.8661417!
        Me.Shape16.Left = 0!
        Me.Shape16.Name = "Shape16"
        Me.Shape16.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape16.Top = 6.259842!
        Me.Shape16.Width = 4.281497!
        '
        'txtpiattello81
        '
        Me.txtpiattello81.DataField = "piattello8"
        Me.txtpiattello81.Height = 1.259843!
        Me.txtpiattello81.Left = 4.281497!
        Me.txtpiattello81.MultiLine = False
        Me.txtpiattello81.Name = "txtpiattello81"
        Me.txtpiattello81.Style = "font-size: 69.75pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.txtpiattello81.Text = "AC"
        Me.txtpiattello81.Top = 6.062992!
        Me.txtpiattello81.Width = 2.883858!
        '
        'Shape19
        '
        Me.Shape19.Height = 0.8661417!
        Me.Shape19.Left = 4.281497!
        Me.Shape19.Name = "Shape19"
        Me.Shape19.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape19.Top = 6.259842!
        Me.Shape19.Width = 2.883858!
        '
        'Shape13
        '
        Me.Shape13.Height = 0.8661417!
        Me.Shape13.Left = 0!
        Me.Shape13.Name = "Shape13"
        Me.Shape13.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape13.Top = 5.393701!
        Me.Shape13.Width = 4.281497!
        '
        'Shape11
        '
        Me.Shape11.Height = 0.8661417!
        Me.Shape11.Left = 0!
        Me.Shape11.Name = "Shape11"
        Me.Shape11.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape11.Top = 3.661417!
        Me.Shape11.Width = 4.281497!
        '
        'Shape18
        '
        Me.Shape18.Height = 0.8661417!
        Me.Shape18.Left = 4.281497!
        Me.Shape18.Name = "Shape18"
        Me.Shape18.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape18.Top = 5.393701!
        Me.Shape18.Width = 2.883858!
        '
        'Shape6
        '
        Me.Shape6.Height = 0.8661417!
        Me.Shape6.Left = 4.281497!
        Me.Shape6.Name = "Shape6"
        Me.Shape6.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape6.Top = 3.661417!
        Me.Shape6.Width = 2.883858!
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
        Me.Line1.Width = 7.165355!
        Me.Line1.X1 = 0!
        Me.Line1.X2 = 7.165355!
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
        Me.ReportInfo1.Top = 0.4673228!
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
        Me.Picture4.Top = 0.09842521!
        Me.Picture4.Width = 0.511811!
        '
        'Picture5
        '
        Me.Picture5.Height = 0.511811!
        Me.Picture5.HyperLink = Nothing
        Me.Picture5.ImageData = Nothing
        Me.Picture5.Left = 2.165354!
        Me.Picture5.Name = "Picture5"
        Me.Picture5.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture5.Top = 0.0984252!
        Me.Picture5.Width = 0.511811!
        '
        'Picture6
        '
        Me.Picture6.Height = 0.511811!
        Me.Picture6.HyperLink = Nothing
        Me.Picture6.ImageData = Nothing
        Me.Picture6.Left = 2.805118!
        Me.Picture6.Name = "Picture6"
        Me.Picture6.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture6.Top = 0.0984252!
        Me.Picture6.Width = 0.511811!
        '
        'Picture7
        '
        Me.Picture7.Height = 0.511811!
        Me.Picture7.HyperLink = Nothing
        Me.Picture7.ImageData = Nothing
        Me.Picture7.Left = 3.444882!
        Me.Picture7.Name = "Picture7"
        Me.Picture7.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture7.Top = 0.0984252!
        Me.Picture7.Width = 0.511811!
        '
        'Picture9
        '
        Me.Picture9.Height = 0.511811!
        Me.Picture9.HyperLink = Nothing
        Me.Picture9.ImageData = Nothing
        Me.Picture9.Left = 4.109056!
        Me.Picture9.Name = "Picture9"
        Me.Picture9.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture9.Top = 0.0984252!
        Me.Picture9.Width = 0.511811!
        '
        'Picture10
        '
        Me.Picture10.Height = 0.511811!
        Me.Picture10.HyperLink = Nothing
        Me.Picture10.ImageData = Nothing
        Me.Picture10.Left = 4.748819!
        Me.Picture10.Name = "Picture10"
        Me.Picture10.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture10.Top = 0.0984252!
        Me.Picture10.Width = 0.511811!
        '
        'Picture11
        '
        Me.Picture11.Height = 0.511811!
        Me.Picture11.HyperLink = Nothing
        Me.Picture11.ImageData = Nothing
        Me.Picture11.Left = 5.388583!
        Me.Picture11.Name = "Picture11"
        Me.Picture11.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture11.Top = 0.0984252!
        Me.Picture11.Width = 0.511811!
        '
        'Picture12
        '
        Me.Picture12.Height = 0.511811!
        Me.Picture12.HyperLink = Nothing
        Me.Picture12.ImageData = Nothing
        Me.Picture12.Left = 6.028347!
        Me.Picture12.Name = "Picture12"
        Me.Picture12.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture12.Top = 0.0984252!
        Me.Picture12.Width = 0.511811!
        '
        'Picture3
        '
        Me.Picture3.Height = 0.511811!
        Me.Picture3.HyperLink = Nothing
        Me.Picture3.ImageData = Nothing
        Me.Picture3.Left = 6.643701!
        Me.Picture3.Name = "Picture3"
        Me.Picture3.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture3.Top = 0.0984252!
        Me.Picture3.Width = 0.511811!
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Height = 0!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Height = 0!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'SponsorUnico
        '
        Me.SponsorUnico.Height = 0.511811!
        Me.SponsorUnico.HyperLink = Nothing
        Me.SponsorUnico.ImageData = Nothing
        Me.SponsorUnico.Left = 1.692914!
        Me.SponsorUnico.Name = "SponsorUnico"
        Me.SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.SponsorUnico.Top = 0.07795276!
        Me.SponsorUnico.Visible = False
        Me.SponsorUnico.Width = 4.626!
        '
        'MenuPiazzola8
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.511811!
        Me.PageSettings.Margins.Left = 0.511811!
        Me.PageSettings.Margins.Right = 0.511811!
        Me.PageSettings.Margins.Top = 0.5905512!
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 7.197917!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-siz" &
            "e: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "He" &
            "ading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttiro1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpiattello11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpiattello21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpiattello31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpiattello41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpiattello51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpiattello61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpiattello71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttipo_lancio11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttipo_lancio21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttipo_lancio31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttipo_lancio41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttipo_lancio51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttipo_lancio61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttipo_lancio71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttipo_lancio81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpiattello81, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txttiro1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Picture13 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Picture1 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents ReportHeader1 As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
    Private WithEvents ReportFooter1 As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Picture2 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Private WithEvents Picture4 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture5 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture6 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture7 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture9 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture10 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture11 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture12 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture3 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents txtpiattello11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtpiattello21 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtpiattello31 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtpiattello41 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtpiattello51 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape4 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape5 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape6 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape7 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape9 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape10 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape11 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txtpiattello61 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtpiattello71 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txttipo_lancio11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txttipo_lancio21 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txttipo_lancio31 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txttipo_lancio41 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txttipo_lancio51 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txttipo_lancio61 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txttipo_lancio71 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape3 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape8 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape17 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape18 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txttipo_lancio81 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape12 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape13 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape16 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents txtpiattello81 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape19 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents SponsorUnico As GrapeCity.ActiveReports.SectionReportModel.Picture

End Class
