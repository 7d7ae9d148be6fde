<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Medals
    Inherits GrapeCity.ActiveReports.SectionReport

    Friend WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private _StatinoSubReport251 As Medals_16
    Private _StatinoSubReport252 As Medals_16
    Private _StatinoSubReport253 As Medals_16
    Private _StatinoSubReport254 As Medals_16
    Private _StatinoSubReport255 As Medals_16
    Private _StatinoSubReport256 As Medals_16
    Private _StatinoSubReport257 As Medals_16
    Private _StatinoSubReport258 As Medals_16
    Private _StatinoSubReport259 As Medals_16
    Private _StatinoSubReport2510 As Medals_16
End Class
