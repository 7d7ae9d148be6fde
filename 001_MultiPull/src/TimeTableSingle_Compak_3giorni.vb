' Builds a three-day timetable printout, filling its header and footer once when the report starts
' and then adjusting each detail record as it is formatted. ReportStart reads shared global values
' and the stringhe resources to set logos, the header text, the event description, sponsor images
' and the column captions. Image files are loaded only when a path is usable, and their picture
' controls are hidden otherwise. Detail1_Format turns the numeric field codes in eight text boxes
' into names through TimeTableSingle_Sporting_3giorni, and makes every detail record end its page.
' The globals must be set before the report is run, because ReportStart reads them only once.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports Resources.Master.Resources
Public Class TimeTableSingle_Compak_3giorni


    Private Sub TimeTableSingle_Compak_3giorni_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        ' The object created by New is replaced at once by the designer control fetched by name
        ' from PageHeader1, so every later setting acts on the control that is actually printed;
        ' the other controls below are fetched the same way.
        Dim vl_img As New GrapeCity.ActiveReports.SectionReportModel.Picture
        vl_img = Sections("PageHeader1").Controls("Picture1")
        Dim lb As New GrapeCity.ActiveReports.SectionReportModel.Label
        lb = Sections("PageHeader1").Controls("Label13")
        ' The logo path comes from scelta_logo_stampa for the current vg_discipline_atene value.
        ' An empty result hides the picture, and any other result is opened directly as a Bitmap.
        Dim vl_logo As String = scelta_logo_stampa(vg_discipline_atene)
        If vl_logo = "" Then
            vl_img.Visible = False
        Else
            vl_img.Image = New Bitmap(vl_logo)
        End If

        ' The header text is computed by scelta_intestazione_stampa and written into Label13.
        Dim vl_intestazione As String = scelta_intestazione_stampa()
        lb.Text = vl_intestazione
        Dim vl_img_fed As New GrapeCity.ActiveReports.SectionReportModel.Picture
        vl_img_fed = Sections("PageHeader1").Controls("Picture13")
        Dim vl_logo_fed As String = vg_club_logo_fed
        ' File.Exists returns False for a missing file and also for an empty or null path, so an
        ' unset vg_club_logo_fed simply hides Picture13.
        If System.IO.File.Exists(vl_logo_fed) Then
            vl_img_fed.Visible = True
            vl_img_fed.Image = New Bitmap(vl_logo_fed)
        Else
            vl_img_fed.Visible = False
        End If
        Dim lb1 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lb1 = Sections("PageHeader1").Controls("Label14")
        ' Label14 shows vg_desgara as it stands, with no lookup.
        lb1.Text = vg_desgara

        Dim vl_img_org As New GrapeCity.ActiveReports.SectionReportModel.Picture
        vl_img_org = Sections("PageFooter1").Controls("Picture3")
        Dim vl_logo_org As String = vg_club_logo
        If System.IO.File.Exists(vl_logo_org) Then
            vl_img_org.Visible = True
            vl_img_org.Image = New Bitmap(vl_logo_org)
        Else
            vl_img_org.Visible = False
        End If
        'Mostro sponsor 1
        If vg_sponsor_all_InOne = 1 Then
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False
            Dim vl_logo_sponsor1 As String = vg_club_sponsor1
            If System.IO.File.Exists(vl_logo_sponsor1) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(vl_logo_sponsor1)
                SponsorUnico.SizeMode = SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If
        Else
            ' Sponsors 1 to 8 go into Picture4, Picture5, Picture6, Picture7, Picture9, Picture10,
            ' Picture11 and Picture12 in that order. Picture8 is not part of this set. Each
            ' picture is shown only if its file exists.
            Dim vl_img_sponsor1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            vl_img_sponsor1 = Sections("PageFooter1").Controls("Picture4")
            Dim vl_logo_sponsor1 As String = vg_club_sponsor1
            If System.IO.File.Exists(vl_logo_sponsor1) Then
                vl_img_sponsor1.Visible = True
                vl_img_sponsor1.Image = New Bitmap(vl_logo_sponsor1)
            Else
                vl_img_sponsor1.Visible = False
            End If
            Dim vl_img_sponsor2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            vl_img_sponsor2 = Sections("PageFooter1").Controls("Picture5")
            Dim vl_logo_sponsor2 As String = vg_club_sponsor2
            If System.IO.File.Exists(vl_logo_sponsor2) Then
                vl_img_sponsor2.Visible = True
                vl_img_sponsor2.Image = New Bitmap(vl_logo_sponsor2)
            Else
                vl_img_sponsor2.Visible = False
            End If
            Dim vl_img_sponsor3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            vl_img_sponsor3 = Sections("PageFooter1").Controls("Picture6")
            Dim vl_logo_sponsor3 As String = vg_club_sponsor3
            If System.IO.File.Exists(vl_logo_sponsor3) Then
                vl_img_sponsor3.Visible = True
                vl_img_sponsor3.Image = New Bitmap(vl_logo_sponsor3)
            Else
                vl_img_sponsor3.Visible = False
            End If

            Dim vl_img_sponsor4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            vl_img_sponsor4 = Sections("PageFooter1").Controls("Picture7")
            Dim vl_logo_sponsor4 As String = vg_club_sponsor4
            If System.IO.File.Exists(vl_logo_sponsor4) Then
                vl_img_sponsor4.Visible = True
                vl_img_sponsor4.Image = New Bitmap(vl_logo_sponsor4)
            Else
                vl_img_sponsor4.Visible = False
            End If

            Dim vl_img_sponsor5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            vl_img_sponsor5 = Sections("PageFooter1").Controls("Picture9")
            Dim vl_logo_sponsor5 As String = vg_club_sponsor5
            If System.IO.File.Exists(vl_logo_sponsor5) Then
                vl_img_sponsor5.Visible = True
                vl_img_sponsor5.Image = New Bitmap(vl_logo_sponsor5)
            Else
                vl_img_sponsor5.Visible = False
            End If

            Dim vl_img_sponsor6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            vl_img_sponsor6 = Sections("PageFooter1").Controls("Picture10")
            Dim vl_logo_sponsor6 As String = vg_club_sponsor6
            If System.IO.File.Exists(vl_logo_sponsor6) Then
                vl_img_sponsor6.Visible = True
                vl_img_sponsor6.Image = New Bitmap(vl_logo_sponsor6)
            Else
                vl_img_sponsor6.Visible = False
            End If

            Dim vl_img_sponsor7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            vl_img_sponsor7 = Sections("PageFooter1").Controls("Picture11")
            Dim vl_logo_sponsor7 As String = vg_club_sponsor7
            If System.IO.File.Exists(vl_logo_sponsor7) Then
                vl_img_sponsor7.Visible = True
                vl_img_sponsor7.Image = New Bitmap(vl_logo_sponsor7)
            Else
                vl_img_sponsor7.Visible = False
            End If

            Dim vl_img_sponsor8 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            vl_img_sponsor8 = Sections("PageFooter1").Controls("Picture12")
            Dim vl_logo_sponsor8 As String = vg_club_sponsor8
            If System.IO.File.Exists(vl_logo_sponsor8) Then
                vl_img_sponsor8.Visible = True
                vl_img_sponsor8.Image = New Bitmap(vl_logo_sponsor8)
            Else
                vl_img_sponsor8.Visible = False
            End If
        End If

        '   aggiunto foraggio via codice per gestione left
        Dim vl_logo_footer As New GrapeCity.ActiveReports.SectionReportModel.Picture
        vl_logo_footer = Sections("PageFooter1").Controls("Picture2")
        ' Path.Combine receives a single string that is already concatenated, so the result is
        ' just the application base directory followed by the relative path to the footer image.
        Dim vl_path_logo_footer As String = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory + "Miscellaneus/MultiPullbyEP1.png")
        If System.IO.File.Exists(vl_path_logo_footer) Then
            vl_logo_footer.Visible = True
            vl_logo_footer.Image = New Bitmap(vl_path_logo_footer)
        Else
            vl_logo_footer.Visible = False
        End If
        '
        Dim vl_labelbib As New GrapeCity.ActiveReports.SectionReportModel.Label
        ' Seven header labels, the labels for the three day rows in Detail1 and the footer note
        ' label are fetched by control name. Their captions are set together below.
        vl_labelbib = Sections("PageHeader1").Controls("Label12")
        Dim vl_labelcat As New GrapeCity.ActiveReports.SectionReportModel.Label
        vl_labelcat = Sections("PageHeader1").Controls("Label5")
        Dim vl_labelnaz As New GrapeCity.ActiveReports.SectionReportModel.Label
        vl_labelnaz = Sections("PageHeader1").Controls("Label16")
        Dim vl_labelnome As New GrapeCity.ActiveReports.SectionReportModel.Label
        vl_labelnome = Sections("PageHeader1").Controls("Label6")
        Dim vl_labelcampo As New GrapeCity.ActiveReports.SectionReportModel.Label
        vl_labelcampo = Sections("PageHeader1").Controls("Label15")
        Dim vl_labelserie As New GrapeCity.ActiveReports.SectionReportModel.Label
        vl_labelserie = Sections("PageHeader1").Controls("Label10")
        Dim vl_labelpiazzola As New GrapeCity.ActiveReports.SectionReportModel.Label
        vl_labelpiazzola = Sections("PageHeader1").Controls("Label11")

        Dim vl_labelgara As New GrapeCity.ActiveReports.SectionReportModel.Label
        vl_labelgara = Sections("PageHeader1").Controls("Label8")
        Dim vl_giorno1 As New GrapeCity.ActiveReports.SectionReportModel.Label
        vl_giorno1 = Sections("Detail1").Controls("Label9")
        Dim vl_giorno2 As New GrapeCity.ActiveReports.SectionReportModel.Label
        vl_giorno2 = Sections("Detail1").Controls("Label1")
        Dim vl_giorno3 As New GrapeCity.ActiveReports.SectionReportModel.Label
        vl_giorno3 = Sections("Detail1").Controls("Label2")
        Dim vl_labelnote As New GrapeCity.ActiveReports.SectionReportModel.Label
        vl_labelnote = Sections("PageFooter1").Controls("Label4")


        ' Each caption is tied to the control that its variable was fetched from, not to the
        ' variable's name. To change a column heading, trace the variable back to its control name
        ' above.
        vl_labelbib.Text = stringhe.Generic_Pettorale
        vl_labelnaz.Text = stringhe.Generic_Pettorale
        vl_labelcat.Text = stringhe.Generic_Nome
        vl_labelnome.Text = stringhe.intest_cat
        vl_labelcampo.Text = stringhe.intest_naz
        vl_labelserie.Text = stringhe.Generic_Campo
        vl_labelpiazzola.Text = stringhe.Generic_Orario
        vl_labelgara.Text = stringhe.Report_orario0
        ' Each day caption is the localized Generic_Giorno word followed by a fixed number and
        ' colon, for example the word then " 1:" for Label9.
        vl_giorno1.Text = stringhe.Generic_Giorno + " 1:"
        vl_giorno2.Text = stringhe.Generic_Giorno + " 2:"
        vl_giorno3.Text = stringhe.Generic_Giorno + " 3:"
        vl_labelnote.Text = stringhe.F_C_Report71

        'nascondo tutti i txtgiornoa
        txtgiorno1a.Visible = False
        txtgiorno2a.Visible = False
        txtgiorno3a.Visible = False
    End Sub

    ''' <summary>
    ''' Runs once for each detail record before it is printed, rewriting the field text boxes in
    ''' place.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        ' The page-break setting is cleared here and then set to After at the end, so every detail
        ' record finishes with a page break and the next record starts on a new page.
        Detail1.NewPage = NewPage.None
        'CAMPI
        Dim vl_txt As String = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo1.Text), 1)
        If vl_txt <> "" Then
            txtcampo1.Text = vl_txt
        End If

        ' The first three field boxes all belong to day 1.
        vl_txt = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo2.Text), 1)
        If vl_txt <> "" Then
            txtcampo2.Text = vl_txt
        End If

        vl_txt = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo3.Text), 1)
        If vl_txt <> "" Then
            txtcampo3.Text = vl_txt
        End If

        ' Field boxes 4 to 6 are looked up for day 2.
        vl_txt = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo4.Text), 2)
        If vl_txt <> "" Then
            txtcampo4.Text = vl_txt
        End If
        vl_txt = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo5.Text), 2)
        If vl_txt <> "" Then
            txtcampo5.Text = vl_txt
        End If
        vl_txt = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo6.Text), 2)
        If vl_txt <> "" Then
            txtcampo6.Text = vl_txt
        End If
        ' Only two field boxes, 7 and 8, are looked up for day 3.
        vl_txt = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo7.Text), 3)
        If vl_txt <> "" Then
            txtcampo7.Text = vl_txt
        End If
        vl_txt = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo8.Text), 3)
        If vl_txt <> "" Then
            txtcampo8.Text = vl_txt
        End If
        ' Setting After here, at the end of formatting, is what forces the page break after this
        ' record.
        Detail1.NewPage = NewPage.After
    End Sub


End Class
