' Builds a printed shooting timetable report for one competitor per detail record, split across
' two days. When the report starts, ReportStart runs once: it fills the header and footer with the
' print logo, the custom heading text, federation and club logos, sponsor images, the event
' description and captions taken from the localized resource strings. Detail1_Format then runs for
' each record and replaces the numeric field values in txtcampo1 to txtcampo5 with field names,
' when a name is found. Both handlers read shared module-level vg_ settings rather than report
' parameters, so those values must be set before the report runs.
Imports GrapeCity.ActiveReports.SectionReportModel

Public Class TimeTableSingle_ISSF_2giorni_23serie

    Private Sub TimeTableSingle_ISSF_2giorni_23serie_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        'inserisco loghi e testo personalizza in testata
        Dim img1 As New Picture
        ' Controls are looked up by section name and control name, then cast. The variable then
        ' refers to the control already placed on the report, so setting Image or Visible here
        ' changes what prints. A name that does not exist or has another control type makes the
        ' cast fail.
        img1 = DirectCast(Me.Sections("PageHeader1").Controls("Picture1"), Picture)
        Dim txt1 As New Label
        txt1 = DirectCast(Me.Sections("PageHeader1").Controls("Label13"), Label)

        'verifico scelta intestazione (logo di design o logo personale inserito)
        Dim logostampa As String

        ' Only an empty result hides the picture. Any other value is loaded straight into a Bitmap
        ' with no File.Exists check, unlike the other logos below.
        logostampa = scelta_logo_stampa(vg_discipline_atene)

        If logostampa <> "" Then
            'setto logo stampoa di defaul
            img1.Image = New Bitmap(logostampa)
        Else
            img1.Visible = False
        End If

        'inserisco testo personalizzzato da opzionioni
        Dim miotesto As String
        ' The custom heading text is copied into Label13 as it is. An empty string just leaves the
        ' label blank.
        miotesto = scelta_intestazione_stampa()
        txt1.Text = miotesto


        'stampo il logo della federazione
        Dim img5 As New Picture
        img5 = DirectCast(Me.Sections("PageHeader1").Controls("Picture13"), Picture)
        Dim logoclub As String
        logoclub = vg_club_logo_fed
        ' Visible is set in both branches, so the designer's default visibility never decides the
        ' outcome. A missing or empty path hides the federation logo and does not raise an error.
        If IO.File.Exists(logoclub) Then

            img5.Visible = True

            'setto logo stampoa di defaul
            img5.Image = New Bitmap(logoclub)
        Else
            img5.Visible = False
        End If

        Dim miotesto2 As String
        ' The event description goes into the header next to the logos, so it repeats on every
        ' page.
        miotesto2 = vg_desgara
        Dim txt2 As New Label
        txt2 = DirectCast(Me.Sections("PageHeader1").Controls("Label14"), Label)
        txt2.Text = miotesto2


        'stampo il logo del club
        Dim img2 As New Picture
        img2 = DirectCast(Me.Sections("PageFooter1").Controls("Picture3"), Picture)
        Dim logoclub2 As String
        logoclub2 = vg_club_logo
        ' The club logo sits in the page footer and follows the same pattern: it is shown only
        ' when the file exists.
        If IO.File.Exists(logoclub2) Then

            img2.Visible = True

            'setto logo stampoa di defaul
            img2.Image = New Bitmap(logoclub2)
        Else
            img2.Visible = False
        End If


        'inserisco sponsor se esistenti
        'Se vg_sponsor_all_InOne=1  stampo tutti gli sponsor insierme nella posizione dell'1
        If vg_sponsor_all_InOne = 1 Then 'posiziono tutti gli sponsor nel primmo logo
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False

            Dim logoclub3 As String
            logoclub3 = vg_club_sponsor1
            If IO.File.Exists(logoclub3) Then

                SponsorUnico.Visible = True

                'setto logo 
                SponsorUnico.Image = New Bitmap(logoclub3)
                ' Stretch scales the image to fill the SponsorUnico box, so one combined sponsor
                ' image can cover the whole footer width.
                SponsorUnico.SizeMode = SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If

        Else

            Dim img3 As New Picture
            ' Slots map in order: Picture4 to Picture7 take sponsors 1 to 4, and Picture9 to
            ' Picture12 take sponsors 5 to 8. Each slot is shown only if its own file exists, so a
            ' gap in the sponsor list leaves an empty space instead of shifting the later logos.
            img3 = DirectCast(Me.Sections("PageFooter1").Controls("Picture4"), Picture)
            Dim logoclub3 As String
            logoclub3 = vg_club_sponsor1
            If IO.File.Exists(logoclub3) Then

                img3.Visible = True

                'setto logo stampoa di defaul
                img3.Image = New Bitmap(logoclub3)
            Else
                img3.Visible = False
            End If

            Dim img4 As New Picture
            img4 = DirectCast(Me.Sections("PageFooter1").Controls("Picture5"), Picture)
            Dim logoclub4 As String
            logoclub4 = vg_club_sponsor2
            If IO.File.Exists(logoclub4) Then

                img4.Visible = True

                'setto logo stampoa di defaul
                img4.Image = New Bitmap(logoclub4)
            Else
                img4.Visible = False
            End If
            'sponsor3 
            Dim imgsponsor3 As New Picture
            imgsponsor3 = DirectCast(Me.Sections("PageFooter1").Controls("Picture6"), Picture)
            Dim logoclub5 As String
            logoclub5 = vg_club_sponsor3
            If IO.File.Exists(logoclub5) Then

                imgsponsor3.Visible = True

                'setto logo stampoa di defaul
                imgsponsor3.Image = New Bitmap(logoclub5)
            Else
                imgsponsor3.Visible = False
            End If

            'sponsor4 
            Dim img6 As New Picture
            img6 = DirectCast(Me.Sections("PageFooter1").Controls("Picture7"), Picture)
            Dim logoclub6 As String
            logoclub6 = vg_club_sponsor4
            If IO.File.Exists(logoclub6) Then

                img6.Visible = True

                'setto logo stampoa di defaul
                img6.Image = New Bitmap(logoclub6)
            Else
                img6.Visible = False
            End If

            'sponsor5
            Dim img7 As New Picture
            img7 = DirectCast(Me.Sections("PageFooter1").Controls("Picture9"), Picture)
            Dim logoclub7 As String
            logoclub7 = vg_club_sponsor5
            If IO.File.Exists(logoclub7) Then

                img7.Visible = True

                'setto logo stampoa di defaul
                img7.Image = New Bitmap(logoclub7)
            Else
                img7.Visible = False
            End If

            'sponsor6
            Dim img8 As New Picture
            img8 = DirectCast(Me.Sections("PageFooter1").Controls("Picture10"), Picture)
            Dim logoclub8 As String
            logoclub8 = vg_club_sponsor6
            If IO.File.Exists(logoclub8) Then

                img8.Visible = True

                'setto logo stampoa di defaul
                img8.Image = New Bitmap(logoclub8)
            Else
                img8.Visible = False
            End If

            'sponsor7
            Dim img9 As New Picture
            img9 = DirectCast(Me.Sections("PageFooter1").Controls("Picture11"), Picture)
            Dim logoclub9 As String
            logoclub9 = vg_club_sponsor7
            If IO.File.Exists(logoclub9) Then

                img9.Visible = True

                'setto logo stampoa di defaul
                img9.Image = New Bitmap(logoclub9)
            Else
                img9.Visible = False
            End If

            'sponsor8
            Dim img10 As New Picture
            img10 = DirectCast(Me.Sections("PageFooter1").Controls("Picture12"), Picture)
            Dim logoclub10 As String
            logoclub10 = vg_club_sponsor8
            If IO.File.Exists(logoclub10) Then

                img10.Visible = True

                'setto logo stampoa di defaul
                img10.Image = New Bitmap(logoclub10)
            Else
                img10.Visible = False
            End If

        End If


        'stampo il logo della multipull a pie di pagina
        Dim img11 As New Picture
        img11 = DirectCast(Me.Sections("PageFooter1").Controls("Picture2"), Picture)
        Dim logoclub11 As String
        ' Combine gets one already concatenated string, so the result is simply BaseDirectory
        ' followed by the relative path under the application folder.
        logoclub11 = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png") 'uso una immagine presente in esecutibile
        If IO.File.Exists(logoclub11) Then

            img11.Visible = True

            'setto logo stampoa di defaul
            img11.Image = New Bitmap(logoclub11)
        Else
            img11.Visible = False
        End If
        'fine trattamento loghi e personalizza testata
        'stampo nomi titoli in base alla lingua
        Dim txt3, txt4, txt5, txt6, txt7, txt8, txt9, txt10, txt11, txt12, txt13, txt14 As Label
        ' The trailing comments name what each label shows. Label11 and Label1 sit in Detail1
        ' rather than the header, so they are set once here and repeat on every record.
        txt3 = DirectCast(Me.Sections("PageHeader1").Controls("Label12"), Label) 'pettorale
        txt4 = DirectCast(Me.Sections("PageHeader1").Controls("Label5"), Label) 'nome
        txt5 = DirectCast(Me.Sections("PageHeader1").Controls("Label16"), Label) 'pettorale bis
        txt6 = DirectCast(Me.Sections("PageHeader1").Controls("Label6"), Label) 'categoria
        txt7 = DirectCast(Me.Sections("PageHeader1").Controls("Label15"), Label) 'naz
        txt8 = DirectCast(Me.Sections("PageHeader1").Controls("Label10"), Label) 'campo
        txt9 = DirectCast(Me.Sections("PageHeader1").Controls("Label11"), Label) 'ora
        txt10 = DirectCast(Me.Sections("PageHeader1").Controls("Label8"), Label) 'Label8: Horari de Tiro
        txt11 = DirectCast(Me.Sections("Detail1").Controls("Label9"), Label) 'Label9: Giorno 1
        txt12 = DirectCast(Me.Sections("Detail1").Controls("Label1"), Label) 'Label1: Giorno 2
        txt13 = DirectCast(Me.Sections("PageFooter1").Controls("Label4"), Label)
        txt14 = DirectCast(Me.Sections("PageHeader1").Controls("Label21"), Label) 'squadra


        ' Label12 and Label16 both get the bib caption. The text comes from the resource strings,
        ' so the language follows whatever culture those resources resolve for.
        txt3.Text = Resources.Master.Resources.stringhe.Generic_Pettorale
        txt5.Text = Resources.Master.Resources.stringhe.Generic_Pettorale
        txt4.Text = Resources.Master.Resources.stringhe.Generic_Nome
        txt6.Text = Resources.Master.Resources.stringhe.intest_cat
        txt7.Text = Resources.Master.Resources.stringhe.intest_naz
        txt8.Text = Resources.Master.Resources.stringhe.Generic_Campo
        txt9.Text = Resources.Master.Resources.stringhe.Generic_Orario
        txt10.Text = Resources.Master.Resources.stringhe.Report_orario0 'Label8: Horari de Tiro
        ' The day number and colon are added in code. For example, a resource value X gives "X 1:"
        ' here and "X 2:" for Label1.
        txt11.Text = Resources.Master.Resources.stringhe.Generic_Giorno + " 1:" 'Label9: Giorno 1
        txt12.Text = Resources.Master.Resources.stringhe.Generic_Giorno + " 2:" 'Label1: Giorno 2
        txt13.Text = Resources.Master.Resources.stringhe.F_C_Report71
        txt14.Text = Resources.Master.Resources.stringhe.Generic_Squadra + ": "

    End Sub

    ''' <summary>
    ''' Detail1_Format runs once per record, after the bound values have been placed in the text
    ''' boxes, so the number read from each txtcampo is the raw field value of the current record.
    ''' </summary>
    Private Sub Detail1_Format(ByVal sender As System.Object, ByVal eArgs As System.EventArgs) Handles Detail1.Format
        ' NewPage is reset at the start of each call and set to After at the end, so every
        ' formatted record ends with a page break. The result is one competitor per page.
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None
        'applo una funzione per wrappare il nome del compo
        'applico la funzione in questione 
        Dim testo_nome_campo As String

        ' Val reads the leading number of the text, and CInt rounds it. For example, "3" gives 3,
        ' "12abc" gives 12, and an empty or non-numeric text gives 0. The shared helper on
        ' TimeTableSingle_Sporting_3giorni gets that number and a day. When it returns an empty
        ' string, the box keeps its number.
        testo_nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo1.Text)), 1)

        If testo_nome_campo <> "" Then
            txtcampo1.Text = testo_nome_campo
        End If


        ' Fields 1 and 2 are looked up with day 1, and fields 3 to 5 with day 2, matching the
        ' "Giorno 1" and "Giorno 2" captions in the detail band.
        testo_nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo2.Text)), 1)
        If testo_nome_campo <> "" Then
            txtcampo2.Text = testo_nome_campo
        End If

        testo_nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo3.Text)), 2)
        If testo_nome_campo <> "" Then
            txtcampo3.Text = testo_nome_campo
        End If

        testo_nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo4.Text)), 2)
        If testo_nome_campo <> "" Then
            txtcampo4.Text = testo_nome_campo
        End If

        testo_nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo5.Text)), 2)
        If testo_nome_campo <> "" Then
            txtcampo5.Text = testo_nome_campo
        End If


        ' After is assigned last, so the page break applies to this record's section whatever
        ' NewPage held before.
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After

    End Sub


End Class
