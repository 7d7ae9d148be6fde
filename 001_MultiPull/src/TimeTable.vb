' Defines a section report with a page header, a detail section and nine text boxes: one for a
' time and eight numbered fields, all laid out when the constructor runs.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class TimeTable
    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls through Handles clauses.
    ''' </summary>
    Private WithEvents txttime1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtcampo_11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtcampo_21 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtcampo_31 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtcampo_41 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtcampo_51 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtcampo_61 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtcampo_71 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtcampo_81 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' The report's controls are only set up once InitializeComponent has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        ' The base class disposal runs whether disposing is true or false.
        MyBase.Dispose(disposing)
    End Sub
End Class
