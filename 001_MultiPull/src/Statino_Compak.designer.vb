Partial Class Statino_Compak
    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail

    Public Sub New()
        InitializeComponent()

    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If (disposing) Then
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
