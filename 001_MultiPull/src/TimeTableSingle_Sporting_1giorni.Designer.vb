<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TimeTableSingle_Sporting_1giorni
    Inherits GrapeCity.ActiveReports.SectionReport

End Class
