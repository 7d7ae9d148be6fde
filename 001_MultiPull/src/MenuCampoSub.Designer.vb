<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MenuCampoSub
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MenuCampoSub))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txtpiazzola11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtpiazzola21 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtpiazzola31 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtpiazzola41 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtpiazzola51 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape3 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape4 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape5 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape6 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.txttiro1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtpiattello1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        CType(Me.txtpiazzola11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpiazzola21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpiazzola31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpiazzola41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpiazzola51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttiro1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpiattello1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Height = 0!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0!
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtpiazzola11, Me.txtpiazzola21, Me.txtpiazzola31, Me.txtpiazzola41, Me.txtpiazzola51, Me.Label1, Me.Shape3, Me.Shape2, Me.Shape4, Me.Shape5, Me.Shape6, Me.txttiro1, Me.txtpiattello1, Me.Shape1})
        Me.Detail1.Height = 0.7874016!
        Me.Detail1.Name = "Detail1"
        '
        'txtpiazzola11
        '
        Me.txtpiazzola11.DataField = "piazzola1"
        Me.txtpiazzola11.Height = 0.7874016!
        Me.txtpiazzola11.Left = 3.149606!
        Me.txtpiazzola11.MultiLine = False
        Me.txtpiazzola11.Name = "txtpiazzola11"
        Me.txtpiazzola11.Style = "font-size: 48pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.txtpiazzola11.Text = "A"
        Me.txtpiazzola11.Top = 0!
        Me.txtpiazzola11.Width = 1.377953!
        '
        'txtpiazzola21
        '
        Me.txtpiazzola21.DataField = "piazzola2"
        Me.txtpiazzola21.Height = 0.7874016!
        Me.txtpiazzola21.Left = 4.527559!
        Me.txtpiazzola21.MultiLine = False
        Me.txtpiazzola21.Name = "txtpiazzola21"
        Me.txtpiazzola21.Style = "font-size: 48pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.txtpiazzola21.Text = "B"
        Me.txtpiazzola21.Top = 0!
        Me.txtpiazzola21.Width = 1.377953!
        '
        'txtpiazzola31
        '
        Me.txtpiazzola31.DataField = "piazzola3"
        Me.txtpiazzola31.Height = 0.7874016!
        Me.txtpiazzola31.Left = 5.905512!
        Me.txtpiazzola31.MultiLine = False
        Me.txtpiazzola31.Name = "txtpiazzola31"
        Me.txtpiazzola31.Style = "font-size: 48pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.txtpiazzola31.Text = "C"
        Me.txtpiazzola31.Top = 0!
        Me.txtpiazzola31.Width = 1.377953!
        '
        'txtpiazzola41
        '
        Me.txtpiazzola41.DataField = "piazzola4"
        Me.txtpiazzola41.Height = 0.7874016!
        Me.txtpiazzola41.Left = 7.283465!
        Me.txtpiazzola41.MultiLine = False
        Me.txtpiazzola41.Name = "txtpiazzola41"
        Me.txtpiazzola41.Style = "font-size: 48pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.txtpiazzola41.Text = "D"
        Me.txtpiazzola41.Top = 0!
        Me.txtpiazzola41.Width = 1.377953!
        '
        'txtpiazzola51
        '
        Me.txtpiazzola51.DataField = "piazzola5"
        Me.txtpiazzola51.Height = 0.7874016!
        Me.txtpiazzola51.Left = 8.661417!
        Me.txtpiazzola51.MultiLine = False
        Me.txtpiazzola51.Name = "txtpiazzola51"
        Me.txtpiazzola51.Style = "font-size: 48pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.txtpiazzola51.Text = "E-F"
        Me.txtpiazzola51.Top = 0!
        Me.txtpiazzola51.Width = 1.377953!
        '
        'Label1
        '
        Me.Label1.Height = 0.3937008!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0!
        Me.Label1.MultiLine = False
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 24pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.Label1.Text = "Piattello:"
        Me.Label1.Top = 0!
        Me.Label1.Width = 2.362205!
        '
        'Shape3
        '
        Me.Shape3.Height = 0.7874016!
        Me.Shape3.Left = 4.527559!
        Me.Shape3.Name = "Shape3"
        Me.Shape3.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, System.Nullable(Of Single)))
        Me.Shape3.Top = 0!
        Me.Shape3.Width = 1.377953!
        '
        'Shape2
        '
        Me.Shape2.Height = 0.7874016!
        Me.Shape2.Left = 3.149606!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, System.Nullable(Of Single)))
        Me.Shape2.Top = 0!
        Me.Shape2.Width = 1.377953!
        '
        'Shape4
        '
        Me.Shape4.Height = 0.7874016!
        Me.Shape4.Left = 5.905512!
        Me.Shape4.Name = "Shape4"
        Me.Shape4.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, System.Nullable(Of Single)))
        Me.Shape4.Top = 0!
        Me.Shape4.Width = 1.377953!
        '
        'Shape5
        '
        Me.Shape5.Height = 0.7874016!
        Me.Shape5.Left = 7.283465!
        Me.Shape5.Name = "Shape5"
        Me.Shape5.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, System.Nullable(Of Single)))
        Me.Shape5.Top = 0!
        Me.Shape5.Width = 1.377953!
        '
        'Shape6
        '
        Me.Shape6.Height = 0.7874016!
        Me.Shape6.Left = 8.661418!
        Me.Shape6.Name = "Shape6"
        Me.Shape6.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, System.Nullable(Of Single)))
        Me.Shape6.Top = 0!
        Me.Shape6.Width = 1.377953!
        '
        'txttiro1
        '
        Me.txttiro1.DataField = "tiro"
        Me.txttiro1.Height = 0.3937008!
        Me.txttiro1.Left = 2.362205!
        Me.txttiro1.Name = "txttiro1"
        Me.txttiro1.Style = "font-size: 27.75pt; font-weight: bold; text-align: center; vertical-align: middl" &
    "e"
        Me.txttiro1.Text = "1"
        Me.txttiro1.Top = 0!
        Me.txttiro1.Width = 0.7874016!
        '
        'txtpiattello1
        '
        Me.txtpiattello1.DataField = "piattello"
        Me.txtpiattello1.Height = 0.3937008!
        Me.txtpiattello1.Left = 0!
        Me.txtpiattello1.Name = "txtpiattello1"
        Me.txtpiattello1.Style = "font-size: 21.75pt; font-weight: bold; text-align: center; vertical-align: middl" &
    "e"
        Me.txtpiattello1.Text = "Doppia Simultanea"
        Me.txtpiattello1.Top = 0.3937008!
        Me.txtpiattello1.Width = 3.149606!
        '
        'Shape1
        '
        Me.Shape1.Height = 0.7874016!
        Me.Shape1.Left = 0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, System.Nullable(Of Single)))
        Me.Shape1.Top = 0!
        Me.Shape1.Width = 3.149606!
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'MenuCampoSub
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0!
        Me.PageSettings.Margins.Left = 0!
        Me.PageSettings.Margins.Right = 0!
        Me.PageSettings.Margins.Top = 0!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 9.055119!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Custom
        Me.PageSettings.PaperName = "Custom paper"
        Me.PageSettings.PaperWidth = 1.181102!
        Me.PrintWidth = 10.19792!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" &
            "l; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
            "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtpiazzola11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpiazzola21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpiazzola31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpiazzola41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpiazzola51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttiro1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpiattello1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents txtpiazzola11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtpiazzola21 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtpiazzola31 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtpiazzola41 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtpiazzola51 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape3 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape4 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape5 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape6 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents txttiro1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtpiattello1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
