Imports GrapeCity.ActiveReports

Partial Public Class statino_skeet_F
    Inherits SectionReport

#Region "Controls dichiarati"
    Private WithEvents txtnome1 As SectionReportModel.TextBox
    Private WithEvents txtbib1 As SectionReportModel.TextBox
    Private WithEvents txtnaz1 As SectionReportModel.TextBox
    Private WithEvents txtcat1 As SectionReportModel.TextBox
    Private WithEvents Shape1 As SectionReportModel.Shape
    Private WithEvents Shape55 As SectionReportModel.Shape
    Private WithEvents Line1 As SectionReportModel.Line
    Private WithEvents Shape3 As SectionReportModel.Shape
    Private WithEvents Shape20 As SectionReportModel.Shape
    Private WithEvents Shape21 As SectionReportModel.Shape
    Private WithEvents Shape22 As SectionReportModel.Shape
    Private WithEvents Shape23 As SectionReportModel.Shape
    Private WithEvents Shape2 As SectionReportModel.Shape
    Private WithEvents Shape4 As SectionReportModel.Shape
    Private WithEvents Shape5 As SectionReportModel.Shape
    Private WithEvents Shape6 As SectionReportModel.Shape
    Private WithEvents Shape8 As SectionReportModel.Shape
    Private WithEvents Shape9 As SectionReportModel.Shape
    Private WithEvents Shape10 As SectionReportModel.Shape
    Private WithEvents Shape11 As SectionReportModel.Shape
    Private WithEvents Shape12 As SectionReportModel.Shape
    Private WithEvents Shape13 As SectionReportModel.Shape
    Private WithEvents Shape14 As SectionReportModel.Shape
    Private WithEvents Shape15 As SectionReportModel.Shape
    Private WithEvents Shape16 As SectionReportModel.Shape
    Private WithEvents Shape17 As SectionReportModel.Shape
    Private WithEvents Shape18 As SectionReportModel.Shape
    Private WithEvents Shape25 As SectionReportModel.Shape
    Private WithEvents Shape26 As SectionReportModel.Shape
    Private WithEvents Shape27 As SectionReportModel.Shape
    Private WithEvents Shape28 As SectionReportModel.Shape
    Private WithEvents Shape29 As SectionReportModel.Shape
    Private WithEvents Shape30 As SectionReportModel.Shape
    Private WithEvents Shape31 As SectionReportModel.Shape
    Private WithEvents Shape32 As SectionReportModel.Shape
    Private WithEvents Shape33 As SectionReportModel.Shape
    Private WithEvents Shape34 As SectionReportModel.Shape
    Private WithEvents Shape35 As SectionReportModel.Shape
    Private WithEvents Shape36 As SectionReportModel.Shape
    Private WithEvents Shape37 As SectionReportModel.Shape
    Private WithEvents Shape38 As SectionReportModel.Shape
    Private WithEvents Shape39 As SectionReportModel.Shape
    Private WithEvents Shape40 As SectionReportModel.Shape
    Private WithEvents Shape41 As SectionReportModel.Shape
    Private WithEvents Shape42 As SectionReportModel.Shape
    Private WithEvents Shape43 As SectionReportModel.Shape
    Private WithEvents Shape44 As SectionReportModel.Shape
    Private WithEvents Shape45 As SectionReportModel.Shape
    Private WithEvents Shape46 As SectionReportModel.Shape
    Private WithEvents Shape47 As SectionReportModel.Shape
    Private WithEvents Shape48 As SectionReportModel.Shape
    Private WithEvents Shape49 As SectionReportModel.Shape
    Private WithEvents Shape50 As SectionReportModel.Shape
    Private WithEvents Shape51 As SectionReportModel.Shape
    Private WithEvents Shape52 As SectionReportModel.Shape
    Private WithEvents Shape53 As SectionReportModel.Shape
    Private WithEvents Shape54 As SectionReportModel.Shape
    Private WithEvents Shape56 As SectionReportModel.Shape
    Private WithEvents Shape57 As SectionReportModel.Shape
    Private WithEvents Shape19 As SectionReportModel.Shape
    Private WithEvents Shape24 As SectionReportModel.Shape
    Private WithEvents Shape58 As SectionReportModel.Shape
    Private WithEvents Shape59 As SectionReportModel.Shape
    Private WithEvents Shape60 As SectionReportModel.Shape
    Private WithEvents Shape61 As SectionReportModel.Shape
    Private WithEvents Shape62 As SectionReportModel.Shape
    Private WithEvents Shape63 As SectionReportModel.Shape
    Private WithEvents Shape64 As SectionReportModel.Shape
    Private WithEvents Shape65 As SectionReportModel.Shape
    Private WithEvents Shape66 As SectionReportModel.Shape
    Private WithEvents Shape67 As SectionReportModel.Shape
    Private WithEvents Shape68 As SectionReportModel.Shape
    Private WithEvents Shape69 As SectionReportModel.Shape
    Private WithEvents Shape70 As SectionReportModel.Shape
    Private WithEvents Shape71 As SectionReportModel.Shape
    Private WithEvents Shape72 As SectionReportModel.Shape
    Private WithEvents Shape73 As SectionReportModel.Shape
    Private WithEvents Shape74 As SectionReportModel.Shape
    Private WithEvents Shape75 As SectionReportModel.Shape
#End Region
End Class
