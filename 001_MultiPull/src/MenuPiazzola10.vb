Imports GrapeCity.ActiveReports
Public Class MenuPiazzola10
    ''' <summary>
    ''' Runs once before any record is processed and fills the page header and footer. Each control
    ''' is looked up by its designer name in PageHeader1 or PageFooter1, so renaming a control in
    ''' the designer breaks that lookup at run time. The variable then refers to the designer's own
    ''' control, which is why setting its properties here changes what prints.
    ''' </summary>
    Private Sub Menu_Piazzola_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Dim LogoClub As New GrapeCity.ActiveReports.SectionReportModel.Picture
        LogoClub = Sections("PageHeader1").Controls("Picture1")
        Dim GaraTitolo As New GrapeCity.ActiveReports.SectionReportModel.Label
        GaraTitolo = Sections("PageHeader1").Controls("Label1")

        Dim logostampa As String
        ' An empty path from scelta_logo_stampa hides Picture1. Any other value goes straight into
        ' the Bitmap constructor with no File.Exists check, so it must name a readable image file
        ' or report start fails.
        logostampa = GenericStampe.scelta_logo_stampa(vg_discipline_atene)
        If logostampa = "" Then
            LogoClub.Visible = False
        Else
            LogoClub.Image = New Bitmap(logostampa)
        End If

        Dim NomeStampa As String
        NomeStampa = GenericStampe.scelta_intestazione_stampa()
        GaraTitolo.Text = NomeStampa


        Dim LogoClubfed As New GrapeCity.ActiveReports.SectionReportModel.Picture
        LogoClubfed = Sections("PageHeader1").Controls("Picture13")
        Dim logo_fed_found As String
        logo_fed_found = vg_club_logo_fed
        ' File.Exists returns False for an empty, null or malformed path as well as a missing
        ' file, so an unset vg_club_logo_fed hides Picture13 instead of throwing.
        If IO.File.Exists(logo_fed_found) = True Then
            LogoClubfed.Visible = True
            LogoClubfed.Image = New Bitmap(logo_fed_found)
        Else
            LogoClubfed.Visible = False
        End If


        Dim desgara As New GrapeCity.ActiveReports.SectionReportModel.Label
        desgara = Sections("PageHeader1").Controls("Label2")
        ' vg_desgara is read only here at report start, so a value assigned after the report has
        ' started is not shown in Label2.
        desgara.Text = vg_desgara

        Dim LogoCampo As New GrapeCity.ActiveReports.SectionReportModel.Picture
        LogoCampo = Sections("PageFooter1").Controls("Picture3")
        Dim logo_club_found As String
        logo_club_found = vg_club_logo
        ' Same rule as Picture13: footer Picture3 is shown only when vg_club_logo names an
        ' existing file.
        If IO.File.Exists(logo_club_found) = True Then
            LogoCampo.Visible = True
            LogoCampo.Image = New Bitmap(logo_club_found)
        Else
            LogoCampo.Visible = False
        End If


        ' Only a value of exactly 1 selects the single-image layout: the eight per-sponsor
        ' pictures are hidden and vg_club_sponsor1 alone goes into SponsorUnico. Any other value,
        ' including 0, leaves SponsorUnico as the designer set it and fills the eight slots
        ' separately.
        If vg_sponsor_all_InOne = 1 Then ' sponsor unico
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False

            Dim Sponsor1 As String
            Sponsor1 = vg_club_sponsor1
            If IO.File.Exists(Sponsor1) = True Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(Sponsor1)
                ' Stretch scales the image to the full bounds of SponsorUnico and ignores its
                ' aspect ratio.
                SponsorUnico.SizeMode = SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If
        Else ' sponsor singoli
            ' Slots map in order: vg_club_sponsor1 to Picture4, 2 to Picture5, 3 to Picture6, 4 to
            ' Picture7, then 5 to Picture9, 6 to Picture10, 7 to Picture11 and 8 to Picture12. No
            ' sponsor maps to Picture8. Each slot is hidden on its own when its file is missing,
            ' so an empty slot leaves a gap rather than shifting later sponsors over.
            Dim Sponsor1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Sponsor1 = Sections("PageFooter1").Controls("Picture4")
            Dim sp1found As String
            sp1found = vg_club_sponsor1
            If IO.File.Exists(sp1found) = True Then
                Sponsor1.Visible = True
                Sponsor1.Image = New Bitmap(sp1found)
            Else
                Sponsor1.Visible = False
            End If

            Dim Sponsor2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Sponsor2 = Sections("PageFooter1").Controls("Picture5")
            Dim sp2found As String
            sp2found = vg_club_sponsor2
            If IO.File.Exists(sp2found) = True Then
                Sponsor2.Visible = True
                Sponsor2.Image = New Bitmap(sp2found)
            Else
                Sponsor2.Visible = False
            End If

            Dim Sponsor3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Sponsor3 = Sections("PageFooter1").Controls("Picture6")
            Dim sp3found As String
            sp3found = vg_club_sponsor3
            If IO.File.Exists(sp3found) = True Then
                Sponsor3.Visible = True
                Sponsor3.Image = New Bitmap(sp3found)
            Else
                Sponsor3.Visible = False
            End If

            Dim Sponsor4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Sponsor4 = Sections("PageFooter1").Controls("Picture7")
            Dim sp4found As String
            sp4found = vg_club_sponsor4
            If IO.File.Exists(sp4found) = True Then
                Sponsor4.Visible = True
                Sponsor4.Image = New Bitmap(sp4found)
            Else
                Sponsor4.Visible = False
            End If

            Dim Sponsor5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Sponsor5 = Sections("PageFooter1").Controls("Picture9")
            Dim sp5found As String
            sp5found = vg_club_sponsor5
            If IO.File.Exists(sp5found) = True Then
                Sponsor5.Visible = True
                Sponsor5.Image = New Bitmap(sp5found)
            Else
                Sponsor5.Visible = False
            End If

            Dim Sponsor6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Sponsor6 = Sections("PageFooter1").Controls("Picture10")
            Dim sp6found As String
            sp6found = vg_club_sponsor6
            If IO.File.Exists(sp6found) = True Then
                Sponsor6.Visible = True
                Sponsor6.Image = New Bitmap(sp6found)
            Else
                Sponsor6.Visible = False
            End If

            Dim Sponsor7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Sponsor7 = Sections("PageFooter1").Controls("Picture11")
            Dim sp7found As String
            sp7found = vg_club_sponsor7
            If IO.File.Exists(sp7found) = True Then
                Sponsor7.Visible = True
                Sponsor7.Image = New Bitmap(sp7found)
            Else
                Sponsor7.Visible = False
            End If

            Dim Sponsor8 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Sponsor8 = Sections("PageFooter1").Controls("Picture12")
            Dim sp8found As String
            sp8found = vg_club_sponsor8
            If IO.File.Exists(sp8found) = True Then
                Sponsor8.Visible = True
                Sponsor8.Image = New Bitmap(sp8found)
            Else
                Sponsor8.Visible = False
            End If
        End If


        Dim LogoPull As New GrapeCity.ActiveReports.SectionReportModel.Picture
        LogoPull = Sections("PageFooter1").Controls("Picture2")
        Dim logopullfound As String
        ' The path starts from the application base directory, and the fixed relative name is
        ' appended directly to it. Picture2 is hidden if that file is absent.
        logopullfound = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/LanvoMex1.png")
        If IO.File.Exists(logopullfound) = True Then
            LogoPull.Visible = True
            LogoPull.Image = New Bitmap(logopullfound)
        Else
            LogoPull.Visible = False
        End If

        'FontSize Test
        If Len(Label3.Text) > 32 And Len(Label3.Text) < 40 Then
            ' Label3 is resized only once, based on the length of its text at report start. 32
            ' characters or fewer keep the designer size, 33 to 39 lose 4 points, and 40 or more
            ' lose 12. For example, a 36-character text at size 20 prints at 16, and a
            ' 45-character one prints at 8. The new Font keeps only the name and size. With 40 or
            ' more characters the designer size must exceed 12, because Font rejects a size of
            ' zero or less.
            Label3.Font = New Font(Label3.Font.Name, Label3.Font.Size - 4)
        End If
        If Len(Label3.Text) >= 40 Then
            Label3.Font = New Font(Label3.Font.Name, Label3.Font.Size - 12)
        End If
    End Sub


    ''' <summary>
    ''' Runs for every detail record just before the section renders, when the bound text boxes
    ''' already hold that record's values. It turns the ten type codes and ten target codes into
    ''' printable captions.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format

        ' The ten type-code boxes only feed the lookup below, so they are hidden on every record
        ' and never print.
        txttipo_lancio11.Visible = False
        txttipo_lancio21.Visible = False
        txttipo_lancio31.Visible = False
        txttipo_lancio41.Visible = False
        txttipo_lancio51.Visible = False
        txttipo_lancio61.Visible = False
        txttipo_lancio71.Visible = False
        txttipo_lancio81.Visible = False
        txttipo_lancio91.Visible = False
        txttipo_lancio101.Visible = False
        Dim myArray() As String
        Dim testo_singolo As String = ""
        Dim testo_doppietta As String = ""

        Label4.Text = Resources.Master.Resources.stringhe.Generic_Piazzola & " n.:"

        ' These two captions replace any "-" entry below. They are read from the localized
        ' resources on each record.
        testo_singolo = Resources.Master.Resources.stringhe.F_Setup_load25
        testo_doppietta = Resources.Master.Resources.stringhe.F_Setup_load26

        ' stringa_elenco_tipi_clays is split on ";", and each type-code text is used as a
        ' zero-based index into the result through an implicit string-to-integer conversion. A
        ' code must be a whole number from 0 to the last index: empty or non-numeric text throws
        ' InvalidCastException, and an out-of-range number throws IndexOutOfRangeException. For a
        ' list "P;Q;-", a code of "1" gives "Q" and "2" gives "-".
        myArray = Split(stringa_elenco_tipi_clays, ";")
        Label5.Text = myArray(txttipo_lancio11.Text)
        ' The pairing is positional: for N from 1 to 10, Label(N+4) shows the type for
        ' txttipo_lancioN1 and is then resolved below against txtpiattelloN1.
        Label6.Text = myArray(txttipo_lancio21.Text)
        Label7.Text = myArray(txttipo_lancio31.Text)
        Label8.Text = myArray(txttipo_lancio41.Text)
        Label9.Text = myArray(txttipo_lancio51.Text)
        Label10.Text = myArray(txttipo_lancio61.Text)
        Label11.Text = myArray(txttipo_lancio71.Text)
        Label12.Text = myArray(txttipo_lancio81.Text)
        Label13.Text = myArray(txttipo_lancio91.Text)
        Label14.Text = myArray(txttipo_lancio101.Text)

        'piattello 1
        If Label5.Text = "-" Then
            ' A "-" entry means the type comes from the target code's length. A one-character code
            ' such as "A" gets testo_singolo, and anything longer, such as "AE", gets
            ' testo_doppietta. An empty code also gets testo_doppietta.
            If Len(txtpiattello11.Text) = 1 Then
                Label5.Text = testo_singolo
            Else
                Label5.Text = testo_doppietta
            End If
        End If

        'piattello 2
        If Label6.Text = "-" Then
            If Len(txtpiattello21.Text) = 1 Then
                Label6.Text = testo_singolo
            Else
                Label6.Text = testo_doppietta
            End If
        End If

        'piattello 3
        If Label7.Text = "-" Then
            If Len(txtpiattello31.Text) = 1 Then
                Label7.Text = testo_singolo
            Else
                Label7.Text = testo_doppietta
            End If
        End If

        'piattello 4
        If Label8.Text = "-" Then
            If Len(txtpiattello41.Text) = 1 Then
                Label8.Text = testo_singolo
            Else
                Label8.Text = testo_doppietta
            End If
        End If

        'piattello 5
        If Label9.Text = "-" Then
            If Len(txtpiattello51.Text) = 1 Then
                Label9.Text = testo_singolo
            Else
                Label9.Text = testo_doppietta
            End If
        End If

        'piattello 6
        If Label10.Text = "-" Then
            If Len(txtpiattello61.Text) = 1 Then
                Label10.Text = testo_singolo
            Else
                Label10.Text = testo_doppietta
            End If
        End If

        'piattello 7
        If Label11.Text = "-" Then
            If Len(txtpiattello71.Text) = 1 Then
                Label11.Text = testo_singolo
            Else
                Label11.Text = testo_doppietta
            End If
        End If

        'piattello 8
        If Label12.Text = "-" Then
            If Len(txtpiattello81.Text) = 1 Then
                Label12.Text = testo_singolo
            Else
                Label12.Text = testo_doppietta
            End If
        End If

        'piattello 9
        If Label13.Text = "-" Then
            If Len(txtpiattello91.Text) = 1 Then
                Label13.Text = testo_singolo
            Else
                Label13.Text = testo_doppietta
            End If
        End If

        'piattello 10
        If Label14.Text = "-" Then
            If Len(txtpiattello101.Text) = 1 Then
                Label14.Text = testo_singolo
            Else
                Label14.Text = testo_doppietta
            End If
        End If

        ' Set on every record so that each record's detail ends its page and the next record
        ' begins on a new one.
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
    End Sub

End Class
