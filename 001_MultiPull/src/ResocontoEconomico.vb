' Sets the report's header and page-footer images and captions once, when the report starts, from
' global file paths and texts. The header gets a discipline-dependent logo, a heading text, the
' federation emblem and the competition description. The footer gets the club emblem, the sponsor
' images and a product logo. Each image control is found by section and control name, and most are
' loaded from disk only if the file exists and hidden otherwise. A flag switches the footer
' between one stretched sponsor image and eight separate sponsor slots.
Imports GrapeCity.ActiveReports
Imports System.IO

Public Class ResocontoEconomico

    ''' <summary>
    ''' Runs on ReportStart, before any section is formatted, so every page uses the same images and
    ''' texts. Each local created with New is replaced at once by the designer control fetched by
    ''' name, so the names used here must match the report layout.
    ''' </summary>
    Private Sub ResocontoEconomico_ReportsStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        'intestazione potrebbe essere solo lettera o stemma
        Dim Logo As New GrapeCity.ActiveReports.SectionReportModel.Picture
        Logo = CType(Sections("ReportHeader1").Controls.Item("Picture1"), SectionReportModel.Picture)
        Dim lbl_Logo As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl_Logo = CType(Sections("ReportHeader1").Controls.Item("Label2"), SectionReportModel.Label)
        Dim vl_logo_intestazione As String
        vl_logo_intestazione = scelta_logo_stampa(vg_discipline_atene)
        ' An empty string from scelta_logo_stampa hides the picture. Any other value is used
        ' directly as the image file path, with no File.Exists check, unlike the other images
        ' below.
        If vl_logo_intestazione = "" Then
            Logo.Visible = False
        Else
            Logo.Image = New System.Drawing.Bitmap(vl_logo_intestazione)
        End If
        ' The heading text is assigned in both cases, so the label shows text even when the logo
        ' picture is hidden.
        Dim intestatione As String
        intestatione = scelta_intestazione_stampa()
        lbl_Logo.Text = intestatione

        'stemma della federazione
        Dim logo_fed As New GrapeCity.ActiveReports.SectionReportModel.Picture
        logo_fed = CType(Sections("ReportHeader1").Controls.Item("Picture8"), SectionReportModel.Picture)
        Dim v1_file_logo_fed As String
        v1_file_logo_fed = vg_club_logo_fed
        ' The federation emblem is shown only when its file is found; otherwise the slot is hidden
        ' instead of showing an empty frame.
        If System.IO.File.Exists(v1_file_logo_fed) = True Then
            logo_fed.Visible = True
            logo_fed.Image = New System.Drawing.Bitmap(v1_file_logo_fed)
        Else
            logo_fed.Visible = False
        End If

        'descrizione della gara (nome assegnato alla gara)
        Dim desgara As New GrapeCity.ActiveReports.SectionReportModel.Label
        desgara = CType(Sections("ReportHeader1").Controls.Item("Label1"), SectionReportModel.Label)
        ' The competition name comes from the global vg_desgara and is copied as is into the
        ' header label.
        desgara.Text = vg_desgara

        'stemma della società
        Dim v1_logo As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' The club emblem sits in PageFooter1, not in the header, so it repeats on every page.
        v1_logo = CType(Sections("PageFooter1").Controls.Item("Picture3"), SectionReportModel.Picture)
        Dim v1_file_logo As String
        v1_file_logo = vg_club_logo
        If System.IO.File.Exists(v1_file_logo) = True Then
            v1_logo.Visible = True
            v1_logo.Image = New System.Drawing.Bitmap(v1_file_logo)
        Else
            v1_logo.Visible = False
        End If

        ' A value of 1 selects the single-sponsor layout. The eight slot pictures are hidden and
        ' only vg_club_sponsor1 is shown in SponsorUnico. Any other value fills the eight slots
        ' and leaves SponsorUnico as set in the designer.
        If vg_sponsor_all_InOne = 1 Then
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False
            Dim v_file_sponsor As String
            v_file_sponsor = vg_club_sponsor1
            If System.IO.File.Exists(v_file_sponsor) = True Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New System.Drawing.Bitmap(v_file_sponsor)
                ' Stretch makes the one sponsor image fill the whole SponsorUnico frame, which may
                ' distort its aspect ratio.
                SponsorUnico.SizeMode = SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If
        Else
            ' Sponsor files map to footer pictures in order: sponsor1 to Picture4, 2 to Picture5,
            ' 3 to Picture6, 4 to Picture7, 5 to Picture9, 6 to Picture10, 7 to Picture11 and 8 to
            ' Picture12. Picture8 is skipped because it is the federation emblem in the header.
            ' Each slot is hidden on its own when its file is missing, so gaps can appear between
            ' the slots.
            Dim v_logo As New GrapeCity.ActiveReports.SectionReportModel.Picture
            v_logo = CType(Sections("PageFooter1").Controls.Item("Picture4"), SectionReportModel.Picture)
            Dim v_file_logo As String
            v_file_logo = vg_club_sponsor1
            If System.IO.File.Exists(v_file_logo) = True Then
                v_logo.Visible = True
                v_logo.Image = New System.Drawing.Bitmap(v_file_logo)
            Else
                v_logo.Visible = False
            End If

            Dim v_logo1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            v_logo1 = CType(Sections("PageFooter1").Controls.Item("Picture5"), SectionReportModel.Picture)
            Dim v_file_logo1 As String
            v_file_logo1 = vg_club_sponsor2
            If System.IO.File.Exists(v_file_logo1) = True Then
                v_logo1.Visible = True
                v_logo1.Image = New System.Drawing.Bitmap(v_file_logo1)
            Else
                v_logo1.Visible = False
            End If

            Dim v_logo2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            v_logo2 = CType(Sections("PageFooter1").Controls.Item("Picture6"), SectionReportModel.Picture)
            Dim v_file_logo2 As String
            v_file_logo2 = vg_club_sponsor3
            If System.IO.File.Exists(v_file_logo2) = True Then
                v_logo2.Visible = True
                v_logo2.Image = New System.Drawing.Bitmap(v_file_logo2)
            Else
                v_logo2.Visible = False
            End If

            Dim v_logo3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            v_logo3 = CType(Sections("PageFooter1").Controls.Item("Picture7"), SectionReportModel.Picture)
            Dim v_file_logo3 As String
            v_file_logo3 = vg_club_sponsor4
            If System.IO.File.Exists(v_file_logo3) = True Then
                v_logo3.Visible = True
                v_logo3.Image = New System.Drawing.Bitmap(v_file_logo3)
            Else
                v_logo3.Visible = False
            End If

            Dim v_logo4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            v_logo4 = CType(Sections("PageFooter1").Controls.Item("Picture9"), SectionReportModel.Picture)
            Dim v_file_logo4 As String
            v_file_logo4 = vg_club_sponsor5
            If System.IO.File.Exists(v_file_logo4) = True Then
                v_logo4.Visible = True
                v_logo4.Image = New System.Drawing.Bitmap(v_file_logo4)
            Else
                v_logo4.Visible = False
            End If

            Dim v_logo5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            v_logo5 = CType(Sections("PageFooter1").Controls.Item("Picture10"), SectionReportModel.Picture)
            Dim v_file_logo5 As String
            v_file_logo5 = vg_club_sponsor6
            If System.IO.File.Exists(v_file_logo5) = True Then
                v_logo5.Visible = True
                v_logo5.Image = New System.Drawing.Bitmap(v_file_logo5)
            Else
                v_logo5.Visible = False
            End If

            Dim v_logo6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            v_logo6 = CType(Sections("PageFooter1").Controls.Item("Picture11"), SectionReportModel.Picture)
            Dim v_file_logo6 As String
            v_file_logo6 = vg_club_sponsor7
            If System.IO.File.Exists(v_file_logo6) = True Then
                v_logo6.Visible = True
                v_logo6.Image = New System.Drawing.Bitmap(v_file_logo6)
            Else
                v_logo6.Visible = False
            End If

            Dim v_logo7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            v_logo7 = CType(Sections("PageFooter1").Controls.Item("Picture12"), SectionReportModel.Picture)
            Dim v_file_logo7 As String
            v_file_logo7 = vg_club_sponsor8
            If System.IO.File.Exists(v_file_logo7) = True Then
                v_logo7.Visible = True
                v_logo7.Image = New System.Drawing.Bitmap(v_file_logo7)
            Else
                v_logo7.Visible = False
            End If
        End If


        ' aggiorna il logo MultiPull
        Dim V1_Logo_mp As New GrapeCity.ActiveReports.SectionReportModel.Picture
        V1_Logo_mp = CType(Sections("PageFooter1").Controls.Item("Picture2"), SectionReportModel.Picture)
        Dim V1_NomeFile_mp As String
        ' With a single argument, Path.Combine returns the string unchanged. The join is made by
        ' the & operator, so the result depends on BaseDirectory ending in a separator. For
        ' example, a base directory of "...\App\" gives "...\App\Miscellaneus/MultiPullbyEP1.png".
        V1_NomeFile_mp = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        If System.IO.File.Exists(V1_NomeFile_mp) = True Then
            V1_Logo_mp.Visible = True
            V1_Logo_mp.Image = New System.Drawing.Bitmap(V1_NomeFile_mp)
        Else
            V1_Logo_mp.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' The handler is empty, so detail rows are drawn exactly as laid out in the designer.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format

    End Sub
End Class
