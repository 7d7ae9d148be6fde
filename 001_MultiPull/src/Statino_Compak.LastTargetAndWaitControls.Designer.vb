Partial Public Class Statino_Compak
    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents Shape52 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape53 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape55 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Shape56 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape57 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape58 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape59 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape60 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape61 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape62 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape63 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape64 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape65 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label31 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label37 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label36 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label35 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label34 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape66 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape67 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape68 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape69 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape70 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape71 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape72 As GrapeCity.ActiveReports.SectionReportModel.Shape

End Class
