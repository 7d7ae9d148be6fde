Partial Public Class TimeTable
    Inherits GrapeCity.ActiveReports.SectionReport

  Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
End Class
