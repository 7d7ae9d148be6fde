' Fills in a four-day timetable section report. The ReportStart handler runs once before any
' section is formatted. It loads header and footer images from paths held in global values, hiding
' each picture whose file is absent. It also picks either one stretched sponsor image or eight
' separate sponsor slots, and sets every caption from localized resource strings. The Detail1
' Format handler runs for each record. It rewrites eight numeric field values through a shared
' lookup on the three-day timetable report, two fields per day, and then breaks the page after the
' section.
Imports System.IO
Partial Public Class TimeTableSingle_Sporting_4giorni
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Everything set here applies to every page, because it runs once before rendering. Controls
    ''' are fetched from the section control collections by their designer names, so these names
    ''' must match the layout.
    ''' </summary>
    Private Sub TimeTableSingle_Sporting_4giorni_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Dim logo As New GrapeCity.ActiveReports.SectionReportModel.Picture
        logo = Me.Sections!PageHeader1.Controls!Picture1
        Dim testata As New GrapeCity.ActiveReports.SectionReportModel.Label
        testata = Me.Sections!PageHeader1.Controls!Label13

        ' carico logo manifestazione o societa 
        Dim logo_da_stampare_manif_soc As String = GenericStampe.scelta_logo_stampa(vg_discipline_atene)
        If logo_da_stampare_manif_soc = "" Then
            logo.Visible = False
        Else
            logo.Image = New Bitmap(logo_da_stampare_manif_soc)
        End If
        ' scelta testata manifestazione 1 o manifestazione 2
        Dim descrizione_da_stampare As String = GenericStampe.scelta_intestazione_stampa()
        testata.Text = descrizione_da_stampare

        ' carico eventuale logo della federazione
        Dim pic13 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        pic13 = Me.Sections!PageHeader1.Controls!Picture13
        ' File.Exists returns False for an empty or null path, so an unset federation logo global
        ' simply hides Picture13. The same holds for every other File.Exists-guarded picture
        ' below.
        Dim logo_fed As String = vg_club_logo_fed
        If File.Exists(logo_fed) Then
            pic13.Visible = True
            pic13.Image = New Bitmap(logo_fed)
        Else
            pic13.Visible = False
        End If

        ' descrizione gara
        Dim descr_gara As New GrapeCity.ActiveReports.SectionReportModel.Label
        descr_gara = Me.Sections!PageHeader1.Controls!Label14
        descr_gara.Text = vg_desgara

        ' The club logo goes in the page footer, not the header, under the same
        ' show-only-if-the-file-exists rule.
        Dim pic3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        pic3 = Me.Sections!PageFooter1.Controls!Picture3
        Dim logo_societa As String = vg_club_logo
        If File.Exists(logo_societa) Then
            pic3.Visible = True
            pic3.Image = New Bitmap(logo_societa)
        Else
            pic3.Visible = False
        End If

        ' A value of exactly 1 switches the footer to a single sponsor image: the eight separate
        ' sponsor pictures are hidden and only the first sponsor path is used. Any other value
        ' fills the eight slots individually and leaves SponsorUnico as the designer set it.
        If vg_sponsor_all_InOne = 1 Then
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False

            Dim Sposor_All_InOne As String = vg_club_sponsor1
            If File.Exists(Sposor_All_InOne) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(Sposor_All_InOne)
                ' Stretch scales the image to the control's bounds without keeping its aspect
                ' ratio, so an image of any size fills the control.
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch

            Else
                SponsorUnico.Visible = False

            End If
        Else
            ' Each slot pairs one footer picture with one sponsor global: Picture4 to Picture7
            ' take sponsors 1 to 4, and Picture9 to Picture12 take sponsors 5 to 8. A missing file
            ' hides only its own slot, so the others still print.
            Dim pic4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic4 = Me.Sections!PageFooter1.Controls!Picture4
            Dim logosponsor1 As String = vg_club_sponsor1
            If File.Exists(logosponsor1) Then
                pic4.Visible = True
                pic4.Image = New Bitmap(logosponsor1)
            Else
                pic4.Visible = False
            End If

            Dim pic5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic5 = Me.Sections!PageFooter1.Controls!Picture5
            Dim logosponsor2 As String = vg_club_sponsor2
            If File.Exists(logosponsor2) Then
                pic5.Visible = True
                pic5.Image = New Bitmap(logosponsor2)
            Else
                pic5.Visible = False
            End If

            Dim pic6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic6 = Me.Sections!PageFooter1.Controls!Picture6
            Dim logosponsor3 As String = vg_club_sponsor3
            If File.Exists(logosponsor3) Then
                pic6.Visible = True
                pic6.Image = New Bitmap(logosponsor3)
            Else
                pic6.Visible = False
            End If

            Dim pic7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic7 = Me.Sections!PageFooter1.Controls!Picture7
            Dim logosponsor4 As String = vg_club_sponsor4
            If File.Exists(logosponsor4) Then
                pic7.Visible = True
                pic7.Image = New Bitmap(logosponsor4)
            Else
                pic7.Visible = False
            End If

            Dim pic9 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic9 = Me.Sections!PageFooter1.Controls!Picture9
            Dim logosponsor5 As String = vg_club_sponsor5
            If File.Exists(logosponsor5) Then
                pic9.Visible = True
                pic9.Image = New Bitmap(logosponsor5)
            Else
                pic9.Visible = False
            End If

            Dim pic10 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic10 = Me.Sections!PageFooter1.Controls!Picture10
            Dim logosponsor6 As String = vg_club_sponsor6
            If File.Exists(logosponsor6) Then
                pic10.Visible = True
                pic10.Image = New Bitmap(logosponsor6)
            Else
                pic10.Visible = False
            End If

            Dim pic11 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic11 = Me.Sections!PageFooter1.Controls!Picture11
            Dim logosponsor7 As String = vg_club_sponsor7
            If File.Exists(logosponsor7) Then
                pic11.Visible = True
                pic11.Image = New Bitmap(logosponsor7)
            Else
                pic11.Visible = False
            End If

            Dim pic12 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic12 = Me.Sections!PageFooter1.Controls!Picture12
            Dim logosponsor8 As String = vg_club_sponsor8
            If File.Exists(logosponsor8) Then
                pic12.Visible = True
                pic12.Image = New Bitmap(logosponsor8)
            Else
                pic12.Visible = False
            End If
        End If

        ' aggiunta multi-pull
        Dim pic2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        pic2 = Me.Sections!PageFooter1.Controls!Picture2

        ' Picture2 always gets the same fixed image from under the application's base directory,
        ' whatever the club settings say. The full path comes from string concatenation, which
        ' relies on BaseDirectory ending with a separator. Path.Combine with a single argument
        ' returns that string unchanged.
        Dim logosponsor9 As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        If File.Exists(logosponsor9) Then
            pic2.Visible = True
            pic2.Image = New Bitmap(logosponsor9)
        Else
            pic2.Visible = False
        End If

        ' The variable names do not match the captions they receive; for example, lblnum_camp gets
        ' the name caption and lblgiorno5, which sits in the page header, gets the team caption.
        ' Go by the designer control name when changing these.
        Dim lblnum_gara As New GrapeCity.ActiveReports.SectionReportModel.Label
        lblnum_gara = Me.Sections!PageHeader1.Controls!Label12
        Dim lblnum_camp As New GrapeCity.ActiveReports.SectionReportModel.Label
        lblnum_camp = Me.Sections!PageHeader1.Controls!Label5
        Dim lblnum_camp2 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lblnum_camp2 = Me.Sections!PageHeader1.Controls!Label16
        Dim lblnum_id_camp As New GrapeCity.ActiveReports.SectionReportModel.Label
        lblnum_id_camp = Me.Sections!PageHeader1.Controls!Label6
        Dim lblnum_naz As New GrapeCity.ActiveReports.SectionReportModel.Label
        lblnum_naz = Me.Sections!PageHeader1.Controls!Label15
        Dim lblcol_camp_list As New GrapeCity.ActiveReports.SectionReportModel.Label
        lblcol_camp_list = Me.Sections!PageHeader1.Controls!Label10
        Dim lblcol_time_list As New GrapeCity.ActiveReports.SectionReportModel.Label
        lblcol_time_list = Me.Sections!PageHeader1.Controls!Label11
        Dim lblcol_time_list_prev As New GrapeCity.ActiveReports.SectionReportModel.Label
        lblcol_time_list_prev = Me.Sections!PageHeader1.Controls!Label8
        Dim lblgiorno1 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lblgiorno1 = Me.Sections!Detail1.Controls!Label9
        Dim lblgiorno2 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lblgiorno2 = Me.Sections!Detail1.Controls!Label1
        Dim lblgiorno3 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lblgiorno3 = Me.Sections!Detail1.Controls!Label2
        Dim lblgiorno4 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lblgiorno4 = Me.Sections!Detail1.Controls!Label3
        Dim lblmultipull As New GrapeCity.ActiveReports.SectionReportModel.Label
        lblmultipull = Me.Sections!PageFooter1.Controls!Label4
        Dim lblgiorno5 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lblgiorno5 = Me.Sections!PageHeader1.Controls!Label21


        ' Both Label12 and Label16 get the same bib caption.
        lblnum_gara.Text = Global.Resources.Master.Resources.stringhe.Generic_Pettorale
        lblnum_camp2.Text = Global.Resources.Master.Resources.stringhe.Generic_Pettorale
        lblnum_camp.Text = Global.Resources.Master.Resources.stringhe.Generic_Nome
        lblnum_id_camp.Text = Global.Resources.Master.Resources.stringhe.intest_cat
        lblnum_naz.Text = Global.Resources.Master.Resources.stringhe.intest_naz
        lblcol_camp_list.Text = Global.Resources.Master.Resources.stringhe.Generic_Campo
        lblcol_time_list.Text = Global.Resources.Master.Resources.stringhe.Generic_Orario
        lblcol_time_list_prev.Text = Global.Resources.Master.Resources.stringhe.Report_orario0
        ' Each day caption appends a space, the day number and a colon to the localized word, so
        ' the detail section shows four numbered day labels, one per pair of field columns.
        lblgiorno1.Text = Global.Resources.Master.Resources.stringhe.Generic_Giorno + " 1:"
        lblgiorno2.Text = Global.Resources.Master.Resources.stringhe.Generic_Giorno + " 2:"
        lblgiorno3.Text = Global.Resources.Master.Resources.stringhe.Generic_Giorno + " 3:"
        lblgiorno4.Text = Global.Resources.Master.Resources.stringhe.Generic_Giorno + " 4:"
        lblmultipull.Text = Global.Resources.Master.Resources.stringhe.F_C_Report71
        lblgiorno5.Text = Global.Resources.Master.Resources.stringhe.Generic_Squadra + ": "
        ' These four detail fields are hidden for the whole report, so whatever they are bound to
        ' never prints.
        txtgiorno1a.Visible = False
        txtgiorno2a.Visible = False
        txtgiorno3a.Visible = False
        txtgiorno4a.Visible = False
    End Sub
    ''' <summary>
    ''' Raised for each detail record after its bound fields have received their values, so the text
    ''' set here replaces the raw data before that record renders.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        Dim nome_e_campo As String
        ' NewPage is cleared first and set to After only at the end, so the break is applied to
        ' this record once all eight fields have been rewritten.
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None
        ' Val reads the leading number of the field text, ignoring spaces, and gives 0 when the
        ' text does not start with a digit: "12" gives 12 and "abc" gives 0. That number and the
        ' day index go to the shared lookup on the three-day report. Fields pair up by day: 1 and
        ' 2 are day 1, 3 and 4 day 2, 5 and 6 day 3, 7 and 8 day 4.
        nome_e_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo1.Text), 1)
        ' An empty lookup result keeps the original text, so a value with no match still prints as
        ' its raw number.
        If nome_e_campo <> "" Then
            txtcampo1.Text = nome_e_campo
        End If
        nome_e_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo2.Text), 1)
        If nome_e_campo <> "" Then
            txtcampo2.Text = nome_e_campo
        End If
        nome_e_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo3.Text), 2)
        If nome_e_campo <> "" Then
            txtcampo3.Text = nome_e_campo
        End If
        nome_e_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo4.Text), 2)
        If nome_e_campo <> "" Then
            txtcampo4.Text = nome_e_campo
        End If
        nome_e_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo5.Text), 3)
        If nome_e_campo <> "" Then
            txtcampo5.Text = nome_e_campo
        End If
        nome_e_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo6.Text), 3)
        If nome_e_campo <> "" Then
            txtcampo6.Text = nome_e_campo
        End If
        ' Day 4 also goes through the three-day report's helper; the day argument 4 is passed
        ' through unchanged, so that helper has to handle a fourth day for these two fields to be
        ' renamed.
        nome_e_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo7.Text), 4)
        If nome_e_campo <> "" Then
            txtcampo7.Text = nome_e_campo
        End If
        nome_e_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo8.Text), 4)
        If nome_e_campo <> "" Then
            txtcampo8.Text = nome_e_campo
        End If
        ' After starts a new page once this detail section has printed, so each record ends its
        ' own page.
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
    End Sub

End Class
