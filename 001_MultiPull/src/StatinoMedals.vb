' Declares the controls of a printable page layout: static labels, data text boxes, shapes, lines,
' pictures and one report-info control, all held as fields of a class that derives from the
' ActiveReports SectionReport. Each field is Friend WithEvents, so code in the same assembly can
' read, restyle or replace any control, and handlers attached with a Handles clause move to the
' new object when a field is reassigned. The class is Partial, so these fields are shared with any
' other Partial declaration of StatinoMedals. Each field is Nothing until a control object is
' assigned to it, and touching a member of an unassigned field raises a NullReferenceException.
Imports System.Drawing.Printing
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.Extensibility.Printing
Imports GrapeCity.ActiveReports.PageReportModel
Imports GrapeCity.ActiveReports.SectionReportModel
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class StatinoMedals
    Inherits GrapeCity.ActiveReports.SectionReport

#Region " Activereports Designer generated code "

    ''' <summary>
    ''' Label controls print fixed text that is set in the layout, not read from the data source, so
    ''' changing a caption means changing the Label's Text property, not any query or field binding.
    ''' </summary>
    Friend WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Shape controls draw a rectangle, rounded rectangle or ellipse outline or fill, and carry no
    ''' data; numbered Shapes further down serve the same role, so their meaning comes only from
    ''' their position and size in the layout.
    ''' </summary>
    Friend WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    ''' <summary>
    ''' Picture controls render an image. If their image is left empty at print time, the area is
    ''' left blank rather than raising an error.
    ''' </summary>
    Friend WithEvents Picture1 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Picture8 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Unlike the Labels around it, a TextBox can show a value bound through its DataField or set
    ''' from code at run time, so txtdata1 is one of the few places on this layout that varies from
    ''' one record or print to the next.
    ''' </summary>
    Friend WithEvents txtdata1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape3 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape4 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Line controls draw straight rules between two points and, like Shapes, only affect
    ''' appearance; moving one does not shift any other control.
    ''' </summary>
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Picture2 As GrapeCity.ActiveReports.SectionReportModel.Picture
    ''' <summary>
    ''' ReportInfo prints values the report engine supplies while rendering, such as page numbers or
    ''' the run date, formatted by its FormatString, so it needs no data field or code to fill it.
    ''' </summary>
    Friend WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    ''' <summary>
    ''' Pictures 4 through 3 are declared as a group. Any code that sets their images must refer to
    ''' each field by its exact name, because nothing here groups them into a collection or array.
    ''' </summary>
    Friend WithEvents Picture4 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Friend WithEvents Picture5 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Friend WithEvents Picture6 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Friend WithEvents Picture7 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Friend WithEvents Picture10 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Friend WithEvents Picture11 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Friend WithEvents Picture12 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Friend WithEvents Picture9 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Friend WithEvents Picture3 As GrapeCity.ActiveReports.SectionReportModel.Picture
    ''' <summary>
    ''' This block of Labels holds further fixed captions. Renaming any of these fields also
    ''' requires updating every Handles clause or code reference that uses the old name, or
    ''' compilation fails.
    ''' </summary>
    Friend WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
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
    Friend WithEvents Label36 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label37 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label38 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label39 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' These Shape fields are numbered out of order and with gaps. The numbers are only names, so
    ''' code must not assume any numeric sequence when addressing them.
    ''' </summary>
    Friend WithEvents Shape11 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape12 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape13 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape14 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape15 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape16 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape17 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape18 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape19 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape20 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape21 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape22 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape23 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape24 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape25 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape26 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape37 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape38 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape39 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape40 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape41 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape42 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape43 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape44 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape45 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape46 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape47 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape48 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape49 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape50 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape31 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape32 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape33 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape34 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape35 As GrapeCity.ActiveReports.SectionReportModel.Shape
    ''' <summary>
    ''' txttimeint1, txtn_campo1 and txtmedal are TextBoxes alongside txtdata1, so they also may
    ''' receive values per record or per print. Their DataField names or assigning code must match
    ''' whatever fills them.
    ''' </summary>
    Friend WithEvents txttimeint1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtn_campo1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtmedal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' These Lines complete the set of rules drawn on the layout. WithEvents on purely visual
    ''' controls costs nothing at run time unless a handler is attached.
    ''' </summary>
    Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line13 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line30 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line31 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line32 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line33 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line34 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line15 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' A final group of fixed-text Labels. Label46 keeps its designer number, which does not imply
    ''' forty-six labels exist.
    ''' </summary>
    Friend WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label46 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Shapes 6 to 9 are the last outline or fill elements declared; their drawing order on the
    ''' page comes from the section's control collection, not from this declaration order.
    ''' </summary>
    Friend WithEvents Shape6 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape7 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape8 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents Shape9 As GrapeCity.ActiveReports.SectionReportModel.Shape
    ''' <summary>
    ''' SponsorUnico is the last control field and, like the other Pictures, shows only the image
    ''' assigned to it, so replacing the printed image means setting this control's Image.
    ''' </summary>
    Friend WithEvents SponsorUnico As GrapeCity.ActiveReports.SectionReportModel.Picture
#End Region
End Class
