' Declares the control fields of an ActiveReports section report, a class that inherits
' SectionReport so the report engine can lay out and render it. The fields cover a report footer
' section, a line, two ReportInfo boxes, a set of shapes, numbered labels and six labels in an
' L1Tir series. Each field is Friend WithEvents, so code in the same assembly can read or set it,
' and methods can attach to its events with Handles clauses. The DesignerGenerated attribute marks
' the class as one the Visual Studio designer maintains, so hand edits to these declarations can
' be overwritten when the report is saved in the designer.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Evaluation
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' A ReportFooter section prints once, after all detail data, so any control placed in it
    ''' appears only at the end of the report and not on every page.
    ''' </summary>
    Friend WithEvents ReportFooter1 As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' ReportInfo controls display report-level values such as page numbers or the run date, chosen
    ''' by their format string, so they need no data binding.
    ''' </summary>
    Friend WithEvents ReportInfo2 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    ''' <summary>
    ''' The Shape fields draw rectangles or other outlines on the page, and only their position and
    ''' size relate them to the labels. Renaming or deleting one changes the generated layout, which
    ''' must then be updated to match.
    ''' </summary>
    Friend WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Friend WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    ''' <summary>
    ''' The numbered Label fields carry fixed or code-set text. A label's Text can change at runtime
    ''' because the field is Friend, and no data field binds it unless one is set on the control.
    ''' </summary>
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Shape3 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape4 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Shape6 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape7 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape8 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape9 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape10 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape11 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label31 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label34 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label35 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' This second block of shapes and labels repeats the field pattern above. Changing its order
    ''' here does not move anything on the printed page.
    ''' </summary>
    Friend WithEvents Shape5 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape12 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape13 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape14 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape15 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape16 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Label36 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label37 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label38 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label39 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label40 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label41 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' L1Tir1 to L1Tir6 form a numbered series of six labels. Code that fills them by index must
    ''' stay in step with this count of six.
    ''' </summary>
    Friend WithEvents L1Tir1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents L1Tir2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents L1Tir3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents L1Tir4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents L1Tir5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents L1Tir6 As GrapeCity.ActiveReports.SectionReportModel.Label

End Class
