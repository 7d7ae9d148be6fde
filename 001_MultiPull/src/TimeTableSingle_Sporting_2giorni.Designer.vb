<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class TimeTableSingle_Sporting_2giorni
    Inherits GrapeCity.ActiveReports.SectionReport

End Class
