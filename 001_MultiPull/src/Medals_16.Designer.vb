<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Medals_16
    Inherits GrapeCity.ActiveReports.SectionReport

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows.
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail

    'NOTA: la seguente procedura è richiesta da Progettazione Windows
    'Può essere modificata in Progettazione Windows.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Medals_16))
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Label61 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label62 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label63 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label64 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label65 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label66 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label67 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label68 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label69 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label70 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label71 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label72 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label73 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label74 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label75 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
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
        CType(Me.Label61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label61, Me.Label62, Me.Label63, Me.Label64, Me.Label65, Me.Label66, Me.Label67, Me.Label68, Me.Label69, Me.Label70, Me.Label71, Me.Label72, Me.Label73, Me.Label74, Me.Label75, Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16})
        Me.Detail1.Height = 0.1574803!
        Me.Detail1.Name = "Detail1"
        '
        'Label61
        '
        Me.Label61.Height = 0.1574803!
        Me.Label61.HyperLink = Nothing
        Me.Label61.Left = 0.0!
        Me.Label61.Name = "Label61"
        Me.Label61.Style = "background-color: Red; font-size: 9.75pt; font-weight: normal"
        Me.Label61.Text = ""
        Me.Label61.Top = 0.0!
        Me.Label61.Width = 0.1181102!
        '
        'Label62
        '
        Me.Label62.Height = 0.1574803!
        Me.Label62.HyperLink = Nothing
        Me.Label62.Left = 0.1574803!
        Me.Label62.Name = "Label62"
        Me.Label62.Style = "background-color: Red; font-size: 9.75pt; font-weight: normal"
        Me.Label62.Text = ""
        Me.Label62.Top = 0.0!
        Me.Label62.Width = 0.1181102!
        '
        'Label63
        '
        Me.Label63.Height = 0.1574803!
        Me.Label63.HyperLink = Nothing
        Me.Label63.Left = 0.3149606!
        Me.Label63.Name = "Label63"
        Me.Label63.Style = "background-color: Red; font-size: 9.75pt; font-weight: normal"
        Me.Label63.Text = ""
        Me.Label63.Top = 0.0!
        Me.Label63.Width = 0.1181102!
        '
        'Label64
        '
        Me.Label64.Height = 0.1574803!
        Me.Label64.HyperLink = Nothing
        Me.Label64.Left = 0.472441!
        Me.Label64.Name = "Label64"
        Me.Label64.Style = "background-color: Red; font-size: 9.75pt; font-weight: normal"
        Me.Label64.Text = ""
        Me.Label64.Top = 0.0!
        Me.Label64.Width = 0.1181102!
        '
        'Label65
        '
        Me.Label65.Height = 0.1574803!
        Me.Label65.HyperLink = Nothing
        Me.Label65.Left = 0.7086614!
        Me.Label65.Name = "Label65"
        Me.Label65.Style = "background-color: Red; font-size: 9.75pt; font-weight: normal"
        Me.Label65.Text = ""
        Me.Label65.Top = 0.0!
        Me.Label65.Width = 0.1181102!
        '
        'Label66
        '
        Me.Label66.Height = 0.1574803!
        Me.Label66.HyperLink = Nothing
        Me.Label66.Left = 0.8661417!
        Me.Label66.Name = "Label66"
        Me.Label66.Style = "background-color: Red; font-size: 9.75pt; font-weight: normal"
        Me.Label66.Text = ""
        Me.Label66.Top = 0.0!
        Me.Label66.Width = 0.1181102!
        '
        'Label67
        '
        Me.Label67.Height = 0.1574803!
        Me.Label67.HyperLink = Nothing
        Me.Label67.Left = 1.023622!
        Me.Label67.Name = "Label67"
        Me.Label67.Style = "background-color: Red; font-size: 9.75pt; font-weight: normal"
        Me.Label67.Text = ""
        Me.Label67.Top = 0.0!
        Me.Label67.Width = 0.1181102!
        '
        'Label68
        '
        Me.Label68.Height = 0.1574803!
        Me.Label68.HyperLink = Nothing
        Me.Label68.Left = 1.181102!
        Me.Label68.Name = "Label68"
        Me.Label68.Style = "background-color: Red; font-size: 9.75pt; font-weight: normal"
        Me.Label68.Text = ""
        Me.Label68.Top = 0.0!
        Me.Label68.Width = 0.1181102!
        '
        'Label69
        '
        Me.Label69.Height = 0.1574803!
        Me.Label69.HyperLink = Nothing
        Me.Label69.Left = 1.417323!
        Me.Label69.Name = "Label69"
        Me.Label69.Style = "background-color: Red; font-size: 9.75pt; font-weight: normal"
        Me.Label69.Text = ""
        Me.Label69.Top = 0.0!
        Me.Label69.Width = 0.1181102!
        '
        'Label70
        '
        Me.Label70.Height = 0.1574803!
        Me.Label70.HyperLink = Nothing
        Me.Label70.Left = 1.574803!
        Me.Label70.Name = "Label70"
        Me.Label70.Style = "background-color: Red; font-size: 9.75pt; font-weight: normal"
        Me.Label70.Text = ""
        Me.Label70.Top = 0.0!
        Me.Label70.Width = 0.1181102!
        '
        'Label71
        '
        Me.Label71.Height = 0.1574803!
        Me.Label71.HyperLink = Nothing
        Me.Label71.Left = 1.732283!
        Me.Label71.Name = "Label71"
        Me.Label71.Style = "background-color: Red; font-size: 9.75pt; font-weight: normal"
        Me.Label71.Text = ""
        Me.Label71.Top = 0.0!
        Me.Label71.Width = 0.1181102!
        '
        'Label72
        '
        Me.Label72.Height = 0.1574803!
        Me.Label72.HyperLink = Nothing
        Me.Label72.Left = 1.889764!
        Me.Label72.Name = "Label72"
        Me.Label72.Style = "background-color: Red; font-size: 9.75pt; font-weight: normal"
        Me.Label72.Text = ""
        Me.Label72.Top = 0.0!
        Me.Label72.Width = 0.1181102!
        '
        'Label73
        '
        Me.Label73.Height = 0.1574803!
        Me.Label73.HyperLink = Nothing
        Me.Label73.Left = 2.125984!
        Me.Label73.Name = "Label73"
        Me.Label73.Style = "background-color: Red; font-size: 9.75pt; font-weight: normal"
        Me.Label73.Text = ""
        Me.Label73.Top = 0.0!
        Me.Label73.Width = 0.1181102!
        '
        'Label74
        '
        Me.Label74.Height = 0.1574803!
        Me.Label74.HyperLink = Nothing
        Me.Label74.Left = 2.283465!
        Me.Label74.Name = "Label74"
        Me.Label74.Style = "background-color: Red; font-size: 9.75pt; font-weight: normal"
        Me.Label74.Text = ""
        Me.Label74.Top = 0.0!
        Me.Label74.Width = 0.1181102!
        '
        'Label75
        '
        Me.Label75.Height = 0.1574803!
        Me.Label75.HyperLink = Nothing
        Me.Label75.Left = 2.440945!
        Me.Label75.Name = "Label75"
        Me.Label75.Style = "background-color: Red; font-size: 9.75pt; font-weight: normal"
        Me.Label75.Text = ""
        Me.Label75.Top = 0.0!
        Me.Label75.Width = 0.1181102!
        '
        'Label1
        '
        Me.Label1.Height = 0.1574803!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 2.598425!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "background-color: Red; font-size: 9.75pt; font-weight: normal"
        Me.Label1.Text = ""
        Me.Label1.Top = 0.0!
        Me.Label1.Width = 0.1181102!
        '
        'Label2
        '
        Me.Label2.Height = 0.07874016!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.0!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "background-color: LimeGreen; font-size: 9.75pt; font-weight: normal"
        Me.Label2.Text = ""
        Me.Label2.Top = 0.0!
        Me.Label2.Width = 0.1181102!
        '
        'Label3
        '
        Me.Label3.Height = 0.07874014!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.1574803!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "background-color: LimeGreen; font-size: 9.75pt; font-weight: normal"
        Me.Label3.Text = ""
        Me.Label3.Top = 0.0!
        Me.Label3.Width = 0.1181103!
        '
        'Label4
        '
        Me.Label4.Height = 0.07874014!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0.3149606!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "background-color: LimeGreen; font-size: 9.75pt; font-weight: normal"
        Me.Label4.Text = ""
        Me.Label4.Top = 0.0!
        Me.Label4.Width = 0.1181103!
        '
        'Label5
        '
        Me.Label5.Height = 0.07874014!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.472441!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "background-color: LimeGreen; font-size: 9.75pt; font-weight: normal"
        Me.Label5.Text = ""
        Me.Label5.Top = 0.0!
        Me.Label5.Width = 0.1181103!
        '
        'Label6
        '
        Me.Label6.Height = 0.07874014!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 0.6299213!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "background-color: LimeGreen; font-size: 9.75pt; font-weight: normal"
        Me.Label6.Text = ""
        Me.Label6.Top = 0.0!
        Me.Label6.Width = 0.1181103!
        '
        'Label7
        '
        Me.Label7.Height = 0.07874014!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 0.9448819!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "background-color: LimeGreen; font-size: 9.75pt; font-weight: normal"
        Me.Label7.Text = ""
        Me.Label7.Top = 0.0!
        Me.Label7.Width = 0.1181103!
        '
        'Label8
        '
        Me.Label8.Height = 0.07874014!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 1.102362!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "background-color: LimeGreen; font-size: 9.75pt; font-weight: normal"
        Me.Label8.Text = ""
        Me.Label8.Top = 0.0!
        Me.Label8.Width = 0.1181103!
        '
        'Label9
        '
        Me.Label9.Height = 0.07874014!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 1.259843!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "background-color: LimeGreen; font-size: 9.75pt; font-weight: normal"
        Me.Label9.Text = ""
        Me.Label9.Top = 0.0!
        Me.Label9.Width = 0.1181103!
        '
        'Label10
        '
        Me.Label10.Height = 0.07874014!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 1.417323!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "background-color: LimeGreen; font-size: 9.75pt; font-weight: normal"
        Me.Label10.Text = ""
        Me.Label10.Top = 0.0!
        Me.Label10.Width = 0.1181103!
        '
        'Label11
        '
        Me.Label11.Height = 0.07874014!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 1.574803!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "background-color: LimeGreen; font-size: 9.75pt; font-weight: normal"
        Me.Label11.Text = ""
        Me.Label11.Top = 0.0!
        Me.Label11.Width = 0.1181103!
        '
        'Label12
        '
        Me.Label12.Height = 0.07874014!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 1.889764!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "background-color: LimeGreen; font-size: 9.75pt; font-weight: normal"
        Me.Label12.Text = ""
        Me.Label12.Top = 0.0!
        Me.Label12.Width = 0.1181103!
        '
        'Label13
        '
        Me.Label13.Height = 0.07874014!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 2.047244!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "background-color: LimeGreen; font-size: 9.75pt; font-weight: normal"
        Me.Label13.Text = ""
        Me.Label13.Top = 0.0!
        Me.Label13.Width = 0.1181103!
        '
        'Label14
        '
        Me.Label14.Height = 0.07874014!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 2.204724!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "background-color: LimeGreen; font-size: 9.75pt; font-weight: normal"
        Me.Label14.Text = ""
        Me.Label14.Top = 0.0!
        Me.Label14.Width = 0.1181103!
        '
        'Label15
        '
        Me.Label15.Height = 0.07874014!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 2.362205!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "background-color: LimeGreen; font-size: 9.75pt; font-weight: normal"
        Me.Label15.Text = ""
        Me.Label15.Top = 0.0!
        Me.Label15.Width = 0.1181103!
        '
        'Label16
        '
        Me.Label16.Height = 0.07874014!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 2.519685!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "background-color: LimeGreen; font-size: 9.75pt; font-weight: normal"
        Me.Label16.Text = ""
        Me.Label16.Top = 0.0!
        Me.Label16.Width = 0.1181103!
        '
        'Medals_16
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
        Me.PageSettings.PaperWidth = 10.23606!
        Me.PrintWidth = 2.716536!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.Detail1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; f" &
            "ont-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents Label61 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label62 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label63 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label64 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label65 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label66 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label67 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label68 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label69 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label70 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label71 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label72 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label73 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label74 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label75 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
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
End Class
