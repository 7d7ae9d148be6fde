' Fills a time-table report's page header and footer once when the report starts, then turns
' numeric field identifiers into field names for each detail record. ReportStart runs before any
' section is formatted. It finds controls by name in PageHeader1, PageFooter1 and Detail1, then
' gives them logos, the heading, the event description, sponsor images and localized captions,
' mostly from global variables. Detail1_Format then rewrites the five txtcampo boxes through a
' shared lookup fixed to day 1, and ends the page after each record. Pictures whose path is empty
' or not found on disk are hidden.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class TimeTableSingle_ISSF_1giorno_5serie

    ''' <summary>
    ''' Runs once per report run, so values set here are shared by every page. Each lookup first
    ''' creates a new control and then replaces it with the instance fetched by name, which is the
    ''' one the report renders.
    ''' </summary>
    Private Sub TimeTableSingle_ISSF_1giorno_5serie_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Dim Picture1 As Picture = New Picture
        Picture1 = Me.Sections("PageHeader1").Controls.Item("Picture1")
        Dim Label13 As Label = New Label
        Label13 = Me.Sections("PageHeader1").Controls.Item("Label13")

        ' The logo path depends on vg_discipline_atene. An empty result hides Picture1, and any
        ' other value is loaded as a bitmap without an existence check.
        Dim clogo As String = scelta_logo_stampa(vg_discipline_atene)
        If clogo = "" Then
            Picture1.Visible = False
        Else
            Picture1.Image = New System.Drawing.Bitmap(clogo)
        End If

        Dim intestazione As String = scelta_intestazione_stampa()
        Label13.Text = intestazione


        Dim Picture13 As Picture = New Picture
        Picture13 = Me.Sections("PageHeader1").Controls.Item("Picture13")
        Dim clogo_fed As String = vg_club_logo_fed
        If IO.File.Exists(clogo_fed) Then
            ' Visible is set back to True explicitly, so the picture also shows when its designer
            ' default is hidden.
            Picture13.Visible = True
            Picture13.Image = New System.Drawing.Bitmap(clogo_fed)
        Else
            Picture13.Visible = False
        End If

        Dim Label14 As Label = New Label
        Label14 = Me.Sections("PageHeader1").Controls.Item("Label14")
        Label14.Text = vg_desgara

        Dim Picture3 As Picture = New Picture
        Picture3 = Me.Sections("PageFooter1").Controls.Item("Picture3")
        Dim clogop As String = vg_club_logo
        If IO.File.Exists(clogop) Then
            Picture3.Visible = True
            Picture3.Image = New System.Drawing.Bitmap(clogop)
        Else
            Picture3.Visible = False
        End If

        ' A value of 1 shows one stretched sponsor image in SponsorUnico and hides the eight
        ' separate slots. Any other value fills the eight slots and leaves SponsorUnico as
        ' designed.
        If vg_sponsor_all_InOne = 1 Then

            ' No local variables exist in this branch, so these names refer to the class's own
            ' picture members.
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False


            Dim csponsor1 As String = vg_club_sponsor1
            If IO.File.Exists(csponsor1) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New System.Drawing.Bitmap(csponsor1)
                ' Stretch makes the single sponsor image fill the whole control whatever its
                ' original proportions.
                SponsorUnico.SizeMode = SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If

        Else
            ' The local Picture4 shadows the class member of the same name within this branch and
            ' holds the PageFooter1 control named Picture4. Sponsors 1 to 8 map to Picture4, 5, 6,
            ' 7, 9, 10, 11 and 12, so sponsor 5 lands in Picture9.
            Dim Picture4 As Picture = New Picture
            Picture4 = Me.Sections("PageFooter1").Controls.Item("Picture4")
            Dim csponsor1 As String = vg_club_sponsor1
            If IO.File.Exists(csponsor1) Then
                Picture4.Visible = True
                Picture4.Image = New System.Drawing.Bitmap(csponsor1)
            Else
                Picture4.Visible = False
            End If

            Dim Picture5 As Picture = New Picture
            Picture5 = Me.Sections("PageFooter1").Controls.Item("Picture5")
            Dim csponsor2 As String = vg_club_sponsor2
            If IO.File.Exists(csponsor2) Then
                Picture5.Visible = True
                Picture5.Image = New System.Drawing.Bitmap(csponsor2)
            Else
                Picture5.Visible = False
            End If

            Dim Picture6 As Picture = New Picture
            Picture6 = Me.Sections("PageFooter1").Controls.Item("Picture6")
            Dim csponsor3 As String = vg_club_sponsor3
            If IO.File.Exists(csponsor3) Then
                Picture6.Visible = True
                Picture6.Image = New System.Drawing.Bitmap(csponsor3)
            Else
                Picture6.Visible = False
            End If

            Dim Picture7 As Picture = New Picture
            Picture7 = Me.Sections("PageFooter1").Controls.Item("Picture7")
            Dim csponsor4 As String = vg_club_sponsor4
            If IO.File.Exists(csponsor4) Then
                Picture7.Visible = True
                Picture7.Image = New System.Drawing.Bitmap(csponsor4)
            Else
                Picture7.Visible = False
            End If

            Dim Picture9 As Picture = New Picture
            Picture9 = Me.Sections("PageFooter1").Controls.Item("Picture9")
            Dim csponsor5 As String = vg_club_sponsor5
            If IO.File.Exists(csponsor5) Then
                Picture9.Visible = True
                Picture9.Image = New System.Drawing.Bitmap(csponsor5)
            Else
                Picture9.Visible = False
            End If

            Dim Picture10 As Picture = New Picture
            Picture10 = Me.Sections("PageFooter1").Controls.Item("Picture10")
            Dim csponsor6 As String = vg_club_sponsor6
            If IO.File.Exists(csponsor6) Then
                Picture10.Visible = True
                Picture10.Image = New System.Drawing.Bitmap(csponsor6)
            Else
                Picture10.Visible = False
            End If

            Dim Picture11 As Picture = New Picture
            Picture11 = Me.Sections("PageFooter1").Controls.Item("Picture11")
            Dim csponsor7 As String = vg_club_sponsor7
            If IO.File.Exists(csponsor7) Then
                Picture11.Visible = True
                Picture11.Image = New System.Drawing.Bitmap(csponsor7)
            Else
                Picture11.Visible = False
            End If

            Dim Picture12 As Picture = New Picture
            Picture12 = Me.Sections("PageFooter1").Controls.Item("Picture12")
            Dim csponsor8 As String = vg_club_sponsor8
            If IO.File.Exists(csponsor8) Then
                Picture12.Visible = True
                Picture12.Image = New System.Drawing.Bitmap(csponsor8)
            Else
                Picture12.Visible = False
            End If
        End If

        Dim picEP As Picture = New Picture
        picEP = Me.Sections("PageFooter1").Controls.Item("Picture2")
        ' The relative subpath is appended to the application base directory by string
        ' concatenation before Path.Combine receives it, so Combine gets a single argument.
        Dim clogoEP1 As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        If IO.File.Exists(clogoEP1) Then
            picEP.Visible = True
            picEP.Image = New System.Drawing.Bitmap(clogoEP1)
        Else
            picEP.Visible = False
        End If

        ' Variable names do not match control names: Label1 holds header control Label12, Label2
        ' holds Label5, Label3 holds Label16, Label11 holds Label8. Label9 comes from Detail1 and
        ' Label4 from the footer.
        Dim Label1, Label2, Label3, Label5, Label6, Label7, Label10, Label11, Label9, Label4, Label21 As Label
        Label1 = New Label
        Label1 = Me.Sections("PageHeader1").Controls.Item("Label12")
        Label2 = New Label
        Label2 = Me.Sections("PageHeader1").Controls.Item("Label5")
        Label3 = New Label
        Label3 = Me.Sections("PageHeader1").Controls.Item("Label16")
        Label5 = New Label
        Label5 = Me.Sections("PageHeader1").Controls.Item("Label6")
        Label6 = New Label
        Label6 = Me.Sections("PageHeader1").Controls.Item("Label15")
        Label7 = New Label
        Label7 = Me.Sections("PageHeader1").Controls.Item("Label10")
        Label10 = New Label
        Label10 = Me.Sections("PageHeader1").Controls.Item("Label11")

        Label11 = New Label
        Label11 = Me.Sections("PageHeader1").Controls.Item("Label8")
        Label9 = New Label
        Label9 = Me.Sections("Detail1").Controls.Item("Label9")
        Label4 = New Label
        Label4 = Me.Sections("PageFooter1").Controls.Item("Label4")


        Label21 = New Label
        Label21 = Me.Sections("PageHeader1").Controls.Item("Label21")

        ' Captions come from the resource class, so they follow the resource culture. The
        ' Pettorale caption heads two header columns, Label12 and Label16.
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Pettorale
        Label3.Text = Resources.Master.Resources.stringhe.Generic_Pettorale
        Label2.Text = Resources.Master.Resources.stringhe.Generic_Nome

        Label5.Text = Resources.Master.Resources.stringhe.intest_cat
        Label6.Text = Resources.Master.Resources.stringhe.intest_naz

        Label7.Text = Resources.Master.Resources.stringhe.Generic_Campo
        Label10.Text = Resources.Master.Resources.stringhe.Generic_Orario

        Label11.Text = Resources.Master.Resources.stringhe.Report_orario0
        ' The day caption is fixed at day 1, matching the day argument that Detail1_Format passes
        ' to each field-name lookup.
        Label9.Text = Resources.Master.Resources.stringhe.Generic_Giorno & " 1:"
        Label4.Text = Resources.Master.Resources.stringhe.F_C_Report71
        Label21.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ": "


    End Sub

    ''' <summary>
    ''' Runs for every detail record before it renders, after its bound text boxes have received
    ''' their values.
    ''' </summary>
    Private Sub Detail1_Format(ByVal sender As Object, ByVal eArgs As System.EventArgs) Handles Detail1.Format

        ' Resetting to None first and setting After at the end leaves each formatted record
        ' closing its own page.
        Detail1.NewPage = NewPage.None
        Dim cnomecampo As String
        ' Val reads the leading number of the text, so "3" and "3A" both give 3 and empty or
        ' non-numeric text gives 0. CInt then makes it an integer. When the lookup for that number
        ' on day 1 returns a non-empty name, the box shows the name. An empty result leaves the
        ' original number in place.
        cnomecampo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo1.Text)), 1)
        If cnomecampo <> "" Then
            txtcampo1.Text = cnomecampo
        End If

        ' Same conversion for the second series; each box is resolved on its own, so one missing
        ' name does not affect the others.
        cnomecampo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo2.Text)), 1)
        If cnomecampo <> "" Then
            txtcampo2.Text = cnomecampo
        End If

        cnomecampo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo3.Text)), 1)
        If cnomecampo <> "" Then
            txtcampo3.Text = cnomecampo
        End If

        cnomecampo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo4.Text)), 1)
        If cnomecampo <> "" Then
            txtcampo4.Text = cnomecampo
        End If

        ' Fifth and last series; the report has exactly five field columns, txtcampo1 to
        ' txtcampo5.
        cnomecampo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo5.Text)), 1)
        If cnomecampo <> "" Then
            txtcampo5.Text = cnomecampo
        End If

        ' Set last, after every field name has been resolved, so the break follows the completed
        ' record.
        Detail1.NewPage = NewPage.After
    End Sub

End Class
