' Prepares the report header and page footer before rendering by filling pictures and labels from
' global settings and image files. Header controls and most footer pictures are fetched by name
' from their sections. Each optional image follows the same pattern: if the file exists it is
' loaded and shown, otherwise the control is hidden so no empty frame prints. The sponsor area has
' two layouts, chosen by vg_sponsor_all_InOne: one stretched banner, or eight separate slots.
Imports GrapeCity.ActiveReports

Public Class EntryList_chip
    Private Sub EntryList_chip_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        ' scelta logo a livello generico tra le tre discipline

        Dim pictlogostampa As New GrapeCity.ActiveReports.SectionReportModel.Picture

        ' Controls are looked up by their designer names, so renaming Picture1, Label1, Picture13
        ' or Label2 in the layout means changing these strings too.
        pictlogostampa = Me.Sections("ReportHeader1").Controls("Picture1")
        Dim Labint As New GrapeCity.ActiveReports.SectionReportModel.Label

        '  scelta dell'intestazione gara per case atene  
        Labint = Me.Sections("ReportHeader1").Controls("Label1")
        ' An empty path from scelta_logo_stampa for the current vg_discipline_atene value hides
        ' the header logo; any non-empty value is passed straight to Bitmap.
        Dim st_logo_st As String = scelta_logo_stampa(vg_discipline_atene)
        If st_logo_st = "" Then
            pictlogostampa.Visible = False
        Else
            pictlogostampa.Image = New Bitmap(st_logo_st)

        End If
        ' The competition heading comes entirely from scelta_intestazione_stampa, so the header
        ' text changes only through that function.
        Dim st_int_gara As String = scelta_intestazione_stampa()
        Labint.Text = st_int_gara
        ' sul foot annullato deve apparire se tessere federali 

        Dim FedLogo As New GrapeCity.ActiveReports.SectionReportModel.Picture
        FedLogo = Me.Sections("ReportHeader1").Controls("Picture13")
        Dim LogoFedFilePath As String = vg_club_logo_fed
        ' Visibility is set in both branches rather than relying on the designer default, so the
        ' outcome depends only on whether the file exists at run time.
        If (System.IO.File.Exists(LogoFedFilePath)) Then

            FedLogo.Visible = True
            FedLogo.Image = New Bitmap(LogoFedFilePath)
        Else
            FedLogo.Visible = False
        End If

        Dim titolo As New GrapeCity.ActiveReports.SectionReportModel.Label
        titolo = Me.Sections("ReportHeader1").Controls("Label2")
        ' The title is fixed here and overwrites whatever text the designer gave Label2.
        titolo.Text = "Multi-Pull - Chip Card System"

        Dim LogoFilePath As String

        Dim logo2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        logo2 = Me.Sections("PageFooter1").Controls("Picture3")
        LogoFilePath = vg_club_logo
        ' The club logo sits in the page footer, so it repeats on every printed page.
        If (System.IO.File.Exists(LogoFilePath)) Then

            logo2.Visible = True
            logo2.Image = New Bitmap(LogoFilePath)
        Else
            logo2.Visible = False
        End If

        '
        ' GESTIONE SPONSOR 


        If vg_sponsor_all_InOne = 1 Then

            ' gestione unico sponsor 
            Picture4.Visible = False
            ' When the flag equals 1, all eight individual sponsor slots are hidden and only
            ' SponsorUnico is used. Any other value, including 0, takes the per-slot branch below.
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False
            ' The single banner reuses the first sponsor path; sponsors 2 to 8 are ignored in this
            ' layout.
            Dim SponUnicoFilePath As String = vg_club_sponsor1
            If (System.IO.File.Exists(SponUnicoFilePath)) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(SponUnicoFilePath)
                ' Stretch fills the control's bounds without keeping the image's aspect ratio, so
                ' the banner image should already match the control's proportions.
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch

            Else
                SponsorUnico.Visible = False
            End If
        Else
            ' gestione delle singole immagini 

            Dim logo5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' Slots are filled in order: Picture4, 5, 6 and 7 take sponsors 1 to 4, and Picture9,
            ' 10, 11 and 12 take sponsors 5 to 8. Each slot is hidden independently, so gaps can
            ' appear between shown logos.
            logo5 = Me.Sections("PageFooter1").Controls("Picture4")
            Dim SponFilePath1 As String = vg_club_sponsor1
            If (System.IO.File.Exists(SponFilePath1)) Then

                logo5.Visible = True
                logo5.Image = New Bitmap(SponFilePath1)
            Else
                logo5.Visible = False
            End If

            Dim logo6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo6 = Me.Sections("PageFooter1").Controls("Picture5")
            Dim SponFilePath2 As String = vg_club_sponsor2
            If (System.IO.File.Exists(SponFilePath2)) Then

                logo6.Visible = True
                logo6.Image = New Bitmap(SponFilePath2)
            Else
                logo6.Visible = False
            End If

            Dim logo7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo7 = Me.Sections("PageFooter1").Controls("Picture6")
            Dim SponFilePath3 As String = vg_club_sponsor3
            If (System.IO.File.Exists(SponFilePath3)) Then

                logo7.Visible = True
                logo7.Image = New Bitmap(SponFilePath3)
            Else
                logo7.Visible = False
            End If

            Dim logo8 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo8 = Me.Sections("PageFooter1").Controls("Picture7")
            Dim SponFilePath4 As String = vg_club_sponsor4
            If (System.IO.File.Exists(SponFilePath4)) Then

                logo8.Visible = True
                logo8.Image = New Bitmap(SponFilePath4)
            Else
                logo8.Visible = False
            End If

            Dim logo9 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo9 = Me.Sections("PageFooter1").Controls("Picture9")
            ' The footer numbering jumps here: the fifth sponsor goes to Picture9.
            Dim SponFilePath5 As String = vg_club_sponsor5

            If (System.IO.File.Exists(SponFilePath5)) Then

                logo9.Visible = True
                logo9.Image = New Bitmap(SponFilePath5)
            Else
                logo9.Visible = False
            End If

            Dim logo10 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo10 = Me.Sections("PageFooter1").Controls("Picture10")
            Dim SponFilePath6 As String = vg_club_sponsor6
            If (System.IO.File.Exists(SponFilePath6)) Then

                logo10.Visible = True
                logo10.Image = New Bitmap(SponFilePath6)
            Else
                logo10.Visible = False
            End If

            Dim logo11 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo11 = Me.Sections("PageFooter1").Controls("Picture11")
            Dim SponFilePath7 As String = vg_club_sponsor7
            If (System.IO.File.Exists(SponFilePath7)) Then

                logo11.Visible = True
                logo11.Image = New Bitmap(SponFilePath7)
            Else
                logo11.Visible = False
            End If

            Dim logo12 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo12 = Me.Sections("PageFooter1").Controls("Picture12")
            Dim SponFilePath8 As String = vg_club_sponsor8
            If (System.IO.File.Exists(SponFilePath8)) Then

                logo12.Visible = True
                logo12.Image = New Bitmap(SponFilePath8)
            Else
                logo12.Visible = False
            End If

        End If

        ' logo deioframework
        Dim Logo3 As New GrapeCity.ActiveReports.SectionReportModel.Picture

        ' Picture2 holds a fixed product image shipped with the application rather than a club
        ' setting.
        Logo3 = Me.Sections("PageFooter1").Controls("Picture2")
        Dim BrateriaFilePath As String
        ' The path is built by plain concatenation, which relies on BaseDirectory ending with a
        ' separator. Path.Combine receives one already-joined string and returns it unchanged.
        BrateriaFilePath = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        If (System.IO.File.Exists(BrateriaFilePath)) Then

            Logo3.Visible = True
            Logo3.Image = New Bitmap(BrateriaFilePath)
        Else
            Logo3.Visible = False
        End If

    End Sub

    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format

    End Sub
End Class
