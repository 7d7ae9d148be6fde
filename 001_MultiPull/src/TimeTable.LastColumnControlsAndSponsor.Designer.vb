Partial Class TimeTable
    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents Txtserie12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txtgara9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txtgara10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txtgara11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txtgara12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents SponsorUnico As GrapeCity.ActiveReports.SectionReportModel.Picture
End Class
