<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TimeTable2013
    Inherits GrapeCity.ActiveReports.SectionReport



End Class
