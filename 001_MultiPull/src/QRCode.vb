' Fills the report's header labels with the club name, address and a fixed title when the report
' starts, and shows each footer logo only when its image file exists, hiding it otherwise.
Imports System.IO
Imports GrapeCity.ActiveReports

Public Class QRCode

    Private Sub QRCode_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        Dim LblCtl As SectionReportModel.Label = New SectionReportModel.Label
        ' Controls are looked up by section and control name, so these strings must match the
        ' names in the report designer.
        LblCtl = Sections("ReportHeader1").Controls("Label1")
        LblCtl.Text = vg_club_name & vbCrLf & vg_club_address

        Dim LblCtl2 As SectionReportModel.Label = New SectionReportModel.Label
        LblCtl2 = Sections("ReportHeader1").Controls("Label2")
        LblCtl2.Text = "Multi-Pull - QR Code for Live Results"

        ' cerco il logo del Club
        Dim Pict As SectionReportModel.Picture = New SectionReportModel.Picture
        Pict = Sections("PageFooter").Controls("Picture3")

        Dim logopath As String
        logopath = vg_club_logo

        ' Checking first avoids creating a Bitmap from a missing file, which would throw.
        If File.Exists(logopath) Then
            Pict.Visible = True
            Pict.Image = New Bitmap(logopath)
        Else
            Pict.Visible = False
        End If

        ' logo dello sviluppatore
        Dim Pict2 As SectionReportModel.Picture = New SectionReportModel.Picture
        Pict2 = Sections("PageFooter").Controls("Picture2")

        Dim logopath2 As String

        ' Path.Combine receives one already-joined string, so the result is the base directory
        ' text followed directly by the relative part.
        logopath2 = Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")

        If File.Exists(logopath2) Then
            Pict2.Visible = True
            Pict2.Image = New Bitmap(logopath2)
        Else
            Pict2.Visible = False
        End If


    End Sub

End Class
