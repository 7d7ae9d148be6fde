Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class Evaluation
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader1 As PageHeader
    Private WithEvents Detail1 As Detail
    Private WithEvents PageFooter1 As PageFooter
End Class
