' Declares the text box, shape, line and picture controls of an ActiveReports section report as
' private fields of one part of a partial class, so code in any part of that class can reach each
' control by name. The fields only hold references; creating the controls, placing them in report
' sections and setting their content happen wherever the class assigns them.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Partial Public Class TimeTableSingle_Sporting_2giorni
    Inherits GrapeCity.ActiveReports.SectionReport

#Region "Proprietà"
    ''' <summary>
    ''' Every field here is WithEvents, so a method with a Handles clause on it is attached to
    ''' whatever control is assigned and moved over when the field is reassigned. Until assigned,
    ''' the field is Nothing and any member access throws NullReferenceException.
    ''' </summary>
    Private WithEvents TextBox23 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox24 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox25 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox26 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox27 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox28 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox29 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox30 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox31 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox32 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox33 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox34 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox35 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape4 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape5 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape6 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape7 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape8 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape9 As GrapeCity.ActiveReports.SectionReportModel.Shape
    ''' <summary>
    ''' Declaring TextBox36 among the shapes has no effect on layout or drawing order, which come
    ''' from each section's Controls collection rather than from field order.
    ''' </summary>
    Private WithEvents TextBox36 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape10 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape21 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape22 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape23 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape24 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape25 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape26 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape27 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape28 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape29 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape30 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape31 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape32 As GrapeCity.ActiveReports.SectionReportModel.Shape
    ''' <summary>
    ''' Line3 is the only Line control declared here.
    ''' </summary>
    Private WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' SponsorUnico is the only Picture field in this part of the class; it shows whatever image is
    ''' assigned to it and nothing if none is set.
    ''' </summary>
    Private WithEvents SponsorUnico As GrapeCity.ActiveReports.SectionReportModel.Picture
#End Region

End Class
