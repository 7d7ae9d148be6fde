''' <summary>
''' An ActiveReports section report that prints each detail record on its own page, with four throw
''' descriptions. When the report starts, one handler fills the page header and footer from global
''' settings: a logo and heading text chosen by GenericStampe, the federation and club logos, the
''' event description, either one stretched sponsor image or up to eight separate ones, and a fixed
''' image from the application folder. It also shrinks Label3's font when its text is long. The
''' Format handler then runs for each detail record and turns four hidden type codes into readable
''' labels.
''' </summary>
Public Class MenuPiazzola4
    Private Sub Menu_Piazzola4_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        'loghi
        Dim photo_logo As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' The New instance above is discarded, and the real control is fetched by its designer
        ' name. These section and control names must match the report layout.
        photo_logo = Me.Sections("PageHeader1").Controls("Picture1")
        Dim intestazione As New GrapeCity.ActiveReports.SectionReportModel.Label
        intestazione = Me.Sections("PageHeader1").Controls("Label1")
        Dim file_logo_campo As String = GenericStampe.scelta_logo_stampa(vg_discipline_atene)
        ' When scelta_logo_stampa returns an empty path the picture is hidden; any other value is
        ' loaded directly into a Bitmap.
        If file_logo_campo = "" Then
            photo_logo.Visible = False
        Else
            photo_logo.Image = New Bitmap(file_logo_campo)
        End If
        Dim stringa_intestazione As String = GenericStampe.scelta_intestazione_stampa()
        intestazione.Text = stringa_intestazione

        Dim photo_logofed As New GrapeCity.ActiveReports.SectionReportModel.Picture
        photo_logofed = Me.Sections("PageHeader1").Controls("Picture13")
        Dim file_logo As String = vg_club_logo_fed
        ' Visibility is set in both branches, so the result does not depend on the designer's
        ' default.
        If IO.File.Exists(file_logo) Then
            photo_logofed.Visible = True
            photo_logofed.Image = New Bitmap(file_logo)
        Else
            photo_logofed.Visible = False
        End If

        Dim desgara As New GrapeCity.ActiveReports.SectionReportModel.Label
        desgara = Me.Sections("PageHeader1").Controls("Label2")
        desgara.Text = vg_desgara
        'qui loghi e sponsor
        Dim photo_logo1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        photo_logo1 = Me.Sections("PageFooter1").Controls("Picture3")
        Dim file_logo1 As String = vg_club_logo
        If IO.File.Exists(file_logo1) Then
            photo_logo1.Visible = True
            photo_logo1.Image = New Bitmap(file_logo1)
        Else
            photo_logo1.Visible = False
        End If
        ' When the value is 1, the eight separate sponsor pictures are hidden and only
        ' vg_club_sponsor1 is shown, stretched over SponsorUnico. Any other value fills the eight
        ' pictures instead and leaves SponsorUnico as the designer set it.
        If vg_sponsor_all_InOne = 1 Then
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False
            Dim fileunico As String = vg_club_sponsor1
            If IO.File.Exists(fileunico) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(fileunico)
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch

            Else
                SponsorUnico.Visible = False
            End If
        Else
            ' Pictures 4 to 7 and 9 to 12 take sponsors 1 to 8 in that order; Picture8 is not in
            ' this set.
            Dim photo_sponsor1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            photo_sponsor1 = Me.Sections("PageFooter1").Controls("Picture4")
            Dim file_sposor1 As String = vg_club_sponsor1
            If IO.File.Exists(file_sposor1) Then
                photo_sponsor1.Visible = True
                photo_sponsor1.Image = New Bitmap(file_sposor1)
            Else
                photo_sponsor1.Visible = False
            End If

            Dim photo_sponsor2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            photo_sponsor2 = Me.Sections("PageFooter1").Controls("Picture5")
            Dim file_sposor2 As String = vg_club_sponsor2
            If IO.File.Exists(file_sposor2) Then
                photo_sponsor2.Visible = True
                photo_sponsor2.Image = New Bitmap(file_sposor2)
            Else
                photo_sponsor2.Visible = False
            End If
            Dim photo_sponsor3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            photo_sponsor3 = Me.Sections("PageFooter1").Controls("Picture6")
            Dim file_sposor3 As String = vg_club_sponsor3
            If IO.File.Exists(file_sposor3) Then
                photo_sponsor3.Visible = True
                photo_sponsor3.Image = New Bitmap(file_sposor3)
            Else
                photo_sponsor3.Visible = False
            End If

            Dim photo_sponsor4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            photo_sponsor4 = Me.Sections("PageFooter1").Controls("Picture7")
            Dim file_sposor4 As String = vg_club_sponsor4
            If IO.File.Exists(file_sposor4) Then
                photo_sponsor4.Visible = True
                photo_sponsor4.Image = New Bitmap(file_sposor4)
            Else
                photo_sponsor4.Visible = False
            End If
            Dim photo_sponsor5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            photo_sponsor5 = Me.Sections("PageFooter1").Controls("Picture9")
            Dim file_sposor5 As String = vg_club_sponsor5
            If IO.File.Exists(file_sposor5) Then
                photo_sponsor5.Visible = True
                photo_sponsor5.Image = New Bitmap(file_sposor5)
            Else
                photo_sponsor5.Visible = False
            End If
            Dim photo_sponsor6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            photo_sponsor6 = Me.Sections("PageFooter1").Controls("Picture10")
            Dim file_sposor6 As String = vg_club_sponsor6
            If IO.File.Exists(file_sposor6) Then
                photo_sponsor6.Visible = True
                photo_sponsor6.Image = New Bitmap(file_sposor6)
            Else
                photo_sponsor6.Visible = False
            End If
            Dim photo_sponsor7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            photo_sponsor7 = Me.Sections("PageFooter1").Controls("Picture11")
            Dim file_sposor7 As String = vg_club_sponsor7
            If IO.File.Exists(file_sposor7) Then
                photo_sponsor7.Visible = True
                photo_sponsor7.Image = New Bitmap(file_sposor7)
            Else
                photo_sponsor7.Visible = False
            End If

            Dim photo_sponsor8 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            photo_sponsor8 = Me.Sections("PageFooter1").Controls("Picture12")
            Dim file_sposor8 As String = vg_club_sponsor8
            If IO.File.Exists(file_sposor8) Then
                photo_sponsor8.Visible = True
                photo_sponsor8.Image = New Bitmap(file_sposor8)
            Else
                photo_sponsor8.Visible = False
            End If
        End If

        Dim photo_logoasta As New GrapeCity.ActiveReports.SectionReportModel.Picture
        photo_logoasta = Me.Sections("PageFooter1").Controls("Picture2")
        ' The file is looked up in the Miscellaneus folder under the application's base directory,
        ' not under the current working directory.
        Dim file_logoasta As String = IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        If IO.File.Exists(file_logoasta) Then
            photo_logoasta.Visible = True
            photo_logoasta.Image = New Bitmap(file_logoasta)
        Else
            photo_logoasta.Visible = False
        End If

        ' Long text in Label3 is shrunk in two steps: 33 to 39 characters lose 4 points, and 40 or
        ' more lose 12. With a 20-point font, 35 characters give 16 points and 45 give 8. The
        ' ranges do not overlap, so at most one reduction applies. The new Font keeps only the
        ' name and size, so any style set in the designer is replaced by the regular style.
        If Len(Me.Label3.Text) > 32 And Len(Me.Label3.Text) < 40 Then
            Me.Label3.Font = New Font(Me.Label3.Font.Name, Me.Label3.Font.Size - 4)
        End If
        If Len(Me.Label3.Text) >= 40 Then
            Me.Label3.Font = New Font(Me.Label3.Font.Name, Me.Label3.Font.Size - 12)
        End If

    End Sub
    ''' <summary>
    ''' Runs for every detail record after its fields are bound and rewrites that record's four
    ''' throw labels.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        ' The type-code fields are hidden because their text is only used as indexes into the type
        ' list below.
        txttipo_lancio11.Visible = False
        txttipo_lancio21.Visible = False
        txttipo_lancio31.Visible = False
        txttipo_lancio41.Visible = False
        Dim vstringa() As String
        Dim testo_singolo As String = ""
        Dim testo_doppietta As String = ""
        Label4.Text = Resources.Master.Resources.stringhe.Generic_Piazzola + " n.:"
        testo_singolo = Resources.Master.Resources.stringhe.F_Setup_load25
        testo_doppietta = Resources.Master.Resources.stringhe.F_Setup_load26
        ' stringa_elenco_tipi_clays is split on semicolons, and each code is implicitly converted
        ' to an integer index into the result. For example, in a three-entry list a code of 2
        ' picks the third entry. A non-numeric code, or one past the end of the list, raises an
        ' error.
        vstringa = Split(stringa_elenco_tipi_clays, ";")
        Label5.Text = vstringa(txttipo_lancio11.Text)
        Label6.Text = vstringa(txttipo_lancio21.Text)
        Label7.Text = vstringa(txttipo_lancio31.Text)
        Label8.Text = vstringa(txttipo_lancio41.Text)

        ' An entry of "-" has no fixed description, so the text comes from the matching
        ' txtpiattello field. Exactly one character gives the single text; anything else, whether
        ' empty or two characters such as "AB", gives the double text. Labels 6 to 8 repeat the
        ' same rule.
        If Label5.Text = "-" Then
            If Len(txtpiattello11.Text) = 1 Then
                Label5.Text = testo_singolo
            Else
                Label5.Text = testo_doppietta
            End If
        End If
        If Label6.Text = "-" Then
            If Len(txtpiattello21.Text) = 1 Then
                Label6.Text = testo_singolo
            Else
                Label6.Text = testo_doppietta
            End If
        End If
        If Label7.Text = "-" Then
            If Len(txtpiattello31.Text) = 1 Then
                Label7.Text = testo_singolo
            Else
                Label7.Text = testo_doppietta
            End If
        End If
        If Label8.Text = "-" Then
            If Len(txtpiattello41.Text) = 1 Then
                Label8.Text = testo_singolo
            Else
                Label8.Text = testo_doppietta
            End If
        End If

        ' NewPage.After ends the page once this record is printed, so each record gets its own
        ' page under the same header and footer.
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
    End Sub
End Class
