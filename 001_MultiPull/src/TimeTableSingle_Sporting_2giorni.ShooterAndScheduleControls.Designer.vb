Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class TimeTableSingle_Sporting_2giorni
    Inherits GrapeCity.ActiveReports.SectionReport


    Private WithEvents Label6 As Label
    Private WithEvents Label5 As Label
    Private WithEvents Shape20 As Shape
    Private WithEvents Shape12 As Shape
    Private WithEvents Shape15 As Shape
    Private WithEvents Shape11 As Shape
    Private WithEvents Shape14 As Shape
    Private WithEvents Shape18 As Shape
    Private WithEvents Shape16 As Shape
    Private WithEvents Shape13 As Shape
    Private WithEvents TextBox1 As TextBox
    Private WithEvents Label12 As Label
    Private WithEvents Picture1 As Picture
    Private WithEvents Label13 As Label
    Private WithEvents Picture13 As Picture
    Private WithEvents Label14 As Label
    Private WithEvents TextBox3 As TextBox
    Private WithEvents Shape17 As Shape
    Private WithEvents Shape19 As Shape
    Private WithEvents TextBox5 As TextBox
    Private WithEvents Label15 As Label
    Private WithEvents Label8 As Label
    Private WithEvents Label10 As Label
    Private WithEvents Label11 As Label
    Private WithEvents TextBox2 As TextBox
    Private WithEvents TextBox4 As TextBox
    Private WithEvents Label16 As Label
    Private WithEvents Label18 As Label
    Private WithEvents Label17 As Label
    Private WithEvents Label9 As Label
    Private WithEvents txtgiorno1 As TextBox
    Private WithEvents txtcampo1 As TextBox
    Private WithEvents txtora1 As TextBox
    Private WithEvents txtgiorno1a As TextBox
    Private WithEvents txtcampo2 As TextBox
    Private WithEvents txtora2 As TextBox
    Private WithEvents Shape1 As Shape
    Private WithEvents Label1 As Label
    Private WithEvents txtgiorno2 As TextBox
    Private WithEvents txtcampo3 As TextBox
    Private WithEvents txtora3 As TextBox
    Private WithEvents txtgiorno2a As TextBox
    Private WithEvents txtcampo4 As TextBox
    Private WithEvents txtora4 As TextBox
    Private WithEvents txtcampo5 As TextBox
    Private WithEvents txtora5 As TextBox
    Private WithEvents txtcampo6 As TextBox
    Private WithEvents txtora6 As TextBox
    Private WithEvents txtcampo7 As TextBox
    Private WithEvents txtora7 As TextBox
    Private WithEvents txtcampo8 As TextBox
    Private WithEvents txtora8 As TextBox
    Private WithEvents Line1 As Line
    Private WithEvents Picture2 As Picture
    Private WithEvents ReportInfo1 As ReportInfo
    Private WithEvents Picture4 As Picture
    Private WithEvents Picture5 As Picture
    Private WithEvents Picture6 As Picture
    Private WithEvents Picture7 As Picture
    Private WithEvents Picture9 As Picture
    Private WithEvents Picture10 As Picture
    Private WithEvents Picture11 As Picture
    Private WithEvents Picture12 As Picture
    Private WithEvents Picture3 As Picture
    Private WithEvents Label4 As Label
    Private WithEvents Line2 As Line
    Private WithEvents Label21 As Label
    Private WithEvents TextBox6 As TextBox
    Private WithEvents TextBox8 As TextBox
    Private WithEvents TextBox9 As TextBox
    Private WithEvents TextBox11 As TextBox
    Private WithEvents TextBox12 As TextBox
    Private WithEvents TextBox14 As TextBox
    Private WithEvents TextBox15 As TextBox
    Private WithEvents TextBox17 As TextBox
    Private WithEvents TextBox18 As TextBox
    Private WithEvents TextBox20 As TextBox
    Private WithEvents TextBox21 As TextBox
End Class
