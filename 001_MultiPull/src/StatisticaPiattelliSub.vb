'''<summary>
'''Summary description for StatisticaPiattelliSub.
'''</summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class StatisticaPiattelliSub
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Builds the whole layout through InitializeComponent, so the controls exist before the report
    ''' is run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        ' Passing disposing through lets the base SectionReport run its own cleanup.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' WithEvents is required for the Handles clause on Detail1_Format.
    ''' </summary>
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(StatisticaPiattelliSub))
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txtcategoria1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtpercentuale1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtpunteggio_pieno1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        CType(Me.txtcategoria1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpercentuale1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpunteggio_pieno1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0!
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtcategoria1, Me.txtpercentuale1, Me.txtpunteggio_pieno1})
        Me.Detail1.Height = 0.2204724!
        Me.Detail1.Name = "Detail1"
        '
        'txtcategoria1
        '
        Me.txtcategoria1.DataField = "categoria"
        Me.txtcategoria1.Height = 0.2!
        Me.txtcategoria1.Left = 0.3444882!
        Me.txtcategoria1.Name = "txtcategoria1"
        Me.txtcategoria1.Text = "txtcategoria1"
        Me.txtcategoria1.Top = 0!
        Me.txtcategoria1.Width = 2.165354!
        '
        'txtpercentuale1
        '
        Me.txtpercentuale1.DataField = "percentuale"
        Me.txtpercentuale1.Height = 0.2!
        Me.txtpercentuale1.Left = 3.149606!
        Me.txtpercentuale1.Name = "txtpercentuale1"
        Me.txtpercentuale1.Text = "txtpercentuale1"
        Me.txtpercentuale1.Top = 0!
        Me.txtpercentuale1.Width = 1!
        '
        'txtpunteggio_pieno1
        '
        Me.txtpunteggio_pieno1.DataField = "punteggio_pieno"
        Me.txtpunteggio_pieno1.Height = 0.2!
        Me.txtpunteggio_pieno1.Left = 4.72441!
        Me.txtpunteggio_pieno1.Name = "txtpunteggio_pieno1"
        Me.txtpunteggio_pieno1.Text = "txtpunteggio_pieno1"
        Me.txtpunteggio_pieno1.Top = 0!
        Me.txtpunteggio_pieno1.Width = 1!
        '
        'StatisticaPiattelliSub
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0!
        Me.PageSettings.Margins.Left = 0!
        Me.PageSettings.Margins.Right = 0!
        Me.PageSettings.Margins.Top = 0!
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 6.28125!
        Me.Sections.Add(Me.Detail1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norm" &
            "al; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ital" &
            "ic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtcategoria1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpercentuale1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpunteggio_pieno1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' Each text box shows the column named in its DataField, so the data source must supply
    ''' categoria, percentuale and punteggio_pieno.
    ''' </summary>
    Friend WithEvents txtcategoria1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' The three boxes share one row: category spans 0.34–2.51 in, this one 3.15–4.15 in, the next
    ''' 4.72–5.72 in, all inside the 6.28 in print width.
    ''' </summary>
    Friend WithEvents txtpercentuale1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtpunteggio_pieno1 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' Raised as each detail record is formatted; left empty, so the bound values print unchanged.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, e As EventArgs) Handles Detail1.Format

    End Sub
End Class
