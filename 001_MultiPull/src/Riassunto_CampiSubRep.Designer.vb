<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Riassunto_CampiSubRep
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Clausula richiesta da Progettazione report.
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail

    'NOTA: la procedura che segue è richiesta da Progettazione report
    'Può essere modificata in Progettazione report.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Riassunto_CampiSubRep))
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txtbib1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtnome1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcriterio11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcriterio21 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape3 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape4 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape5 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape6 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        CType(Me.txtbib1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcriterio11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcriterio21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0!
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtbib1, Me.txtnome1, Me.txtcriterio11, Me.txtcriterio21, Me.Shape1, Me.Shape2, Me.Shape3, Me.Shape4, Me.Shape5, Me.Shape6})
        Me.Detail1.Height = 0.2362205!
        Me.Detail1.Name = "Detail1"
        '
        'txtbib1
        '
        Me.txtbib1.DataField = "bib"
        Me.txtbib1.Height = 0.2362205!
        Me.txtbib1.Left = 0.6299213!
        Me.txtbib1.Name = "txtbib1"
        Me.txtbib1.Style = "font-size: 12pt; font-weight: bold"
        Me.txtbib1.Text = "txtbib1"
        Me.txtbib1.Top = 0!
        Me.txtbib1.Width = 0.5511811!
        '
        'txtnome1
        '
        Me.txtnome1.DataField = "nome"
        Me.txtnome1.Height = 0.2362205!
        Me.txtnome1.Left = 2.401575!
        Me.txtnome1.Name = "txtnome1"
        Me.txtnome1.Style = "font-size: 12pt; font-weight: bold"
        Me.txtnome1.Text = "txtnome1"
        Me.txtnome1.Top = 0!
        Me.txtnome1.Width = 2.716536!
        '
        'txtcriterio11
        '
        Me.txtcriterio11.DataField = "criterio1"
        Me.txtcriterio11.Height = 0.2362205!
        Me.txtcriterio11.Left = 1.220472!
        Me.txtcriterio11.Name = "txtcriterio11"
        Me.txtcriterio11.Style = "font-size: 12pt; font-weight: bold"
        Me.txtcriterio11.Text = "txtcriterio11"
        Me.txtcriterio11.Top = 0!
        Me.txtcriterio11.Width = 0.5511811!
        '
        'txtcriterio21
        '
        Me.txtcriterio21.DataField = "criterio2"
        Me.txtcriterio21.Height = 0.2362205!
        Me.txtcriterio21.Left = 1.811024!
        Me.txtcriterio21.Name = "txtcriterio21"
        Me.txtcriterio21.Style = "font-size: 12pt; font-weight: bold"
        Me.txtcriterio21.Text = "txtcriterio21"
        Me.txtcriterio21.Top = 0!
        Me.txtcriterio21.Width = 0.5511811!
        '
        'Shape1
        '
        Me.Shape1.Height = 0.2362205!
        Me.Shape1.Left = 5.11811!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(New Single?(9.999999!))
        Me.Shape1.Top = 0!
        Me.Shape1.Width = 0.472441!
        '
        'Shape2
        '
        Me.Shape2.Height = 0.2362205!
        Me.Shape2.Left = 5.590551!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(New Single?(9.999999!))
        Me.Shape2.Top = 0!
        Me.Shape2.Width = 1.033464!
        '
        'Shape3
        '
        Me.Shape3.Height = 0.2362205!
        Me.Shape3.Left = 0.5905512!
        Me.Shape3.Name = "Shape3"
        Me.Shape3.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(New Single?(9.999999!))
        Me.Shape3.Top = 0!
        Me.Shape3.Width = 0.5905512!
        '
        'Shape4
        '
        Me.Shape4.Height = 0.2362205!
        Me.Shape4.Left = 1.181102!
        Me.Shape4.Name = "Shape4"
        Me.Shape4.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(New Single?(9.999999!))
        Me.Shape4.Top = 0!
        Me.Shape4.Width = 0.5905511!
        '
        'Shape5
        '
        Me.Shape5.Height = 0.2362205!
        Me.Shape5.Left = 1.771654!
        Me.Shape5.Name = "Shape5"
        Me.Shape5.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(New Single?(9.999999!))
        Me.Shape5.Top = 0!
        Me.Shape5.Width = 0.5905511!
        '
        'Shape6
        '
        Me.Shape6.Height = 0.2362205!
        Me.Shape6.Left = 2.362205!
        Me.Shape6.Name = "Shape6"
        Me.Shape6.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(New Single?(9.999999!))
        Me.Shape6.Top = 0!
        Me.Shape6.Width = 2.755906!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7})
        Me.GroupHeader1.Height = 0.2362205!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Label1
        '
        Me.Label1.Height = 0.2!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.6299213!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = ""
        Me.Label1.Text = "Label1"
        Me.Label1.Top = 0!
        Me.Label1.Width = 0.5511811!
        '
        'Label2
        '
        Me.Label2.Height = 0.2!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 1.220472!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = ""
        Me.Label2.Text = "Label1"
        Me.Label2.Top = 0!
        Me.Label2.Width = 0.5511811!
        '
        'Label3
        '
        Me.Label3.Height = 0.2!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 1.811024!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = ""
        Me.Label3.Text = "Label1"
        Me.Label3.Top = 0!
        Me.Label3.Width = 0.5511811!
        '
        'Label4
        '
        Me.Label4.Height = 0.2!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 2.401575!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = ""
        Me.Label4.Text = "Label1"
        Me.Label4.Top = 0!
        Me.Label4.Width = 1.303937!
        '
        'Label5
        '
        Me.Label5.Height = 0.2!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 5.157481!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = ""
        Me.Label5.Text = "Label1"
        Me.Label5.Top = 0!
        Me.Label5.Width = 0.3543307!
        '
        'Label6
        '
        Me.Label6.Height = 0.2!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 5.629921!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = ""
        Me.Label6.Text = "Label1"
        Me.Label6.Top = 0!
        Me.Label6.Width = 0.9598429!
        '
        'Label7
        '
        Me.Label7.Height = 0.2!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 0.03937008!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = ""
        Me.Label7.Text = "Label1"
        Me.Label7.Top = 0!
        Me.Label7.Width = 0.5511811!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Riassunto_CampiSubRep
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0!
        Me.PageSettings.Margins.Left = 0!
        Me.PageSettings.Margins.Right = 0!
        Me.PageSettings.Margins.Top = 0!
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 6.677083!
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norm" &
            "al; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
            "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtbib1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcriterio11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcriterio21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents txtbib1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtnome1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtcriterio11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtcriterio21 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape3 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape4 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape5 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape6 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
