' Fills the header and footer of an ActiveReports section report with logos, a print heading and a
' description text when the report starts. Each image path comes from a global variable or a
' helper in GenericStampe. Every picture is either loaded from its file or hidden, so blank frames
' never print. Header controls are fetched by name from the ReportHeader1 and PageFooter1
' sections, while the single-sponsor controls are used directly as designer fields. Everything
' runs in one ReportStart handler, so all images are set before any section is formatted.
Imports System.IO

Public Class Ricevuta_Iscrizione
    ''' <summary>
    ''' ReportStart fires once before the first section is rendered, so values set here apply to
    ''' every page that repeats these sections.
    ''' </summary>
    Private Sub Ricevuta_Iscrizione_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Dim res As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' The control names must match the designer. If a name is wrong, Item returns nothing and
        ' the later property assignments fail.
        res = DirectCast(Sections("ReportHeader1").Controls.Item("Picture1"), GrapeCity.ActiveReports.SectionReportModel.Picture)

        Dim Label As New GrapeCity.ActiveReports.SectionReportModel.Label
        Label = DirectCast(Sections("ReportHeader1").Controls.Item("Label1"), GrapeCity.ActiveReports.SectionReportModel.Label)

        ' The logo choice depends on vg_discipline_atene. An empty result means no logo, and the
        ' picture is hidden.
        Dim path_logo_asd As String = GenericStampe.scelta_logo_stampa(vg_discipline_atene)
        If path_logo_asd = "" Then
            res.Visible = False
        Else
            ' Unlike the other pictures, this path is not checked with File.Exists. Any non-empty
            ' path returned here must point to a readable image, or the Bitmap constructor throws.
            res.Image = New Bitmap(path_logo_asd)
        End If


        ' The heading text comes from GenericStampe and replaces whatever the designer put in
        ' Label1.
        Dim IntestazStampa As String = GenericStampe.scelta_intestazione_stampa()
        Label.Text = IntestazStampa

        Dim ResFed As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ResFed = DirectCast(Sections("ReportHeader1").Controls.Item("Picture13"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim path_logo_fed As String = vg_club_logo_fed
        ' File.Exists returns False for an empty or Nothing path, so an unset global simply hides
        ' the federation logo instead of raising an error.
        If (System.IO.File.Exists(path_logo_fed)) Then
            ResFed.Visible = True
            ResFed.Image = New Bitmap(path_logo_fed)
        Else
            ResFed.Visible = False
        End If

        Dim T1 As New GrapeCity.ActiveReports.SectionReportModel.Label
        T1 = DirectCast(Sections("ReportHeader1").Controls.Item("Label2"), GrapeCity.ActiveReports.SectionReportModel.Label)
        ' Label2 in the header shows the text held in vg_desgara.
        T1.Text = vg_desgara


        Dim ResLogo As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' The club logo goes in the page footer, so it repeats at the bottom of each page.
        ResLogo = DirectCast(Sections("PageFooter1").Controls.Item("Picture3"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim path_logo As String = vg_club_logo
        If (System.IO.File.Exists(path_logo)) Then
            ResLogo.Visible = True
            ResLogo.Image = New Bitmap(path_logo)
        Else
            ResLogo.Visible = False
        End If

        '=============================================
        'Caricamento Logo sul Footer
        Dim Res1 As GrapeCity.ActiveReports.SectionReportModel.Picture
        Dim path_logo_footer As String

        ' A value of exactly 1 puts one sponsor image across the footer. Any other value,
        ' including 0, uses the eight separate sponsor slots.
        If vg_sponsor_all_InOne = 1 Then
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False
            ' In single-sponsor mode only vg_club_sponsor1 is used, and sponsors 2 to 8 are
            ' ignored.
            path_logo_footer = vg_club_sponsor1
            If (File.Exists(path_logo_footer)) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(path_logo_footer)
                ' Stretch makes the single image fill the whole SponsorUnico frame, even if that
                ' distorts its aspect ratio.
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If
        Else
            Res1 = New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' Sponsor slots map in order: sponsors 1 to 8 go to Picture4, 5, 6, 7, 9, 10, 11 and
            ' 12. Picture8 is not part of this sequence.
            Res1 = DirectCast(Sections("PageFooter1").Controls.Item("Picture4"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            path_logo_footer = vg_club_sponsor1
            If (File.Exists(path_logo_footer)) Then
                Res1.Visible = True
                Res1.Image = New Bitmap(path_logo_footer)
            Else
                Res1.Visible = False
            End If

            ' Each slot follows the same pattern as the one above: show the picture only when its
            ' file exists, otherwise hide it so the slot stays empty.
            Dim Res2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Res2 = DirectCast(Sections("PageFooter1").Controls.Item("Picture5"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim path2_logo_footer As String = vg_club_sponsor2
            If (File.Exists(path2_logo_footer)) Then
                Res2.Visible = True
                Res2.Image = New Bitmap(path2_logo_footer)
            Else
                Res2.Visible = False
            End If

            Dim Res3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Res3 = DirectCast(Sections("PageFooter1").Controls.Item("Picture6"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim path3_logo_footer As String = vg_club_sponsor3
            If (File.Exists(path3_logo_footer)) Then
                Res3.Visible = True
                Res3.Image = New Bitmap(path3_logo_footer)
            Else
                Res3.Visible = False
            End If

            Dim Res4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Res4 = DirectCast(Sections("PageFooter1").Controls.Item("Picture7"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim path4_logo_footer As String = vg_club_sponsor4
            If (File.Exists(path4_logo_footer)) Then
                Res4.Visible = True
                Res4.Image = New Bitmap(path4_logo_footer)
            Else
                Res4.Visible = False
            End If

            Dim Res5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Res5 = DirectCast(Sections("PageFooter1").Controls.Item("Picture9"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim path5_logo_footer As String = vg_club_sponsor5
            If (File.Exists(path5_logo_footer)) Then
                Res5.Visible = True
                Res5.Image = New Bitmap(path5_logo_footer)
            Else
                Res5.Visible = False
            End If

            Dim Res6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Res6 = DirectCast(Sections("PageFooter1").Controls.Item("Picture10"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim path6_logo_footer As String = vg_club_sponsor6
            If (File.Exists(path6_logo_footer)) Then
                Res6.Visible = True
                Res6.Image = New Bitmap(path6_logo_footer)
            Else
                Res6.Visible = False
            End If

            Dim Res7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Res7 = DirectCast(Sections("PageFooter1").Controls.Item("Picture11"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim path7_logo_footer As String = vg_club_sponsor7
            If (File.Exists(path7_logo_footer)) Then
                Res7.Visible = True
                Res7.Image = New Bitmap(path7_logo_footer)
            Else
                Res7.Visible = False
            End If

            Dim Res8 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' Picture12 is the last sponsor slot and takes vg_club_sponsor8.
            Res8 = DirectCast(Sections("PageFooter1").Controls.Item("Picture12"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim path8_logo_footer As String = vg_club_sponsor8
            If (File.Exists(path8_logo_footer)) Then
                Res8.Visible = True
                Res8.Image = New Bitmap(path8_logo_footer)
            Else
                Res8.Visible = False
            End If
        End If

        '==================================================================


        Dim Res_logo_footer_multipull As New GrapeCity.ActiveReports.SectionReportModel.Picture
        Res_logo_footer_multipull = DirectCast(Sections("PageFooter1").Controls.Item("Picture2"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        ' BaseDirectory normally ends with a path separator, so concatenation gives a path to the
        ' Miscellaneus folder under the application directory. Combine with a single argument
        ' returns that string unchanged.
        Dim path_logo_footer_multipull As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        ' This footer image is shown whatever the sponsor mode, because it sits outside the If
        ' block above. It is hidden if the file is not installed beside the application.
        If (System.IO.File.Exists(path_logo_footer_multipull)) Then
            Res_logo_footer_multipull.Visible = True
            Res_logo_footer_multipull.Image = New Bitmap(path_logo_footer_multipull)
        Else
            Res_logo_footer_multipull.Visible = False
        End If

    End Sub
End Class
