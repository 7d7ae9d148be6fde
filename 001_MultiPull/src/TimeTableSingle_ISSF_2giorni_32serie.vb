' Prepares a two-day timetable report. The ReportStart handler runs once before rendering and
' fills the header and footer with logos, the heading, the event name, sponsor images and
' localized captions, all drawn from the shared vg_ settings and the stringhe resources. Each
' image slot follows the same steps: look the control up by name in its section, load a Bitmap
' when a file is available, and otherwise hide the control. The Detail1 Format handler then runs
' for each detail record. It swaps the numeric values in txtcampo1 to txtcampo5 for names looked
' up through TimeTableSingle_Sporting_3giorni and places a page break after the record.
Imports System.IO
Imports Resources.Master.Resources

Public Class TimeTableSingle_ISSF_2giorni_32serie

    ''' <summary>
    ''' Runs before any section is formatted, so every change made here applies to every page. Each
    ''' section and control name used below must match the report layout exactly for the lookups to
    ''' find the right control.
    ''' </summary>
    Private Sub TimeTableSingle_ISSF_2giorni_32serie_ReportStart(sender As Object, e As EventArgs) Handles MyBase.ReportStart
        Dim imageObject As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' DirectCast needs the named control to really be a Picture; any other control type raises
        ' an InvalidCastException when the report starts.
        imageObject = DirectCast(sections("PageHeader1").Controls("Picture1"), GrapeCity.ActiveReports.SectionReportModel.Picture)

        Dim imageobjectLabel As New GrapeCity.ActiveReports.SectionReportModel.Label
        imageobjectLabel = DirectCast(sections("PageHeader1").Controls("Label13"), GrapeCity.ActiveReports.SectionReportModel.Label)

        Dim logoFile As String
        '
        logoFile = scelta_logo_stampa(vg_discipline_atene)
        '
        If logoFile = "" Then
            imageObject.Visible = False
        Else
            ' This slot checks only for an empty path, not File.Exists, so a non-empty result must
            ' name a readable image file or the Bitmap constructor throws.
            imageObject.Image = New Bitmap(logoFile)
        End If
        '
        '
        Dim MyIntestazione As String
        '
        MyIntestazione = scelta_intestazione_stampa()
        ' Label13 receives the heading text chosen by scelta_intestazione_stampa, with no
        ' formatting applied here.
        imageobjectLabel.text = MyIntestazione
        '
        '
        Dim imageObject13 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        imageObject13 = DirectCast(sections("PageHeader1").Controls("Picture13"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        '
        Dim File13 As String
        '
        File13 = vg_club_logo_fed
        ' File.Exists returns False for an empty or null path as well as a missing file, so an
        ' unset vg_club_logo_fed just hides Picture13.
        If File.Exists(File13) Then
            imageObject13.Visible = True
            imageObject13.Image = New Bitmap(File13)
        Else
            imageObject13.Visible = False
        End If
        '
        Dim nome_gara As New GrapeCity.ActiveReports.SectionReportModel.Label
        nome_gara = DirectCast(sections("PageHeader1").Controls("Label14"), GrapeCity.ActiveReports.SectionReportModel.Label)
        ' Label14 shows vg_desgara unchanged; an empty value leaves the label blank.
        nome_gara.Text = vg_desgara

        Dim imageObjectClub As New GrapeCity.ActiveReports.SectionReportModel.Picture
        imageObjectClub = DirectCast(sections("PageFooter1").Controls("Picture3"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        '
        Dim fileClub As String
        '
        fileClub = vg_club_logo
        ' The club logo goes in the page footer, unlike the federation logo in the header, and
        ' follows the same show-or-hide rule.
        If File.Exists(fileClub) Then
            imageObjectClub.Visible = True
            imageObjectClub.Image = New Bitmap(fileClub)
        Else
            imageObjectClub.Visible = False
        End If
        '
        '
        If vg_sponsor_all_InOne = 1 Then
            ' The eight per-sponsor footer pictures are hidden first, so that in single-sponsor
            ' mode no designed images appear next to SponsorUnico.
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False
            '
            'Unico sponsor per tutto il foglio
            Dim fileSponsorUnico As String
            ' In single-sponsor mode only vg_club_sponsor1 is used; vg_club_sponsor2 to
            ' vg_club_sponsor8 are ignored.
            fileSponsorUnico = vg_club_sponsor1
            If File.Exists(fileSponsorUnico) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(fileSponsorUnico)
                ' Stretch makes the single image fill the whole SponsorUnico area, whatever its
                ' own aspect ratio.
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If
        Else
            '
            Dim imageObject4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' The sponsors map onto the footer pictures in order: sponsor1 to Picture4, sponsor2
            ' to Picture5, sponsor3 to Picture6, sponsor4 to Picture7, then sponsor5 to Picture9
            ' through sponsor8 to Picture12, so Picture8 is not one of the slots.
            imageObject4 = DirectCast(sections("PageFooter1").Controls("Picture4"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            '
            Dim file4 As String
            '
            file4 = vg_club_sponsor1
            ' Each slot is independent, so a missing sponsor file hides only its own picture and
            ' leaves a gap in the footer row.
            If File.Exists(file4) Then
                imageObject4.Visible = True
                imageObject4.Image = New Bitmap(file4)
            Else
                imageObject4.Visible = False
            End If
            '
            Dim imageObject5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            imageObject5 = DirectCast(sections("PageFooter1").Controls("Picture5"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            '
            Dim file5 As String
            '
            file5 = vg_club_sponsor2
            If File.Exists(file5) Then
                imageObject5.Visible = True
                imageObject5.Image = New Bitmap(file5)
            Else
                imageObject5.Visible = False
            End If
            '
            Dim imageObject6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            imageObject6 = DirectCast(sections("PageFooter1").Controls("Picture6"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            '
            Dim file6 As String
            '
            file6 = vg_club_sponsor3
            If File.Exists(file6) Then
                imageObject6.Visible = True
                imageObject6.Image = New Bitmap(file6)
            Else
                imageObject6.Visible = False
            End If
            Dim imageObject7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            imageObject7 = DirectCast(sections("PageFooter1").Controls("Picture7"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            '
            Dim file7 As String
            '
            file7 = vg_club_sponsor4
            If File.Exists(file7) Then
                imageObject7.Visible = True
                imageObject7.Image = New Bitmap(file7)
            Else
                imageObject7.Visible = False
            End If
            '
            '
            Dim imageObject9 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            imageObject9 = DirectCast(sections("PageFooter1").Controls("Picture9"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            '
            Dim file9 As String
            '
            file9 = vg_club_sponsor5
            If File.Exists(file9) Then
                imageObject9.Visible = True
                imageObject9.Image = New Bitmap(file9)
            Else
                imageObject9.Visible = False
            End If
            '
            '
            Dim imageObject10 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            imageObject10 = DirectCast(sections("PageFooter1").Controls("Picture10"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            '
            Dim file10 As String
            '
            file10 = vg_club_sponsor6
            If File.Exists(file10) Then
                imageObject10.Visible = True
                imageObject10.Image = New Bitmap(file10)
            Else
                imageObject10.Visible = False
            End If
            '
            Dim imageObject11 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            imageObject11 = DirectCast(sections("PageFooter1").Controls("Picture11"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            '
            Dim file11 As String
            '
            file11 = vg_club_sponsor7
            If File.Exists(file11) Then
                imageObject11.Visible = True
                imageObject11.Image = New Bitmap(file11)
            Else
                imageObject11.Visible = False
            End If

            Dim imageObject12 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            imageObject12 = DirectCast(sections("PageFooter1").Controls("Picture12"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            '
            Dim file12 As String
            '
            file12 = vg_club_sponsor8
            If File.Exists(file12) Then
                imageObject12.Visible = True
                imageObject12.Image = New Bitmap(file12)
            Else
                imageObject12.Visible = False
            End If
        End If
        '
        'logo del programma
        Dim ImageObject2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ImageObject2 = DirectCast(Sections("PageFooter1").Controls("Picture2"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        '
        Dim imageFile As String
        '
        '
        imageFile = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory + "Miscellaneus/MultiPullbyEP1.png")
        If System.IO.File.Exists(imageFile) Then
            ImageObject2.Visible = True
            ImageObject2.Image = New Bitmap(imageFile)
        Else
            ImageObject2.Visible = False
        End If
        '
        '
        Dim LabelBib As New GrapeCity.ActiveReports.SectionReportModel.Label
        ' The caption labels are fetched by name so their text can be set from the localized
        ' stringhe resources and follow the user interface language.
        LabelBib = DirectCast(sections("PageHeader1").Controls("Label12"), GrapeCity.ActiveReports.SectionReportModel.Label)
        '
        Dim LabelNome As New GrapeCity.ActiveReports.SectionReportModel.Label
        LabelNome = DirectCast(sections("PageHeader1").Controls("Label5"), GrapeCity.ActiveReports.SectionReportModel.Label)
        '
        Dim LabelBib0 As New GrapeCity.ActiveReports.SectionReportModel.Label
        LabelBib0 = DirectCast(sections("PageHeader1").Controls("Label16"), GrapeCity.ActiveReports.SectionReportModel.Label)
        '
        Dim LabelCat As New GrapeCity.ActiveReports.SectionReportModel.Label
        LabelCat = DirectCast(sections("PageHeader1").Controls("Label6"), GrapeCity.ActiveReports.SectionReportModel.Label)
        '
        Dim LabelNaz As New GrapeCity.ActiveReports.SectionReportModel.Label
        LabelNaz = DirectCast(sections("PageHeader1").Controls("Label15"), GrapeCity.ActiveReports.SectionReportModel.Label)
        '
        Dim Labelcampo As New GrapeCity.ActiveReports.SectionReportModel.Label
        Labelcampo = DirectCast(sections("PageHeader1").Controls("Label10"), GrapeCity.ActiveReports.SectionReportModel.Label)
        '
        Dim LabelOrario As New GrapeCity.ActiveReports.SectionReportModel.Label
        LabelOrario = DirectCast(sections("PageHeader1").Controls("Label11"), GrapeCity.ActiveReports.SectionReportModel.Label)
        '
        Dim LabelTitoloOrari As New GrapeCity.ActiveReports.SectionReportModel.Label
        LabelTitoloOrari = DirectCast(sections("PageHeader1").Controls("Label8"), GrapeCity.ActiveReports.SectionReportModel.Label)
        '
        Dim LabelGiorno As New GrapeCity.ActiveReports.SectionReportModel.Label
        LabelGiorno = DirectCast(sections("Detail1").Controls("Label9"), GrapeCity.ActiveReports.SectionReportModel.Label)
        '
        Dim LabelGiorno1 As New GrapeCity.ActiveReports.SectionReportModel.Label
        LabelGiorno1 = DirectCast(sections("Detail1").Controls("Label1"), GrapeCity.ActiveReports.SectionReportModel.Label)
        '
        Dim LabelnoteOrario As New GrapeCity.ActiveReports.SectionReportModel.Label
        LabelnoteOrario = DirectCast(sections("PageFooter1").Controls("Label4"), GrapeCity.ActiveReports.SectionReportModel.Label)
        '
        Dim LabelSquadra As New GrapeCity.ActiveReports.SectionReportModel.Label
        LabelSquadra = DirectCast(sections("PageHeader1").Controls("Label21"), GrapeCity.ActiveReports.SectionReportModel.Label)
        '
        Labelbib.Text = stringhe.Generic_Pettorale
        Labelbib0.Text = stringhe.Generic_Pettorale
        Labelnome.Text = stringhe.Generic_Nome
        Labelcat.Text = stringhe.intest_cat
        Labelnaz.Text = stringhe.intest_naz
        Labelcampo.Text = stringhe.Generic_Campo
        Labelorario.Text = stringhe.Generic_Orario
        LabelTitoloOrari.Text = stringhe.Report_orario0
        ' The two day captions are built from one resource with a suffix; if Generic_Giorno were
        ' "Day", Label9 would read "Day 1:" and Label1 "Day 2:".
        Labelgiorno.Text = stringhe.Generic_Giorno + " 1:"
        Labelgiorno1.Text = stringhe.Generic_Giorno + " 2:"
        LabelnoteOrario.Text = stringhe.F_C_Report71
        ' The trailing colon and space let the team name printed after this label follow it
        ' directly.
        Labelsquadra.Text = stringhe.Generic_Squadra + ": "
        '
    End Sub

    ''' <summary>
    ''' Runs once for each detail record, after the fields are bound and before the section is laid
    ''' out, so the bound numbers in the txtcampo boxes are already in place to be replaced.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        ' Whatever value is set last before the handler returns is the one used, and here that is
        ' the After set at the end.
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None 'Nessuno
        '
        'controllo se il campo in questione è usato in qualche gara
        Dim valoreCampo As String
        '
        valoreCampo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo1.Text), 1)
        ' An empty name from the lookup leaves the original number in the box, so the field still
        ' prints its number instead of going blank.
        If valoreCampo <> "" Then
            txtcampo1.Text = valoreCampo
        End If
        '
        valoreCampo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo2.Text), 1)
        If valoreCampo <> "" Then
            txtcampo2.Text = valoreCampo
        End If
        '
        valoreCampo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo3.Text), 1)
        If valoreCampo <> "" Then
            txtcampo3.Text = valoreCampo
        End If
        '
        valoreCampo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo4.Text), 2)
        If valoreCampo <> "" Then
            txtcampo4.Text = valoreCampo
        End If
        '
        valoreCampo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo5.Text), 2)
        If valoreCampo <> "" Then
            txtcampo5.Text = valoreCampo
        End If
        '
        'DETAIL
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
        '
    End Sub


End Class
