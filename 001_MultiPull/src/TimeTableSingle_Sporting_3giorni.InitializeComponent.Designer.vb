Partial Public Class TimeTableSingle_Sporting_3giorni 
    Inherits GrapeCity.ActiveReports.SectionReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TimeTableSingle_Sporting_3giorni))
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
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBox6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox14 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox15 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox17 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox18 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox20 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox21 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox23 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox24 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox25 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox26 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox27 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox28 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox29 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox30 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox31 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox32 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox33 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox34 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox35 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape4 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape5 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape6 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape7 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape8 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape9 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.TextBox36 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape10 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape21 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape22 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape23 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape24 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape25 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape26 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape27 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape28 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape29 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape30 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape31 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape32 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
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
        Me.txtcampo7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox19 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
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
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox36, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.txtcampo7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label6, Me.Shape20, Me.Shape15, Me.Shape11, Me.Shape14, Me.Shape18, Me.Shape16, Me.Shape13, Me.TextBox1, Me.Label12, Me.Picture1, Me.Label13, Me.Picture13, Me.Label14, Me.Label5, Me.TextBox3, Me.Shape17, Me.Shape19, Me.TextBox5, Me.Label15, Me.Label8, Me.Label10, Me.Label11, Me.TextBox2, Me.TextBox4, Me.Label16, Me.Label21, Me.TextBox6, Me.TextBox8, Me.TextBox9, Me.TextBox11, Me.TextBox12, Me.TextBox14, Me.TextBox15, Me.TextBox17, Me.TextBox18, Me.TextBox20, Me.TextBox21, Me.TextBox23, Me.TextBox24, Me.TextBox25, Me.TextBox26, Me.TextBox27, Me.TextBox28, Me.TextBox29, Me.TextBox30, Me.TextBox31, Me.TextBox32, Me.TextBox33, Me.TextBox34, Me.TextBox35, Me.Shape4, Me.Shape5, Me.Shape6, Me.Shape7, Me.Shape8, Me.Shape9, Me.TextBox36, Me.Shape10, Me.Shape21, Me.Shape22, Me.Shape23, Me.Shape24, Me.Shape25, Me.Shape26, Me.Shape27, Me.Shape28, Me.Shape29, Me.Shape30, Me.Shape31, Me.Shape32, Me.Line3})
        Me.PageHeader1.Height = 4.566929!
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
        Me.Label6.Width = 0.8118111!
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
        Me.Shape11.Height = 0.3688972!
        Me.Shape11.Left = 0!
        Me.Shape11.Name = "Shape11"
        Me.Shape11.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape11.Top = 3.937008!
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
        Me.Shape18.Height = 0.4181102!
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
        Me.TextBox1.Height = 0.9354326!
        Me.TextBox1.Left = 0.0492126!
        Me.TextBox1.MultiLine = False
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Style = "font-size: 36pt; font-weight: bold; text-align: center; vertical-align: middle"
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
        Me.Label14.Style = "font-size: 14.25pt; font-weight: bold; text-align: center; vertical-align: middl" &
    "e"
        Me.Label14.Text = "Nome della gara lab 14"
        Me.Label14.Top = 0.7381889!
        Me.Label14.Width = 5.43819!
        '
        'Label5
        '
        Me.Label5.Height = 0.2!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.8610236!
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
        Me.TextBox3.Left = 0.8610236!
        Me.TextBox3.MultiLine = False
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Style = "font-size: 15.75pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox3.Text = "txtnome"
        Me.TextBox3.Top = 1.722441!
        Me.TextBox3.Width = 4.133858!
        '
        'Shape17
        '
        Me.Shape17.Height = 0.4181102!
        Me.Shape17.Left = 5.118111!
        Me.Shape17.Name = "Shape17"
        Me.Shape17.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape17.Top = 1.673229!
        Me.Shape17.Width = 0.9055118!
        '
        'Shape19
        '
        Me.Shape19.Height = 0.4181102!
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
        Me.Label8.Top = 3.986221!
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
        Me.Label10.Top = 4.330709!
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
        Me.Label11.Top = 4.330709!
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
        Me.TextBox2.Width = 0.8118111!
        '
        'TextBox4
        '
        Me.TextBox4.DataField = "bib"
        Me.TextBox4.Height = 0.3196851!
        Me.TextBox4.Left = 0.07401577!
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
        Me.Label16.Left = 0.07401577!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "font-size: 12pt"
        Me.Label16.Text = "Label16 bib"
        Me.Label16.Top = 1.451575!
        Me.Label16.Width = 0.7133861!
        '
        'Label21
        '
        Me.Label21.Height = 0.2!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 0.0984252!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "font-size: 12pt; font-weight: bold"
        Me.Label21.Text = "Lab21Squad"
        Me.Label21.Top = 2.189764!
        Me.Label21.Width = 1.993307!
        '
        'TextBox6
        '
        Me.TextBox6.DataField = "bib1"
        Me.TextBox6.Height = 0.1968504!
        Me.TextBox6.Left = 0.07401575!
        Me.TextBox6.MultiLine = False
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox6.Text = "txtbib"
        Me.TextBox6.Top = 2.440945!
        Me.TextBox6.Width = 0.6645668!
        '
        'TextBox8
        '
        Me.TextBox8.DataField = "nome1"
        Me.TextBox8.Height = 0.1968505!
        Me.TextBox8.Left = 0.8610237!
        Me.TextBox8.MultiLine = False
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox8.Text = "txtnome"
        Me.TextBox8.Top = 2.440945!
        Me.TextBox8.Width = 4.133858!
        '
        'TextBox9
        '
        Me.TextBox9.DataField = "cat1"
        Me.TextBox9.Height = 0.1968506!
        Me.TextBox9.Left = 5.167323!
        Me.TextBox9.MultiLine = False
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Style = "font-size: 12pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.TextBox9.Text = "txtcat"
        Me.TextBox9.Top = 2.440945!
        Me.TextBox9.Width = 0.8118111!
        '
        'TextBox11
        '
        Me.TextBox11.DataField = "naz1"
        Me.TextBox11.Height = 0.1968506!
        Me.TextBox11.Left = 6.05315!
        Me.TextBox11.MultiLine = False
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Style = "font-size: 12pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.TextBox11.Text = "txtnaz"
        Me.TextBox11.Top = 2.440945!
        Me.TextBox11.Width = 0.8118111!
        '
        'TextBox12
        '
        Me.TextBox12.DataField = "bib2"
        Me.TextBox12.Height = 0.1968505!
        Me.TextBox12.Left = 0.07401574!
        Me.TextBox12.MultiLine = False
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox12.Text = "txtbib"
        Me.TextBox12.Top = 2.677166!
        Me.TextBox12.Width = 0.6645668!
        '
        'TextBox14
        '
        Me.TextBox14.DataField = "nome2"
        Me.TextBox14.Height = 0.1968506!
        Me.TextBox14.Left = 0.8610237!
        Me.TextBox14.MultiLine = False
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox14.Text = "txtnome"
        Me.TextBox14.Top = 2.677166!
        Me.TextBox14.Width = 4.133858!
        '
        'TextBox15
        '
        Me.TextBox15.DataField = "cat2"
        Me.TextBox15.Height = 0.1968506!
        Me.TextBox15.Left = 5.167323!
        Me.TextBox15.MultiLine = False
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Style = "font-size: 12pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.TextBox15.Text = "txtcat"
        Me.TextBox15.Top = 2.677166!
        Me.TextBox15.Width = 0.8118111!
        '
        'TextBox17
        '
        Me.TextBox17.DataField = "naz2"
        Me.TextBox17.Height = 0.1968506!
        Me.TextBox17.Left = 6.05315!
        Me.TextBox17.MultiLine = False
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Style = "font-size: 12pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.TextBox17.Text = "txtnaz"
        Me.TextBox17.Top = 2.677166!
        Me.TextBox17.Width = 0.8118111!
        '
        'TextBox18
        '
        Me.TextBox18.DataField = "bib3"
        Me.TextBox18.Height = 0.1968505!
        Me.TextBox18.Left = 0.07401574!
        Me.TextBox18.MultiLine = False
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox18.Text = "txtbib"
        Me.TextBox18.Top = 2.913386!
        Me.TextBox18.Width = 0.6645668!
        '
        'TextBox20
        '
        Me.TextBox20.DataField = "nome3"
        Me.TextBox20.Height = 0.1968506!
        Me.TextBox20.Left = 0.8610237!
        Me.TextBox20.MultiLine = False
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox20.Text = "txtnome"
        Me.TextBox20.Top = 2.913386!
        Me.TextBox20.Width = 4.133858!
        '
        'TextBox21
        '
        Me.TextBox21.DataField = "cat3"
        Me.TextBox21.Height = 0.1968506!
        Me.TextBox21.Left = 5.167323!
        Me.TextBox21.MultiLine = False
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Style = "font-size: 12pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.TextBox21.Text = "txtcat"
        Me.TextBox21.Top = 2.913386!
        Me.TextBox21.Width = 0.8118111!
        '
        'TextBox23
        '
        Me.TextBox23.DataField = "naz3"
        Me.TextBox23.Height = 0.1968506!
        Me.TextBox23.Left = 6.05315!
        Me.TextBox23.MultiLine = False
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Style = "font-size: 12pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.TextBox23.Text = "txtnaz"
        Me.TextBox23.Top = 2.913386!
        Me.TextBox23.Width = 0.8118111!
        '
        'TextBox24
        '
        Me.TextBox24.DataField = "bib4"
        Me.TextBox24.Height = 0.1968505!
        Me.TextBox24.Left = 0.07401574!
        Me.TextBox24.MultiLine = False
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox24.Text = "txtbib"
        Me.TextBox24.Top = 3.149606!
        Me.TextBox24.Width = 0.6645668!
        '
        'TextBox25
        '
        Me.TextBox25.DataField = "nome4"
        Me.TextBox25.Height = 0.1968506!
        Me.TextBox25.Left = 0.8610237!
        Me.TextBox25.MultiLine = False
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox25.Text = "txtnome"
        Me.TextBox25.Top = 3.149606!
        Me.TextBox25.Width = 4.133858!
        '
        'TextBox26
        '
        Me.TextBox26.DataField = "cat4"
        Me.TextBox26.Height = 0.1968506!
        Me.TextBox26.Left = 5.167323!
        Me.TextBox26.MultiLine = False
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Style = "font-size: 12pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.TextBox26.Text = "txtcat"
        Me.TextBox26.Top = 3.149606!
        Me.TextBox26.Width = 0.8118111!
        '
        'TextBox27
        '
        Me.TextBox27.DataField = "naz4"
        Me.TextBox27.Height = 0.1968506!
        Me.TextBox27.Left = 6.05315!
        Me.TextBox27.MultiLine = False
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Style = "font-size: 12pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.TextBox27.Text = "txtnaz"
        Me.TextBox27.Top = 3.149606!
        Me.TextBox27.Width = 0.8118111!
        '
        'TextBox28
        '
        Me.TextBox28.DataField = "bib5"
        Me.TextBox28.Height = 0.1968505!
        Me.TextBox28.Left = 0.07401574!
        Me.TextBox28.MultiLine = False
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox28.Text = "txtbib"
        Me.TextBox28.Top = 3.385827!
        Me.TextBox28.Width = 0.6645668!
        '
        'TextBox29
        '
        Me.TextBox29.DataField = "nome5"
        Me.TextBox29.Height = 0.1968506!
        Me.TextBox29.Left = 0.8610237!
        Me.TextBox29.MultiLine = False
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox29.Text = "txtnome"
        Me.TextBox29.Top = 3.385827!
        Me.TextBox29.Width = 4.133858!
        '
        'TextBox30
        '
        Me.TextBox30.DataField = "cat5"
        Me.TextBox30.Height = 0.1968506!
        Me.TextBox30.Left = 5.167323!
        Me.TextBox30.MultiLine = False
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Style = "font-size: 12pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.TextBox30.Text = "txtcat"
        Me.TextBox30.Top = 3.385827!
        Me.TextBox30.Width = 0.8118111!
        '
        'TextBox31
        '
        Me.TextBox31.DataField = "naz5"
        Me.TextBox31.Height = 0.1968506!
        Me.TextBox31.Left = 6.05315!
        Me.TextBox31.MultiLine = False
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Style = "font-size: 12pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.TextBox31.Text = "txtnaz"
        Me.TextBox31.Top = 3.385827!
        Me.TextBox31.Width = 0.8118111!
        '
        'TextBox32
        '
        Me.TextBox32.DataField = "bib6"
        Me.TextBox32.Height = 0.1968505!
        Me.TextBox32.Left = 0.07401574!
        Me.TextBox32.MultiLine = False
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox32.Text = "txtbib"
        Me.TextBox32.Top = 3.622047!
        Me.TextBox32.Width = 0.6645668!
        '
        'TextBox33
        '
        Me.TextBox33.DataField = "nome6"
        Me.TextBox33.Height = 0.1968506!
        Me.TextBox33.Left = 0.8610237!
        Me.TextBox33.MultiLine = False
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox33.Text = "txtnome"
        Me.TextBox33.Top = 3.622047!
        Me.TextBox33.Width = 4.133858!
        '
        'TextBox34
        '
        Me.TextBox34.DataField = "cat6"
        Me.TextBox34.Height = 0.1968506!
        Me.TextBox34.Left = 5.167323!
        Me.TextBox34.MultiLine = False
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Style = "font-size: 12pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.TextBox34.Text = "txtcat"
        Me.TextBox34.Top = 3.622047!
        Me.TextBox34.Width = 0.8118111!
        '
        'TextBox35
        '
        Me.TextBox35.DataField = "naz6"
        Me.TextBox35.Height = 0.1968506!
        Me.TextBox35.Left = 6.05315!
        Me.TextBox35.MultiLine = False
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Style = "font-size: 12pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.TextBox35.Text = "txtnaz"
        Me.TextBox35.Top = 3.622047!
        Me.TextBox35.Width = 0.8118111!
        '
        'Shape4
        '
        Me.Shape4.Height = 0.2362205!
        Me.Shape4.Left = 0!
        Me.Shape4.Name = "Shape4"
        Me.Shape4.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape4.Top = 2.42126!
        Me.Shape4.Width = 5.11811!
        '
        'Shape5
        '
        Me.Shape5.Height = 0.2362205!
        Me.Shape5.Left = 0!
        Me.Shape5.Name = "Shape5"
        Me.Shape5.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape5.Top = 2.65748!
        Me.Shape5.Width = 5.11811!
        '
        'Shape6
        '
        Me.Shape6.Height = 0.2362205!
        Me.Shape6.Left = 0!
        Me.Shape6.Name = "Shape6"
        Me.Shape6.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape6.Top = 2.893701!
        Me.Shape6.Width = 5.11811!
        '
        'Shape7
        '
        Me.Shape7.Height = 0.2362205!
        Me.Shape7.Left = 0!
        Me.Shape7.Name = "Shape7"
        Me.Shape7.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape7.Top = 3.129921!
        Me.Shape7.Width = 5.11811!
        '
        'Shape8
        '
        Me.Shape8.Height = 0.2362205!
        Me.Shape8.Left = 0!
        Me.Shape8.Name = "Shape8"
        Me.Shape8.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape8.Top = 3.366142!
        Me.Shape8.Width = 5.11811!
        '
        'Shape9
        '
        Me.Shape9.Height = 0.2362205!
        Me.Shape9.Left = 0!
        Me.Shape9.Name = "Shape9"
        Me.Shape9.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape9.Top = 3.602362!
        Me.Shape9.Width = 5.118111!
        '
        'TextBox36
        '
        Me.TextBox36.DataField = "squadra"
        Me.TextBox36.Height = 0.1968506!
        Me.TextBox36.Left = 2.140551!
        Me.TextBox36.MultiLine = False
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox36.Text = "txtsquadra36"
        Me.TextBox36.Top = 2.189764!
        Me.TextBox36.Width = 1.304331!
        '
        'Shape10
        '
        Me.Shape10.Height = 0.2362205!
        Me.Shape10.Left = 0!
        Me.Shape10.Name = "Shape10"
        Me.Shape10.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape10.Top = 2.165354!
        Me.Shape10.Width = 5.118111!
        '
        'Shape21
        '
        Me.Shape21.Height = 0.2362205!
        Me.Shape21.Left = 5.11811!
        Me.Shape21.Name = "Shape21"
        Me.Shape21.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape21.Top = 2.42126!
        Me.Shape21.Width = 0.9055118!
        '
        'Shape22
        '
        Me.Shape22.Height = 0.2362205!
        Me.Shape22.Left = 5.118111!
        Me.Shape22.Name = "Shape22"
        Me.Shape22.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape22.Top = 2.65748!
        Me.Shape22.Width = 0.9055118!
        '
        'Shape23
        '
        Me.Shape23.Height = 0.2362205!
        Me.Shape23.Left = 5.11811!
        Me.Shape23.Name = "Shape23"
        Me.Shape23.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape23.Top = 2.893701!
        Me.Shape23.Width = 0.9055118!
        '
        'Shape24
        '
        Me.Shape24.Height = 0.2362205!
        Me.Shape24.Left = 5.11811!
        Me.Shape24.Name = "Shape24"
        Me.Shape24.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape24.Top = 3.129921!
        Me.Shape24.Width = 0.9055118!
        '
        'Shape25
        '
        Me.Shape25.Height = 0.2362205!
        Me.Shape25.Left = 5.11811!
        Me.Shape25.Name = "Shape25"
        Me.Shape25.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape25.Top = 3.366142!
        Me.Shape25.Width = 0.9055119!
        '
        'Shape26
        '
        Me.Shape26.Height = 0.2362205!
        Me.Shape26.Left = 5.11811!
        Me.Shape26.Name = "Shape26"
        Me.Shape26.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape26.Top = 3.602362!
        Me.Shape26.Width = 0.9055118!
        '
        'Shape27
        '
        Me.Shape27.Height = 0.2362205!
        Me.Shape27.Left = 6.023622!
        Me.Shape27.Name = "Shape27"
        Me.Shape27.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape27.Top = 2.42126!
        Me.Shape27.Width = 0.9055118!
        '
        'Shape28
        '
        Me.Shape28.Height = 0.2362205!
        Me.Shape28.Left = 6.023623!
        Me.Shape28.Name = "Shape28"
        Me.Shape28.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape28.Top = 2.65748!
        Me.Shape28.Width = 0.9055118!
        '
        'Shape29
        '
        Me.Shape29.Height = 0.2362205!
        Me.Shape29.Left = 6.023622!
        Me.Shape29.Name = "Shape29"
        Me.Shape29.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape29.Top = 2.893701!
        Me.Shape29.Width = 0.9055118!
        '
        'Shape30
        '
        Me.Shape30.Height = 0.2362205!
        Me.Shape30.Left = 6.023622!
        Me.Shape30.Name = "Shape30"
        Me.Shape30.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape30.Top = 3.129921!
        Me.Shape30.Width = 0.9055118!
        '
        'Shape31
        '
        Me.Shape31.Height = 0.2362205!
        Me.Shape31.Left = 6.023622!
        Me.Shape31.Name = "Shape31"
        Me.Shape31.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape31.Top = 3.366142!
        Me.Shape31.Width = 0.9055118!
        '
        'Shape32
        '
        Me.Shape32.Height = 0.2362205!
        Me.Shape32.Left = 6.023622!
        Me.Shape32.Name = "Shape32"
        Me.Shape32.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape32.Top = 3.602362!
        Me.Shape32.Width = 0.9055118!
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 2.116142!
        Me.Line3.Width = 6.938977!
        Me.Line3.X1 = 0!
        Me.Line3.X2 = 6.938977!
        Me.Line3.Y1 = 2.116142!
        Me.Line3.Y2 = 2.116142!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label19, Me.Label18, Me.Label17, Me.Shape12, Me.Label9, Me.txtgiorno1, Me.txtcampo1, Me.txtora1, Me.txtgiorno1a, Me.txtcampo2, Me.txtora2, Me.Shape1, Me.Label1, Me.txtgiorno2, Me.txtcampo3, Me.TextBox7, Me.txtgiorno2a, Me.txtcampo4, Me.TextBox10, Me.Shape2, Me.Label2, Me.txtgiorno3, Me.txtcampo5, Me.TextBox13, Me.txtgiorno3a, Me.txtcampo6, Me.TextBox16, Me.txtcampo7, Me.TextBox19, Me.txtcampo8, Me.TextBox22})
        Me.Detail1.Height = 3.543307!
        Me.Detail1.Name = "Detail1"
        '
        'Label19
        '
        Me.Label19.Height = 0.7874016!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 0!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "background-color: LavenderBlush"
        Me.Label19.Text = ""
        Me.Label19.Top = 2.677166!
        Me.Label19.Width = 6.929134!
        '
        'Label18
        '
        Me.Label18.Height = 1.181102!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 0!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "background-color: LightCyan"
        Me.Label18.Text = ""
        Me.Label18.Top = 1.377953!
        Me.Label18.Width = 6.929134!
        '
        'Label17
        '
        Me.Label17.Height = 1.181102!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 0!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "background-color: LightYellow"
        Me.Label17.Text = ""
        Me.Label17.Top = 0!
        Me.Label17.Width = 6.929134!
        '
        'Shape12
        '
        Me.Shape12.Height = 1.181102!
        Me.Shape12.Left = 0!
        Me.Shape12.Name = "Shape12"
        Me.Shape12.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape12.Top = 0!
        Me.Shape12.Width = 6.929134!
        '
        'Label9
        '
        Me.Label9.Height = 0.2!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 0.09842521!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 12pt; font-weight: bold"
        Me.Label9.Text = "Lab9 Day 1"
        Me.Label9.Top = 0.04409444!
        Me.Label9.Width = 1.747244!
        '
        'txtgiorno1
        '
        Me.txtgiorno1.DataField = "data1"
        Me.txtgiorno1.Height = 0.2!
        Me.txtgiorno1.Left = 0.09842521!
        Me.txtgiorno1.MultiLine = False
        Me.txtgiorno1.Name = "txtgiorno1"
        Me.txtgiorno1.Style = "font-size: 12pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.txtgiorno1.Text = "txtgiorno1"
        Me.txtgiorno1.Top = 0.2952756!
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
        Me.txtcampo1.Top = 0.2952755!
        Me.txtcampo1.Width = 2.116143!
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
        Me.txtora1.Top = 0.2952761!
        Me.txtora1.Width = 1.451969!
        '
        'txtgiorno1a
        '
        Me.txtgiorno1a.DataField = "data1"
        Me.txtgiorno1a.Height = 0.2!
        Me.txtgiorno1a.Left = 0.09842521!
        Me.txtgiorno1a.MultiLine = False
        Me.txtgiorno1a.Name = "txtgiorno1a"
        Me.txtgiorno1a.Style = "font-size: 12pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.txtgiorno1a.Text = "txtgiorno1a"
        Me.txtgiorno1a.Top = 0.516929!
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
        Me.txtcampo2.Top = 0.5657481!
        Me.txtcampo2.Width = 2.116143!
        '
        'txtora2
        '
        Me.txtora2.DataField = "ora2"
        Me.txtora2.Height = 0.2!
        Me.txtora2.Left = 5.36378!
        Me.txtora2.MultiLine = False
        Me.txtora2.Name = "txtora2"
        Me.txtora2.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.txtora2.Text = "txtora2"
        Me.txtora2.Top = 0.5657481!
        Me.txtora2.Width = 1.451969!
        '
        'Shape1
        '
        Me.Shape1.Height = 1.181102!
        Me.Shape1.Left = 0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape1.Top = 1.377953!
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
        Me.Label1.Top = 1.446457!
        Me.Label1.Width = 1.747244!
        '
        'txtgiorno2
        '
        Me.txtgiorno2.DataField = "data2"
        Me.txtgiorno2.Height = 0.2!
        Me.txtgiorno2.Left = 0.0984252!
        Me.txtgiorno2.MultiLine = False
        Me.txtgiorno2.Name = "txtgiorno2"
        Me.txtgiorno2.Style = "font-size: 12pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.txtgiorno2.Text = "txtgiorno2"
        Me.txtgiorno2.Top = 1.697639!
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
        Me.txtcampo3.Top = 0.8366143!
        Me.txtcampo3.Width = 2.116143!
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
        Me.TextBox7.Top = 0.8366152!
        Me.TextBox7.Width = 1.451969!
        '
        'txtgiorno2a
        '
        Me.txtgiorno2a.DataField = "data2"
        Me.txtgiorno2a.Height = 0.2!
        Me.txtgiorno2a.Left = 0.0984252!
        Me.txtgiorno2a.MultiLine = False
        Me.txtgiorno2a.Name = "txtgiorno2a"
        Me.txtgiorno2a.Style = "font-size: 12pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.txtgiorno2a.Text = "txtgiorno2a"
        Me.txtgiorno2a.Top = 1.943701!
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
        Me.txtcampo4.Top = 1.697638!
        Me.txtcampo4.Width = 2.116143!
        '
        'TextBox10
        '
        Me.TextBox10.DataField = "ora4"
        Me.TextBox10.Height = 0.2!
        Me.TextBox10.Left = 5.36378!
        Me.TextBox10.MultiLine = False
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox10.Text = "txtora4"
        Me.TextBox10.Top = 1.697638!
        Me.TextBox10.Width = 1.451969!
        '
        'Shape2
        '
        Me.Shape2.Height = 0.7874016!
        Me.Shape2.Left = 0!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape2.Top = 2.677166!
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
        Me.Label2.Top = 2.706693!
        Me.Label2.Width = 1.722441!
        '
        'txtgiorno3
        '
        Me.txtgiorno3.DataField = "data3"
        Me.txtgiorno3.Height = 0.2!
        Me.txtgiorno3.Left = 0.0984252!
        Me.txtgiorno3.MultiLine = False
        Me.txtgiorno3.Name = "txtgiorno3"
        Me.txtgiorno3.Style = "font-size: 12pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.txtgiorno3.Text = "txtgiorno3"
        Me.txtgiorno3.Top = 2.952757!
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
        Me.txtcampo5.Top = 1.968504!
        Me.txtcampo5.Width = 2.116143!
        '
        'TextBox13
        '
        Me.TextBox13.DataField = "ora5"
        Me.TextBox13.Height = 0.2!
        Me.TextBox13.Left = 5.36378!
        Me.TextBox13.MultiLine = False
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox13.Text = "txtora5"
        Me.TextBox13.Top = 1.968504!
        Me.TextBox13.Width = 1.451969!
        '
        'txtgiorno3a
        '
        Me.txtgiorno3a.DataField = "data3"
        Me.txtgiorno3a.Height = 0.2!
        Me.txtgiorno3a.Left = 0.09842519!
        Me.txtgiorno3a.MultiLine = False
        Me.txtgiorno3a.Name = "txtgiorno3a"
        Me.txtgiorno3a.Style = "font-size: 12pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.txtgiorno3a.Text = "txtgiorno3a"
        Me.txtgiorno3a.Top = 3.174016!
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
        Me.txtcampo6.Top = 2.238976!
        Me.txtcampo6.Width = 2.116143!
        '
        'TextBox16
        '
        Me.TextBox16.DataField = "ora6"
        Me.TextBox16.Height = 0.2!
        Me.TextBox16.Left = 5.36378!
        Me.TextBox16.MultiLine = False
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox16.Text = "txtora6"
        Me.TextBox16.Top = 2.238976!
        Me.TextBox16.Width = 1.451969!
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
        Me.txtcampo7.Top = 2.952756!
        Me.txtcampo7.Width = 2.116143!
        '
        'TextBox19
        '
        Me.TextBox19.DataField = "ora7"
        Me.TextBox19.Height = 0.2!
        Me.TextBox19.Left = 5.36378!
        Me.TextBox19.MultiLine = False
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox19.Text = "txtora7"
        Me.TextBox19.Top = 2.952756!
        Me.TextBox19.Width = 1.451969!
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
        Me.txtcampo8.Top = 3.198819!
        Me.txtcampo8.Width = 2.116143!
        '
        'TextBox22
        '
        Me.TextBox22.DataField = "ora8"
        Me.TextBox22.Height = 0.2!
        Me.TextBox22.Left = 5.36378!
        Me.TextBox22.MultiLine = False
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Style = "font-size: 12pt; font-weight: bold; text-align: left; vertical-align: middle"
        Me.TextBox22.Text = "txtora8"
        Me.TextBox22.Top = 3.198819!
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
        Me.ReportInfo1.Top = 2.116143!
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
        Me.Label4.Height = 1.377953!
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
        'TimeTableSingle_Sporting_3giorni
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
        Me.PrintWidth = 7.03125!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weigh" &
            "t: normal; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-st" &
            "yle: italic", "Heading2", "Normal"))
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
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox36, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.txtcampo7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).EndInit()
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
End Class
