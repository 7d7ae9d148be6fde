' Section report that runs InitializeComponent when constructed, holds a Detail1 detail section
' with events, and passes disposal on to the base report.
Partial Public Class statino_skeet_F
    Inherits GrapeCity.ActiveReports.SectionReport

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
End Class
