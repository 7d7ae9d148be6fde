' Prints the squad list for the selected race as an ActiveReports section report, with one detail
' record per squad number and a subreport that lists that squad's six positions. ReportStart fills
' the page header and footer (race and federation logos, heading, race title, team note, sponsors,
' application logo) and creates the subreport. DataInitialize takes the distinct squad numbers of
' series '1' and binds them as the data source. Detail1_Format then uses the shared counters to
' find each squad's rows in series appo_num1, adds player data from ds_tiratori, pads the list to
' six positions and binds it to the subreport. ReportEnd disposes the subreport.
Imports GrapeCity.ActiveReports.Document.Section

Partial Public Class Squadre

#Region "Variabili "

    ''' <summary>
    ''' Created in ReportStart only while it is Nothing and released in ReportEnd, so one instance
    ''' serves every detail record of a run and only its DataSource changes.
    ''' </summary>
    Dim _SquadreSubReport As SquadreSubRep = Nothing
    ''' <summary>
    ''' Declared without a type, so it holds an Object; DataInitialize puts into it the table of
    ''' squad numbers that becomes the report's DataSource.
    ''' </summary>
    Dim dt_squadre_report
    ''' <summary>
    ''' contatore is the next squad number to look up, and contatore_vero is the number of squads
    ''' printed so far. ReportStart sets both back to 1 for every run.
    ''' </summary>
    Dim contatore As Integer = 1
    Dim contatore_vero As Integer = 1
    ''' <summary>
    ''' Holds the ds_squadre rows for the squad number being searched; Detail1_Format overwrites it
    ''' at every step of its search loop.
    ''' </summary>
    Public dr_squadre_subreport() As DataRow

#End Region

    ''' <summary>
    ''' Runs once per report run before any detail is formatted, so the counters reset here are
    ''' ready for Detail1_Format.
    ''' </summary>
    Private Sub Squadre_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        ' The subreport is built once and kept; each detail record only swaps its DataSource in
        ' Detail1_Format.
        If _SquadreSubReport Is Nothing Then
            _SquadreSubReport = New SquadreSubRep
            Me.SquadreSubRep.Report = _SquadreSubReport
        End If
        contatore = 1
        contatore_vero = 1

        Dim PicLogo As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' Header and footer controls are looked up by their designer names, so renaming a control
        ' in the layout must be matched in these lookups.
        PicLogo = DirectCast(Me.Sections("PageHeader1").Controls("Picture1"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim LabelFed As New GrapeCity.ActiveReports.SectionReportModel.Label
        LabelFed = DirectCast(Me.Sections("PageHeader1").Controls("Label3"), GrapeCity.ActiveReports.SectionReportModel.Label)

        Dim percorso_logo_gara As String = GenericStampe.scelta_logo_stampa(vg_discipline_atene)
        ' An empty path from scelta_logo_stampa hides the race logo; any other path is loaded into
        ' a bitmap with no existence check first.
        If percorso_logo_gara = "" Then
            PicLogo.Visible = False
        Else
            PicLogo.Image = New Bitmap(percorso_logo_gara)
        End If

        Dim testo_federazione As String = GenericStampe.scelta_intestazione_stampa()
        LabelFed.Text = testo_federazione

        Dim PicLogoFed As New GrapeCity.ActiveReports.SectionReportModel.Picture
        PicLogoFed = DirectCast(Me.Sections("PageHeader1").Controls("Picture8"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim percorso_logofed As String = vg_club_logo_fed
        ' The federation logo is shown only when its file exists, otherwise the picture is hidden.
        If System.IO.File.Exists(percorso_logofed) = True Then
            PicLogoFed.Visible = True
            PicLogoFed.Image = New Bitmap(percorso_logofed)
        Else
            PicLogoFed.Visible = False
        End If

        Dim labgara As New GrapeCity.ActiveReports.SectionReportModel.Label
        labgara = DirectCast(Me.Sections("PageHeader1").Controls("Label2"), GrapeCity.ActiveReports.SectionReportModel.Label)
        labgara.Text = vg_desgara
        ' Example: with appo_num1 = 2 the title becomes the race description, " / ", the localized
        ' series word and " 2"; with 1 or less the description is left as is.
        If appo_num1 > 1 Then
            labgara.Text = labgara.Text & " / " & Resources.Master.Resources.stringhe.Generic_Serie & " " & appo_num1
        End If

        Dim lab_squadreNOTE As New GrapeCity.ActiveReports.SectionReportModel.Label
        lab_squadreNOTE = DirectCast(Me.Sections("PageHeader1").Controls("Label4"), GrapeCity.ActiveReports.SectionReportModel.Label)

        ' Starts at 1, meaning no note; it drops to 0 when the race is judged team-based, and 0
        ' puts the squadre_note text into Label4.
        Dim ok_no_Team As Integer = 1
        ' For view modes 3 and 13 the decision rests on the team table: any row for vg_cod_team
        ' together with vg_tipo_team = 0 enables the note. Only the row count is used, not the
        ' tipologia value.
        If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
            Dim tableT As DataTable
            tableT = U_OpenDB.GetTable("SELECT tipologia FROM tab_gare_team WHERE cod_team= " & vg_cod_team)

            If tableT.Rows.Count > 0 And vg_tipo_team = 0 Then
                ok_no_Team = 0
            End If
        Else
            Dim table As DataTable
            ' For other view modes the race's classification codes are read first, and their
            ' classification types then decide whether the note appears.
            table = U_OpenDB.GetTable("SELECT cod_class FROM tab_gare_classifica WHERE gara= " & vg_gara_sel)
            If table.Rows.Count > 0 Then
                Dim sql1 As String = "SELECT DISTINCT gruppo, n_tiratori FROM tab_gare_classifiche_tipo WHERE "
                Dim connessioni As String = String.Empty

                Dim i As Integer
                For i = 0 To table.Rows.Count - 1
                    ' Builds an OR chain. Example: codes 5 and 7 give "cod_class =5 OR cod_class
                    ' =7 OR ", and cutting the last four characters (" OR ") leaves a valid WHERE
                    ' condition.
                    connessioni += "cod_class =" & table.Rows(i).Item("cod_class") & " OR "
                Next
                If connessioni.Trim.EndsWith("OR") Then
                    connessioni = connessioni.Substring(0, connessioni.Length - 4)
                End If

                Dim sql As String = sql1 & connessioni
                Dim table_n As DataTable
                table_n = U_OpenDB.GetTable(sql)
                If table_n.Rows.Count > 0 Then
                    For i = 0 To table_n.Rows.Count - 1
                        ' One classification type with more than one shooter (Val of n_tiratori
                        ' above 1) is enough to mark the race as team-based, so the loop stops at
                        ' the first match.
                        If Val(table_n.Rows(i).Item("n_tiratori")) > 1 Then
                            ok_no_Team = 0
                            Exit For
                        End If
                    Next
                End If
            End If
        End If

        If ok_no_Team = 0 Then
            lab_squadreNOTE.Text = Resources.Master.Resources.stringhe.squadre_note
        Else
            lab_squadreNOTE.Text = ""
        End If

        Dim PicLogoFooter As New GrapeCity.ActiveReports.SectionReportModel.Picture
        PicLogoFooter = DirectCast(Me.Sections("PageFooter1").Controls("Picture3"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim percorso_logo As String = vg_club_logo
        If System.IO.File.Exists(percorso_logo) = True Then
            PicLogoFooter.Visible = True
            PicLogoFooter.Image = New Bitmap(percorso_logo)
        Else
            PicLogoFooter.Visible = False
        End If

        ' With vg_sponsor_all_InOne = 1 the eight sponsor slots are hidden and only
        ' vg_club_sponsor1 is shown, stretched across SponsorUnico. Otherwise each slot shows its
        ' own sponsor file when that file exists.
        If vg_sponsor_all_InOne = 1 Then
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False

            Dim percorso_sponsor As String = vg_club_sponsor1
            If System.IO.File.Exists(percorso_sponsor) = True Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(percorso_sponsor)
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If
        Else
            ' Slots are not in numeric order: sponsor 5 goes to Picture10, 6 to Picture11, 7 to
            ' Picture12 and 8 to Picture9.
            Dim PicLogoSpo1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            PicLogoSpo1 = DirectCast(Me.Sections("PageFooter1").Controls("Picture4"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim percorso_sponsor1 As String = vg_club_sponsor1
            If System.IO.File.Exists(percorso_sponsor1) = True Then
                PicLogoSpo1.Visible = True
                PicLogoSpo1.Image = New Bitmap(percorso_sponsor1)
            Else
                PicLogoSpo1.Visible = False
            End If

            Dim PicLogoSpo2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            PicLogoSpo2 = DirectCast(Me.Sections("PageFooter1").Controls("Picture5"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim percorso_sponsor2 As String = vg_club_sponsor2
            If System.IO.File.Exists(percorso_sponsor2) = True Then
                PicLogoSpo2.Visible = True
                PicLogoSpo2.Image = New Bitmap(percorso_sponsor2)
            Else
                PicLogoSpo2.Visible = False
            End If

            Dim PicLogoSpo3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            PicLogoSpo3 = DirectCast(Me.Sections("PageFooter1").Controls("Picture6"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim percorso_sponsor3 As String = vg_club_sponsor3
            If System.IO.File.Exists(percorso_sponsor3) = True Then
                PicLogoSpo3.Visible = True
                PicLogoSpo3.Image = New Bitmap(percorso_sponsor3)
            Else
                PicLogoSpo3.Visible = False
            End If

            Dim PicLogoSpo4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            PicLogoSpo4 = DirectCast(Me.Sections("PageFooter1").Controls("Picture7"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim percorso_sponsor4 As String = vg_club_sponsor4
            If System.IO.File.Exists(percorso_sponsor4) = True Then
                PicLogoSpo4.Visible = True
                PicLogoSpo4.Image = New Bitmap(percorso_sponsor4)
            Else
                PicLogoSpo4.Visible = False
            End If

            Dim PicLogoSpo5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            PicLogoSpo5 = DirectCast(Me.Sections("PageFooter1").Controls("Picture10"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim percorso_sponsor5 As String = vg_club_sponsor5
            If System.IO.File.Exists(percorso_sponsor5) = True Then
                PicLogoSpo5.Visible = True
                PicLogoSpo5.Image = New Bitmap(percorso_sponsor5)
            Else
                PicLogoSpo5.Visible = False
            End If

            Dim PicLogoSpo6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            PicLogoSpo6 = DirectCast(Me.Sections("PageFooter1").Controls("Picture11"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim percorso_sponsor6 As String = vg_club_sponsor6
            If System.IO.File.Exists(percorso_sponsor6) = True Then
                PicLogoSpo6.Visible = True
                PicLogoSpo6.Image = New Bitmap(percorso_sponsor6)
            Else
                PicLogoSpo6.Visible = False
            End If

            Dim PicLogoSpo7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            PicLogoSpo7 = DirectCast(Me.Sections("PageFooter1").Controls("Picture12"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim percorso_sponsor7 As String = vg_club_sponsor7
            If System.IO.File.Exists(percorso_sponsor7) = True Then
                PicLogoSpo7.Visible = True
                PicLogoSpo7.Image = New Bitmap(percorso_sponsor7)
            Else
                PicLogoSpo7.Visible = False
            End If

            Dim PicLogoSpo8 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            PicLogoSpo8 = DirectCast(Me.Sections("PageFooter1").Controls("Picture9"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim percorso_sponsor8 As String = vg_club_sponsor8
            If System.IO.File.Exists(percorso_sponsor8) = True Then
                PicLogoSpo8.Visible = True
                PicLogoSpo8.Image = New Bitmap(percorso_sponsor8)
            Else
                PicLogoSpo8.Visible = False
            End If
        End If

        Dim PicLogoMPP As New GrapeCity.ActiveReports.SectionReportModel.Picture
        PicLogoMPP = DirectCast(Me.Sections("PageFooter1").Controls("Picture2"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        ' The application logo path is the base directory string joined directly to the relative
        ' Miscellaneus path; the picture is hidden when no file is found there.
        Dim appdir As String = AppDomain.CurrentDomain.BaseDirectory
        Dim percorso_logoMPP As String = IO.Path.Combine(appdir & "Miscellaneus/MultiPullbyEP1.png")
        If System.IO.File.Exists(percorso_logoMPP) = True Then
            PicLogoMPP.Visible = True
            PicLogoMPP.Image = New Bitmap(percorso_logoMPP)
        Else
            PicLogoMPP.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Decides how many detail records the report has: one row per squad number, sorted ascending,
    ''' with gaps optionally filled.
    ''' </summary>
    Private Sub Squadre_DataInitialize(sender As Object, eArgs As EventArgs) Handles Me.DataInitialize

        'elimino le squadre doppie (che hanno piu di un tiratore con lo stesso # di team, SOLO PER DC
        Dim dr_squadre() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " and serie='1'")
        Dim dt_report_squadre As New DataTable
        Dim dt_report_squadre1

        dt_squadre_report = dt_report_squadre
        If dr_squadre.Length > 0 Then
            dt_report_squadre = dr_squadre.CopyToDataTable
            ' Keeps one row per distinct squadra value, so shooters who share a squad number
            ' collapse into a single record.
            dt_report_squadre1 = dt_report_squadre.DefaultView.ToTable(True, "squadra")
            Dim dv As DataView = dt_report_squadre1.DefaultView
            dv.Sort = "squadra ASC"
            Dim filteredTable As DataTable = New DataTable()
            filteredTable = dv.ToTable()

            ' appo_team is the squad number expected at each sorted position when numbering runs
            ' 1, 2, 3 with no gaps.
            Dim appo_team = 1
            For i = 0 To filteredTable.Rows.Count - 1

                ' The first gap shows the dialog once and ends the check. Its answer isn't read
                ' here, so the report is built either way.
                If filteredTable.Rows(i).Item("squadra") <> appo_team Then
                    Dim DLG As U_MsgBox_sino = New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 3, Resources.Master.Resources.stringhe.print_squadre, Resources.Master.Resources.stringhe.epmenu_msgprocedere, Resources.Master.Resources.stringhe.DC_Squadre_msg5, Resources.Master.Resources.stringhe.DC_Squadre_msg4)

                    DLG.ShowDialog()

                    Exit For

                End If
                appo_team = appo_team + 1

            Next

            'correggo squadre vuote --> in caso di ritiri
            If appo_num = 0 Then
                ' With appo_num = 0, gaps get rows that carry only the missing squad number, so
                ' every number up to the highest gets a detail record. Example: squads 1, 2 and 4
                ' reach the third row with appo_team 3, the While adds squad 3, and appo_team then
                ' moves on to 5.
                appo_team = 1
                ' The For bound is evaluated once, so rows appended inside the loop are not
                ' visited. Only the original rows drive the gap search.
                For i = 0 To filteredTable.Rows.Count - 1

                    If filteredTable.Rows(i).Item("squadra") <> appo_team Then

                        While (Not (filteredTable.Rows(i).Item("squadra") = appo_team))
                            Dim drNew As DataRow = filteredTable.NewRow
                            drNew("squadra") = appo_team
                            filteredTable.Rows.Add(drNew)
                            filteredTable.AcceptChanges()
                            appo_team = appo_team + 1
                        End While

                    End If
                    appo_team = appo_team + 1

                Next
            End If

            ' Added rows sit at the end of the table, so it is sorted again before it becomes the
            ' DataSource.
            Dim dv_finale As DataView = filteredTable.DefaultView
            dv_finale.Sort = "squadra ASC"
            Dim sortedDT As DataTable = dv_finale.ToTable
            dt_squadre_report = sortedDT
        End If

        ' If series '1' has no rows for this race, dt_squadre_report stays an empty table.
        Me.DataSource = dt_squadre_report
    End Sub

    ''' <summary>
    ''' The record's own squadra value is not read here. The squad to print comes from contatore,
    ''' which advances past numbers that have no rows in the current series.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None
        Detail1.Visible = True
        Do
            ' Selects the rows of the current race and of squad contatore in series appo_num1,
            ' which is compared as a quoted string.
            dr_squadre_subreport = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & contatore & " AND serie='" & appo_num1 & "'")
            If dr_squadre_subreport.Length > 0 Then

                Dim dt_report_squadre_subreport As DataTable
                dt_report_squadre_subreport = dr_squadre_subreport.CopyToDataTable
                ' The copy gets the display columns, so ds_squadre is left unchanged. The
                ' subreport reads these columns together with pedana.
                dt_report_squadre_subreport.Columns.Add("nome")
                dt_report_squadre_subreport.Columns.Add("bib")
                dt_report_squadre_subreport.Columns.Add("criterio1")
                dt_report_squadre_subreport.Columns.Add("criterio2")
                dt_report_squadre_subreport.Columns.Add("criterio3")
                dt_report_squadre_subreport.Columns.Add("n_team")

                Dim i As Integer
                For i = 0 To dt_report_squadre_subreport.Rows.Count - 1
                    ' The player is matched by race and pettorale, and only the first match is
                    ' used.
                    Dim dr_tiratori() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & dt_report_squadre_subreport.Rows(i).Item("pettorale"))
                    If dr_tiratori.Length > 0 Then
                        ' Any "?" in the stored name is printed as an apostrophe.
                        dt_report_squadre_subreport.Rows(i).Item("nome") = Replace(dr_tiratori(0).Item("nome"), "?", "'")
                        dt_report_squadre_subreport.Rows(i).Item("bib") = dr_tiratori(0).Item("bib")
                        dt_report_squadre_subreport.Rows(i).Item("n_team") = dr_tiratori(0).Item("n_team")
                        Select Case vg_flag_vis
                            ' View modes 0 to 2 and 10 to 12 show cat, qua and team_speciale,
                            ' while modes 3 and 13 show naz, cat and team. For any other mode the
                            ' criterio columns stay empty.
                            Case 0 To 2, 10 To 12
                                dt_report_squadre_subreport.Rows(i).Item("criterio1") = dr_tiratori(0).Item("cat")
                                dt_report_squadre_subreport.Rows(i).Item("criterio2") = dr_tiratori(0).Item("qua")
                                dt_report_squadre_subreport.Rows(i).Item("criterio3") = dr_tiratori(0).Item("team_speciale")
                            Case 3, 13
                                dt_report_squadre_subreport.Rows(i).Item("criterio1") = dr_tiratori(0).Item("naz")
                                dt_report_squadre_subreport.Rows(i).Item("criterio2") = dr_tiratori(0).Item("cat")
                                dt_report_squadre_subreport.Rows(i).Item("criterio3") = dr_tiratori(0).Item("team")
                        End Select
                    Else
                        ' A pettorale with no matching player still prints, with placeholder
                        ' values.
                        dt_report_squadre_subreport.Rows(i).Item("nome") = "---"
                        dt_report_squadre_subreport.Rows(i).Item("bib") = 0
                        dt_report_squadre_subreport.Rows(i).Item("criterio1") = "-"
                        dt_report_squadre_subreport.Rows(i).Item("criterio2") = "-"
                        dt_report_squadre_subreport.Rows(i).Item("criterio3") = ""
                    End If
                Next


                ' Pads the squad to six positions, pedane 1 to 6. Example: with pedane 1, 3 and 5
                ' taken, the free list is 2, 4, 6 and three placeholder rows get those numbers. A
                ' squad with six or more rows is not padded.
                If dt_report_squadre_subreport.Rows.Count < 6 Then
                    ' Indexes 0 to 6 exist, but free positions are stored from index 1, so index 0
                    ' is never used.
                    Dim pedane(6) As Integer
                    Dim index_pedane As Integer = 1
                    For j = 1 To 6
                        Dim dr_app() As DataRow = dt_report_squadre_subreport.Select("pedana=" & j)
                        If dr_app.Length = 0 Then
                            pedane(index_pedane) = j
                            index_pedane = index_pedane + 1
                        End If
                    Next
                    index_pedane = 1
                    While (Not dt_report_squadre_subreport.Rows.Count = 6)
                        Dim drNew As DataRow = dt_report_squadre_subreport.NewRow
                        drNew("pedana") = pedane(index_pedane)
                        drNew("nome") = "---"
                        drNew("bib") = 0
                        drNew("criterio1") = "-"
                        drNew("criterio2") = "-"
                        drNew("criterio3") = ""
                        drNew("n_team") = 1
                        dt_report_squadre_subreport.Rows.Add(drNew)
                        dt_report_squadre_subreport.AcceptChanges()
                        index_pedane = index_pedane + 1
                    End While
                End If

                Dim dv As DataView = dt_report_squadre_subreport.DefaultView
                ' Sorting by pedana puts the appended placeholder rows in their seat order.
                dv.Sort = "pedana ASC"
                Dim sortedDT As DataTable = dv.ToTable

                Label1.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ": "

                ' Rebinding the shared subreport here makes it print this squad's rows for the
                ' current detail record.
                Me.SquadreSubRep.Report.DataSource = sortedDT

                ' Leaves the search with contatore still on the printed squad. The steps after the
                ' loop advance it.
                Exit Do

            Else
                ' With appo_num = 0 a squad number with no rows in this series still prints, as
                ' six placeholder positions. This matches the gap rows added in DataInitialize.
                ' Otherwise the search moves to the next number.
                If appo_num = 0 Then
                    Dim dt_verifica_gara_squadre_vuote As New DataTable
                    dt_verifica_gara_squadre_vuote.Columns.Add("pedana")
                    dt_verifica_gara_squadre_vuote.Columns.Add("nome")
                    dt_verifica_gara_squadre_vuote.Columns.Add("bib")
                    dt_verifica_gara_squadre_vuote.Columns.Add("criterio1")
                    dt_verifica_gara_squadre_vuote.Columns.Add("criterio2")
                    dt_verifica_gara_squadre_vuote.Columns.Add("criterio3")
                    dt_verifica_gara_squadre_vuote.Columns.Add("n_team")

                    For i = 0 To 5
                        Dim drNew As DataRow = dt_verifica_gara_squadre_vuote.NewRow
                        drNew("pedana") = i + 1
                        drNew("nome") = "---"
                        drNew("bib") = 0
                        drNew("criterio1") = "-"
                        drNew("criterio2") = "-"
                        drNew("criterio3") = ""
                        drNew("n_team") = 1
                        dt_verifica_gara_squadre_vuote.Rows.Add(drNew)
                        dt_verifica_gara_squadre_vuote.AcceptChanges()
                    Next

                    Label1.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ": "

                    Me.SquadreSubRep.Report.DataSource = dt_verifica_gara_squadre_vuote

                    Exit Do

                End If

            End If

            contatore = contatore + 1
            ' This stops the search after squad 1000 so a missing squad cannot loop forever.
            ' Leaving early also skips the page-break logic and the contatore_vero increment for
            ' this record, and the record is hidden because it has no squad to show.
            If contatore > 1000 Then
                Detail1.Visible = False
                Exit Sub
            End If

        Loop


        ' For disciplines nome_disciplina(9) and nome_disciplina(15) a page break follows every
        ' third printed squad (contatore_vero 3, 6, 9…); for other disciplines it follows every
        ' ninth.
        If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
            If contatore_vero Mod 3 = 0 Then
                Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
            End If
        Else
            If contatore_vero Mod 9 = 0 Then
                Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
            End If
        End If

        ' Moves past the squad just printed, so the next detail record starts its search at the
        ' following number.
        contatore = contatore + 1

        contatore_vero = contatore_vero + 1

    End Sub

    ''' <summary>
    ''' Disposes the subreport's document and the subreport, then clears the field so the next
    ''' ReportStart creates a new instance.
    ''' </summary>
    Private Sub Squadre_ReportEnd(sender As Object, eArgs As System.EventArgs) Handles Me.ReportEnd
        _SquadreSubReport.Document.Dispose()
        _SquadreSubReport.Dispose()
        _SquadreSubReport = Nothing
    End Sub

End Class
