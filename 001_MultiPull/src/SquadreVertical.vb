''' <summary>
''' Builds a printable sheet of shooting teams for the selected race, with one detail record per
''' team number and each team's shooters shown in an embedded subreport. ReportStart fills the page
''' header and footer with logos, a title, an optional note and sponsor images, and attaches the
''' subreport instance. DataInitialize builds the list of team numbers from ds_squadre, fills any
''' gaps and binds that list as the data source. Detail1_Format then runs for each team: it uses the
''' shared counter to pick that team's rows, enriches them from ds_tiratori, hands them to the
''' subreport and adds a page break after every second team. ReportEnd disposes the subreport so the
''' next ReportStart creates a new one.
''' </summary>
Public Class SquadreVertical
    ''' <summary>
    ''' Created in ReportStart only while it is Nothing, and disposed and reset to Nothing in
    ''' ReportEnd, so each run gets a fresh instance.
    ''' </summary>
    Dim _SquadreSubRep1 As SquadreSubRepVertical = Nothing
    ''' <summary>
    ''' Declared without a type, so it holds an Object; DataInitialize stores the gap-filled, sorted
    ''' team table here before binding it.
    ''' </summary>
    Dim dt_squadre_report
    ''' <summary>
    ''' Team number of the next detail record to format; ReportStart resets it to 1, and
    ''' Detail1_Format reads it and then increments it.
    ''' </summary>
    Dim contatore As Integer = 1
    ''' <summary>
    ''' Public, and overwritten on every Detail1_Format call with the current team's first-series
    ''' rows from ds_squadre.
    ''' </summary>
    Public dr_squadre_subreport_v() As DataRow


    Private Sub SquadreVertical_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        ' Reset so that a rerun of the same report instance starts again from team 1, since
        ' Detail1_Format only increments the field.
        Me.contatore = 1
        ' The new instance is bound to the SquadreSubRep control, whose Report is later given a
        ' fresh data source for each team.
        If _SquadreSubRep1 Is Nothing Then
            _SquadreSubRep1 = New SquadreSubRepVertical()
            Me.SquadreSubRep.Report = _SquadreSubRep1
        End If

        Dim PictureLogo As New GrapeCity.ActiveReports.SectionReportModel.Picture
        PictureLogo = Me.Sections("PageHeader1").Controls("Picture1")
        Dim tLabel As New GrapeCity.ActiveReports.SectionReportModel.Label
        tLabel = Me.Sections("PageHeader1").Controls("Label6")

        Dim datiLogo As String
        ' The logo path depends on the current discipline; an empty result hides the header
        ' picture instead of loading a bitmap.
        datiLogo = scelta_logo_stampa(vg_discipline_atene)
        If datiLogo = "" Then
            PictureLogo.Visible = False
        Else
            PictureLogo.Image = New System.Drawing.Bitmap(datiLogo)
        End If
        'titolo
        Dim datiTitolo As String
        datiTitolo = scelta_intestazione_stampa()
        tLabel.Text = datiTitolo

        Dim PictureLogoClub As New GrapeCity.ActiveReports.SectionReportModel.Picture
        PictureLogoClub = Me.Sections("PageHeader1").Controls("Picture13")
        Dim directory_logo_c As String = vg_club_logo_fed
        ' The club logo is shown only when the file exists on disk, so a missing or blank path
        ' just hides the picture.
        If System.IO.File.Exists(directory_logo_c) Then
            PictureLogoClub.Visible = True
            PictureLogoClub.Image = New System.Drawing.Bitmap(directory_logo_c)
        Else
            PictureLogoClub.Visible = False
        End If

        Dim lNomeGara As New GrapeCity.ActiveReports.SectionReportModel.Label
        lNomeGara = Me.Sections("PageHeader1").Controls("Label5")
        lNomeGara.Text = vg_desgara

        Dim txtPedanePopolate As New GrapeCity.ActiveReports.SectionReportModel.Label
        txtPedanePopolate = Me.Sections("PageHeader1").Controls("Label3")

        ' This local shadows the contatore field and is used only for the note: 1 means no note
        ' and 0 means the team note is printed, and the field used for paging is left alone.
        Dim contatore As Integer = 1
        ' In modes 3 and 13 the decision comes from the team table: the note is shown when the
        ' team code has a row and vg_tipo_team is 0.
        If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
            Dim dt_team As DataTable
            dt_team = U_OpenDB.GetTable("SELECT tipologia FROM tab_gare_team WHERE cod_team= " & vg_cod_team)
            If dt_team.Rows.Count > 0 And vg_tipo_team = 0 Then
                contatore = 0
            End If
        Else
            Dim dt As DataTable
            ' Otherwise the note depends on the race's classifications: any classification type
            ' with more than one shooter turns it on.
            dt = U_OpenDB.GetTable("SELECT cod_class FROM tab_gare_classifica WHERE gara= " & vg_gara_sel)
            If dt.Rows.Count > 0 Then
                Dim query_tipo As String
                query_tipo = "SELECT DISTINCT gruppo, n_tiratori FROM tab_gare_classifiche_tipo WHERE "
                Dim codClassifica As String = String.Empty
                ' Builds an OR chain over every classification code; for codes 4 and 7 this gives
                ' "cod_class =4 OR cod_class =7 OR ".
                For ii As Integer = 0 To dt.Rows.Count - 1 Step 1
                    codClassifica += "cod_class =" & dt.Rows(ii).Item("cod_class") & " OR "
                Next
                ' Drops the trailing " OR " (four characters), turning the example into "cod_class
                ' =4 OR cod_class =7" so the WHERE clause is complete.
                If codClassifica.Trim.EndsWith("OR") Then
                    codClassifica = codClassifica.Substring(0, codClassifica.Length - 4)
                End If
                Dim strSQL As String
                strSQL = query_tipo & codClassifica

                Dim dt_tipoClassifica As DataTable
                dt_tipoClassifica = U_OpenDB.GetTable(strSQL)
                If dt_tipoClassifica.Rows.Count > 0 Then
                    For ii As Integer = 0 To dt_tipoClassifica.Rows.Count - 1 Step 1
                        ' Val yields 0 for non-numeric text, so such rows never switch the note
                        ' on; the first row above 1 ends the scan.
                        If Val(dt_tipoClassifica.Rows(ii).Item("n_tiratori")) > 1 Then
                            contatore = 0
                            Exit For
                        End If
                    Next
                End If
            End If
        End If

        If contatore = 0 Then
            txtPedanePopolate.Text = Resources.Master.Resources.stringhe.squadre_note
        Else
            txtPedanePopolate.Text = ""
        End If


        '**************FOOTER******************
        'logo fitav
        Dim PictureLogoFitav As New GrapeCity.ActiveReports.SectionReportModel.Picture
        PictureLogoFitav = Me.Sections("PageFooter1").Controls("Picture3")
        Dim directory_logo_f As String = vg_club_logo
        ' The footer logo follows the same rule as the header logos and is shown only if its file
        ' exists.
        If System.IO.File.Exists(directory_logo_f) Then
            PictureLogoFitav.Visible = True
            PictureLogoFitav.Image = New System.Drawing.Bitmap(directory_logo_f)
        Else
            PictureLogoFitav.Visible = False
        End If

        ' With the single-sponsor option, the eight separate sponsor slots are hidden and only the
        ' first sponsor path is drawn, in one picture zoomed to fit.
        If vg_sponsor_all_InOne = 1 Then
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False
            Dim directory_logo_s As String = vg_club_sponsor1
            If System.IO.File.Exists(directory_logo_s) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New System.Drawing.Bitmap(directory_logo_s)
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
            Else
                SponsorUnico.Visible = False
            End If
        Else
            'sponsor1
            Dim PictureLogo4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' Otherwise each slot maps to one sponsor path in order, Picture4 to Picture7 for
            ' sponsors 1 to 4 and Picture9 to Picture12 for sponsors 5 to 8, and each slot is
            ' hidden when its file is missing.
            PictureLogo4 = Me.Sections("PageFooter1").Controls("Picture4")
            Dim directory_logo_s1 As String = vg_club_sponsor1
            If System.IO.File.Exists(directory_logo_s1) Then
                PictureLogo4.Visible = True
                PictureLogo4.Image = New System.Drawing.Bitmap(directory_logo_s1)
            Else
                PictureLogo4.Visible = False
            End If
            'sponsor2
            Dim PictureLogo5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            PictureLogo5 = Me.Sections("PageFooter1").Controls("Picture5")
            Dim directory_logo_s2 As String = vg_club_sponsor2
            If System.IO.File.Exists(directory_logo_s2) Then
                PictureLogo5.Visible = True
                PictureLogo5.Image = New System.Drawing.Bitmap(directory_logo_s2)
            Else
                PictureLogo5.Visible = False
            End If
            'sponsor3
            Dim PictureLogo6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            PictureLogo6 = Me.Sections("PageFooter1").Controls("Picture6")
            Dim directory_logo_s3 As String = vg_club_sponsor3
            If System.IO.File.Exists(directory_logo_s3) Then
                PictureLogo6.Visible = True
                PictureLogo6.Image = New System.Drawing.Bitmap(directory_logo_s3)
            Else
                PictureLogo6.Visible = False
            End If
            'sponsor4
            Dim PictureLogo7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            PictureLogo7 = Me.Sections("PageFooter1").Controls("Picture7")
            Dim directory_logo_s4 As String = vg_club_sponsor4
            If System.IO.File.Exists(directory_logo_s4) Then
                PictureLogo7.Visible = True
                PictureLogo7.Image = New System.Drawing.Bitmap(directory_logo_s4)
            Else
                PictureLogo7.Visible = False
            End If
            'sponsor5
            Dim PictureLogo9 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            PictureLogo9 = Me.Sections("PageFooter1").Controls("Picture9")
            Dim directory_logo_s5 As String = vg_club_sponsor5
            If System.IO.File.Exists(directory_logo_s5) Then
                PictureLogo9.Visible = True
                PictureLogo9.Image = New System.Drawing.Bitmap(directory_logo_s5)
            Else
                PictureLogo9.Visible = False
            End If
            'sponsor6
            Dim PictureLogo10 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            PictureLogo10 = Me.Sections("PageFooter1").Controls("Picture10")
            Dim directory_logo_s6 As String = vg_club_sponsor6
            If System.IO.File.Exists(directory_logo_s6) Then
                PictureLogo10.Visible = True
                PictureLogo10.Image = New System.Drawing.Bitmap(directory_logo_s6)
            Else
                PictureLogo10.Visible = False
            End If
            'sponsor7
            Dim PictureLogo11 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            PictureLogo11 = Me.Sections("PageFooter1").Controls("Picture11")
            Dim directory_logo_s7 As String = vg_club_sponsor7
            If System.IO.File.Exists(directory_logo_s7) Then
                PictureLogo11.Visible = True
                PictureLogo11.Image = New System.Drawing.Bitmap(directory_logo_s7)
            Else
                PictureLogo11.Visible = False
            End If
            'sponsor8
            Dim PictureLogo12 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            PictureLogo12 = Me.Sections("PageFooter1").Controls("Picture12")
            Dim directory_logo_s8 As String = vg_club_sponsor8
            If System.IO.File.Exists(directory_logo_s8) Then
                PictureLogo12.Visible = True
                PictureLogo12.Image = New System.Drawing.Bitmap(directory_logo_s8)
            Else
                PictureLogo12.Visible = False
            End If
        End If


        Dim PictureMultiPull As New GrapeCity.ActiveReports.SectionReportModel.Picture
        PictureMultiPull = Me.Sections("PageFooter1").Controls("Picture2")
        ' The product logo is looked up under the Miscellaneus folder of the application base
        ' directory and is hidden if absent.
        Dim directory_logo_multipull_1 As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "Miscellaneus/MultiPullbyEP1.png")
        If System.IO.File.Exists(directory_logo_multipull_1) Then
            PictureMultiPull.Visible = True
            PictureMultiPull.Image = New System.Drawing.Bitmap(directory_logo_multipull_1)
        Else
            PictureMultiPull.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Builds the detail data source with one row per team number from 1 up to the highest team
    ''' used in the selected race, so numbers without entries still get a section.
    ''' </summary>
    Private Sub SquadreVertical_DataInitialize(ByVal sender As Object, ByVal eArgs As System.EventArgs) Handles Me.DataInitialize

        Dim dr() As DataRow
        dr = ds_squadre.Select("gara=" & vg_gara_sel)
        Dim dt_rag As New DataTable
        ' Starting from a cloned empty schema keeps a "squadra" column available when the race has
        ' no team rows; in that case the report gets an empty list.
        Dim squadre_dist_dt = ds_squadre.Clone().DefaultView.ToTable(True, "squadra")
        If dr.Length > 0 Then
            dt_rag = dr.CopyToDataTable
            ' Keeps distinct team numbers only, so a team with many shooters becomes one row.
            squadre_dist_dt = dt_rag.DefaultView.ToTable(True, "squadra")
        End If


        Dim dataview As DataView = squadre_dist_dt.DefaultView
        dataview.Sort = "squadra ASC"
        Dim sortedDT_team As New DataTable
        sortedDT_team = dataview.ToTable

        Dim i As Integer
        i = 1
        ' The For bound is fixed when the loop starts, so placeholder rows appended below are not
        ' revisited; i is the team number expected at position ii.
        For ii As Integer = 0 To sortedDT_team.Rows.Count - 1
            ' When the row skips ahead, placeholder rows are appended for every missing number
            ' until i reaches that row's value. Example: teams 1, 2, 5 give rows 1, 2, 5, 3, 4,
            ' and i ends at 6.
            If sortedDT_team.Rows(ii).Item("squadra") <> i Then
                Do
                    Dim newRow = sortedDT_team.NewRow
                    newRow("squadra") = i
                    sortedDT_team.Rows.Add(newRow)
                    sortedDT_team.AcceptChanges()

                    i = i + 1
                Loop Until sortedDT_team.Rows(ii).Item("squadra") = i
            End If
            ' After the match, i moves past the current team number.
            i = i + 1
        Next

        Dim dataview_end As DataView = sortedDT_team.DefaultView
        ' Sorting again moves the appended placeholders into place, so the example becomes 1, 2,
        ' 3, 4, 5.
        dataview_end.Sort = "squadra ASC"
        dt_squadre_report = dataview_end.ToTable

        Me.DataSource = dt_squadre_report
    End Sub
    ''' <summary>
    ''' Runs for each detail record and fills the subreport for the team whose number equals
    ''' contatore.
    ''' </summary>
    Private Sub Detail1_Format(ByVal sender As Object, ByVal eArgs As System.EventArgs) Handles Detail1.Format
        ' Cleared first so that a page break set for the previous team does not carry over to this
        ' one.
        Me.Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None
        ' Uses the counter rather than the record's field; the two match because the data source
        ' holds consecutive team numbers from 1 in ascending order and the counter advances once
        ' per call. Only first-series rows are taken.
        dr_squadre_subreport_v = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & contatore & " AND serie='" & 1 & "'")
        If dr_squadre_subreport_v.Length > 0 Then
            Dim dt_tmp As DataTable
            dt_tmp = dr_squadre_subreport_v.CopyToDataTable
            ' Untyped columns added to hold the shooter details, which are looked up by pettorale
            ' below.
            dt_tmp.Columns.Add("nome")
            dt_tmp.Columns.Add("bib")
            dt_tmp.Columns.Add("criterio1")
            dt_tmp.Columns.Add("criterio2")
            dt_tmp.Columns.Add("criterio3")
            For ii As Integer = 0 To dt_tmp.Rows.Count - 1
                Dim row_tiratori_st() As DataRow
                row_tiratori_st = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & dt_tmp.Rows(ii).Item("pettorale"))
                If row_tiratori_st.Length > 0 Then
                    dt_tmp.Rows(ii).Item("nome") = row_tiratori_st(0).Item("nome")
                    dt_tmp.Rows(ii).Item("bib") = row_tiratori_st(0).Item("bib")
                    ' The three criteria columns depend on the display mode: modes 0, 1, 2, 10, 11
                    ' and 12 show cat, qua and team_speciale; modes 3 and 13 show naz, cat and
                    ' team; any other mode leaves them empty.
                    Select Case vg_flag_vis
                        Case 0, 1, 2, 10, 11, 12
                            dt_tmp.Rows(ii).Item("criterio1") = row_tiratori_st(0).Item("cat")
                            dt_tmp.Rows(ii).Item("criterio2") = row_tiratori_st(0).Item("qua")
                            dt_tmp.Rows(ii).Item("criterio3") = row_tiratori_st(0).Item("team_speciale")
                        Case 3, 13
                            dt_tmp.Rows(ii).Item("criterio1") = row_tiratori_st(0).Item("naz")
                            dt_tmp.Rows(ii).Item("criterio2") = row_tiratori_st(0).Item("cat")
                            dt_tmp.Rows(ii).Item("criterio3") = row_tiratori_st(0).Item("team")
                    End Select
                Else
                    ' A pettorale with no matching shooter keeps its row and gets placeholder
                    ' text.
                    dt_tmp.Rows(ii).Item("nome") = "---"
                    dt_tmp.Rows(ii).Item("bib") = 0
                    dt_tmp.Rows(ii).Item("criterio1") = "-"
                    dt_tmp.Rows(ii).Item("criterio2") = "-"
                    dt_tmp.Rows(ii).Item("criterio3") = ""
                End If
            Next

            Dim dataview_tmp As DataView = dt_tmp.DefaultView
            ' Rows are ordered by pedana so that the subreport lists stations in order.
            dataview_tmp.Sort = "pedana ASC"
            Dim dt_rep As New DataTable
            dt_rep = dataview_tmp.ToTable

            ' Disciplines nome_disciplina(9) and nome_disciplina(15) get the "team" wording in the
            ' label, and all others get the "squadra" wording.
            If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                Label1.Text = Resources.Master.Resources.stringhe.Generic_Team & ": "
            Else
                Label1.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ": "
            End If

            Me.SquadreSubRep.Report.DataSource = dt_rep
        Else
            ' A team number with no first-series rows, such as a gap filled in DataInitialize,
            ' gets a grid of 45 placeholder stations, pedana 1 to 45.
            Dim dt_tmp As New DataTable
            dt_tmp.Columns.Add("pedana")
            dt_tmp.Columns.Add("nome")
            dt_tmp.Columns.Add("bib")
            dt_tmp.Columns.Add("criterio1")
            dt_tmp.Columns.Add("criterio2")
            dt_tmp.Columns.Add("criterio3")
            For ii As Integer = 0 To 44 Step 1
                Dim newRowr = dt_tmp.NewRow
                newRowr("pedana") = ii + 1
                newRowr("nome") = "---"
                newRowr("bib") = 0
                newRowr("criterio1") = "-"
                newRowr("criterio2") = "-"
                newRowr("criterio3") = ""
                dt_tmp.Rows.Add(newRowr)
                dt_tmp.AcceptChanges()
            Next

            If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                Label1.Text = Resources.Master.Resources.stringhe.Generic_Team & ": "
            Else
                Label1.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ": "
            End If

            Me.SquadreSubRep.Report.DataSource = dt_tmp
        End If
        ' Even team numbers force a break after their section, so each page holds two teams: 1 and
        ' 2, then 3 and 4, and so on.
        If contatore Mod 2 = 0 Then
            Me.Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
        End If

        ' Advances to the next team; the consecutive numbering from DataInitialize keeps this in
        ' step with the records.
        contatore = contatore + 1
    End Sub

    ''' <summary>
    ''' Disposes the subreport's document and the subreport itself, then clears the field so that
    ''' the next ReportStart builds a new instance and does not reuse a disposed one.
    ''' </summary>
    Private Sub SquadreVertical_ReportEnd(sender As Object, eArgs As EventArgs) Handles Me.ReportEnd
        _SquadreSubRep1.Document.Dispose()
        _SquadreSubRep1.Dispose()
        _SquadreSubRep1 = Nothing


    End Sub
End Class
