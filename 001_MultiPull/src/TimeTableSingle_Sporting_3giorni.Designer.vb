<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TimeTableSingle_Sporting_3giorni
    Inherits GrapeCity.ActiveReports.SectionReport

End Class
