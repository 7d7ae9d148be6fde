' Prepares the Medals section report when it starts, before any data is printed. It loads the
' header and footer pictures from paths held in shared settings, writes localized column headings
' and two titles, and resets ten groups of result labels and ten one-column tables to
' placeholders. It then walks dt_medals in row order. The first four rows fill four label groups,
' each with its own Medals_16 subreport bound to one of the first four tables, and each of the
' first six rows is passed to estraggo_tir_semifinale with a slot number from 1 to 6. The resets
' must run before the loop, because the loop only overwrites slots it has rows for.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Imports System.IO

Partial Public Class Medals
    Inherits GrapeCity.ActiveReports.SectionReport

    Private Sub Medals_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        ' Controls are found by section and control name, so these strings must match the names in
        ' the report designer; the picture created with New is replaced at once by the one found.
        Dim logo_sinistra As Picture = New Picture
        logo_sinistra = CType(Me.Sections("ReportHeader1").Controls("Picture1"), SectionReportModel.Picture)
        Dim intest As SectionReportModel.Label = New SectionReportModel.Label
        intest = CType(Me.Sections("ReportHeader1").Controls("Label1"), SectionReportModel.Label)

        Dim appo_path_logo_sx As String
        appo_path_logo_sx = GenericStampe.scelta_logo_stampa(vg_discipline_atene)

        ' An empty path is the only case that hides the left logo. Any other path goes straight to
        ' Bitmap without a File.Exists check, so it must name a readable image file or the Bitmap
        ' constructor throws.
        If appo_path_logo_sx = "" Then
            logo_sinistra.Visible = False
        Else
            logo_sinistra.Image = New Bitmap(appo_path_logo_sx)
        End If

        Dim appo_intest_stampa As String
        appo_intest_stampa = GenericStampe.scelta_intestazione_stampa()

        ' The header label gets whatever scelta_intestazione_stampa returns, including an empty
        ' string.
        intest.Text = appo_intest_stampa

        Dim logo_fed As Picture = New Picture
        logo_fed = CType(Me.Sections("ReportHeader1").Controls("Picture13"), SectionReportModel.Picture)

        Dim appoggionew As String = vg_club_logo_fed
        ' File.Exists returns False for Nothing, for an empty string and for a missing file, so in
        ' each of those cases the federation logo is hidden instead of failing.
        If File.Exists(appoggionew) Then
            logo_fed.Visible = True
            logo_fed.Image = New Bitmap(appoggionew)
        Else
            logo_fed.Visible = False
        End If

        Dim nome_gara As SectionReportModel.Label = New SectionReportModel.Label
        nome_gara = CType(Me.Sections("ReportHeader1").Controls("Label2"), SectionReportModel.Label)
        ' The competition name is copied as is from the shared vg_desgara value.
        nome_gara.Text = vg_desgara

        Dim logo_dx As Picture = New Picture
        logo_dx = CType(Me.Sections("PageFooter1").Controls("Picture3"), SectionReportModel.Picture)

        Dim appoggio5 As String = vg_club_logo
        ' The club logo sits in the page footer, not the header, so it is drawn on every page.
        If File.Exists(appoggio5) Then
            logo_dx.Visible = True
            logo_dx.Image = New Bitmap(appoggio5)
        Else
            logo_dx.Visible = False
        End If

        ' A value of exactly 1 selects single-banner mode. Every other value, including 0, falls
        ' to the eight separate sponsor slots in the Else branch.
        If vg_sponsor_all_InOne = 1 Then

            ' The eight per-sponsor pictures are hidden so they cannot overlap the single banner
            ' that replaces them.
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False

            ' Only sponsor 1's path is used in this mode; sponsors 2 to 8 are ignored.
            Dim appoggio6 As String = vg_club_sponsor1
            If File.Exists(appoggio6) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(appoggio6)
                ' Stretch makes the single sponsor image fill the whole SponsorUnico box, whatever
                ' its own aspect ratio.
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If

        Else

            ' Sponsor settings 1 to 8 map in order to Picture4, 5, 6, 7, 9, 10, 11 and 12;
            ' Picture8 is not part of the mapping. SponsorUnico is not touched in this branch, so
            ' it keeps the visibility set in the designer.
            Dim sponsor_1 As Picture = New Picture
            sponsor_1 = CType(Me.Sections("PageFooter1").Controls("Picture4"), SectionReportModel.Picture)
            Dim appoggio6 As String = vg_club_sponsor1
            If File.Exists(appoggio6) Then
                sponsor_1.Visible = True
                sponsor_1.Image = New Bitmap(appoggio6)
            Else
                sponsor_1.Visible = False
            End If

            Dim sponsor_2 As Picture = New Picture
            sponsor_2 = CType(Me.Sections("PageFooter1").Controls("Picture5"), SectionReportModel.Picture)
            Dim appoggio7 As String = vg_club_sponsor2
            If File.Exists(appoggio7) Then
                sponsor_2.Visible = True
                sponsor_2.Image = New Bitmap(appoggio7)
            Else
                sponsor_2.Visible = False
            End If

            Dim sponsor_3 As Picture = New Picture
            sponsor_3 = CType(Me.Sections("PageFooter1").Controls("Picture6"), SectionReportModel.Picture)
            Dim appoggio8 As String = vg_club_sponsor3
            If File.Exists(appoggio8) Then
                sponsor_3.Visible = True
                sponsor_3.Image = New Bitmap(appoggio8)
            Else
                sponsor_3.Visible = False
            End If

            Dim sponsor_4 As Picture = New Picture
            sponsor_4 = CType(Me.Sections("PageFooter1").Controls("Picture7"), SectionReportModel.Picture)
            Dim appoggio9 As String = vg_club_sponsor4
            If File.Exists(appoggio9) Then
                sponsor_4.Visible = True
                sponsor_4.Image = New Bitmap(appoggio9)
            Else
                sponsor_4.Visible = False
            End If

            Dim sponsor_5 As Picture = New Picture
            sponsor_5 = CType(Me.Sections("PageFooter1").Controls("Picture9"), SectionReportModel.Picture)
            Dim appoggio10 As String = vg_club_sponsor5
            If File.Exists(appoggio10) Then
                sponsor_5.Visible = True
                sponsor_5.Image = New Bitmap(appoggio10)
            Else
                sponsor_5.Visible = False
            End If

            Dim sponsor_6 As Picture = New Picture
            sponsor_6 = CType(Me.Sections("PageFooter1").Controls("Picture10"), SectionReportModel.Picture)
            Dim appoggio11 As String = vg_club_sponsor6
            If File.Exists(appoggio11) Then
                sponsor_6.Visible = True
                sponsor_6.Image = New Bitmap(appoggio11)
            Else
                sponsor_6.Visible = False
            End If

            Dim sponsor_7 As Picture = New Picture
            sponsor_7 = CType(Me.Sections("PageFooter1").Controls("Picture11"), SectionReportModel.Picture)
            Dim appoggio12 As String = vg_club_sponsor7
            If File.Exists(appoggio12) Then
                sponsor_7.Visible = True
                sponsor_7.Image = New Bitmap(appoggio12)
            Else
                sponsor_7.Visible = False
            End If

            Dim sponsor_8 As Picture = New Picture
            sponsor_8 = CType(Me.Sections("PageFooter1").Controls("Picture12"), SectionReportModel.Picture)
            Dim appoggio13 As String = vg_club_sponsor8
            If File.Exists(appoggio13) Then
                sponsor_8.Visible = True
                sponsor_8.Image = New Bitmap(appoggio13)
            Else
                sponsor_8.Visible = False
            End If

        End If

        Dim pic_Bottom As Picture = New Picture
        pic_Bottom = CType(Me.Sections("PageFooter1").Controls("Picture2"), SectionReportModel.Picture)
        ' Path.Combine gets one string that is already joined, so it returns it unchanged. The
        ' result is only a valid path because BaseDirectory normally ends with a directory
        ' separator.
        Dim appoggioBot As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        If File.Exists(appoggioBot) Then
            pic_Bottom.Visible = True
            pic_Bottom.Image = New Bitmap(appoggioBot)
        Else
            pic_Bottom.Visible = False
        End If

        ' Each heading string is written to two labels, one in each block (Label4 to Label10 and
        ' Label100 to Label106), so both tables show the same localized column names.
        Label4.Text = Resources.Master.Resources.stringhe.intest_p
        Label100.Text = Resources.Master.Resources.stringhe.intest_p
        Label5.Text = Resources.Master.Resources.stringhe.intest_dor
        Label101.Text = Resources.Master.Resources.stringhe.intest_dor
        Label6.Text = Resources.Master.Resources.stringhe.Generic_Nome
        Label102.Text = Resources.Master.Resources.stringhe.Generic_Nome
        Label7.Text = Resources.Master.Resources.stringhe.intest_naz
        Label103.Text = Resources.Master.Resources.stringhe.intest_naz
        Label8.Text = Resources.Master.Resources.stringhe.Generic_Risultati
        Label104.Text = Resources.Master.Resources.stringhe.Generic_Risultati
        Label9.Text = Resources.Master.Resources.stringhe.Generic_Totale
        Label105.Text = Resources.Master.Resources.stringhe.Generic_Totale
        Label10.Text = Resources.Master.Resources.stringhe.Generic_note
        Label106.Text = Resources.Master.Resources.stringhe.Generic_note

        Dim appo_title As String
        ' With discipline "Trap", this gives the Generic_Risultati text followed by " MEDAL
        ' MATCHES - Trap"; the semifinal title below is built the same way.
        appo_title = Resources.Master.Resources.stringhe.Generic_Risultati + " MEDAL MATCHES - " + vg_discipline_atene
        Label3.Text = appo_title

        Dim appo_title_2 As String
        appo_title_2 = Resources.Master.Resources.stringhe.Generic_Risultati + " SEMIFINAL - " + vg_discipline_atene
        Label99.Text = appo_title_2

        ' Ten slots of six labels each are reset in this order: bib, surname, first name, nation,
        ' shm set to "0", and an empty extra-medal label. For example, slot 1 is Label12 to
        ' Label15, Label76 and Label77. Only slots 1 to 4 are overwritten later in this method, so
        ' slots 5 to 10 keep these placeholders here.
        Label12.Text = "---"
        Label13.Text = "---"
        Label14.Text = "---"
        Label15.Text = "---"
        Label76.Text = "0"
        Label77.Text = "" 'Label extra medaglie
        Label79.Text = "---"
        Label80.Text = "---"
        Label81.Text = "---"
        Label82.Text = "---"
        Label83.Text = "0"
        Label84.Text = "" 'Label extra medaglie
        Label86.Text = "---"
        Label87.Text = "---"
        Label88.Text = "---"
        Label89.Text = "---"
        Label90.Text = "0"
        Label91.Text = "" 'Label extra medaglie
        Label93.Text = "---"
        Label94.Text = "---"
        Label95.Text = "---"
        Label96.Text = "---"
        Label97.Text = "0"
        Label98.Text = "" 'Label extra medaglie
        Label108.Text = "---"
        Label109.Text = "---"
        Label111.Text = "---"
        ' Label111 is reset before Label110; order does not matter because each assignment is
        ' independent.
        Label110.Text = "---"
        Label112.Text = "0"
        Label113.Text = "" 'Label extra medaglie
        Label114.Text = "---"
        Label115.Text = "---"
        Label116.Text = "---"
        Label117.Text = "---"
        Label118.Text = "0"
        Label119.Text = "" 'Label extra medaglie
        Label121.Text = "---"
        Label122.Text = "---"
        Label123.Text = "---"
        Label124.Text = "---"
        Label125.Text = "0"
        Label126.Text = "" 'Label extra medaglie
        Label128.Text = "---"
        Label129.Text = "---"
        Label130.Text = "---"
        Label131.Text = "---"
        Label132.Text = "0"
        Label133.Text = "" 'Label extra medaglie
        Label135.Text = "---"
        Label136.Text = "---"
        Label137.Text = "---"
        Label138.Text = "---"
        Label139.Text = "0"
        Label140.Text = "" 'Label extra medaglie
        Label142.Text = "---"
        Label143.Text = "---"
        Label144.Text = "---"
        Label145.Text = "---"
        Label146.Text = "0"
        Label147.Text = "" 'Label extra medaglie

        ' Removing the columns, then the rows, then adding a single string column "piattelli"
        ' leaves each table empty with a known schema. A second ReportStart on the same instance
        ' therefore starts from nothing instead of adding rows to old ones.
        dt_medals_piattelli1.Columns.Clear()
        dt_medals_piattelli1.Clear()
        dt_medals_piattelli1.Columns.Add("piattelli", Type.GetType("System.String"))

        dt_medals_piattelli2.Columns.Clear()
        dt_medals_piattelli2.Clear()
        dt_medals_piattelli2.Columns.Add("piattelli", Type.GetType("System.String"))

        dt_medals_piattelli3.Columns.Clear()
        dt_medals_piattelli3.Clear()
        dt_medals_piattelli3.Columns.Add("piattelli", Type.GetType("System.String"))

        ' Tables 1 to 4 are filled by the loop below. Tables 5 to 10 are only reset here.
        dt_medals_piattelli4.Columns.Clear()
        dt_medals_piattelli4.Clear()
        dt_medals_piattelli4.Columns.Add("piattelli", Type.GetType("System.String"))

        dt_medals_piattelli5.Columns.Clear()
        dt_medals_piattelli5.Clear()
        dt_medals_piattelli5.Columns.Add("piattelli", Type.GetType("System.String"))

        dt_medals_piattelli6.Columns.Clear()
        dt_medals_piattelli6.Clear()
        dt_medals_piattelli6.Columns.Add("piattelli", Type.GetType("System.String"))

        dt_medals_piattelli7.Columns.Clear()
        dt_medals_piattelli7.Clear()
        dt_medals_piattelli7.Columns.Add("piattelli", Type.GetType("System.String"))

        dt_medals_piattelli8.Columns.Clear()
        dt_medals_piattelli8.Clear()
        dt_medals_piattelli8.Columns.Add("piattelli", Type.GetType("System.String"))

        dt_medals_piattelli9.Columns.Clear()
        dt_medals_piattelli9.Clear()
        dt_medals_piattelli9.Columns.Add("piattelli", Type.GetType("System.String"))

        dt_medals_piattelli10.Columns.Clear()
        dt_medals_piattelli10.Clear()
        dt_medals_piattelli10.Columns.Add("piattelli", Type.GetType("System.String"))

        ' An empty dt_medals skips the whole loop and leaves every placeholder set above.
        If dt_medals.Rows.Count > 0 Then

            ' The row index selects the slot, so the order of rows in dt_medals decides who
            ' appears in which position. Rows with an index of 6 or more match no Case and are
            ' ignored.
            For w = 0 To dt_medals.Rows.Count - 1
                Select Case w
                    Case 0
                        ' Each field is converted to String when it is assigned to Text, so these
                        ' columns must not hold DBNull; Visual Basic cannot convert DBNull to
                        ' String and would throw.
                        Label12.Text = dt_medals.Rows(w).Item("bib_finale") 'bib_finale
                        Label13.Text = dt_medals.Rows(w).Item("cognome") 'cognome
                        Label14.Text = dt_medals.Rows(w).Item("nome") 'nome
                        Label15.Text = dt_medals.Rows(w).Item("naz") 'naz
                        Label76.Text = dt_medals.Rows(w).Item("shm") 'shm
                        ' appo is set only from the first row's specialita column. Later rows
                        ' never change it.
                        appo = dt_medals.Rows(w).Item("specialita") 'specialita
                        ' Each slot's table gets exactly one row holding that athlete's
                        ' medal_piattelli value. AcceptChanges marks the row as unchanged straight
                        ' after it is added.
                        Dim row_appo As DataRow = dt_medals_piattelli1.NewRow
                        row_appo("piattelli") = dt_medals.Rows(w).Item("medal_piattelli") 'piattelli
                        dt_medals_piattelli1.Rows.Add(row_appo)
                        dt_medals_piattelli1.AcceptChanges()

                        ' The subreport is created and bound only once per report instance. On a
                        ' later run the existing Medals_16 stays bound to the same table object,
                        ' which has just been cleared and refilled, so it still sees the current
                        ' row.
                        If _StatinoSubReport251 Is Nothing Then
                            _StatinoSubReport251 = New Medals_16
                            SubReport1.Report = _StatinoSubReport251
                            SubReport1.Report.DataSource = dt_medals_piattelli1
                        End If

                        ' The first argument is the slot number, the row index plus one, followed
                        ' by bib, final totals, surname, first name, nation and shoot-off values
                        ' from the same row.
                        estraggo_tir_semifinale(1, dt_medals.Rows(w).Item("bib_finale"), dt_medals.Rows(w).Item("tot_finale_piattelli"), dt_medals.Rows(w).Item("tot_finale"), dt_medals.Rows(w).Item("cognome"), dt_medals.Rows(w).Item("nome"), dt_medals.Rows(w).Item("naz"), dt_medals.Rows(w).Item("shoot_off_fin"))

                    Case 1
                        Label79.Text = dt_medals.Rows(w).Item("bib_finale") 'bib_finale
                        Label80.Text = dt_medals.Rows(w).Item("cognome") 'cognome
                        Label81.Text = dt_medals.Rows(w).Item("nome") 'nome
                        Label82.Text = dt_medals.Rows(w).Item("naz") 'naz
                        Label83.Text = dt_medals.Rows(w).Item("shm") 'shm
                        Dim row_appo As DataRow = dt_medals_piattelli2.NewRow
                        row_appo("piattelli") = dt_medals.Rows(w).Item("medal_piattelli") 'piattelli
                        dt_medals_piattelli2.Rows.Add(row_appo)
                        dt_medals_piattelli2.AcceptChanges()

                        ' Slot 2 repeats the slot 1 pattern with Label79 to Label83, the second
                        ' table, SubReport2 and its own cached Medals_16. Unlike slot 1, it does
                        ' not touch appo.
                        If _StatinoSubReport252 Is Nothing Then
                            _StatinoSubReport252 = New Medals_16
                            SubReport2.Report = _StatinoSubReport252
                            SubReport2.Report.DataSource = dt_medals_piattelli2
                        End If

                        estraggo_tir_semifinale(2, dt_medals.Rows(w).Item("bib_finale"), dt_medals.Rows(w).Item("tot_finale_piattelli"), dt_medals.Rows(w).Item("tot_finale"), dt_medals.Rows(w).Item("cognome"), dt_medals.Rows(w).Item("nome"), dt_medals.Rows(w).Item("naz"), dt_medals.Rows(w).Item("shoot_off_fin"))

                    Case 2
                        Label86.Text = dt_medals.Rows(w).Item("bib_finale") 'bib_finale
                        Label87.Text = dt_medals.Rows(w).Item("cognome") 'cognome
                        Label88.Text = dt_medals.Rows(w).Item("nome") 'nome
                        Label89.Text = dt_medals.Rows(w).Item("naz") 'naz
                        Label90.Text = dt_medals.Rows(w).Item("shm") 'shm
                        Dim row_appo As DataRow = dt_medals_piattelli3.NewRow
                        row_appo("piattelli") = dt_medals.Rows(w).Item("medal_piattelli") 'piattelli
                        dt_medals_piattelli3.Rows.Add(row_appo)
                        dt_medals_piattelli3.AcceptChanges()

                        ' Slot 3 uses Label86 to Label90, the third table and SubReport3.
                        If _StatinoSubReport253 Is Nothing Then
                            _StatinoSubReport253 = New Medals_16
                            SubReport3.Report = _StatinoSubReport253
                            SubReport3.Report.DataSource = dt_medals_piattelli3
                        End If

                        estraggo_tir_semifinale(3, dt_medals.Rows(w).Item("bib_finale"), dt_medals.Rows(w).Item("tot_finale_piattelli"), dt_medals.Rows(w).Item("tot_finale"), dt_medals.Rows(w).Item("cognome"), dt_medals.Rows(w).Item("nome"), dt_medals.Rows(w).Item("naz"), dt_medals.Rows(w).Item("shoot_off_fin"))

                    Case 3
                        Label93.Text = dt_medals.Rows(w).Item("bib_finale") 'bib_finale
                        Label94.Text = dt_medals.Rows(w).Item("cognome") 'cognome
                        Label95.Text = dt_medals.Rows(w).Item("nome") 'nome
                        Label96.Text = dt_medals.Rows(w).Item("naz") 'naz
                        Label97.Text = dt_medals.Rows(w).Item("shm") 'shm
                        Dim row_appo As DataRow = dt_medals_piattelli4.NewRow
                        row_appo("piattelli") = dt_medals.Rows(w).Item("medal_piattelli") 'piattelli
                        dt_medals_piattelli4.Rows.Add(row_appo)
                        dt_medals_piattelli4.AcceptChanges()

                        ' Slot 4 uses Label93 to Label97, the fourth table and SubReport4. It is
                        ' the last slot that gets labels and a subreport here.
                        If _StatinoSubReport254 Is Nothing Then
                            _StatinoSubReport254 = New Medals_16
                            SubReport4.Report = _StatinoSubReport254
                            SubReport4.Report.DataSource = dt_medals_piattelli4
                        End If

                        estraggo_tir_semifinale(4, dt_medals.Rows(w).Item("bib_finale"), dt_medals.Rows(w).Item("tot_finale_piattelli"), dt_medals.Rows(w).Item("tot_finale"), dt_medals.Rows(w).Item("cognome"), dt_medals.Rows(w).Item("nome"), dt_medals.Rows(w).Item("naz"), dt_medals.Rows(w).Item("shoot_off_fin"))

                    ' Rows 4 and 5 fill no labels, tables or subreports in this method. They are
                    ' only passed on as slots 5 and 6.
                    Case 4
                        estraggo_tir_semifinale(5, dt_medals.Rows(w).Item("bib_finale"), dt_medals.Rows(w).Item("tot_finale_piattelli"), dt_medals.Rows(w).Item("tot_finale"), dt_medals.Rows(w).Item("cognome"), dt_medals.Rows(w).Item("nome"), dt_medals.Rows(w).Item("naz"), dt_medals.Rows(w).Item("shoot_off_fin"))

                    Case 5
                        estraggo_tir_semifinale(6, dt_medals.Rows(w).Item("bib_finale"), dt_medals.Rows(w).Item("tot_finale_piattelli"), dt_medals.Rows(w).Item("tot_finale"), dt_medals.Rows(w).Item("cognome"), dt_medals.Rows(w).Item("nome"), dt_medals.Rows(w).Item("naz"), dt_medals.Rows(w).Item("shoot_off_fin"))

                End Select
            Next
        End If

    End Sub

End Class
