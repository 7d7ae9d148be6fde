<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TimeTableSingle_Sporting_4giorni
    Inherits GrapeCity.ActiveReports.SectionReport

End Class
