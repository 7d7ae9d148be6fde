' Before the report renders, each page-footer picture is loaded from its image file when that file
' exists, and hidden otherwise.
Imports GrapeCity.ActiveReports
Imports System.IO
Public Class Italy_Privacy

    Private Sub Italy_Privacy_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        '****** Conditionally shows the report footer logos 
        Dim lg As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' The lookup replaces the new Picture, so the settings below change the footer's own
        ' Picture2 control.
        lg = Sections("PageFooter").Controls("Picture2")
        ' The path is the application base directory followed directly by the relative logo path.
        Dim logoPath As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        If File.Exists(logoPath) Then
            lg.Visible = True
            lg.Image = New System.Drawing.Bitmap(logoPath)
        Else
            lg.Visible = False
        End If

        '****** Conditionally shows the club's logo
        Dim lg2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        lg2 = Sections("PageFooter").Controls("Picture3")
        ' The club logo's path comes from vg_club_logo, and a missing file hides Picture3.
        Dim path2 As String = vg_club_logo
        If File.Exists(path2) Then
            lg2.Visible = True
            lg2.Image = New System.Drawing.Bitmap(path2)
        Else
            lg2.Visible = False
        End If

    End Sub

End Class
