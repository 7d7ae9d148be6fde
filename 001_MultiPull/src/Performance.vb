' Prepares a section report when it starts and styles each detail row as that row is formatted.
' ReportStart runs once, before any section prints. It fills the report header with a logo, a
' heading and the competition name, fills the page footer with the club, sponsor and footer
' images, and sets the page-header caption. Each image is hidden when there is nothing to load, so
' empty frames do not print. Detail1_Format then runs once per record, using the contatore field
' to alternate row shading and showing or hiding two controls based on Label19.
Partial Public Class Performance
    ''' <summary>
    ''' Counts the detail rows formatted so far. It starts at 0, so an even count means a shaded
    ''' row.
    ''' </summary>
    Private contatore As Integer

    ''' <summary>
    ''' Header, footer and caption controls are fetched by section name and control name, so
    ''' renaming a control in the designer breaks the lookup only at run time, not at compile time.
    ''' </summary>
    Private Sub Performance_ReportStart(sender As Object, e As EventArgs) Handles MyBase.ReportStart
        Dim logoSquadra As New GrapeCity.ActiveReports.SectionReportModel.Picture
        logoSquadra = Me.Sections("ReportHeader1").Controls("Picture1")

        Dim nomeSquadra As New GrapeCity.ActiveReports.SectionReportModel.Label
        nomeSquadra = Me.Sections("ReportHeader1").Controls("Label1")

        ' For this logo, only an empty path hides the picture. There is no file-existence check
        ' here, so any non-empty path goes straight to carico_immagine.
        Dim PathImmagJpg As String = scelta_logo_stampa(vg_discipline_atene)
        If PathImmagJpg = "" Then
            logoSquadra.Visible = False
        Else
            logoSquadra.Image = Generiche_Tutte.carico_immagine(PathImmagJpg)
        End If

        Dim intestazione As String = scelta_intestazione_stampa()
        nomeSquadra.Text = intestazione

        'logo fed
        Dim logo As New GrapeCity.ActiveReports.SectionReportModel.Picture
        logo = Me.Sections("ReportHeader1").Controls("Picture13")
        Dim Path As String
        Path = vg_club_logo_fed
        ' Visible is set on both branches, so whether the picture shows depends only on whether
        ' the file exists when the report starts.
        If IO.File.Exists(Path) Then
            logo.Visible = True
            logo.Image = Generiche_Tutte.carico_immagine(Path)
        Else
            logo.Visible = False
        End If

        Dim nome_gara As New GrapeCity.ActiveReports.SectionReportModel.Label
        nome_gara = Me.Sections("ReportHeader1").Controls("Label2")
        nome_gara.Text = vg_desgara

        Dim logo_club As New GrapeCity.ActiveReports.SectionReportModel.Picture
        logo_club = Me.Sections("PageFooter1").Controls("Picture3")
        Dim path_logo_club As String
        path_logo_club = vg_club_logo
        If IO.File.Exists(path_logo_club) Then
            logo_club.Visible = True
            logo_club.Image = Generiche_Tutte.carico_immagine(path_logo_club)
        Else
            logo_club.Visible = False
        End If

        ' A value of 1 puts the first sponsor's image into the single SponsorUnico picture and
        ' hides the eight separate footer slots. Any other value leaves SponsorUnico untouched and
        ' fills slots one to eight from vg_club_sponsor1 to vg_club_sponsor8.
        If vg_sponsor_all_InOne = 1 Then
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False

            Dim path_sponsor1 As String
            path_sponsor1 = vg_club_sponsor1
            If IO.File.Exists(path_sponsor1) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = Generiche_Tutte.carico_immagine(path_sponsor1)
                ' Stretch makes the single sponsor image fill the whole box, without keeping the
                ' image's aspect ratio.
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
                '  scelgo se sponsor mono box mono file o mmultifile
            Else
                SponsorUnico.Visible = False
            End If
        Else

            ' Sponsors map to footer pictures in order: sponsors 1 to 4 go to Picture4 to
            ' Picture7, and sponsors 5 to 8 go to Picture9 to Picture12. These are the same
            ' controls that the single-sponsor branch above hides.
            Dim logo_sponsor1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo_sponsor1 = Me.Sections("PageFooter1").Controls("Picture4")
            Dim path_logo_sponsor1 As String
            path_logo_sponsor1 = vg_club_sponsor1
            If IO.File.Exists(path_logo_sponsor1) Then
                logo_sponsor1.Visible = True
                logo_sponsor1.Image = Generiche_Tutte.carico_immagine(path_logo_sponsor1)
            Else
                logo_sponsor1.Visible = False
            End If

            Dim logo_sponsor2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo_sponsor2 = Me.Sections("PageFooter1").Controls("Picture5")
            Dim path_logo_sponsor2 As String
            path_logo_sponsor2 = vg_club_sponsor2
            If IO.File.Exists(path_logo_sponsor2) Then
                logo_sponsor2.Visible = True
                logo_sponsor2.Image = Generiche_Tutte.carico_immagine(path_logo_sponsor2)
            Else
                logo_sponsor2.Visible = False
            End If

            Dim logo_sponsor3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo_sponsor3 = Me.Sections("PageFooter1").Controls("Picture6")
            Dim path_logo_sponsor3 As String
            path_logo_sponsor3 = vg_club_sponsor3
            If IO.File.Exists(path_logo_sponsor3) Then
                logo_sponsor3.Visible = True
                logo_sponsor3.Image = Generiche_Tutte.carico_immagine(path_logo_sponsor3)
            Else
                logo_sponsor3.Visible = False
            End If

            Dim logo_sponsor4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo_sponsor4 = Me.Sections("PageFooter1").Controls("Picture7")
            Dim path_logo_sponsor4 As String
            path_logo_sponsor4 = vg_club_sponsor4
            If IO.File.Exists(path_logo_sponsor4) Then
                logo_sponsor4.Visible = True
                logo_sponsor4.Image = Generiche_Tutte.carico_immagine(path_logo_sponsor4)
            Else
                logo_sponsor4.Visible = False
            End If


            Dim logo_sponsor5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo_sponsor5 = Me.Sections("PageFooter1").Controls("Picture9")
            Dim path_logo_sponsor5 As String
            path_logo_sponsor5 = vg_club_sponsor5
            If IO.File.Exists(path_logo_sponsor5) Then
                logo_sponsor5.Visible = True
                logo_sponsor5.Image = Generiche_Tutte.carico_immagine(path_logo_sponsor5)
            Else
                logo_sponsor5.Visible = False
            End If

            Dim logo_sponsor6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo_sponsor6 = Me.Sections("PageFooter1").Controls("Picture10")
            Dim path_logo_sponsor6 As String
            path_logo_sponsor6 = vg_club_sponsor6
            If IO.File.Exists(path_logo_sponsor6) Then
                logo_sponsor6.Visible = True
                logo_sponsor6.Image = Generiche_Tutte.carico_immagine(path_logo_sponsor6)
            Else
                logo_sponsor6.Visible = False
            End If

            Dim logo_sponsor7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo_sponsor7 = Me.Sections("PageFooter1").Controls("Picture11")
            Dim path_logo_sponsor7 As String
            path_logo_sponsor7 = vg_club_sponsor7
            If IO.File.Exists(path_logo_sponsor7) Then
                logo_sponsor7.Visible = True
                logo_sponsor7.Image = Generiche_Tutte.carico_immagine(path_logo_sponsor7)
            Else
                logo_sponsor7.Visible = False
            End If

            Dim logo_sponsor8 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo_sponsor8 = Me.Sections("PageFooter1").Controls("Picture12")
            Dim path_logo_sponsor8 As String
            path_logo_sponsor8 = vg_club_sponsor8
            If IO.File.Exists(path_logo_sponsor8) Then
                logo_sponsor8.Visible = True
                logo_sponsor8.Image = Generiche_Tutte.carico_immagine(path_logo_sponsor8)
            Else
                logo_sponsor8.Visible = False
            End If
        End If


        Dim LogoFooter As New GrapeCity.ActiveReports.SectionReportModel.Picture
        LogoFooter = Me.Sections("PageFooter1").Controls("Picture2")
        ' The path is built by concatenating a relative part, which contains a forward slash, onto
        ' the application base directory. The footer logo is hidden when that file is absent.
        Dim pathLogo As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        If IO.File.Exists(pathLogo) Then
            LogoFooter.Visible = True
            LogoFooter.Image = Generiche_Tutte.carico_immagine(pathLogo)
        Else
            LogoFooter.Visible = False
        End If

        Dim label4 As New GrapeCity.ActiveReports.SectionReportModel.Label
        label4 = Me.Sections("PageHeader1").Controls("Label4")
        ' The caption is the localised Generic_Serie resource string followed by a colon and a
        ' space, so a resource value X is shown as "X: ".
        label4.Text = Global.Resources.Master.Resources.stringhe.Generic_Serie + ": "
    End Sub

    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        ' Format fires once per detail record, so the counter produces alternating rows. Record 0
        ' is shaded light green (220, 255, 192), record 1 is transparent, and record 2 is shaded
        ' again. Because contatore is a field and not a local variable, the count carries on
        ' across all records formatted by this report instance.
        If contatore Mod 2 = 0 Then
            Detail1.BackColor = System.Drawing.Color.FromArgb(220, 255, 192)
        Else
            Detail1.BackColor = Color.Transparent
        End If
        contatore += 1

        ' Both branches set visibility explicitly because Detail1's controls are reused for every
        ' record. Without the Else branch, any row after an "FO" row would keep Label7 and txtcat1
        ' hidden.
        If Label19.Text = "FO" Then
            Label7.Visible = False
            txtcat1.Visible = False
        Else
            Label7.Visible = True
            txtcat1.Visible = True
        End If

    End Sub
End Class
