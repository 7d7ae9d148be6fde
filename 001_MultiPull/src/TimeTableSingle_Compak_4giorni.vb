' Builds a four-day timetable report with one record per page. At report start it fills the page
' header and footer with logos, the event title, the sponsor images and language-dependent
' captions. As each detail record is formatted, it swaps the eight numeric txtcampo values for
' names looked up per day. ReportStart runs once before any section is laid out, so everything it
' sets stays the same on every page. Most image slots are shown only when their path points to an
' existing file and are hidden otherwise.
Imports GrapeCity.ActiveReports
Imports System.Drawing.Printing
Imports GrapeCity.ActiveReports.SectionReportModel

Public Class TimeTableSingle_Compak_4giorni

    ''' <summary>
    ''' Controls are fetched by section name and control name as strings, so each name here must
    ''' match the report layout exactly; the Picture or Label created with New on each declaration
    ''' line is replaced by the control the lookup returns.
    ''' </summary>
    Private Sub TimeTableSingle_Compak_4giorni_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        'associo il campo immagine alla property del report


        Dim imgToDisplay_logo As New Picture

        imgToDisplay_logo = Me.Sections("PageHeader1").Controls("Picture1")
        Dim miotesto As New Label

        miotesto = Me.Sections("PageHeader1").Controls("Label13")

        ' The logo path comes from a helper given the global discipline value. An empty string
        ' hides the picture, but any other value goes straight to New Bitmap with no File.Exists
        ' check, so a path to a missing file makes the Bitmap constructor throw instead of hiding
        ' the slot.
        Dim nomefile_mypicture As String = GenericStampe.scelta_logo_stampa(vg_discipline_atene)
        If nomefile_mypicture = "" Then
            imgToDisplay_logo.Visible = False
        Else
            imgToDisplay_logo.Image = New Bitmap(nomefile_mypicture)
        End If

        Dim intestazione As String = GenericStampe.scelta_intestazione_stampa()
        miotesto.Text = intestazione

        '------------------
        Dim imgToDisplay_logo_fed As New Picture
        imgToDisplay_logo_fed = Me.Sections("PageHeader1").Controls("Picture13")
        'controllo che ci sia effettivamente il logo del club  e in caso positivo lo carico
        Dim myfilepic_logo_fed As String = vg_club_logo_fed
        ' File.Exists returns False for an empty or null path as well as for a missing file, so an
        ' unset global hides the federation logo rather than failing.
        If System.IO.File.Exists(myfilepic_logo_fed) Then
            imgToDisplay_logo_fed.Visible = True
            imgToDisplay_logo_fed.Image = New Bitmap(myfilepic_logo_fed)
        Else
            imgToDisplay_logo_fed.Visible = False
        End If
        '------------------

        '------------------

        Dim nome_gara As New Label
        nome_gara = Me.Sections("PageHeader1").Controls("Label14")
        ' The event name is set once here, so the same title appears in the header of every page.
        nome_gara.Text = vg_desgara


        '-------------------

        Dim imgToDisplay_logo_societa As New Picture

        ' Unlike the federation logo, the club logo sits in PageFooter1, so the lookup must use
        ' the footer section name.
        imgToDisplay_logo_societa = Me.Sections("PageFooter1").Controls("Picture3")
        'controllo che ci sia effettivamente il logo del club  e in caso positivo lo carico
        Dim myfilepic_logo As String = vg_club_logo
        If System.IO.File.Exists(myfilepic_logo) Then
            imgToDisplay_logo_societa.Visible = True
            imgToDisplay_logo_societa.Image = New Bitmap(myfilepic_logo)
        Else
            imgToDisplay_logo_societa.Visible = False
        End If
        '------------------

        '------------------

        If vg_sponsor_all_InOne = 1 Then

            ' When the single-sponsor flag is 1, all eight separate sponsor slots are hidden and
            ' only the first sponsor path is used, drawn into SponsorUnico. Stretch scales the
            ' image to the control's bounds without keeping its aspect ratio.
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False


            Dim myfilepic_logo_s1 As String = vg_club_sponsor1
            If System.IO.File.Exists(myfilepic_logo_s1) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(myfilepic_logo_s1)
                SponsorUnico.SizeMode = SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If

        Else

            ' Otherwise each sponsor path goes to its own footer slot: sponsors 1 to 4 go to
            ' Picture4 through Picture7, and sponsors 5 to 8 go to Picture9 through Picture12,
            ' with Picture8 not part of the mapping. Each slot is checked on its own, so a missing
            ' file hides only that slot.
            Dim imgToDisplay_logo_s1 As New Picture
            imgToDisplay_logo_s1 = Me.Sections("PageFooter1").Controls("Picture4")
            'controllo che ci sia effettivamente il logo del club  e in caso positivo lo carico
            Dim myfilepic_logo_s1 As String = vg_club_sponsor1
            If System.IO.File.Exists(myfilepic_logo_s1) Then
                imgToDisplay_logo_s1.Visible = True
                imgToDisplay_logo_s1.Image = New Bitmap(myfilepic_logo_s1)
            Else
                imgToDisplay_logo_s1.Visible = False
            End If

            Dim imgToDisplay_logo_s2 As New Picture
            imgToDisplay_logo_s2 = Me.Sections("PageFooter1").Controls("Picture5")
            'controllo che ci sia effettivamente il logo del club  e in caso positivo lo carico
            Dim myfilepic_logo_s2 As String = vg_club_sponsor2
            If System.IO.File.Exists(myfilepic_logo_s2) Then
                imgToDisplay_logo_s2.Visible = True
                imgToDisplay_logo_s2.Image = New Bitmap(myfilepic_logo_s2)
            Else
                imgToDisplay_logo_s2.Visible = False
            End If

            Dim imgToDisplay_logo_s3 As New Picture
            imgToDisplay_logo_s3 = Me.Sections("PageFooter1").Controls("Picture6")
            'controllo che ci sia effettivamente il logo del club  e in caso positivo lo carico
            Dim myfilepic_logo_s3 As String = vg_club_sponsor3
            If System.IO.File.Exists(myfilepic_logo_s3) Then
                imgToDisplay_logo_s3.Visible = True
                imgToDisplay_logo_s3.Image = New Bitmap(myfilepic_logo_s3)
            Else
                imgToDisplay_logo_s3.Visible = False
            End If

            Dim imgToDisplay_logo_s4 As New Picture
            imgToDisplay_logo_s4 = Me.Sections("PageFooter1").Controls("Picture7")
            'controllo che ci sia effettivamente il logo del club  e in caso positivo lo carico
            Dim myfilepic_logo_s4 As String = vg_club_sponsor4
            If System.IO.File.Exists(myfilepic_logo_s4) Then
                imgToDisplay_logo_s4.Visible = True
                imgToDisplay_logo_s4.Image = New Bitmap(myfilepic_logo_s4)
            Else
                imgToDisplay_logo_s4.Visible = False
            End If

            Dim imgToDisplay_logo_s5 As New Picture
            imgToDisplay_logo_s5 = Me.Sections("PageFooter1").Controls("Picture9")
            'controllo che ci sia effettivamente il logo del club  e in caso positivo lo carico
            Dim myfilepic_logo_s5 As String = vg_club_sponsor5
            If System.IO.File.Exists(myfilepic_logo_s5) Then
                imgToDisplay_logo_s5.Visible = True
                imgToDisplay_logo_s5.Image = New Bitmap(myfilepic_logo_s5)
            Else
                imgToDisplay_logo_s5.Visible = False
            End If

            Dim imgToDisplay_logo_s6 As New Picture
            imgToDisplay_logo_s6 = Me.Sections("PageFooter1").Controls("Picture10")
            'controllo che ci sia effettivamente il logo del club  e in caso positivo lo carico
            Dim myfilepic_logo_s6 As String = vg_club_sponsor6
            If System.IO.File.Exists(myfilepic_logo_s6) Then
                imgToDisplay_logo_s6.Visible = True
                imgToDisplay_logo_s6.Image = New Bitmap(myfilepic_logo_s6)
            Else
                imgToDisplay_logo_s6.Visible = False
            End If

            Dim imgToDisplay_logo_s7 As New Picture
            imgToDisplay_logo_s7 = Me.Sections("PageFooter1").Controls("Picture11")
            'controllo che ci sia effettivamente il logo del club  e in caso positivo lo carico
            Dim myfilepic_logo_s7 As String = vg_club_sponsor7
            If System.IO.File.Exists(myfilepic_logo_s7) Then
                imgToDisplay_logo_s7.Visible = True
                imgToDisplay_logo_s7.Image = New Bitmap(myfilepic_logo_s7)
            Else
                imgToDisplay_logo_s7.Visible = False
            End If

            Dim imgToDisplay_logo_s8 As New Picture
            imgToDisplay_logo_s8 = Me.Sections("PageFooter1").Controls("Picture12")
            'controllo che ci sia effettivamente il logo del club  e in caso positivo lo carico
            Dim myfilepic_logo_s8 As String = vg_club_sponsor8
            If System.IO.File.Exists(myfilepic_logo_s8) Then
                imgToDisplay_logo_s8.Visible = True
                imgToDisplay_logo_s8.Image = New Bitmap(myfilepic_logo_s8)
            Else
                imgToDisplay_logo_s8.Visible = False
            End If

            End If

        '------------------

        '----------------------------------------------------
        'LOGO MIO
        '----------------------------------------------------
        Dim imgToDisplay_logo_by As New Picture

        imgToDisplay_logo_by = Me.Sections("PageFooter1").Controls("Picture2")
        Dim myfilepic_logo_by As String
        ' The whole path is joined by string concatenation before Path.Combine, which, given a
        ' single argument, returns it unchanged. AppDomain BaseDirectory normally ends with a
        ' directory separator, so none is inserted before the subfolder name.
        myfilepic_logo_by = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "Miscellaneus/" + _
                                      "MultiPullbyEP1.png")

        'controllo che ci sia effettivamente il logo del club  e in caso positivo lo carico
        If System.IO.File.Exists(myfilepic_logo_by) Then
            imgToDisplay_logo_by.Visible = True
            imgToDisplay_logo_by.Image = New Bitmap(myfilepic_logo_by)
        Else
            imgToDisplay_logo_by.Visible = False
        End If
        '--------------------------------------------------------------

        '------------------

        '----------------------------------------------------------------
        'imposto intestazione colonne in base a lingua
        '----------------------------------------------------------------
        Dim mylabel_pettorale_h As New Label
        ' Column captions are looked up in PageHeader1, while the four day captions are in Detail1
        ' and the footer caption is in PageFooter1. Each lookup must name the section where its
        ' label actually sits.
        mylabel_pettorale_h = Me.Sections("PageHeader1").Controls("Label12")
        Dim mylabel_nome_h As New Label
        mylabel_nome_h = Me.Sections("PageHeader1").Controls("Label5")
        Dim mylabel_pettorale_f As New Label
        mylabel_pettorale_f = Me.Sections("PageHeader1").Controls("Label16")

        Dim mylabel_cat_h As New Label
        mylabel_cat_h = Me.Sections("PageHeader1").Controls("Label6")
        Dim mylabel_naz_h As New Label
        mylabel_naz_h = Me.Sections("PageHeader1").Controls("Label15")
        Dim mylabel_campo_h As New Label
        mylabel_campo_h = Me.Sections("PageHeader1").Controls("Label10")
        Dim mylabel_orario_h As New Label
        mylabel_orario_h = Me.Sections("PageHeader1").Controls("Label11")
        Dim mylabel_orario_0_h As New Label
        mylabel_orario_0_h = Me.Sections("PageHeader1").Controls("Label8")

        Dim mylabel_giorno1 As New Label
        mylabel_giorno1 = Me.Sections("Detail1").Controls("Label9")
        Dim mylabel_giorno2 As New Label
        mylabel_giorno2 = Me.Sections("Detail1").Controls("Label1")
        Dim mylabel_giorno3 As New Label
        mylabel_giorno3 = Me.Sections("Detail1").Controls("Label2")
        Dim mylabel_giorno4 As New Label
        mylabel_giorno4 = Me.Sections("Detail1").Controls("Label3")
        Dim mylabel_footer As New Label
        mylabel_footer = Me.Sections("PageFooter1").Controls("Label4")


        ' Label12 and Label16 both receive the Generic_Pettorale text, even though Label16 is
        ' fetched into a variable with an _f suffix.
        mylabel_pettorale_h.Text = Resources.Master.Resources.stringhe.Generic_Pettorale
        mylabel_pettorale_f.Text = Resources.Master.Resources.stringhe.Generic_Pettorale
        mylabel_nome_h.Text = Resources.Master.Resources.stringhe.Generic_Nome
        mylabel_cat_h.Text = Resources.Master.Resources.stringhe.intest_cat
        mylabel_naz_h.Text = Resources.Master.Resources.stringhe.intest_naz
        mylabel_campo_h.Text = Resources.Master.Resources.stringhe.Generic_Campo
        mylabel_orario_h.Text = Resources.Master.Resources.stringhe.Generic_Orario
        mylabel_orario_0_h.Text = Resources.Master.Resources.stringhe.Report_orario0

        ' Each day caption is the Generic_Giorno text followed by a space, the day number and a
        ' colon. For example, if the resource held Day, Label9 would read Day 1: and Label3 would
        ' read Day 4:.
        mylabel_giorno1.Text = Resources.Master.Resources.stringhe.Generic_Giorno + " 1:"
        mylabel_giorno2.Text = Resources.Master.Resources.stringhe.Generic_Giorno + " 2:"
        mylabel_giorno3.Text = Resources.Master.Resources.stringhe.Generic_Giorno + " 3:"
        mylabel_giorno4.Text = Resources.Master.Resources.stringhe.Generic_Giorno + " 4:"

        mylabel_footer.Text = Resources.Master.Resources.stringhe.F_C_Report71

        '-----------------------------------------------------------------
        ' metto invisibili queste label
        '------------------------------------------------------------------

        Me.txtgiorno1a.Visible = False
        Me.txtgiorno2a.Visible = False
        Me.txtgiorno3a.Visible = False
        Me.txtgiorno4a.Visible = False

    End Sub

  
    ''' <summary>
    ''' Runs for each detail record just before it is laid out. The eight txtcampo boxes arrive
    ''' holding numbers from the data, and each is turned into a name through the shared lookup on
    ''' TimeTableSingle_Sporting_3giorni. Boxes are paired by day: 1 and 2 use day 1, 3 and 4 day 2,
    ''' 5 and 6 day 3, and 7 and 8 day 4.
    ''' </summary>
    Private Sub Detail1_Format(ByVal sender As Object, ByVal eArgs As System.EventArgs) Handles Detail1.Format
        ' NewPage is first set to None and then set to After at the end of the handler. With no
        ' early exit in between, every record ends up with After.
        Detail1.NewPage = NewPage.None

        ' Val reads the leading numeric part of the text, so 3 gives 3 and an empty or non-numeric
        ' box gives 0. An empty lookup result leaves the box text untouched, so a number with no
        ' matching name still prints as a number.
        Dim strnome_campo As String = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo1.Text), 1)
        If strnome_campo <> "" Then
            txtcampo1.Text = strnome_campo
        End If

        strnome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo2.Text), 1)
        If strnome_campo <> "" Then
            txtcampo2.Text = strnome_campo
        End If

        ' From here the day argument moves to 2. Changing the day paired with a box changes whose
        ' names appear in that column, not just the label above it.
        strnome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo3.Text), 2)
        If strnome_campo <> "" Then
            txtcampo3.Text = strnome_campo
        End If


        strnome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo4.Text), 2)
        If strnome_campo <> "" Then
            txtcampo4.Text = strnome_campo
        End If

        strnome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo5.Text), 3)
        If strnome_campo <> "" Then
            txtcampo5.Text = strnome_campo
        End If

        strnome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo6.Text), 3)
        If strnome_campo <> "" Then
            txtcampo6.Text = strnome_campo
        End If

        strnome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo7.Text), 4)
        If strnome_campo <> "" Then
            txtcampo7.Text = strnome_campo
        End If

        strnome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo8.Text), 4)
        If strnome_campo <> "" Then
            txtcampo8.Text = strnome_campo
        End If

            ' A page break after each detail section puts every record on its own page, so the
            ' header and footer set in ReportStart repeat with each record.
            Detail1.NewPage = NewPage.After

    End Sub
End Class
