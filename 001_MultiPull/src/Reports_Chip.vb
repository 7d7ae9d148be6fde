''' <summary>
''' At report start, fills the header labels with the club name and address and a fixed system
''' title, and loads two footer pictures: the club logo and a fixed image from the application
''' folder, each hidden when its file is absent.
''' </summary>
Public Class Reports_Chip

    ''' <summary>
    ''' The section and control names looked up below must match those set in the report designer.
    ''' </summary>
    Private Sub Reports_Chip_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Dim title As New GrapeCity.ActiveReports.SectionReportModel.Label
        ' This replaces the new Label from the line above, so the designer's own control is the
        ' one edited.
        title = CType(Me.Sections("ReportHeader1").Controls("Label1"), GrapeCity.ActiveReports.SectionReportModel.Label)
        ' vbCrLf puts the address on a second line under the club name.
        title.Text = vg_club_name + vbCrLf + vg_club_address


        Dim titolo3 As New GrapeCity.ActiveReports.SectionReportModel.Label
        titolo3 = CType(Me.Sections("ReportHeader1").Controls("Label2"), GrapeCity.ActiveReports.SectionReportModel.Label)
        titolo3.Text = "Multi-Pull - Chip Card System"

        Dim img As New GrapeCity.ActiveReports.SectionReportModel.Picture
        img = CType(Me.Sections("PageFooter1").Controls("Picture3"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim path As String = vg_club_logo

        'check esistenza del file
        If System.IO.File.Exists(path) Then
            img.Visible = True
            img.Image = New System.Drawing.Bitmap(path)
        Else
            img.Visible = False
        End If


        Dim imgmp As New GrapeCity.ActiveReports.SectionReportModel.Picture
        imgmp = CType(Me.Sections("PageFooter1").Controls("Picture2"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        ' The full path is already joined with &, so Combine receives one argument and returns it
        ' as is.
        Dim pathmp As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/LanvoMex1.png")


        'check esistenza del file
        If System.IO.File.Exists(pathmp) Then
            imgmp.Visible = True
            imgmp.Image = New System.Drawing.Bitmap(pathmp)
        Else
            imgmp.Visible = False
        End If

    End Sub
End Class
