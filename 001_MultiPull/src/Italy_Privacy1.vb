Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.SectionReportModel
Imports MySql.Data.MySqlClient
Imports System.IO
Public Class Italy_Privacy1
    Private Sub Italy_Privacy1_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Dim pb_Multipull_logo As New Picture
        ' Found by the designer name "Picture2", so renaming that control in the designer breaks
        ' this lookup.
        pb_Multipull_logo = Me.Sections("PageFooter").Controls("Picture2")
        Dim str_image As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        If (File.Exists(str_image)) Then
            pb_Multipull_logo.Visible = True
            pb_Multipull_logo.Image = New Bitmap(str_image)
        Else
            pb_Multipull_logo.Visible = False
        End If


        Dim pb_Club_logo As New Picture
        pb_Club_logo = Me.Sections("PageFooter").Controls("Picture3")
        Dim str_image1 As String = vg_club_logo
        ' File.Exists returns false for an empty or Nothing path, so the club logo is hidden then.
        If (File.Exists(str_image1)) Then
            pb_Club_logo.Visible = True
            pb_Club_logo.Image = New Bitmap(str_image1)
        Else
            pb_Club_logo.Visible = False
        End If
    End Sub
End Class
