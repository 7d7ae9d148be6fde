Partial Public Class TimeTable2013_Hor
    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents Label32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label34 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label35 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label36 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txtcampo_91 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtcampo_101 As GrapeCity.ActiveReports.SectionReportModel.TextBox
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
