Public Class Italy_ricevuta
    Private Sub Italy_ricevuta_ReportStart(sender As Object, e As EventArgs) Handles MyBase.ReportStart


        Dim mio_logo As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' The section and control names must match those in the designer, because the lookup is by
        ' string.
        mio_logo = DirectCast(Me.Sections.Item("PageFooter").Controls.Item("Picture2"), GrapeCity.ActiveReports.SectionReportModel.Picture)

        Dim path_fin As String = ""
        path_fin = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/LanvoMex1.png")

        ' When the file is missing the picture is hidden, so the footer prints without that logo.
        If System.IO.File.Exists(path_fin) Then
            mio_logo.Visible = True
            mio_logo.Image = New System.Drawing.Bitmap(path_fin)
        Else
            mio_logo.Visible = False
        End If

        'carico il logo del circolo 
        Dim logo_circolo As New GrapeCity.ActiveReports.SectionReportModel.Picture
        logo_circolo = DirectCast(Me.Sections.Item("PageFooter").Controls.Item("Picture3"), GrapeCity.ActiveReports.SectionReportModel.Picture)

        Dim path_fin1 As String = vg_club_logo

        ' File.Exists returns False for an empty or Nothing path, so an unset club logo just hides
        ' the picture.
        If System.IO.File.Exists(path_fin1) Then
            logo_circolo.Visible = True
            logo_circolo.Image = New System.Drawing.Bitmap(path_fin1)
        Else
            logo_circolo.Visible = False
        End If
    End Sub

End Class
