' When the report starts, fills the header labels with the club name, address and a fixed title,
' then loads two footer images from disk and hides any picture whose file does not exist.
Imports System.IO

Public Class Prezzi_Chip
    Private Sub Prezzi_Chip_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        '
        ' intestazione e colontitolo Club Name e Indirizzo
        '
        Dim l_Label As New GrapeCity.ActiveReports.SectionReportModel.Label
        ' Controls are looked up by section and control name, so these strings must match the
        ' names used in the report layout.
        l_Label = Me.Sections.Item("ReportHeader1").Controls.Item("Label1")
        l_Label.Text = vg_club_name + vbCrLf + vg_club_address

        'Titolo
        l_Label = Me.Sections.Item("ReportHeader1").Controls.Item("Label2")
        l_Label.Text = "Multi-Pull - Chip Card System"

        '
        ' testatina Logo Club Name e Indirizzo
        '
        Dim img As New GrapeCity.ActiveReports.SectionReportModel.Picture
        img = Me.Sections.Item("PageFooter").Controls.Item("Picture3")
        Dim imm = vg_club_logo
        ' The existence check keeps a missing logo file from failing the Bitmap load; the picture
        ' is hidden instead.
        If File.Exists(imm) Then
            img.Visible = True
            img.Image = New Bitmap(imm)
        Else
            img.Visible = False
        End If

        Dim img1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        img1 = Me.Sections.Item("PageFooter").Controls.Item("Picture2")
        ' This image path is built under the application's base directory.
        Dim imm1 = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/LanvoMex1.png")
        If File.Exists(imm1) Then
            img1.Visible = True
            img1.Image = New Bitmap(imm1)
        Else
            img1.Visible = False
        End If

    End Sub
End Class
