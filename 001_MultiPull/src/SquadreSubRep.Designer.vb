<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SquadreSubRep
    Inherits GrapeCity.ActiveReports.SectionReport

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SquadreSubRep))
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txtcriterio21 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcriterio11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtbib1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtnome1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape3 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape4 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape5 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.txtcriterio31 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape7 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape8 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape9 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape10 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.textbox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        CType(Me.txtcriterio21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcriterio11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbib1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcriterio31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtcriterio21, Me.txtcriterio11, Me.txtbib1, Me.txtnome1, Me.Shape2, Me.Shape3, Me.Shape4, Me.Shape5, Me.txtcriterio31, Me.textbox1})
        Me.Detail1.Height = 0.1574803!
        Me.Detail1.Name = "Detail1"
        '
        'txtcriterio21
        '
        Me.txtcriterio21.DataField = "criterio2"
        Me.txtcriterio21.Height = 0.1574803!
        Me.txtcriterio21.Left = 2.775591!
        Me.txtcriterio21.MultiLine = False
        Me.txtcriterio21.Name = "txtcriterio21"
        Me.txtcriterio21.Style = "font-size: 9pt; vertical-align: middle"
        Me.txtcriterio21.Text = "c2"
        Me.txtcriterio21.Top = 0.0!
        Me.txtcriterio21.Width = 0.3543307!
        '
        'txtcriterio11
        '
        Me.txtcriterio11.DataField = "criterio1"
        Me.txtcriterio11.Height = 0.1574803!
        Me.txtcriterio11.Left = 2.38189!
        Me.txtcriterio11.MultiLine = False
        Me.txtcriterio11.Name = "txtcriterio11"
        Me.txtcriterio11.Style = "font-size: 9pt; vertical-align: middle"
        Me.txtcriterio11.Text = "c1"
        Me.txtcriterio11.Top = 0.0!
        Me.txtcriterio11.Width = 0.3543307!
        '
        'txtbib1
        '
        Me.txtbib1.DataField = "bib"
        Me.txtbib1.Height = 0.1574803!
        Me.txtbib1.Left = 0.01968504!
        Me.txtbib1.MultiLine = False
        Me.txtbib1.Name = "txtbib1"
        Me.txtbib1.Style = "font-size: 9pt; vertical-align: middle"
        Me.txtbib1.Text = "Bib"
        Me.txtbib1.Top = 0.0!
        Me.txtbib1.Width = 0.3543307!
        '
        'txtnome1
        '
        Me.txtnome1.DataField = "nome"
        Me.txtnome1.Height = 0.1574803!
        Me.txtnome1.Left = 0.4133858!
        Me.txtnome1.MultiLine = False
        Me.txtnome1.Name = "txtnome1"
        Me.txtnome1.Style = "font-size: 9pt; vertical-align: middle"
        Me.txtnome1.Text = "Nome"
        Me.txtnome1.Top = 0.0!
        Me.txtnome1.Width = 1.929134!
        '
        'Shape2
        '
        Me.Shape2.Height = 0.1574803!
        Me.Shape2.Left = 0.0!
        Me.Shape2.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!)
        Me.Shape2.Top = 0.0!
        Me.Shape2.Width = 0.3937008!
        '
        'Shape3
        '
        Me.Shape3.Height = 0.1574803!
        Me.Shape3.Left = 0.3937008!
        Me.Shape3.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Shape3.Name = "Shape3"
        Me.Shape3.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(0!)
        Me.Shape3.Top = 0.0!
        Me.Shape3.Width = 1.968504!
        '
        'Shape4
        '
        Me.Shape4.Height = 0.1574803!
        Me.Shape4.Left = 2.362205!
        Me.Shape4.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Shape4.Name = "Shape4"
        Me.Shape4.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(0!)
        Me.Shape4.Top = 0.0!
        Me.Shape4.Width = 0.3937007!
        '
        'Shape5
        '
        Me.Shape5.Height = 0.1574803!
        Me.Shape5.Left = 2.755906!
        Me.Shape5.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Shape5.Name = "Shape5"
        Me.Shape5.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(0!)
        Me.Shape5.Top = 0.0!
        Me.Shape5.Width = 0.3937007!
        '
        'txtcriterio31
        '
        Me.txtcriterio31.DataField = "criterio3"
        Me.txtcriterio31.Height = 0.1574803!
        Me.txtcriterio31.Left = 1.599213!
        Me.txtcriterio31.Name = "txtcriterio31"
        Me.txtcriterio31.Text = "txtcriterio31"
        Me.txtcriterio31.Top = 0.0!
        Me.txtcriterio31.Visible = False
        Me.txtcriterio31.Width = 1.0!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Shape7, Me.Shape8, Me.Shape9, Me.Shape10})
        Me.GroupHeader1.Height = 0.1574803!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Label2
        '
        Me.Label2.Height = 0.1574803!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.01968504!
        Me.Label2.MultiLine = False
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 9pt; text-align: left; vertical-align: middle"
        Me.Label2.Text = "Bib"
        Me.Label2.Top = 0.0!
        Me.Label2.Width = 0.3543307!
        '
        'Label3
        '
        Me.Label3.Height = 0.1574803!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.4133858!
        Me.Label3.MultiLine = False
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 9pt; text-align: left; vertical-align: middle"
        Me.Label3.Text = "Nome"
        Me.Label3.Top = 0.0!
        Me.Label3.Width = 1.574803!
        '
        'Label4
        '
        Me.Label4.Height = 0.1574803!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 2.38189!
        Me.Label4.MultiLine = False
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 9pt; text-align: left; vertical-align: middle"
        Me.Label4.Text = "Naz"
        Me.Label4.Top = 0.0!
        Me.Label4.Width = 0.3543307!
        '
        'Label5
        '
        Me.Label5.Height = 0.1574803!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 2.775591!
        Me.Label5.MultiLine = False
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 9pt; text-align: left; vertical-align: middle"
        Me.Label5.Text = "Cat"
        Me.Label5.Top = 0.0!
        Me.Label5.Width = 0.3543307!
        '
        'Shape7
        '
        Me.Shape7.Height = 0.1574803!
        Me.Shape7.Left = 0.0!
        Me.Shape7.Name = "Shape7"
        Me.Shape7.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(0!)
        Me.Shape7.Top = 0.0!
        Me.Shape7.Width = 0.3937007!
        '
        'Shape8
        '
        Me.Shape8.Height = 0.1574803!
        Me.Shape8.Left = 0.3937008!
        Me.Shape8.Name = "Shape8"
        Me.Shape8.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(0!)
        Me.Shape8.Top = 0.0!
        Me.Shape8.Width = 1.968504!
        '
        'Shape9
        '
        Me.Shape9.Height = 0.1574803!
        Me.Shape9.Left = 2.362205!
        Me.Shape9.Name = "Shape9"
        Me.Shape9.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(0!)
        Me.Shape9.Top = 0.0!
        Me.Shape9.Width = 0.3937007!
        '
        'Shape10
        '
        Me.Shape10.Height = 0.1574803!
        Me.Shape10.Left = 2.755906!
        Me.Shape10.Name = "Shape10"
        Me.Shape10.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(0!)
        Me.Shape10.Top = 0.0!
        Me.Shape10.Width = 0.3937007!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'textbox1
        '
        Me.textbox1.DataField = "n_team"
        Me.textbox1.Height = 0.1574803!
        Me.textbox1.Left = 0.9271654!
        Me.textbox1.Name = "textbox1"
        Me.textbox1.Text = "txtn_team"
        Me.textbox1.Top = 0.0!
        Me.textbox1.Visible = False
        Me.textbox1.Width = 1.0!
        '
        'SquadreSubRep
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.0!
        Me.PageSettings.Margins.Left = 0.0!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.0!
        Me.PageSettings.PaperHeight = 1.377953!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Custom
        Me.PageSettings.PaperName = "Custom paper"
        Me.PageSettings.PaperWidth = 3.149606!
        Me.PrintWidth = 3.166667!
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font" &
            "-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: itali" &
            "c", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtcriterio21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcriterio11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbib1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcriterio31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textbox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape3 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents txtnome1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtbib1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape4 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape5 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents txtcriterio11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtcriterio21 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape7 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape8 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape9 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape10 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents txtcriterio31 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents textbox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox

End Class
