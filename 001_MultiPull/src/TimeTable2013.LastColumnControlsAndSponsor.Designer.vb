Partial Public Class TimeTable2013
    Inherits GrapeCity.ActiveReports.SectionReport
    Private WithEvents txtcampo_111 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtcampo_121 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txtserie9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txtserie10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txtserie11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txtserie12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txttime9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txttime10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txttime11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txttime12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents SponsorUnico As GrapeCity.ActiveReports.SectionReportModel.Picture
End Class
