' Declares the shapes, labels and line that make up the layout of a GrapeCity ActiveReports
' section report, and handles two of its events. The controls are held as WithEvents fields, so
' their events can be bound with Handles clauses in this class. At run time the engine raises
' ReportStart once and then Format for the detail section before each rendering of it. ReportStart
' does nothing here, while Detail1_Format adds one to contatore_statino on every call, so that
' counter tallies detail passes.
Partial Public Class statino_skeet_F
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' WithEvents on each control field lets handlers in this partial class subscribe with Handles
    ''' clauses instead of AddHandler. The numbering of the shapes and labels has gaps and is out of
    ''' order, so a control's name gives no clue to its position on the page.
    ''' </summary>
    Private WithEvents Shape76 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape77 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape78 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape79 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape80 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape81 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape82 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape83 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape84 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape85 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape86 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape87 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape88 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Shape7 sits apart from the other shape numbers but has the same type, so it is used the same
    ''' way as the other shapes.
    ''' </summary>
    Private WithEvents Shape7 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape89 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape90 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape91 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape92 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape93 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape94 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape95 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape96 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape97 As GrapeCity.ActiveReports.SectionReportModel.Shape
    ''' <summary>
    ''' Line2 is the only line control in this part of the class.
    ''' </summary>
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line

    ''' <summary>
    ''' ActiveReports raises ReportStart once, before any section is formatted. The body is empty,
    ''' so it sets up no state, and contatore_statino is not given a value here.
    ''' </summary>
    Private Sub Statino_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

    End Sub

    ''' <summary>
    ''' Format for the detail section fires before each time the section is rendered, usually once
    ''' per record in the data source. This makes the handler the place where a per-row counter
    ''' moves forward.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        ' No reset happens in this part of the class, so the value builds up. For example, if it
        ' starts at 0 and three detail rows are formatted, it ends at 3. If the engine formats the
        ' same row twice, both passes are counted.
        contatore_statino += 1

    End Sub
End Class
