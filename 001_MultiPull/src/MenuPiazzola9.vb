' Fills in a section report's page header and footer once when it starts, then formats each detail
' record, and each record prints on its own page. At report start, header and footer controls are
' fetched by name and given logo images from file paths held in globals; a picture whose file is
' missing is hidden. Footer sponsor slots follow one of two layouts chosen by
' vg_sponsor_all_InOne. Label3's font is shrunk according to its text length. For each detail
' record, numeric throw-type codes in hidden text boxes index a semicolon-separated list held in
' stringa_elenco_tipi_clays. Entries marked "-" are replaced by a single or double caption.
Imports GrapeCity
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

Public Class MenuPiazzola9
    Private Sub Menu_Piazzola9_ReportStart(sender As Object, e As EventArgs) Handles MyBase.ReportStart
        Dim PictureClub As New ActiveReports.SectionReportModel.Picture
        ' Controls are looked up by their designer names in the PageHeader1 and PageFooter1
        ' sections, so the string keys here must match the control names in the report layout.
        PictureClub = CType(Me.Sections("PageHeader1").Controls.Item("Picture1"), ActiveReports.SectionReportModel.Picture)
        Dim Label1 As New ActiveReports.SectionReportModel.Label
        Label1 = CType(Me.Sections("PageHeader1").Controls.Item("Label1"), ActiveReports.SectionReportModel.Label)
        Dim scelta_logo_stampa As String = GenericStampe.scelta_logo_stampa(vg_discipline_atene)
        ' An empty result hides the club picture; any other value is loaded directly as an image
        ' file path.
        If scelta_logo_stampa = "" Then
            PictureClub.Visible = False
        Else
            PictureClub.Image = New Bitmap(scelta_logo_stampa)
        End If
        Dim scelta_intestazione_stampa As String = GenericStampe.scelta_intestazione_stampa()
        ' The header text comes from GenericStampe.scelta_intestazione_stampa and is copied as is
        ' into Label1.
        Label1.Text = scelta_intestazione_stampa

        Dim PictureClub_fed As New ActiveReports.SectionReportModel.Picture
        PictureClub_fed = CType(Me.Sections("PageHeader1").Controls.Item("Picture13"), ActiveReports.SectionReportModel.Picture)

        Dim ClubLogo_fed As String = vg_club_logo_fed
        ' File.Exists returns False for an empty, null or nonexistent path, so a missing
        ' federation logo hides Picture13 instead of reaching the Bitmap constructor.
        If System.IO.File.Exists(ClubLogo_fed) Then
            PictureClub_fed.Visible = True
            PictureClub_fed.Image = New Bitmap(ClubLogo_fed)
        Else
            PictureClub_fed.Visible = False
        End If


        Dim Label2 As New ActiveReports.SectionReportModel.Label
        Label2 = CType(Me.Sections("PageHeader1").Controls.Item("Label2"), ActiveReports.SectionReportModel.Label)
        ' Label2 shows the event description held in the global vg_desgara.
        Label2.Text = vg_desgara

        Dim PictureSponsor1 As New ActiveReports.SectionReportModel.Picture
        PictureSponsor1 = CType(Me.Sections("PageFooter1").Controls.Item("Picture3"), ActiveReports.SectionReportModel.Picture)
        ' The footer's Picture3 shows vg_club_logo, separately from the sponsor slots below.
        Dim SponsorImage1 As String = vg_club_logo
        If System.IO.File.Exists(SponsorImage1) Then
            PictureSponsor1.Visible = True
            PictureSponsor1.Image = New Bitmap(SponsorImage1)
        Else
            PictureSponsor1.Visible = False
        End If

        ' With vg_sponsor_all_InOne = 1 the eight separate sponsor slots are hidden, and only
        ' SponsorUnico shows, with the image in vg_club_sponsor1. Any other value fills the slots
        ' one by one and leaves SponsorUnico as the designer set it.
        If vg_sponsor_all_InOne = 1 Then
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False
            Dim SponsorImageUni As String = vg_club_sponsor1
            If System.IO.File.Exists(SponsorImageUni) Then   'SponsorUnico
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(SponsorImageUni)
                SponsorUnico.SizeMode = 1 ' 0 restituisce l'immagine originale, che però se di dimensioni maggiori esce fuoriesce dall'area di stampa, 1 restituisce l'immagine ridimensionata
            Else
                SponsorUnico.Visible = False
            End If

        Else

            Dim PictureClubFoot As New ActiveReports.SectionReportModel.Picture
            PictureClubFoot = CType(Me.Sections("PageFooter1").Controls.Item("Picture4"), ActiveReports.SectionReportModel.Picture)
            ' Slots map in order: Picture4, 5, 6, 7, 9, 10, 11 and 12 receive vg_club_sponsor1
            ' through vg_club_sponsor8. Each slot is shown only when its file exists.
            Dim ClubSponsor1 As String = vg_club_sponsor1
            If System.IO.File.Exists(ClubSponsor1) Then
                PictureClubFoot.Visible = True
                PictureClubFoot.Image = New Bitmap(ClubSponsor1)
            Else
                PictureClubFoot.Visible = False
            End If

            Dim PictureClubFoot1 As New ActiveReports.SectionReportModel.Picture
            PictureClubFoot1 = CType(Me.Sections("PageFooter1").Controls.Item("Picture5"), ActiveReports.SectionReportModel.Picture)
            Dim ClubSponsor2 As String = vg_club_sponsor2
            If System.IO.File.Exists(ClubSponsor2) Then
                PictureClubFoot1.Visible = True
                PictureClubFoot1.Image = New Bitmap(ClubSponsor2)
            Else
                PictureClubFoot1.Visible = False
            End If

            Dim PictureClubFoot2 As New ActiveReports.SectionReportModel.Picture
            PictureClubFoot2 = CType(Me.Sections("PageFooter1").Controls.Item("Picture6"), ActiveReports.SectionReportModel.Picture)
            Dim ClubSponsor3 As String = vg_club_sponsor3
            If System.IO.File.Exists(ClubSponsor3) Then
                PictureClubFoot2.Visible = True
                PictureClubFoot2.Image = New Bitmap(ClubSponsor3)
            Else
                PictureClubFoot2.Visible = False
            End If

            Dim PictureClubFoot3 As New ActiveReports.SectionReportModel.Picture
            PictureClubFoot3 = CType(Me.Sections("PageFooter1").Controls.Item("Picture7"), ActiveReports.SectionReportModel.Picture)
            Dim ClubSponsor4 As String = vg_club_sponsor4
            If System.IO.File.Exists(ClubSponsor4) Then
                PictureClubFoot3.Visible = True
                PictureClubFoot3.Image = New Bitmap(ClubSponsor4)
            Else
                PictureClubFoot3.Visible = False
            End If

            Dim PictureClubFoot4 As New ActiveReports.SectionReportModel.Picture
            PictureClubFoot4 = CType(Me.Sections("PageFooter1").Controls.Item("Picture9"), ActiveReports.SectionReportModel.Picture)
            Dim ClubSponsor5 As String = vg_club_sponsor5
            If System.IO.File.Exists(ClubSponsor5) Then
                PictureClubFoot4.Visible = True
                PictureClubFoot4.Image = New Bitmap(ClubSponsor5)
            Else
                PictureClubFoot4.Visible = False
            End If

            Dim PictureClubFoot5 As New ActiveReports.SectionReportModel.Picture
            PictureClubFoot5 = CType(Me.Sections("PageFooter1").Controls.Item("Picture10"), ActiveReports.SectionReportModel.Picture)
            Dim ClubSponsor6 As String = vg_club_sponsor6
            If System.IO.File.Exists(ClubSponsor6) Then
                PictureClubFoot5.Visible = True
                PictureClubFoot5.Image = New Bitmap(ClubSponsor6)
            Else
                PictureClubFoot5.Visible = False
            End If

            Dim PictureClubFoot6 As New ActiveReports.SectionReportModel.Picture
            PictureClubFoot6 = CType(Me.Sections("PageFooter1").Controls.Item("Picture11"), ActiveReports.SectionReportModel.Picture)
            Dim ClubSponsor7 As String = vg_club_sponsor7
            If System.IO.File.Exists(ClubSponsor7) Then
                PictureClubFoot6.Visible = True
                PictureClubFoot6.Image = New Bitmap(ClubSponsor7)
            Else
                PictureClubFoot6.Visible = False
            End If

            Dim PictureClubFoot7 As New ActiveReports.SectionReportModel.Picture
            PictureClubFoot7 = CType(Me.Sections("PageFooter1").Controls.Item("Picture12"), ActiveReports.SectionReportModel.Picture)
            Dim ClubSponsor8 As String = vg_club_sponsor8
            If System.IO.File.Exists(ClubSponsor8) Then
                PictureClubFoot7.Visible = True
                PictureClubFoot7.Image = New Bitmap(ClubSponsor8)
            Else
                PictureClubFoot7.Visible = False
            End If
        End If

        Dim PictureClubFoot8 As New ActiveReports.SectionReportModel.Picture
        PictureClubFoot8 = CType(Me.Sections("PageFooter1").Controls.Item("Picture2"), ActiveReports.SectionReportModel.Picture)
        ' Path.Combine gets a single element here, so the result is just the application base
        ' directory joined with "Miscellaneus/MultiPullbyEP1.png". The picture is hidden if that
        ' file is absent.
        Dim MultiPullbyEP1 As String = System.IO.Path.Combine(New String() {System.AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png"})
        If System.IO.File.Exists(MultiPullbyEP1) Then
            PictureClubFoot8.Visible = True
            PictureClubFoot8.Image = New Bitmap(MultiPullbyEP1)
        Else
            PictureClubFoot8.Visible = False
        End If

        ' Riduce la dimensione del font se il testo è lungo
        If Len(Label3.Text) > 32 And Len(Label3.Text) < 40 Then
            ' Texts of 33 to 39 characters lose 4 points, so a 20 pt font becomes 16 pt. Texts of
            ' 40 or more characters lose 12 points, so 20 pt becomes 8 pt. Texts of 32 characters
            ' or fewer keep their size. The two ranges do not overlap, so at most one reduction
            ' applies.
            Label3.Font = New System.Drawing.Font(Label3.Font.Name, Label3.Font.Size - 4)
        End If

        If Len(Label3.Text) > 39 Then
            Label3.Font = New System.Drawing.Font(Label3.Font.Name, Label3.Font.Size - 12)
        End If

    End Sub

    ''' <summary>
    ''' Runs for each detail record and turns the record's nine throw-type codes into readable
    ''' captions in Label5 to Label13.
    ''' </summary>
    Private Sub Detail1_Format(ByVal sender As Object, ByVal eArgs As System.EventArgs) Handles Detail1.Format
        ' The nine txttipo_lancio boxes stay bound to data and are read below as list indexes.
        ' Only their raw codes are hidden from the printed page.
        txttipo_lancio11.Visible = False
        txttipo_lancio21.Visible = False
        txttipo_lancio31.Visible = False
        txttipo_lancio41.Visible = False
        txttipo_lancio51.Visible = False
        txttipo_lancio61.Visible = False
        txttipo_lancio71.Visible = False
        txttipo_lancio81.Visible = False
        txttipo_lancio91.Visible = False
        Dim appt As String()
        Dim testo_singolo = ""
        Dim testo_doppietta = ""

        ' Label4 gets the localized position caption followed by " n.:". The single and double
        ' captions are read from the same resource class.
        Label4.Text = Global.Resources.Master.Resources.stringhe.Generic_Piazzola & " n.:"
        testo_singolo = Global.Resources.Master.Resources.stringhe.F_Setup_load25
        testo_doppietta = Global.Resources.Master.Resources.stringhe.F_Setup_load26

        ' The list is split on ";" and position n holds the name for code n. With a list "-;X;Y" a
        ' code "2" gives "Y" and a code "0" gives "-". Each code text must convert to an integer
        ' inside the list's bounds.
        appt = Split(stringa_elenco_tipi_clays, ";")
        Label5.Text = appt(txttipo_lancio11.Text)
        Label6.Text = appt(txttipo_lancio21.Text)
        Label7.Text = appt(txttipo_lancio31.Text)
        Label8.Text = appt(txttipo_lancio41.Text)
        Label9.Text = appt(txttipo_lancio51.Text)
        Label10.Text = appt(txttipo_lancio61.Text)
        Label11.Text = appt(txttipo_lancio71.Text)
        Label12.Text = appt(txttipo_lancio81.Text)
        Label13.Text = appt(txttipo_lancio91.Text)

        ' A "-" entry means the throw type has no name. A one-character target code then gets the
        ' single caption (F_Setup_load25), and any other length gets the double one (F_Setup_load26).
        If Label5.Text = "-" Then
            ' For example, a target code "A" has length 1 and gets testo_singolo. "AB", or an
            ' empty text of length 0, gets testo_doppietta.
            If Len(txtpiattello11.Text) = 1 Then
                Label5.Text = testo_singolo
            Else
                Label5.Text = testo_doppietta
            End If
        End If
        If Label6.Text = "-" Then
            ' The same rule repeats for each remaining position: each Label pairs with the
            ' txtpiattello box of the same row number, from 21 through 91.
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
        If Label9.Text = "-" Then
            If Len(txtpiattello51.Text) = 1 Then
                Label9.Text = testo_singolo
            Else
                Label9.Text = testo_doppietta
            End If
        End If
        If Label10.Text = "-" Then
            If Len(txtpiattello61.Text) = 1 Then
                Label10.Text = testo_singolo
            Else
                Label10.Text = testo_doppietta
            End If
        End If
        If Label11.Text = "-" Then
            If Len(txtpiattello71.Text) = 1 Then
                Label11.Text = testo_singolo
            Else
                Label11.Text = testo_doppietta
            End If
        End If
        If Label12.Text = "-" Then
            If Len(txtpiattello81.Text) = 1 Then
                Label12.Text = testo_singolo
            Else
                Label12.Text = testo_doppietta
            End If
        End If
        If Label13.Text = "-" Then
            If Len(txtpiattello91.Text) = 1 Then
                Label13.Text = testo_singolo
            Else
                Label13.Text = testo_doppietta
            End If
        End If

        ' NewPage.After starts a new page after every detail section, so each record prints on its
        ' own page under the same header and footer.
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After

    End Sub
End Class
