''' <summary>
''' A section report that lays out one station ("piazzola") sheet per detail record. The ReportStart
''' handler runs once, before any section is formatted. It fills the page header and footer from
''' global settings: the discipline logo, the heading text, the competition name, the club and
''' federation logos, the sponsor logos and a product image. It also shrinks Label3 when its text is
''' long. Detail1_Format then runs for each record. It turns the numeric throw-type codes into names
''' taken from the shared semicolon list stringa_elenco_tipi_clays, and it forces a page break after
''' every record.
''' </summary>
Public Class MenuPiazzola5

    Private Sub Menu_Piazzola5_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        'stampa LOGO campo
        '------------------
        Dim pictureControl As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' Controls are fetched by section name and control name, so these strings must match the
        ' names in the report layout. The instance created with New on the line above is replaced
        ' at once by the control found here.
        pictureControl = CType(Me.Sections("PageHeader1").Controls("Picture1"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim labelControl As New GrapeCity.ActiveReports.SectionReportModel.Label
        labelControl = CType(Me.Sections("PageHeader1").Controls("Label1"), GrapeCity.ActiveReports.SectionReportModel.Label)
        Dim path_logo As String
        ' The returned path decides what Picture1 shows. An empty result hides the picture, and
        ' any other result is loaded directly as a Bitmap.
        path_logo = GenericStampe.scelta_logo_stampa(vg_discipline_atene)
        If (path_logo = "") Then
            pictureControl.Visible = False
        Else : pictureControl.Image = New System.Drawing.Bitmap(path_logo)
        End If

        Dim Desintestazione_gara As String

        ' The heading text comes from the shared printing helper and fills Label1 in the page
        ' header.
        Desintestazione_gara = GenericStampe.scelta_intestazione_stampa()
        labelControl.Text = Desintestazione_gara

        '--------------------------------------
        '       NUOVA GESTIONE LOGHI
        '--------------------------------------
        Dim pictureControl13 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        pictureControl13 = CType(Me.Sections("PageHeader1").Controls("Picture13"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        ' vg_club_logo_fed holds a file path. Picture13 is shown only when that file exists, and
        ' it is hidden otherwise, so a missing file leaves no empty frame. The later logo blocks
        ' follow the same exists, show and load pattern.
        Dim years13 As String = vg_club_logo_fed
        If System.IO.File.Exists(years13) Then
            pictureControl13.Visible = True
            pictureControl13.Image = New System.Drawing.Bitmap(years13)
        Else : pictureControl13.Visible = False
        End If


        Dim labelControlGara As New GrapeCity.ActiveReports.SectionReportModel.Label
        labelControlGara = CType(Me.Sections("PageHeader1").Controls("Label2"), GrapeCity.ActiveReports.SectionReportModel.Label)
        ' Label2 shows the competition description held in the global vg_desgara.
        labelControlGara.Text = vg_desgara


        Dim pictureControl3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        pictureControl3 = CType(Me.Sections("PageFooter1").Controls("Picture3"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        ' The club logo goes in the footer (Picture3), not the header, and it uses the same check
        ' that the file exists.
        Dim years3 As String = vg_club_logo
        If System.IO.File.Exists(years3) Then
            pictureControl3.Visible = True
            pictureControl3.Image = New System.Drawing.Bitmap(years3)
        Else : pictureControl3.Visible = False
        End If


        ' vg_sponsor_all_InOne equal to 1 selects a single sponsor banner. All eight sponsor slots
        ' are hidden, and vg_club_sponsor1 alone fills SponsorUnico. Any other value fills the
        ' eight separate slots from vg_club_sponsor1 through vg_club_sponsor8. In that case
        ' SponsorUnico is never touched, so it keeps the visibility it has in the layout.
        If (vg_sponsor_all_InOne = 1) Then
            ' ---NON STAMPO I LOGHI DEGLI SPONSOR ----
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False
            ' ---STAMPO IL LOGO UNIVOCO DI SPONSORIZZAZIONE ---------------------------------------
            Dim yearsSponsor1 As String = vg_club_sponsor1
            If System.IO.File.Exists(yearsSponsor1) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New System.Drawing.Bitmap(yearsSponsor1)
                ' Stretch scales the image to the control's bounds without keeping its aspect
                ' ratio, so the single banner fills the whole area.
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else : SponsorUnico.Visible = False
            End If

        Else

            ' LOGO SPONSOR 1
            ' ===================================================
            Dim pictureControl4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' Sponsor slot 1 is Picture4. Slots 1 to 4 map to Picture4 through Picture7.
            pictureControl4 = CType(Me.Sections("PageFooter1").Controls("Picture4"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim yearsSponsor1 As String = vg_club_sponsor1
            If System.IO.File.Exists(yearsSponsor1) Then
                pictureControl4.Visible = True
                pictureControl4.Image = New System.Drawing.Bitmap(yearsSponsor1)
            Else : pictureControl4.Visible = False
            End If

            Dim pictureControl5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' LOGO SPONSOR 2
            ' ===================================================
            pictureControl5 = CType(Me.Sections("PageFooter1").Controls("Picture5"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim yearsSponsor2 As String = vg_club_sponsor2
            If System.IO.File.Exists(yearsSponsor2) Then
                pictureControl5.Visible = True
                pictureControl5.Image = New System.Drawing.Bitmap(yearsSponsor2)
            Else : pictureControl5.Visible = False
            End If

            Dim pictureControl6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' LOGO SPONSOR 3
            ' ===================================================
            pictureControl6 = CType(Me.Sections("PageFooter1").Controls("Picture6"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim yearsSponsor3 As String = vg_club_sponsor3
            If System.IO.File.Exists(yearsSponsor3) Then
                pictureControl6.Visible = True
                pictureControl6.Image = New System.Drawing.Bitmap(yearsSponsor3)
            Else : pictureControl6.Visible = False
            End If

            Dim pictureControl7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' LOGO SPONSOR 4
            ' ===================================================
            pictureControl7 = CType(Me.Sections("PageFooter1").Controls("Picture7"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim yearsSponsor4 As String = vg_club_sponsor4
            If System.IO.File.Exists(yearsSponsor4) Then
                pictureControl7.Visible = True
                pictureControl7.Image = New System.Drawing.Bitmap(yearsSponsor4)
            Else : pictureControl7.Visible = False
            End If

            ' Picture8 is skipped in this sequence. From here on, sponsor n uses Picture(n+4):
            ' sponsor 5 goes to Picture9 and sponsor 8 goes to Picture12.
            Dim pictureControl9 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' LOGO SPONSOR 5
            ' ===================================================
            pictureControl9 = CType(Me.Sections("PageFooter1").Controls("Picture9"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim yearsSponsor5 As String = vg_club_sponsor5
            If System.IO.File.Exists(yearsSponsor5) Then
                pictureControl9.Visible = True
                pictureControl9.Image = New System.Drawing.Bitmap(yearsSponsor5)
            Else : pictureControl9.Visible = False
            End If

            Dim pictureControl10 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' LOGO SPONSOR 6
            ' ===================================================
            pictureControl10 = CType(Me.Sections("PageFooter1").Controls("Picture10"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim yearsSponsor6 As String = vg_club_sponsor6
            If System.IO.File.Exists(yearsSponsor6) Then
                pictureControl10.Visible = True
                pictureControl10.Image = New System.Drawing.Bitmap(yearsSponsor6)
            Else : pictureControl10.Visible = False
            End If

            Dim pictureControl11 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' LOGO SPONSOR 7
            ' ===================================================
            pictureControl11 = CType(Me.Sections("PageFooter1").Controls("Picture11"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim yearsSponsor7 As String = vg_club_sponsor7
            If System.IO.File.Exists(yearsSponsor7) Then
                pictureControl11.Visible = True
                pictureControl11.Image = New System.Drawing.Bitmap(yearsSponsor7)
            Else : pictureControl11.Visible = False
            End If

            Dim pictureControl12 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' LOGO SPONSOR 8
            ' ===================================================
            pictureControl12 = CType(Me.Sections("PageFooter1").Controls("Picture12"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim yearsSponsor8 As String = vg_club_sponsor8
            If System.IO.File.Exists(yearsSponsor8) Then
                pictureControl12.Visible = True
                pictureControl12.Image = New System.Drawing.Bitmap(yearsSponsor8)
            Else : pictureControl12.Visible = False
            End If
        End If ' gestione dei 2 banner

        '--------------------------------------
        '       FOOTER PRODOTTO
        '--------------------------------------
        Dim pictureControl2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        pictureControl2 = CType(Me.Sections("PageFooter1").Controls("Picture2"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        ' BaseDirectory is concatenated with the relative path before the call. With that single
        ' argument, Path.Combine returns the concatenated string as it is. The image is therefore
        ' looked up under the application folder.
        Dim years2 As String = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory() + "Miscellaneus/LanvoMex1.png")
        If System.IO.File.Exists(years2) Then
            pictureControl2.Visible = True
            pictureControl2.Image = New System.Drawing.Bitmap(years2)
        Else : pictureControl2.Visible = False
        End If

        ' -------------------------------------------------------------------
        '       RESIZE Label3 Text
        '-------------------------------------------------------------------
        If Len(Me.Label3.Text) > 32 And Len(Me.Label3.Text) < 40 Then
            Me.Label3.Font = New Font(Label3.Font.Name, Label3.Font.Size - 4)
        End If
        If Len(Me.Label3.Text) >= 40 Then
            Me.Label3.Font = New Font(Label3.Font.Name, Label3.Font.Size - 12)
        End If

    End Sub

    ''' <summary>
    ''' This handler runs for each detail record before it is rendered, so the labels are rebuilt
    ''' from that record's bound field values every time.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format

        ' The five throw-type fields hold numeric codes that serve only as indices into the type
        ' list. They are hidden so that only the resolved names in Label5 to Label9 appear.
        txttipo_lancio11.Visible = False
        txttipo_lancio21.Visible = False
        txttipo_lancio31.Visible = False
        txttipo_lancio41.Visible = False
        txttipo_lancio51.Visible = False

        Dim testo_singolo As String = ""
        Dim testo_doppietta As String = ""
        Dim split_stringa_elenco_tipi_clays As String()


        ' The station caption is read from the localized resource strings, so it follows the
        ' application's language.
        Me.Label4.Text = Resources.Master.Resources.stringhe.Generic_Piazzola & " n.:"

        testo_singolo = Resources.Master.Resources.stringhe.F_Setup_load25
        testo_doppietta = Resources.Master.Resources.stringhe.F_Setup_load26

        ' The list is split on ";" into a zero-based array. With the list "-;X;Y", a code of 2
        ' gives "Y" and a code of 0 gives "-". Each code field must hold an integer within the
        ' array's bounds, or CInt or the index lookup will throw.
        split_stringa_elenco_tipi_clays = Split(stringa_elenco_tipi_clays, ";", , CompareMethod.Binary)

        Me.Label5.Text = (split_stringa_elenco_tipi_clays(CInt(txttipo_lancio11.Text)))
        Me.Label6.Text = (split_stringa_elenco_tipi_clays(CInt(txttipo_lancio21.Text)))
        Me.Label7.Text = (split_stringa_elenco_tipi_clays(CInt(txttipo_lancio31.Text)))
        Me.Label8.Text = (split_stringa_elenco_tipi_clays(CInt(txttipo_lancio41.Text)))
        Me.Label9.Text = (split_stringa_elenco_tipi_clays(CInt(txttipo_lancio51.Text)))

        ' A "-" entry means the list has no specific type name for this throw. The label then
        ' falls back to the text of the clay field. A text length of exactly 1 gives the single
        ' label, for example "1". Any other length, including 0 or 2 such as "12", gives the
        ' double label.
        If Me.Label5.Text = "-" Then
            If (Len(txtpiattello11.Text) = 1) Then Me.Label5.Text = testo_singolo Else Me.Label5.Text = testo_doppietta
        End If

        If Me.Label6.Text = "-" Then
            If (Len(txtpiattello21.Text) = 1) Then Me.Label6.Text = testo_singolo Else Me.Label6.Text = testo_doppietta
        End If


        If Me.Label7.Text = "-" Then
            If (Len(txtpiattello31.Text) = 1) Then Me.Label7.Text = testo_singolo Else Me.Label7.Text = testo_doppietta
        End If

        If Me.Label8.Text = "-" Then
            If (Len(txtpiattello41.Text) = 1) Then Me.Label8.Text = testo_singolo Else Me.Label8.Text = testo_doppietta
        End If

        If Me.Label9.Text = "-" Then
            If (Len(txtpiattello51.Text) = 1) Then Me.Label9.Text = testo_singolo Else Me.Label9.Text = testo_doppietta
        End If
        ' NewPage.After starts a new page after every detail section, so each record prints on a
        ' page of its own, with the header and footer filled in ReportStart.
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
    End Sub

End Class
