Imports GrapeCity.ActiveReports.SectionReportModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class statino_skeet_F
    Inherits GrapeCity.ActiveReports.SectionReport

#Region "Campi Designer"
#End Region
End Class
