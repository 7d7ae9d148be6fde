Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class statino_dt_F
    Inherits SectionReport

    ''' <summary>
    ''' This class is marked as designer-generated, so the report designer may rewrite this file and
    ''' drop hand-made changes. Edit the layout in the designer and keep custom logic in the other
    ''' part of the class.
    ''' </summary>
    Friend WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    ''' <summary>
    ''' Line2 is a Line control like the rules below, though it is declared apart from them. As with
    ''' every field here, WithEvents lets a handler in another part of the class bind to its events
    ''' through a Handles clause, and assigning a new object to the field moves that binding to the
    ''' new object.
    ''' </summary>
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Label5, Label7 and Label12 show the text held in their Text property. They are declared
    ''' Friend, so any code in the same assembly can read or set them, and renaming one can break
    ''' callers outside this class.
    ''' </summary>
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Shape controls such as Shape58 draw an outline whose form is chosen by their Style property,
    ''' for example a rectangle or an ellipse, and they hold no data.
    ''' </summary>
    Friend WithEvents Shape58 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape60 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape61 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape67 As GrapeCity.ActiveReports.SectionReportModel.Shape
    ''' <summary>
    ''' Label7 is declared between shape fields, but the order of these field declarations has no
    ''' effect on where the controls appear or in what order they are drawn; each control's own
    ''' layout properties set its place.
    ''' </summary>
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Shape68 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape69 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Shape70 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape71 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape13 As GrapeCity.ActiveReports.SectionReportModel.Shape
    ''' <summary>
    ''' Rules drawn on the slip. These controls only draw a stroke between two points and hold no
    ''' data.
    ''' </summary>
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' A rule's endpoints come from its X1, Y1, X2 and Y2 properties, and LineWeight sets its
    ''' thickness, so moving or thickening one rule leaves every other rule unchanged.
    ''' </summary>
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line9 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line10 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line12 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line13 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line14 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line15 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line16 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line17 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line18 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line19 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line20 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line21 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line22 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line23 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line24 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line25 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line26 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line27 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line28 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line29 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line30 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line31 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line32 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line33 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line34 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line35 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line36 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line37 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line38 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line39 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line40 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line41 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Line42 is the last declared field. Deleting any of these fields breaks code in the class
    ''' that names it or handles its events, so check the other part of the class before removing a
    ''' control.
    ''' </summary>
    Friend WithEvents Line42 As GrapeCity.ActiveReports.SectionReportModel.Line
End Class
