<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimeTableSingle_Compak_4giorni
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Active Reports Designer
    'It can be modified using the Active Reports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TimeTableSingle_Compak_4giorni))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape20 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape15 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape11 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape14 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape18 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape16 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape13 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Picture1 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Picture13 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBox3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape17 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape19 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.TextBox5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBox2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape12 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtgiorno1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtora1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtgiorno1a = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtora2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtgiorno2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtgiorno2a = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtgiorno3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox13 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtgiorno3a = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox16 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape3 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtgiorno4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox19 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtgiorno4a = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcampo8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox22 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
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
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.SponsorUnico = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgiorno1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtora1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgiorno1a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtora2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgiorno2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgiorno2a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgiorno3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgiorno3a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgiorno4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgiorno4a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcampo8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox22, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label6, Me.Shape20, Me.Shape15, Me.Shape11, Me.Shape14, Me.Shape18, Me.Shape16, Me.Shape13, Me.TextBox1, Me.Label12, Me.Picture1, Me.Label13, Me.Picture13, Me.Label14, Me.Label5, Me.TextBox3, Me.Shape17, Me.Shape19, Me.TextBox5, Me.Label15, Me.Label8, Me.Label10, Me.Label11, Me.TextBox2, Me.TextBox4, Me.Label16})
        Me.PageHeader1.Height = 2.872195!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label6
        '
        Me.Label6.Height = 0.2!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 5.167323!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 12pt; text-align: center"
        Me.Label6.Text = "Lab6 Cat"
        Me.Label6.Top = 1.44685!
        Me.Label6.Width = 0.811811!
        '
        'Shape20
        '
        Me.Shape20.Height = 0.246063!
        Me.Shape20.Left = 6.023622!
        Me.Shape20.Name = "Shape20"
        Me.Shape20.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape20.Top = 1.427166!
        Me.Shape20.Width = 0.9055118!
        '
        'Shape15
        '
        Me.Shape15.Height = 0.246063!
        Me.Shape15.Left = 5.118111!
        Me.Shape15.Name = "Shape15"
        Me.Shape15.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape15.Top = 1.427166!
        Me.Shape15.Width = 0.9055118!
        '
        'Shape11
        '
        Me.Shape11.Height = 0.3688971!
        Me.Shape11.Left = 0!
        Me.Shape11.Name = "Shape11"
        Me.Shape11.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape11.Top = 2.214567!
        Me.Shape11.Width = 6.929134!
        '
        'Shape14
        '
        Me.Shape14.Height = 1.377953!
        Me.Shape14.Left = 1.377953!
        Me.Shape14.Name = "Shape14"
        Me.Shape14.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape14.Top = 0!
        Me.Shape14.Width = 5.585433!
        '
        'Shape18
        '
        Me.Shape18.Height = 0.4181101!
        Me.Shape18.Left = 0!
        Me.Shape18.Name = "Shape18"
        Me.Shape18.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape18.Top = 1.673229!
        Me.Shape18.Width = 5.118111!
        '
        'Shape16
        '
        Me.Shape16.Height = 0.246063!
        Me.Shape16.Left = 0!
        Me.Shape16.Name = "Shape16"
        Me.Shape16.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape16.Top = 1.427166!
        Me.Shape16.Width = 5.118111!
        '
        'Shape13
        '
        Me.Shape13.Height = 1.377953!
        Me.Shape13.Left = 0!
        Me.Shape13.Name = "Shape13"
        Me.Shape13.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape13.Top = 0!
        Me.Shape13.Width = 1.32874!
        '
        'TextBox1
        '
        Me.TextBox1.DataField = "bib"
        Me.TextBox1.Height = 0.935433!
        Me.TextBox1.Left = 0.0492126!
        Me.TextBox1.MultiLine = False
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Style = "font-size: 50.25pt; font-weight: bold; text-align: center; vertical-align: middl" & _
    "e"
        Me.TextBox1.Text = "458"
        Me.TextBox1.Top = 0.3688977!
        Me.TextBox1.Width = 1.205906!
        '
        'Label12
        '
        Me.Label12.Height = 0.2952756!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 0.02440945!
        Me.Label12.MultiLine = False
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 12pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.Label12.Text = "Lab12 bib"
        Me.Label12.Top = 0.02440945!
        Me.Label12.Width = 1.230315!
        '
        'Picture1
        '
        Me.Picture1.Height = 0.6397638!
        Me.Picture1.HyperLink = Nothing
        Me.Picture1.ImageData = Nothing
        Me.Picture1.Left = 1.402362!
        Me.Picture1.Name = "Picture1"
        Me.Picture1.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture1.Top = 0.02440945!
        Me.Picture1.Width = 0.565748!
        '
        'Label13
        '
        Me.Label13.Height = 0.5169291!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 2.091339!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-size: 14.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label13.Text = "FEDERATION INTERNATIONALE DE TIR AUX ARMES SPORTIVES DE CHASSE"
        Me.Label13.Top = 0.07362209!
        Me.Label13.Width = 4.035433!
        '
        'Picture13
        '
        Me.Picture13.Height = 0.6496062!
        Me.Picture13.HyperLink = Nothing
        Me.Picture13.ImageData = Nothing
        Me.Picture13.Left = 6.25!
        Me.Picture13.Name = "Picture13"
        Me.Picture13.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture13.Top = 0.02480315!
        Me.Picture13.Width = 0.6496062!
        '
        'Label14
        '
        Me.Label14.Height = 0.5657482!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 1.451575!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "font-size: 14.25pt; font-weight: bold; text-align: center; vertical-align: middle" & _
    ""
        Me.Label14.Text = "Nome della gara lab 14"
        Me.Label14.Top = 0.7381889!
        Me.Label14.Width = 5.43819!
        '
        'Label5
        '
        Me.Label5.Height = 0.2!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.8610237!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 12pt"
        Me.Label5.Text = "Label5 nome"
        Me.Label5.Top = 1.451575!
        Me.Label5.Width = 4.109448!
        '
        'TextBox3
        '
        Me.TextBox3.DataField = "nome"
        Me.TextBox3.Height = 0.3196852!
        Me.TextBox3.Left = 0.8610237!
        Me.TextBox3.MultiLine = False
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Style = "font-size: 15.75pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox3.Text = "txtnome"
        Me.TextBox3.Top = 1.722441!
        Me.TextBox3.Width = 4.133858!
        '
        'Shape17
        '
        Me.Shape17.Height = 0.4181101!
        Me.Shape17.Left = 5.118111!
        Me.Shape17.Name = "Shape17"
        Me.Shape17.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape17.Top = 1.673229!
        Me.Shape17.Width = 0.9055118!
        '
        'Shape19
        '
        Me.Shape19.Height = 0.4181101!
        Me.Shape19.Left = 6.023622!
        Me.Shape19.Name = "Shape19"
        Me.Shape19.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape19.Top = 1.673228!
        Me.Shape19.Width = 0.9055118!
        '
        'TextBox5
        '
        Me.TextBox5.DataField = "naz"
        Me.TextBox5.Height = 0.319685!
        Me.TextBox5.Left = 6.05315!
        Me.TextBox5.MultiLine = False
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Style = "font-size: 15.75pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.TextBox5.Text = "txtnaz"
        Me.TextBox5.Top = 1.722441!
        Me.TextBox5.Width = 0.811811!
        '
        'Label15
        '
        Me.Label15.Height = 0.2!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 6.05315!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "font-size: 12pt; text-align: center"
        Me.Label15.Text = "Lab15 naz"
        Me.Label15.Top = 1.44685!
        Me.Label15.Width = 0.8118111!
        '
        'Label8
        '
        Me.Label8.Height = 0.273622!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 0.09842521!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 12pt; text-align: center; vertical-align: middle"
        Me.Label8.Text = "Label8 Horari de Tiro"
        Me.Label8.Top = 2.26378!
        Me.Label8.Width = 6.717323!
        '
        'Label10
        '
        Me.Label10.Height = 0.2!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 3.075591!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 12pt; font-weight: bold"
        Me.Label10.Text = "Lab10 Campo"
        Me.Label10.Top = 2.65748!
        Me.Label10.Width = 1.057874!
        '
        'Label11
        '
        Me.Label11.Height = 0.2!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 5.388583!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 12pt; font-weight: bold"
        Me.Label11.Text = "Lab11 Orario"
        Me.Label11.Top = 2.65748!
        Me.Label11.Width = 1.377953!
        '
        'TextBox2
        '
        Me.TextBox2.DataField = "cat"
        Me.TextBox2.Height = 0.319685!
        Me.TextBox2.Left = 5.167323!
        Me.TextBox2.MultiLine = False
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Style = "font-size: 15.75pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.TextBox2.Text = "txtcat"
        Me.TextBox2.Top = 1.722441!
        Me.TextBox2.Width = 0.811811!
        '
        'TextBox4
        '
        Me.TextBox4.DataField = "bib"
        Me.TextBox4.Height = 0.3196851!
        Me.TextBox4.Left = 0.07401574!
        Me.TextBox4.MultiLine = False
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Style = "font-size: 15.75pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox4.Text = "txtbib"
        Me.TextBox4.Top = 1.722441!
        Me.TextBox4.Width = 0.6645668!
        '
        'Label16
        '
        Me.Label16.Height = 0.2!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 0.07401574!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "font-size: 12pt"
        Me.Label16.Text = "Label16 bib"
        Me.Label16.Top = 1.451575!
        Me.Label16.Width = 0.7133859!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label20, Me.Label19, Me.Label18, Me.Label17, Me.Shape12, Me.Label9, Me.txtgiorno1, Me.txtcampo1, Me.txtora1, Me.txtgiorno1a, Me.txtcampo2, Me.txtora2, Me.Shape1, Me.Label1, Me.txtgiorno2, Me.txtcampo3, Me.TextBox7, Me.txtgiorno2a, Me.txtcampo4, Me.TextBox10, Me.Shape2, Me.Label2, Me.txtgiorno3, Me.txtcampo5, Me.TextBox13, Me.txtgiorno3a, Me.txtcampo6, Me.TextBox16, Me.Shape3, Me.Label3, Me.txtgiorno4, Me.txtcampo7, Me.TextBox19, Me.txtgiorno4a, Me.txtcampo8, Me.TextBox22})
        Me.Detail1.Height = 3.677083!
        Me.Detail1.Name = "Detail1"
        '
        'Label20
        '
        Me.Label20.Height = 0.7629921!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 0!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "background-color: PaleGreen"
        Me.Label20.Text = ""
        Me.Label20.Top = 2.711811!
        Me.Label20.Width = 6.929134!
        '
        'Label19
        '
        Me.Label19.Height = 0.7629921!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 0!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "background-color: LavenderBlush"
        Me.Label19.Text = ""
        Me.Label19.Top = 1.845276!
        Me.Label19.Width = 6.929134!
        '
        'Label18
        '
        Me.Label18.Height = 0.7629923!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 0!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "background-color: LightCyan"
        Me.Label18.Text = ""
        Me.Label18.Top = 0.9594489!
        Me.Label18.Width = 6.929134!
        '
        'Label17
        '
        Me.Label17.Height = 0.7629921!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 0!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "background-color: LightYellow"
        Me.Label17.Text = ""
        Me.Label17.Top = 0.07401574!
        Me.Label17.Width = 6.929134!
        '
        'Shape12
        '
        Me.Shape12.Height = 0.762992!
        Me.Shape12.Left = 0!
        Me.Shape12.Name = "Shape12"
        Me.Shape12.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape12.Top = 0.07401574!
        Me.Shape12.Width = 6.929134!
        '
        'Label9
        '
        Me.Label9.Height = 0.2!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 0.0984252!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 12pt; font-weight: bold"
        Me.Label9.Text = "Lab9 Day 1"
        Me.Label9.Top = 0.1181102!
        Me.Label9.Width = 1.747244!
        '
        'txtgiorno1
        '
        Me.txtgiorno1.DataField = "data1"
        Me.txtgiorno1.Height = 0.2!
        Me.txtgiorno1.Left = 0.0984252!
        Me.txtgiorno1.MultiLine = False
        Me.txtgiorno1.Name = "txtgiorno1"
        Me.txtgiorno1.Style = "font-size: 12pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.txtgiorno1.Text = "txtgiorno1"
        Me.txtgiorno1.Top = 0.3692914!
        Me.txtgiorno1.Width = 2.780315!
        '
        'txtcampo1
        '
        Me.txtcampo1.DataField = "campo1"
        Me.txtcampo1.Height = 0.2!
        Me.txtcampo1.Left = 3.051181!
        Me.txtcampo1.MultiLine = False
        Me.txtcampo1.Name = "txtcampo1"
        Me.txtcampo1.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.txtcampo1.Text = "txtcampo1"
        Me.txtcampo1.Top = 0.3692914!
        Me.txtcampo1.Width = 2.116142!
        '
        'txtora1
        '
        Me.txtora1.DataField = "ora1"
        Me.txtora1.Height = 0.2!
        Me.txtora1.Left = 5.363779!
        Me.txtora1.MultiLine = False
        Me.txtora1.Name = "txtora1"
        Me.txtora1.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.txtora1.Text = "txtora1"
        Me.txtora1.Top = 0.3692919!
        Me.txtora1.Width = 1.451969!
        '
        'txtgiorno1a
        '
        Me.txtgiorno1a.DataField = "data1"
        Me.txtgiorno1a.Height = 0.2!
        Me.txtgiorno1a.Left = 0.0984252!
        Me.txtgiorno1a.MultiLine = False
        Me.txtgiorno1a.Name = "txtgiorno1a"
        Me.txtgiorno1a.Style = "font-size: 12pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.txtgiorno1a.Text = "txtgiorno1a"
        Me.txtgiorno1a.Top = 0.5909449!
        Me.txtgiorno1a.Width = 2.780315!
        '
        'txtcampo2
        '
        Me.txtcampo2.DataField = "campo2"
        Me.txtcampo2.Height = 0.2!
        Me.txtcampo2.Left = 3.051181!
        Me.txtcampo2.MultiLine = False
        Me.txtcampo2.Name = "txtcampo2"
        Me.txtcampo2.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.txtcampo2.Text = "txtcampo2"
        Me.txtcampo2.Top = 0.5909449!
        Me.txtcampo2.Width = 2.116142!
        '
        'txtora2
        '
        Me.txtora2.DataField = "ora2"
        Me.txtora2.Height = 0.2!
        Me.txtora2.Left = 5.363779!
        Me.txtora2.MultiLine = False
        Me.txtora2.Name = "txtora2"
        Me.txtora2.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.txtora2.Text = "txtora2"
        Me.txtora2.Top = 0.5909454!
        Me.txtora2.Width = 1.451969!
        '
        'Shape1
        '
        Me.Shape1.Height = 0.7629917!
        Me.Shape1.Left = 0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape1.Top = 0.9594489!
        Me.Shape1.Width = 6.929134!
        '
        'Label1
        '
        Me.Label1.Height = 0.2!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.0984252!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 12pt; font-weight: bold"
        Me.Label1.Text = "Lab1 Day 2"
        Me.Label1.Top = 1.003543!
        Me.Label1.Width = 1.747244!
        '
        'txtgiorno2
        '
        Me.txtgiorno2.DataField = "data2"
        Me.txtgiorno2.Height = 0.2!
        Me.txtgiorno2.Left = 0.09842521!
        Me.txtgiorno2.MultiLine = False
        Me.txtgiorno2.Name = "txtgiorno2"
        Me.txtgiorno2.Style = "font-size: 12pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.txtgiorno2.Text = "txtgiorno2"
        Me.txtgiorno2.Top = 1.254725!
        Me.txtgiorno2.Width = 2.780315!
        '
        'txtcampo3
        '
        Me.txtcampo3.DataField = "campo3"
        Me.txtcampo3.Height = 0.2!
        Me.txtcampo3.Left = 3.051181!
        Me.txtcampo3.MultiLine = False
        Me.txtcampo3.Name = "txtcampo3"
        Me.txtcampo3.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.txtcampo3.Text = "txtcampo3"
        Me.txtcampo3.Top = 1.254725!
        Me.txtcampo3.Width = 2.116142!
        '
        'TextBox7
        '
        Me.TextBox7.DataField = "ora3"
        Me.TextBox7.Height = 0.2!
        Me.TextBox7.Left = 5.363779!
        Me.TextBox7.MultiLine = False
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox7.Text = "txtora3"
        Me.TextBox7.Top = 1.254725!
        Me.TextBox7.Width = 1.451969!
        '
        'txtgiorno2a
        '
        Me.txtgiorno2a.DataField = "data2"
        Me.txtgiorno2a.Height = 0.2!
        Me.txtgiorno2a.Left = 0.09842521!
        Me.txtgiorno2a.MultiLine = False
        Me.txtgiorno2a.Name = "txtgiorno2a"
        Me.txtgiorno2a.Style = "font-size: 12pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.txtgiorno2a.Text = "txtgiorno2a"
        Me.txtgiorno2a.Top = 1.476378!
        Me.txtgiorno2a.Width = 2.780315!
        '
        'txtcampo4
        '
        Me.txtcampo4.DataField = "campo4"
        Me.txtcampo4.Height = 0.2!
        Me.txtcampo4.Left = 3.051181!
        Me.txtcampo4.MultiLine = False
        Me.txtcampo4.Name = "txtcampo4"
        Me.txtcampo4.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.txtcampo4.Text = "txtcampo4"
        Me.txtcampo4.Top = 1.476378!
        Me.txtcampo4.Width = 2.116142!
        '
        'TextBox10
        '
        Me.TextBox10.DataField = "ora4"
        Me.TextBox10.Height = 0.2!
        Me.TextBox10.Left = 5.363779!
        Me.TextBox10.MultiLine = False
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox10.Text = "txtora4"
        Me.TextBox10.Top = 1.476378!
        Me.TextBox10.Width = 1.451969!
        '
        'Shape2
        '
        Me.Shape2.Height = 0.7629921!
        Me.Shape2.Left = 0!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape2.Top = 1.845275!
        Me.Shape2.Width = 6.929134!
        '
        'Label2
        '
        Me.Label2.Height = 0.2!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.0984252!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 12pt; font-weight: bold"
        Me.Label2.Text = "Lab2 Day 3"
        Me.Label2.Top = 1.894488!
        Me.Label2.Width = 1.722441!
        '
        'txtgiorno3
        '
        Me.txtgiorno3.DataField = "data3"
        Me.txtgiorno3.Height = 0.2!
        Me.txtgiorno3.Left = 0.09842521!
        Me.txtgiorno3.MultiLine = False
        Me.txtgiorno3.Name = "txtgiorno3"
        Me.txtgiorno3.Style = "font-size: 12pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.txtgiorno3.Text = "txtgiorno3"
        Me.txtgiorno3.Top = 2.140552!
        Me.txtgiorno3.Width = 2.780315!
        '
        'txtcampo5
        '
        Me.txtcampo5.DataField = "campo5"
        Me.txtcampo5.Height = 0.2!
        Me.txtcampo5.Left = 3.051181!
        Me.txtcampo5.MultiLine = False
        Me.txtcampo5.Name = "txtcampo5"
        Me.txtcampo5.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.txtcampo5.Text = "txtcampo5"
        Me.txtcampo5.Top = 2.140551!
        Me.txtcampo5.Width = 2.116142!
        '
        'TextBox13
        '
        Me.TextBox13.DataField = "ora5"
        Me.TextBox13.Height = 0.2!
        Me.TextBox13.Left = 5.363779!
        Me.TextBox13.MultiLine = False
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox13.Text = "txtora5"
        Me.TextBox13.Top = 2.140552!
        Me.TextBox13.Width = 1.451969!
        '
        'txtgiorno3a
        '
        Me.txtgiorno3a.DataField = "data3"
        Me.txtgiorno3a.Height = 0.2!
        Me.txtgiorno3a.Left = 0.0984252!
        Me.txtgiorno3a.MultiLine = False
        Me.txtgiorno3a.Name = "txtgiorno3a"
        Me.txtgiorno3a.Style = "font-size: 12pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.txtgiorno3a.Text = "txtgiorno3a"
        Me.txtgiorno3a.Top = 2.362205!
        Me.txtgiorno3a.Width = 2.780315!
        '
        'txtcampo6
        '
        Me.txtcampo6.DataField = "campo6"
        Me.txtcampo6.Height = 0.2!
        Me.txtcampo6.Left = 3.051181!
        Me.txtcampo6.MultiLine = False
        Me.txtcampo6.Name = "txtcampo6"
        Me.txtcampo6.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.txtcampo6.Text = "txtcampo6"
        Me.txtcampo6.Top = 2.362205!
        Me.txtcampo6.Width = 2.116142!
        '
        'TextBox16
        '
        Me.TextBox16.DataField = "ora6"
        Me.TextBox16.Height = 0.2!
        Me.TextBox16.Left = 5.363779!
        Me.TextBox16.MultiLine = False
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox16.Text = "txtora6"
        Me.TextBox16.Top = 2.362206!
        Me.TextBox16.Width = 1.451969!
        '
        'Shape3
        '
        Me.Shape3.Height = 0.7629921!
        Me.Shape3.Left = 0!
        Me.Shape3.Name = "Shape3"
        Me.Shape3.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape3.Top = 2.711811!
        Me.Shape3.Width = 6.929134!
        '
        'Label3
        '
        Me.Label3.Height = 0.2!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.0984252!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 12pt; font-weight: bold"
        Me.Label3.Text = "Lab3 Day 4"
        Me.Label3.Top = 2.755906!
        Me.Label3.Width = 1.698032!
        '
        'txtgiorno4
        '
        Me.txtgiorno4.DataField = "data4"
        Me.txtgiorno4.Height = 0.2!
        Me.txtgiorno4.Left = 0.0984252!
        Me.txtgiorno4.MultiLine = False
        Me.txtgiorno4.Name = "txtgiorno4"
        Me.txtgiorno4.Style = "font-size: 12pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.txtgiorno4.Text = "txtgiorno4"
        Me.txtgiorno4.Top = 3.007086!
        Me.txtgiorno4.Width = 2.780315!
        '
        'txtcampo7
        '
        Me.txtcampo7.DataField = "campo7"
        Me.txtcampo7.Height = 0.2!
        Me.txtcampo7.Left = 3.051181!
        Me.txtcampo7.MultiLine = False
        Me.txtcampo7.Name = "txtcampo7"
        Me.txtcampo7.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.txtcampo7.Text = "txtcampo7"
        Me.txtcampo7.Top = 3.007087!
        Me.txtcampo7.Width = 2.116142!
        '
        'TextBox19
        '
        Me.TextBox19.DataField = "ora7"
        Me.TextBox19.Height = 0.2!
        Me.TextBox19.Left = 5.363779!
        Me.TextBox19.MultiLine = False
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox19.Text = "txtora7"
        Me.TextBox19.Top = 3.007087!
        Me.TextBox19.Width = 1.451969!
        '
        'txtgiorno4a
        '
        Me.txtgiorno4a.DataField = "data4"
        Me.txtgiorno4a.Height = 0.2!
        Me.txtgiorno4a.Left = 0.09842521!
        Me.txtgiorno4a.MultiLine = False
        Me.txtgiorno4a.Name = "txtgiorno4a"
        Me.txtgiorno4a.Style = "font-size: 12pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.txtgiorno4a.Text = "txtgiorno4a"
        Me.txtgiorno4a.Top = 3.22874!
        Me.txtgiorno4a.Width = 2.780315!
        '
        'txtcampo8
        '
        Me.txtcampo8.DataField = "campo8"
        Me.txtcampo8.Height = 0.2!
        Me.txtcampo8.Left = 3.051181!
        Me.txtcampo8.MultiLine = False
        Me.txtcampo8.Name = "txtcampo8"
        Me.txtcampo8.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.txtcampo8.Text = "txtcampo8"
        Me.txtcampo8.Top = 3.22874!
        Me.txtcampo8.Width = 2.116142!
        '
        'TextBox22
        '
        Me.TextBox22.DataField = "ora8"
        Me.TextBox22.Height = 0.2!
        Me.TextBox22.Left = 5.363779!
        Me.TextBox22.MultiLine = False
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox22.Text = "txtora8"
        Me.TextBox22.Top = 3.22874!
        Me.TextBox22.Width = 1.451969!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line1, Me.Picture2, Me.ReportInfo1, Me.Picture4, Me.Picture5, Me.Picture6, Me.Picture7, Me.Picture9, Me.Picture10, Me.Picture11, Me.Picture12, Me.Picture3, Me.Label4, Me.Line2, Me.SponsorUnico})
        Me.PageFooter1.Height = 2.362205!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 1.673229!
        Me.Line1.Width = 6.938976!
        Me.Line1.X1 = 0!
        Me.Line1.X2 = 6.938976!
        Me.Line1.Y1 = 1.673229!
        Me.Line1.Y2 = 1.673229!
        '
        'Picture2
        '
        Me.Picture2.Height = 0.3110236!
        Me.Picture2.HyperLink = Nothing
        Me.Picture2.ImageData = Nothing
        Me.Picture2.Left = 0!
        Me.Picture2.Name = "Picture2"
        Me.Picture2.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
        Me.Picture2.Top = 1.791339!
        Me.Picture2.Width = 1.377953!
        '
        'ReportInfo1
        '
        Me.ReportInfo1.FormatString = "{RunDateTime:dd/MM/yyyy  HH:mm}"
        Me.ReportInfo1.Height = 0.2!
        Me.ReportInfo1.Left = 0!
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Style = "font-size: 6.75pt"
        Me.ReportInfo1.Top = 2.116142!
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
        Me.Picture4.Top = 1.771654!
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
        Me.Picture5.Top = 1.771654!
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
        Me.Picture6.Top = 1.771654!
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
        Me.Picture7.Top = 1.771654!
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
        Me.Picture9.Top = 1.771654!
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
        Me.Picture10.Top = 1.771654!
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
        Me.Picture11.Top = 1.771654!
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
        Me.Picture12.Top = 1.771654!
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
        Me.Picture3.Top = 1.771654!
        Me.Picture3.Width = 0.511811!
        '
        'Label4
        '
        Me.Label4.Height = 1.303937!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0.04921269!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 12pt; text-align: center"
        Me.Label4.Text = resources.GetString("Label4.Text")
        Me.Label4.Top = 0.1476378!
        Me.Label4.Width = 6.840552!
        '
        'Line2
        '
        Me.Line2.Height = 0!
        Me.Line2.Left = 0!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0!
        Me.Line2.Width = 6.938976!
        Me.Line2.X1 = 0!
        Me.Line2.X2 = 6.938976!
        Me.Line2.Y1 = 0!
        Me.Line2.Y2 = 0!
        '
        'SponsorUnico
        '
        Me.SponsorUnico.Height = 0.511811!
        Me.SponsorUnico.HyperLink = Nothing
        Me.SponsorUnico.ImageData = Nothing
        Me.SponsorUnico.Left = 1.525591!
        Me.SponsorUnico.Name = "SponsorUnico"
        Me.SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.SponsorUnico.Top = 1.771654!
        Me.SponsorUnico.Visible = False
        Me.SponsorUnico.Width = 4.626!
        '
        'TimeTableSingle_Compak_4giorni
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
        Me.PrintWidth = 7.020833!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-si" & _
                    "ze: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgiorno1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtora1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgiorno1a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtora2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgiorno2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgiorno2a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgiorno3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgiorno3a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgiorno4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgiorno4a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcampo8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox22, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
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
    Private WithEvents Shape11 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape12 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txtgiorno1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtcampo1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtora1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtgiorno1a As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtcampo2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtora2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape18 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape16 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape13 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Picture1 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Picture13 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape14 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBox2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape15 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape17 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape19 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents TextBox5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape20 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txtgiorno2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtcampo3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtgiorno2a As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtcampo4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txtgiorno3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtcampo5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox13 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtgiorno3a As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtcampo6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox16 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape3 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txtgiorno4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtcampo7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox19 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtgiorno4a As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtcampo8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox22 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents TextBox4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents SponsorUnico As GrapeCity.ActiveReports.SectionReportModel.Picture
End Class
