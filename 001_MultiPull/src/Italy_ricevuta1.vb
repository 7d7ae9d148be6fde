Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Document.Section
Imports System.IO

Public Class Italy_ricevuta1
    ''' <summary>
    ''' Runs once before any section is formatted, so the images set here show in every page footer.
    ''' </summary>
    Private Sub Italy_ricevuta1_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        ' Get Picture object from footer 
        Dim pictObj As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' Controls are found by their designer Name strings, so renaming the section or picture in
        ' the designer breaks this lookup.
        pictObj = DirectCast(Me.Sections("PageFooter").Controls("Picture2"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        ' Set image full path+filename
        Dim fileName As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        ' If file exist show on report 
        If File.Exists(fileName) Then
            pictObj.Visible = True
            pictObj.Image = New Bitmap(fileName)
        Else
            pictObj.Visible = False
        End If

        ' Get Picture object from footer 
        Dim pictObj1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        pictObj1 = DirectCast(Me.Sections("PageFooter").Controls("Picture3"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        ' Set image full path+filename
        Dim file1 As String = vg_club_logo
        ' If file exist show on report 
        If File.Exists(file1) Then
            pictObj1.Visible = True
            pictObj1.Image = New Bitmap(file1)
        Else
            ' Also reached when vg_club_logo is null or empty, because File.Exists returns False
            ' for those.
            pictObj1.Visible = False
        End If
    End Sub

End Class
