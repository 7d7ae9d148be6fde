<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Statino_Compak
    Inherits GrapeCity.ActiveReports.SectionReport

End Class
