<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TimeTable2013_Hor
    Inherits GrapeCity.ActiveReports.SectionReport

End Class
