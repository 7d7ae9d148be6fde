Partial Class ReportViewer_sep
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Builds the score sheets of one field for every event whose day row matches appo. First every
    ''' shooter of that field goes into dt_ep_nomi_statini. Then, per round, an optional cover page
    ''' and one Statino are run, and all their pages are merged for Viewer1.
    ''' </summary>
    Private Sub stampa_statino(ByVal campo As Integer, ByVal tipo As String)
        ' Declared without an instance. A Statino is created only after gathering finds rows, and
        ' that instance is never run itself, so its Document starts with no pages and grows only
        ' from pages moved in from cover and sheet reports.
        Dim rpt As Statino
        ' The cursor goes back to the arrow only at the end of the method. There is no Try block,
        ' so an exception from a query, a conversion or a report run leaves the wait cursor
        ' showing.
        Me.Cursor = Cursors.WaitCursor
        ' One variable serves every shooter row. Each pass gives it a fresh row from NewRow before
        ' filling it, so no values carry over from the previous shooter.
        Dim rc_nomi_statini As DataRow

        '-----------------------------------------------
        'inserisco i tiratori nella tabella "dt_ep_nomi_statini"
        dt_ep_nomi_statini.Clear()
        ' Characters 1-2, 4-5 and 7-10 of appo are joined and the characters at positions 3 and 6
        ' are dropped. A value shaped "aa/bb/cccc" becomes "aabbcccc", which is matched against
        ' data_num below. This must be read before the print loops, because they reassign appo.
        Dim stringa_ordine As String = Mid(appo, 1, 2) + Mid(appo, 4, 2) + Mid(appo, 7, 4)
        ' The same three segments are rebuilt with "/" between them. The result is printed on
        ' every cover page. It is taken here because later in this method appo holds an event
        ' name.
        Dim stringa_ordine1 As String = Mid(appo, 1, 2) + "/" + Mid(appo, 4, 2) + "/" + Mid(appo, 7, 4)
        ' Each tab_gare_giorni row for this date is one event on the day. With no rows,
        ' dt_ep_nomi_statini stays empty and no report is built.
        Dim dt_gare_giorni As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_gare_giorni WHERE data_num='" & stringa_ordine & "'")
        If dt_gare_giorni.Rows.Count > 0 Then
            ' Last index of the day rows: a count of 3 gives 2, so the loop visits indexes 0, 1
            ' and 2, one event each. An empty table would give -1 and no passes.
            Dim ng_1 As Integer = dt_gare_giorni.Rows.Count - 1
            ' Events are visited in the order the day query returns them, and that query has no
            ' ORDER BY. The per-field Select further down sorts by batteria and pedana before any
            ' page is built.
            For ig_1 = 0 To ng_1
                ' The day row's gara column is the event id. Only row 0 of the result is read
                ' below, so a repeated ID still yields one set of event values.
                Dim dt_gare As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_gare WHERE ID=" & dt_gare_giorni.Rows(ig_1).Item("gara"))
                ' These defaults remain when the event id has no tab_gare row: desgara "---", an
                ' empty discipline, and tipo_vis and tipo_team both 0.
                Dim disciplina_atene As String = ""
                Dim desgara As String = "---"
                Dim tipo_vis As Integer = 0
                Dim tipo_team As Integer = 0
                ' Only row 0 is read. Its values replace all four defaults at once, so an event
                ' row that exists never keeps the "---" name.
                If dt_gare.Rows.Count > 0 Then
                    ' Item returns Object, which is converted implicitly into the String and
                    ' Integer locals. A DBNull in any of these four columns raises a cast error
                    ' here rather than leaving the default in place.
                    disciplina_atene = dt_gare.Rows(0).Item("discipline_atene")
                    desgara = dt_gare.Rows(0).Item("desgara")
                    tipo_vis = dt_gare.Rows(0).Item("tipo_vis")
                    tipo_team = dt_gare.Rows(0).Item("tipo_team")
                End If
                ' Holds this event's rounds on this field for this day. Each row supplies the
                ' batteria, squadra, serie and time used to build the shooter rows below.
                Dim dt_odt As DataTable
                ' In "qua" mode, rounds whose serie is F, F1 to F4, S1 to S4, SS, MB or MG are
                ' left out. Every other serie on this field and day is gathered.
                If _stringa_aggiuntiva = "qua" Then
                    ' giorno and gara come from the current day row and campo from the parameter,
                    ' so every round gathered belongs to the field whose sheets are being built.
                    dt_odt = U_OpenDB.GetTable("SELECT * FROM tab_odt WHERE giorno= " & dt_gare_giorni.Rows(ig_1).Item("giorno") & " AND gara= " & dt_gare_giorni.Rows(ig_1).Item("gara") & " AND campo= " & campo & " AND serie <>'" & "F" & "' AND serie <>'" & "F1" & "' AND serie <>'" & "F2" & "' AND serie <>'" & "F3" & "' AND serie <>'" & "F4" & "' AND serie <>'" & "S1" & "' AND serie <>'" & "S2" & "' AND serie <>'" & "S3" & "' AND serie <>'" & "S4" & "' AND serie <>'" & "SS" & "' AND serie <>'" & "MB" & "' AND serie <>'" & "MG" & "'")
                Else
                    ' Outside "qua" mode only F, MG, MB, S1 and S2 are kept. F1 to F4, S3, S4 and
                    ' SS match neither query, so those rounds never reach the sheets built here.
                    dt_odt = U_OpenDB.GetTable("SELECT * FROM tab_odt WHERE giorno= " & dt_gare_giorni.Rows(ig_1).Item("giorno") & " AND gara= " & dt_gare_giorni.Rows(ig_1).Item("gara") & " AND campo= " & campo & " AND (serie ='" & "F" & "' OR serie ='" & "MG" & "' OR serie ='" & "MB" & "' OR serie ='" & "S1" & "' OR serie ='" & "S2" & "')")
                End If

                ' An event with no rounds on this field adds no rows, and the outer loop moves on
                ' to the next event of the day.
                If dt_odt.Rows.Count > 0 Then
                    Dim num As Integer = dt_odt.Rows.Count - 1
                    ' Each round is handled on its own. A squad that appears in two rounds
                    ' therefore produces two sets of shooter rows, told apart by batteria and
                    ' possibly serie.
                    For i As Integer = 0 To num
                        ' Rebuilt for every round. It holds the squad rows that match the round's
                        ' squad number, the round's serie and the event.
                        Dim dt_sq1 As DataTable
                        ' For nome_disciplina 9 and 15, the round's squadra is matched against
                        ' sottosquadra. Other disciplines match squadra directly.
                        If disciplina_atene = nome_disciplina(9) Or disciplina_atene = nome_disciplina(15) Then
                            ' The round's squadra value is compared with sottosquadra, so for
                            ' these disciplines a round names a subsquad. The squad row's serie
                            ' must also equal the round's serie, or no shooter is found.
                            dt_sq1 = U_OpenDB.GetTable("SELECT * FROM tab_squadre WHERE sottosquadra=" & dt_odt.Rows(i).Item("squadra") & " AND serie = '" & dt_odt.Rows(i).Item("serie") & "' AND gara= " & dt_gare_giorni.Rows(ig_1).Item("gara"))
                        Else
                            ' The same lookup keyed on squadra. squadra and serie come from the
                            ' round row, and gara comes from the day row.
                            dt_sq1 = U_OpenDB.GetTable("SELECT * FROM tab_squadre WHERE squadra=" & dt_odt.Rows(i).Item("squadra") & " AND serie = '" & dt_odt.Rows(i).Item("serie") & "' AND gara= " & dt_gare_giorni.Rows(ig_1).Item("gara"))
                        End If
                        ' dt_sq1 holds one row per shooter of that squad in that serie. Each row
                        ' yields at most one line on the sheet.
                        If dt_sq1.Rows.Count > 0 Then
                            ' Last index over the squad rows. Each index is one shooter,
                            ' identified by the pettorale column.
                            Dim ng_2 As Integer = dt_sq1.Rows.Count - 1
                            For ig_2 = 0 To ng_2

                                ' Filled from one of two tables below, chosen by event type and
                                ' mode. Both lookups key on gara and a bib number.
                                Dim dt_tir As DataTable
                                ' Individual events (tipo_team 0) and every "qua" run read
                                ' tab_tiratori with the bib as stored. Only team events outside
                                ' "qua" go through the shifted bib and tab_tiratori_mix.
                                If (tipo_team = 0 Or (tipo_team > 0 And _stringa_aggiuntiva = "qua")) Then
                                    ' The bib is used exactly as stored in the squad row. If
                                    ' several tab_tiratori rows match, only row 0 is read below.
                                    dt_tir = U_OpenDB.GetTable("SELECT * FROM tab_tiratori WHERE gara=" & dt_gare_giorni.Rows(ig_1).Item("gara") & " AND pettorale= " & dt_sq1.Rows(ig_2).Item("pettorale"))
                                Else
                                    ' Team bibs are shifted back before the lookup in
                                    ' tab_tiratori_mix. With tipo_team 1, only values above 9000
                                    ' change: 9012 becomes 8012, and 8712 stays as it is.
                                    Dim num_pett As Integer = dt_sq1.Rows(ig_2).Item("pettorale")
                                    ' Only tipo_team 1 and 2 shift the bib. Any other positive
                                    ' tipo_team, such as 3, reaches the tab_tiratori_mix lookup
                                    ' with the bib unchanged.
                                    If tipo_team = 1 Then
                                        'GESTIONE PER TEAM IN CUI ALLE SQUADRE AGGIUNGO 1000
                                        If num_pett > 9000 Then
                                            ' The boundary is strict. 9001 becomes 8001, while
                                            ' 9000 is not above 9000 and is looked up as 9000.
                                            num_pett = num_pett - 1000
                                        End If
                                    End If
                                    ' With tipo_team 2 the two tests run one after the other. A
                                    ' value above 9000 therefore loses 500 twice: 9012 becomes
                                    ' 8512, then 8012. A value from 8501 to 9000 loses 500 once,
                                    ' so 8612 becomes 8112. Values up to 8500 are looked up
                                    ' unchanged.
                                    If tipo_team = 2 Then
                                        'GESTIONE PER TEAM IN CUI ALLE SQUADRE AGGIUNGO 500 E 1000 
                                        If num_pett > 9000 Then
                                            ' First step for tipo_team 2. 9001 becomes 8501, which
                                            ' is still above 8500, so the next test lowers it
                                            ' again to 8001.
                                            num_pett = num_pett - 500
                                        End If
                                        ' This test reads the possibly lowered value. 9000 skips
                                        ' the first step but is above 8500, so it becomes 8500.
                                        ' 8500 itself stays as it is.
                                        If num_pett > 8500 Then
                                            num_pett = num_pett - 500
                                        End If
                                    End If
                                    ' Team events outside "qua" read the member from
                                    ' tab_tiratori_mix using the shifted bib, with the same gara
                                    ' filter as the individual lookup.
                                    dt_tir = U_OpenDB.GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & dt_gare_giorni.Rows(ig_1).Item("gara") & " AND pettorale= " & num_pett)
                                End If

                                ' A bib with no shooter record is skipped and gets no line.
                                If dt_tir.Rows.Count > 0 Then
                                    ' The new row takes the schema of dt_ep_nomi_statini. Any
                                    ' column not assigned below keeps its default value.
                                    rc_nomi_statini = dt_ep_nomi_statini.NewRow
                                    ' n_campo always equals campo here, because the tab_odt query
                                    ' filters on it. The per-field Select below relies on this.
                                    rc_nomi_statini.Item("n_campo") = dt_odt.Rows(i).Item("campo")
                                    ' batteria comes from the round row. It is the first sort key
                                    ' in the per-field Select, and it groups rows onto one Statino
                                    ' run.
                                    rc_nomi_statini.Item("batteria") = dt_odt.Rows(i).Item("batteria")
                                    ' desgara drives cover pages. A new cover page is emitted
                                    ' whenever this value changes between consecutive distinct
                                    ' rows of a field.
                                    rc_nomi_statini.Item("desgara") = desgara
                                    ' giorno is kept so that a cover page can pick a per-day field
                                    ' name. Only the giorno of the field's first row is ever read
                                    ' for that.
                                    rc_nomi_statini.Item("giorno") = dt_gare_giorni.Rows(ig_1).Item("giorno")
                                    ' Stored per event, so the sheet loop can choose each round's
                                    ' scheme table and set appo1 from the row instead of from the
                                    ' selected event.
                                    rc_nomi_statini.Item("disciplina") = disciplina_atene
                                    ' Subsquad disciplines print sottosquadra and sottopedana.
                                    ' squadravera always keeps the real squad, which the distinct
                                    ' step later groups on.
                                    If disciplina_atene = nome_disciplina(9) Or disciplina_atene = nome_disciplina(15) Then
                                        ' Subsquad disciplines print the subsquad number where the
                                        ' squad number would appear.
                                        rc_nomi_statini.Item("squadra") = dt_sq1.Rows(ig_2).Item("sottosquadra")
                                        ' sottopedana fills pedana, so the batteria-then-pedana
                                        ' sort orders these shooters by their stand within the
                                        ' subsquad.
                                        rc_nomi_statini.Item("pedana") = dt_sq1.Rows(ig_2).Item("sottopedana")
                                        rc_nomi_statini.Item("squadravera") = dt_sq1.Rows(ig_2).Item("squadra")
                                    Else
                                        ' Plain disciplines print the squad number from the squad
                                        ' row unchanged.
                                        rc_nomi_statini.Item("squadra") = dt_sq1.Rows(ig_2).Item("squadra")
                                        rc_nomi_statini.Item("pedana") = dt_sq1.Rows(ig_2).Item("pedana")
                                        ' squadravera repeats squadra here, so either distinct
                                        ' column list groups these rows in the same way.
                                        rc_nomi_statini.Item("squadravera") = dt_sq1.Rows(ig_2).Item("squadra")
                                    End If

                                    ' The squad query filtered on the round's serie, so this
                                    ' equals the round's serie. It feeds the bib choice below and
                                    ' the distinct step.
                                    rc_nomi_statini.Item("serie") = dt_sq1.Rows(ig_2).Item("serie")
                                    ' Any "?" in the stored name is printed as an apostrophe.
                                    rc_nomi_statini.Item("nome") = Replace(dt_tir.Rows(0).Item("nome"), "?", "'")
                                    ' tipo_team 0 marks an individual event. Only those events
                                    ' consult tipo_vis.
                                    If tipo_team = 0 Then
                                        ' For individual events, tipo_vis decides what fills the
                                        ' naz and cat columns. With 0, cat goes in naz. With 1,
                                        ' qua goes in naz. With 2, cat goes in naz and qua goes in
                                        ' cat. Any other value keeps naz and cat as they are.
                                        Select Case tipo_vis
                                            Case 0
                                                rc_nomi_statini.Item("naz") = dt_tir.Rows(0).Item("cat")
                                                ' "-" fills cat for tipo_vis 0 and 1, so that column
                                                ' never comes out blank for them.
                                                rc_nomi_statini.Item("cat") = "-"
                                                'tipo visualizzazione solo qualifica
                                            Case 1
                                                rc_nomi_statini.Item("naz") = dt_tir.Rows(0).Item("qua")
                                                rc_nomi_statini.Item("cat") = "-"
                                                'tipo visualizzazione qualifica e categoria
                                            Case 2
                                                rc_nomi_statini.Item("naz") = dt_tir.Rows(0).Item("cat")
                                                ' Only tipo_vis 2 fills both columns from shooter
                                                ' data other than naz.
                                                rc_nomi_statini.Item("cat") = dt_tir.Rows(0).Item("qua")
                                                'tutto il resto
                                            Case Else
                                                ' The shooter's own naz reaches the naz column only
                                                ' through this fallback.
                                                rc_nomi_statini.Item("naz") = dt_tir.Rows(0).Item("naz")
                                                rc_nomi_statini.Item("cat") = dt_tir.Rows(0).Item("cat")
                                        End Select
                                    Else
                                        ' Team events always print naz and leave cat empty,
                                        ' whatever tipo_vis is.
                                        rc_nomi_statini.Item("naz") = dt_tir.Rows(0).Item("naz")
                                        ' Team events leave cat as an empty string, not "-".
                                        rc_nomi_statini.Item("cat") = ""
                                    End If

                                    ' This test reads vg_discipline_atene, not this event's
                                    ' disciplina_atene, so every event of the day takes its bib
                                    ' rule from that one value. When it equals nome_disciplina 0,
                                    ' 1, 2, 9, 10 or 15, the plain bib is always printed.
                                    If vg_discipline_atene <> nome_disciplina(0) And vg_discipline_atene <> nome_disciplina(1) And vg_discipline_atene <> nome_disciplina(2) And vg_discipline_atene <> nome_disciplina(9) And vg_discipline_atene <> nome_disciplina(15) And vg_discipline_atene <> nome_disciplina(10) Then
                                        ' Serie is taken from the squad row and compared as a
                                        ' string with each case label.
                                        Select Case dt_sq1.Rows(ig_2).Item("serie")
                                            Case "F", "F1", "F2", "F3", "F4"
                                                ' A final with tipo_finale 22 prints the shooter's
                                                ' bib_finale. Any other final type puts the squad
                                                ' row's pedana in the bib column instead.
                                                If dt_sq1.Rows(ig_2).Item("tipo_finale") = 22 Then
                                                    ' tipo_finale is read from the squad row and
                                                    ' compared with 22 after implicit conversion. A
                                                    ' DBNull there raises a cast error.
                                                    rc_nomi_statini.Item("bib") = dt_tir.Rows(0).Item("bib_finale")
                                                Else
                                                    ' For a final of any other type, the bib column
                                                    ' shows the shooter's stand number from the squad
                                                    ' row.
                                                    rc_nomi_statini.Item("bib") = dt_sq1.Rows(ig_2).Item("pedana")
                                                End If
                                            ' Gathering keeps S1 and S2 only outside "qua" mode,
                                            ' so those two are the semifinal series that reach
                                            ' this case.
                                            Case "S1", "S2", "S3", "S4"
                                                ' Semifinal series print bib_semifinale.
                                                rc_nomi_statini.Item("bib") = dt_tir.Rows(0).Item("bib_semifinale")
                                            ' MB and MG are gathered only outside "qua" mode, so
                                            ' this case applies only to those sheets.
                                            Case "MB", "MG"
                                                ' MB and MG print bib_finale whatever their
                                                ' tipo_finale is.
                                                rc_nomi_statini.Item("bib") = dt_tir.Rows(0).Item("bib_finale")
                                            ' In "qua" mode every gathered serie lands here,
                                            ' because that query leaves out F, F1 to F4, S1 to S4,
                                            ' SS, MB and MG.
                                            Case Else
                                                ' Every other serie prints the plain bib.
                                                rc_nomi_statini.Item("bib") = dt_tir.Rows(0).Item("bib")
                                        End Select
                                    Else
                                        ' For the listed disciplines the serie is never consulted,
                                        ' and finals also print the plain bib.
                                        rc_nomi_statini.Item("bib") = dt_tir.Rows(0).Item("bib")
                                    End If

                                    ' appo still holds the value read at the top at this point.
                                    ' Every loop that reassigns it runs after the gathering pass
                                    ' has finished.
                                    rc_nomi_statini.Item("data") = appo
                                    ' "/" is floating division in Visual Basic: 600 gives 10 and
                                    ' 630 gives 10.5 before the value is stored in the column.
                                    rc_nomi_statini.Item("timeint") = dt_odt.Rows(i).Item("time") / 60
                                    ' qualifica is set to an empty string on every row, so it
                                    ' never splits rows in the distinct step.
                                    rc_nomi_statini.Item("qualifica") = ""
                                    ' Each row carries its event id, which later becomes appo_num
                                    ' for that round's sheet.
                                    rc_nomi_statini.Item("gara") = dt_gare_giorni.Rows(ig_1).Item("gara")
                                    ' tipo_finale is a distinct column too. Squad members whose
                                    ' rows differ in tipo_finale would give separate sheet rows.
                                    ' The value later becomes appo_num5.
                                    rc_nomi_statini.Item("tipo_finale") = dt_sq1.Rows(ig_2).Item("tipo_finale")
                                    ' The row is added only after every column is set. A shooter
                                    ' without a record never gets this far.
                                    dt_ep_nomi_statini.Rows.Add(rc_nomi_statini)
                                End If
                            Next
                        End If
                    Next
                End If
            Next
        End If
        ' When nothing was gathered, no report is built and the viewer keeps whatever document it
        ' already showed.
        If dt_ep_nomi_statini.Rows.Count > 0 Then
            ' rpt itself is never run here. Its Document only collects the pages of every cover
            ' and sheet, in order.
            rpt = New Statino
            ' Starts empty and is replaced on the next statement by the localized label.
            Dim stringa_tiro As String = ""
            ' The localized "field" word and a colon; the field number or letter is appended when
            ' each cover page is built.
            stringa_tiro = Resources.Master.Resources.stringhe.Generic_Campo & ": "
            ' Only fields 1 to 12 have a branch. Any other campo gathers rows but hands the viewer
            ' a document with no pages.
            If campo = 1 Then
                ' Field 1 rows only. Since every gathered row has n_campo equal to campo, this
                ' returns all rows gathered in this call.
                Dim rc_campo() As DataRow
                ' Only this field's rows are taken, sorted by batteria, then pedana. This order
                ' fixes the page order of the whole document.
                rc_campo = dt_ep_nomi_statini.Select("n_campo= " & 1, "batteria, pedana ASC")
                ' CopyToDataTable raises an error on an empty array, so this test must come before
                ' the copy.
                If rc_campo.Length > 0 Then
                    ' The copy keeps every column of dt_ep_nomi_statini, including giorno and
                    ' pedana, in the Select's order.
                    Dim dt_campo As DataTable = rc_campo.CopyToDataTable
                    ' This instance is a placeholder. The ToTable result below replaces it at
                    ' once.
                    Dim dt_campo1 As New DataTable
                    ' Taking distinct rows over these columns drops the shooter's name, pedana,
                    ' naz, cat and bib. What remains is one row per round and squad. For
                    ' nome_disciplina 9 and 15, squadravera is used in place of squadra, so
                    ' subsquads of one real squad collapse into a single row. This check also
                    ' reads vg_discipline_atene rather than each row's discipline.
                    If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                        ' With squadravera, two subsquads of one squad in the same batteria and
                        ' serie collapse into one row when their other listed columns match.
                        dt_campo1 = dt_campo.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadravera", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    Else
                        ' A batteria of six shooters from one squad, with equal listed columns,
                        ' shrinks here to a single distinct row.
                        dt_campo1 = dt_campo.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadra", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    End If

                    ' Rows come in the batteria-then-pedana order of the Select above. A cover
                    ' page is added before the first row and whenever desgara differs from the
                    ' previous row. If two events alternate between rounds, each switch adds
                    ' another cover page.
                    Dim ng_batteria_cardinal As Integer = dt_campo1.Rows.Count - 1
                    ' One pass per distinct row in batteria order. A pass may add cover pages and
                    ' adds a sheet for that row's batteria.
                    For ii = 0 To ng_batteria_cardinal
                        ' Reset on every pass. It becomes 1 only on the first row or when desgara
                        ' changes.
                        Dim primo_ciro_gara As Integer = 0
                        ' The first distinct row always opens with a cover page.
                        If ii = 0 Then
                            ' From here on appo holds a desgara, not the value read at the top.
                            ' After this method returns, appo still holds the last desgara seen.
                            appo = dt_campo1.Rows(ii).Item("desgara")
                            primo_ciro_gara = 1
                        Else
                            ' desgara values in the order A, A, B, A give cover pages before the
                            ' first, third and fourth rows, three in all.
                            If appo <> dt_campo1.Rows(ii).Item("desgara") Then
                                appo = dt_campo1.Rows(ii).Item("desgara")
                                primo_ciro_gara = 1
                            End If
                        End If
                        ' These globals are refreshed from the current row on every pass, before
                        ' this round's sheet is run.
                        appo1 = dt_campo1.Rows(ii).Item("disciplina")
                        ' The event id of the current round, set before the cover page and the
                        ' sheet are run.
                        appo_num = dt_campo1.Rows(ii).Item("gara")
                        ' The serie of the current round, refreshed with the other globals on each
                        ' pass.
                        appo2 = dt_campo1.Rows(ii).Item("serie")
                        ' The tipo_finale of the current round. It is the last of the four globals
                        ' set before any report runs in this pass.
                        appo_num5 = dt_campo1.Rows(ii).Item("tipo_finale")
                        ' When the flag is set, the cover is built and its pages are added before
                        ' this round's sheet, so it precedes them in rpt.
                        If primo_ciro_gara = 1 Then
                            ' A new cover report for each cover page, so its Document holds only
                            ' that cover's pages.
                            Dim frontespizio_bis As New Frontespizio_Statini
                            ' A typed table with a single row. The cover reads the label, field
                            ' name and date from it.
                            Dim Table_report3 As New DataSet_mp.tab_menu_campoDataTable
                            Dim riga3 As DataRow
                            riga3 = Table_report3.NewRow
                            ' A vg_lett_num of 0 labels fields by number; any other value labels
                            ' them by letter. Field 1 is "1" or "A", and field 12 is "12" or "L".
                            If vg_lett_num = 0 Then
                                ' stringa_tiro already ends with ": ", so the result is the
                                ' localized word, a colon, two spaces and "1".
                                riga3.Item("tiro") = stringa_tiro & " 1"
                            Else
                                riga3.Item("tiro") = stringa_tiro & " A"
                            End If

                            ' appo_num2 takes the day of the field's first row, the same value the
                            ' name choice below uses, and it is set before the cover runs.
                            appo_num2 = dt_campo.Rows(0).Item("giorno")
                            Dim stringa_qualsiasi As String
                            ' Default name. It stays when vg_sempre1 is nonzero.
                            stringa_qualsiasi = vg_nome_campo1
                            ' The day used for the field name is taken from the first row of
                            ' dt_campo, not from the row being printed, so every cover page of
                            ' this field shows the same name. A nonzero vg_sempre1 keeps
                            ' vg_nome_campo1 for every day. With zero, giorno 1, 2 and 3 pick
                            ' their own name, and any other giorno falls to vg_nome_campo14.
                            If vg_sempre1 = 0 Then
                                ' The giorno value is an Object compared with the integer case
                                ' labels.
                                Select Case dt_campo.Rows(0).Item("giorno")
                                    Case 1
                                        stringa_qualsiasi = vg_nome_campo11
                                    Case 2
                                        stringa_qualsiasi = vg_nome_campo12
                                    Case 3
                                        stringa_qualsiasi = vg_nome_campo13
                                    Case Else
                                        stringa_qualsiasi = vg_nome_campo14
                                End Select
                            End If
                            ' The chosen field name becomes the cover's descrizione.
                            riga3.Item("descrizione") = stringa_qualsiasi
                            ' Every cover page carries the date in the slash form built at the
                            ' top, whichever event it opens.
                            riga3.Item("piattello1") = stringa_ordine1
                            Table_report3.Rows.Add(riga3)
                            ' The row is marked unchanged before the table is bound to the cover.
                            Table_report3.AcceptChanges()

                            ' The one-row table is the cover's only data, so it yields one cover
                            ' per call.
                            frontespizio_bis.DataSource = Table_report3
                            ' An empty printer name lets the report lay out its pages without
                            ' depending on an installed printer. Each report here is run this way
                            ' before its pages are merged.
                            frontespizio_bis.Document.Printer.PrinterName = ""
                            frontespizio_bis.Run()
                            Dim nn As Integer
                            ' Pages are moved into rpt in the order they are added. A cover page
                            ' therefore lands directly before the first sheet of its event.
                            For nn = 0 To frontespizio_bis.Document.Pages.Count - 1
                                ' The same page objects are appended in order, after any pages
                                ' already in rpt.
                                rpt.Document.Pages.Add(frontespizio_bis.Document.Pages.Item(nn))
                            Next

                        End If

                        ' Columns are dropped as well as rows, because the next fill may come from
                        ' tab_schemi_compak or tab_schemi_sporting. For any discipline not matched
                        ' below, the table stays empty, with no columns, while the sheet runs.
                        dt_appoggio_report.Columns.Clear()
                        ' Rows are removed after the columns, leaving dt_appoggio_report empty
                        ' before the scheme query refills it.
                        dt_appoggio_report.Clear()

                        ' The discipline of the current row decides the scheme table, unlike the
                        ' distinct step, which used vg_discipline_atene.
                        Select Case dt_campo1.Rows(ii).Item("disciplina")
                            ' nome_disciplina 0, 9 and 15 take their scheme from
                            ' tab_schemi_compak.
                            Case nome_disciplina(0), nome_disciplina(9), nome_disciplina(15)
                                ' Field 1 reads its layout through tab_gare_schemi.campo1. The
                                ' filter is vg_gara_sel, not the gara of the row being printed.
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo1=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                            ' nome_disciplina 1 takes tab_schemi_sporting. Any other discipline
                            ' gets no scheme rows.
                            Case nome_disciplina(1)
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo1=tab_schemi_sporting.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                        End Select

                        ' A fresh Statino for each distinct row, so its Document holds only this
                        ' round's pages before they are moved.
                        Dim rpt0 As New Statino
                        Dim rc0() As DataRow
                        ' Every distinct row that shares this batteria is bound to the same sheet.
                        rc0 = dt_campo1.Select("batteria=" & dt_campo1.Rows(ii).Item("batteria"))
                        ' The current row itself always has this batteria, so the selection is
                        ' never empty here.
                        If rc0.Length > 0 Then
                            ' dt0 holds only the distinct rows that share this batteria, in
                            ' dt_campo1 order.
                            Dim dt0 As DataTable = rc0.CopyToDataTable
                            rpt0.DataSource = dt0
                            rpt0.Document.Printer.PrinterName = ""
                            ' Lays out the sheet for the rows in dt0, with the globals and scheme
                            ' table set earlier in this pass.
                            rpt0.Run()
                            Dim nn As Integer
                            For nn = 0 To rpt0.Document.Pages.Count - 1
                                ' Sheet pages follow any cover page added in this pass.
                                rpt.Document.Pages.Add(rpt0.Document.Pages.Item(nn))
                            Next
                        End If
                    Next

                    ' Both working tables are disposed once every sheet of this field has been
                    ' merged into rpt.
                    dt_campo.Dispose()
                    ' Disposed only after the loop, because every pass reads dt_campo1 and cover
                    ' pages read dt_campo.
                    dt_campo1.Dispose()

                    ' Clearing the references has no further effect, since the locals go out of
                    ' scope at the End If.
                    rc_campo = Nothing
                    dt_campo = Nothing
                    dt_campo1 = Nothing

                End If

            End If

            ' The field tests are separate If blocks, so all twelve are evaluated. campo is a
            ' single value, so at most one branch runs.
            If campo = 2 Then
                Dim rc_campo() As DataRow
                ' Field 2 follows the same steps as field 1. Its label is "2" or "B", and its name
                ' comes from vg_nome_campo2 and vg_nome_campo21 to vg_nome_campo24.
                rc_campo = dt_ep_nomi_statini.Select("n_campo= " & 2, "batteria, pedana ASC")
                ' Guards the copy below, which raises an error on an empty array.
                If rc_campo.Length > 0 Then

                    Dim dt_campo As DataTable = rc_campo.CopyToDataTable
                    Dim dt_campo1 As New DataTable
                    ' vg_discipline_atene is read here, so on a day mixing disciplines all of
                    ' field 2's rows group one way.
                    If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                        dt_campo1 = dt_campo.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadravera", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    Else
                        dt_campo1 = dt_campo.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadra", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    End If

                    ' Last index of field 2's distinct rows. The loop body matches field 1 step
                    ' for step.
                    Dim ng_batteria_cardinal As Integer = dt_campo1.Rows.Count - 1
                    For ii = 0 To ng_batteria_cardinal
                        Dim primo_ciro_gara As Integer = 0
                        If ii = 0 Then
                            appo = dt_campo1.Rows(ii).Item("desgara")
                            primo_ciro_gara = 1
                        Else
                            ' Field 2 adds a cover page whenever the current desgara differs from
                            ' the one held in appo.
                            If appo <> dt_campo1.Rows(ii).Item("desgara") Then
                                appo = dt_campo1.Rows(ii).Item("desgara")
                                primo_ciro_gara = 1
                            End If
                        End If
                        ' The row's discipline and event values overwrite the globals before this
                        ' pass's reports run.
                        appo1 = dt_campo1.Rows(ii).Item("disciplina")
                        appo_num = dt_campo1.Rows(ii).Item("gara")
                        appo2 = dt_campo1.Rows(ii).Item("serie")
                        appo_num5 = dt_campo1.Rows(ii).Item("tipo_finale")
                        If primo_ciro_gara = 1 Then
                            Dim frontespizio_bis As New Frontespizio_Statini
                            Dim Table_report3 As New DataSet_mp.tab_menu_campoDataTable
                            Dim riga3 As DataRow

                            riga3 = Table_report3.NewRow
                            If vg_lett_num = 0 Then
                                ' With vg_lett_num at 0 the label ends in "2". Otherwise it ends
                                ' in "B".
                                riga3.Item("tiro") = stringa_tiro & " 2"
                            Else
                                riga3.Item("tiro") = stringa_tiro & " B"
                            End If

                            Dim stringa_qualsiasi As String
                            stringa_qualsiasi = vg_nome_campo2
                            ' As for field 1, the day comes from the first row of dt_campo, and
                            ' any giorno other than 1, 2 or 3 uses vg_nome_campo24.
                            If vg_sempre2 = 0 Then
                                ' Field 2's per-day name also uses the giorno of dt_campo's first
                                ' row.
                                Select Case dt_campo.Rows(0).Item("giorno")
                                    Case 1
                                        stringa_qualsiasi = vg_nome_campo21
                                    Case 2
                                        stringa_qualsiasi = vg_nome_campo22
                                    Case 3
                                        stringa_qualsiasi = vg_nome_campo23
                                    Case Else
                                        stringa_qualsiasi = vg_nome_campo24
                                End Select
                            End If
                            riga3.Item("descrizione") = stringa_qualsiasi
                            ' Every field 2 cover carries the same slash date built at the top.
                            riga3.Item("piattello1") = stringa_ordine1
                            Table_report3.Rows.Add(riga3)
                            Table_report3.AcceptChanges()

                            frontespizio_bis.DataSource = Table_report3
                            frontespizio_bis.Document.Printer.PrinterName = ""
                            frontespizio_bis.Run()
                            Dim nn As Integer
                            For nn = 0 To frontespizio_bis.Document.Pages.Count - 1
                                rpt.Document.Pages.Add(frontespizio_bis.Document.Pages.Item(nn))
                            Next

                        End If

                        ' The scheme table is emptied for each round, so a round with an unmatched
                        ' discipline never inherits the previous round's scheme.
                        dt_appoggio_report.Columns.Clear()
                        dt_appoggio_report.Clear()

                        ' The current row's discipline picks tab_schemi_compak or
                        ' tab_schemi_sporting, joined on campo2.
                        Select Case dt_campo1.Rows(ii).Item("disciplina")
                            Case nome_disciplina(0), nome_disciplina(9), nome_disciplina(15)
                                ' Field 2 reads its layout through tab_gare_schemi.campo2,
                                ' filtered by vg_gara_sel.
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo2=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                            Case nome_disciplina(1)
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo2=tab_schemi_sporting.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                        End Select

                        Dim rpt0 As New Statino
                        Dim rc0() As DataRow
                        ' Every distinct row with this batteria goes onto the same field 2 sheet.
                        rc0 = dt_campo1.Select("batteria=" & dt_campo1.Rows(ii).Item("batteria"))
                        If rc0.Length > 0 Then
                            Dim dt0 As DataTable = rc0.CopyToDataTable
                            rpt0.DataSource = dt0
                            rpt0.Document.Printer.PrinterName = ""
                            rpt0.Run()
                            Dim nn As Integer
                            For nn = 0 To rpt0.Document.Pages.Count - 1
                                ' Field 2's sheet pages are appended after any cover added in this
                                ' pass.
                                rpt.Document.Pages.Add(rpt0.Document.Pages.Item(nn))
                            Next
                        End If
                    Next

                    ' Both tables are released after every field 2 page is in rpt.
                    dt_campo.Dispose()
                    dt_campo1.Dispose()

                    rc_campo = Nothing
                    dt_campo = Nothing
                    dt_campo1 = Nothing

                End If
            End If

            ' Branch for field 3. Its steps match field 1, but the two working tables swap names.
            If campo = 3 Then

                Dim rc_campo() As DataRow
                ' Field 3 rows, sorted by batteria and then pedana, which fixes the page order.
                rc_campo = dt_ep_nomi_statini.Select("n_campo= " & 3, "batteria, pedana ASC")
                If rc_campo.Length > 0 Then

                    ' In this branch the names are swapped: dt_campo1 is the full copy of the
                    ' shooter rows, and dt_campo holds the distinct round rows.
                    Dim dt_campo1 As DataTable = rc_campo.CopyToDataTable

                    ' In this branch dt_campo holds the distinct rows that drive the loop, not the
                    ' full copy.
                    Dim dt_campo As New DataTable
                    If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                        ' The subsquad disciplines group on squadravera here too, again decided by
                        ' vg_discipline_atene.
                        dt_campo = dt_campo1.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadravera", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    Else
                        dt_campo = dt_campo1.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadra", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    End If


                    ' Counts the distinct table dt_campo. Each index is one round and squad of
                    ' field 3.
                    Dim ng_batteria_cardinal As Integer = dt_campo.Rows.Count - 1
                    For ii = 0 To ng_batteria_cardinal
                        Dim primo_ciro_gara As Integer = 0
                        If ii = 0 Then
                            ' appo takes field 3's first desgara, which opens the first cover.
                            appo = dt_campo.Rows(ii).Item("desgara")
                            primo_ciro_gara = 1
                        Else
                            ' A change of desgara between consecutive distinct rows of field 3
                            ' adds another cover page.
                            If appo <> dt_campo.Rows(ii).Item("desgara") Then
                                appo = dt_campo.Rows(ii).Item("desgara")
                                primo_ciro_gara = 1
                            End If
                        End If
                        ' Globals taken from the distinct row dt_campo.
                        appo1 = dt_campo.Rows(ii).Item("disciplina")
                        appo_num = dt_campo.Rows(ii).Item("gara")
                        appo2 = dt_campo.Rows(ii).Item("serie")
                        appo_num5 = dt_campo.Rows(ii).Item("tipo_finale")
                        If primo_ciro_gara = 1 Then
                            Dim frontespizio_bis As New Frontespizio_Statini
                            Dim Table_report3 As New DataSet_mp.tab_menu_campoDataTable
                            Dim riga3 As DataRow
                            riga3 = Table_report3.NewRow
                            If vg_lett_num = 0 Then
                                ' The label ends in "3", or in "C" when letters are used.
                                riga3.Item("tiro") = stringa_tiro & " 3"
                            Else
                                riga3.Item("tiro") = stringa_tiro & " C"
                            End If

                            Dim stringa_qualsiasi As String
                            stringa_qualsiasi = vg_nome_campo3
                            ' A nonzero vg_sempre3 keeps vg_nome_campo3 on every cover of field 3.
                            If vg_sempre3 = 0 Then
                                ' Here the day is read from dt_campo1, the full copy. This is
                                ' still the first shooter row of the field, as in the other
                                ' branches.
                                Select Case dt_campo1.Rows(0).Item("giorno")
                                    Case 1
                                        stringa_qualsiasi = vg_nome_campo31
                                    Case 2
                                        stringa_qualsiasi = vg_nome_campo32
                                    Case 3
                                        stringa_qualsiasi = vg_nome_campo33
                                    Case Else
                                        stringa_qualsiasi = vg_nome_campo34
                                End Select
                            End If
                            riga3.Item("descrizione") = stringa_qualsiasi
                            ' The slash date from the top goes on each field 3 cover.
                            riga3.Item("piattello1") = stringa_ordine1
                            Table_report3.Rows.Add(riga3)
                            Table_report3.AcceptChanges()

                            frontespizio_bis.DataSource = Table_report3
                            frontespizio_bis.Document.Printer.PrinterName = ""
                            frontespizio_bis.Run()
                            Dim nn As Integer
                            For nn = 0 To frontespizio_bis.Document.Pages.Count - 1
                                rpt.Document.Pages.Add(frontespizio_bis.Document.Pages.Item(nn))
                            Next

                        End If


                        ' Columns and rows are cleared before the field 3 scheme query.
                        dt_appoggio_report.Columns.Clear()
                        dt_appoggio_report.Clear()

                        ' The discipline is read from the distinct row, which carries the
                        ' disciplina column.
                        Select Case dt_campo.Rows(ii).Item("disciplina")
                            Case nome_disciplina(0), nome_disciplina(9), nome_disciplina(15)
                                ' Field 3 reads its layout through tab_gare_schemi.campo3,
                                ' filtered by vg_gara_sel.
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo3=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                            Case nome_disciplina(1)
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo3=tab_schemi_sporting.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                        End Select

                        Dim rpt0 As New Statino
                        Dim rc0() As DataRow
                        ' Selection runs on dt_campo, the distinct table in this branch.
                        rc0 = dt_campo.Select("batteria=" & dt_campo.Rows(ii).Item("batteria"))
                        If rc0.Length > 0 Then
                            Dim dt0 As DataTable = rc0.CopyToDataTable
                            rpt0.DataSource = dt0
                            rpt0.Document.Printer.PrinterName = ""
                            ' Runs the field 3 sheet for the rows in dt0.
                            rpt0.Run()
                            Dim nn As Integer
                            For nn = 0 To rpt0.Document.Pages.Count - 1
                                rpt.Document.Pages.Add(rpt0.Document.Pages.Item(nn))
                            Next
                        End If
                    Next
                    ' Disposal order differs from the other fields, but both tables are released
                    ' after the loop.
                    dt_campo1.Dispose()
                    dt_campo.Dispose()

                    rc_campo = Nothing
                    dt_campo1 = Nothing
                    dt_campo = Nothing
                End If
            End If

            ' Branch for field 4, identical in structure to field 1.
            If campo = 4 Then
                Dim rc_campo() As DataRow
                ' Field 4 follows the same steps, labelled "4" or "D", with names vg_nome_campo4
                ' and vg_nome_campo41 to vg_nome_campo44.
                rc_campo = dt_ep_nomi_statini.Select("n_campo= " & 4, "batteria, pedana ASC")
                ' The copy only proceeds when field 4 has rows.
                If rc_campo.Length > 0 Then
                    Dim dt_campo As DataTable = rc_campo.CopyToDataTable

                    Dim dt_campo1 As New DataTable
                    ' The grouping column is chosen from vg_discipline_atene, not from each
                    ' event's discipline.
                    If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                        dt_campo1 = dt_campo.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadravera", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    Else
                        dt_campo1 = dt_campo.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadra", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    End If


                    Dim ng_batteria_cardinal As Integer = dt_campo1.Rows.Count - 1
                    ' One pass per distinct field 4 row in batteria-then-pedana order.
                    For ii = 0 To ng_batteria_cardinal
                        Dim primo_ciro_gara As Integer = 0
                        If ii = 0 Then
                            appo = dt_campo1.Rows(ii).Item("desgara")
                            primo_ciro_gara = 1
                        Else
                            ' appo carries the previous desgara between passes. A different value
                            ' opens a new cover.
                            If appo <> dt_campo1.Rows(ii).Item("desgara") Then
                                appo = dt_campo1.Rows(ii).Item("desgara")
                                primo_ciro_gara = 1
                            End If
                        End If
                        ' The current row's values are set before any report in this pass runs.
                        appo1 = dt_campo1.Rows(ii).Item("disciplina")
                        appo_num = dt_campo1.Rows(ii).Item("gara")
                        appo2 = dt_campo1.Rows(ii).Item("serie")
                        appo_num5 = dt_campo1.Rows(ii).Item("tipo_finale")
                        If primo_ciro_gara = 1 Then
                            Dim frontespizio_bis As New Frontespizio_Statini
                            Dim Table_report3 As New DataSet_mp.tab_menu_campoDataTable
                            Dim riga3 As DataRow
                            riga3 = Table_report3.NewRow
                            If vg_lett_num = 0 Then
                                ' "4" when vg_lett_num is 0, otherwise "D".
                                riga3.Item("tiro") = stringa_tiro & " 4"
                            Else
                                riga3.Item("tiro") = stringa_tiro & " D"
                            End If

                            Dim stringa_qualsiasi As String
                            stringa_qualsiasi = vg_nome_campo4
                            If vg_sempre4 = 0 Then
                                ' The giorno of the first field 4 row picks among vg_nome_campo41
                                ' to vg_nome_campo44.
                                Select Case dt_campo.Rows(0).Item("giorno")
                                    Case 1
                                        stringa_qualsiasi = vg_nome_campo41
                                    Case 2
                                        stringa_qualsiasi = vg_nome_campo42
                                    Case 3
                                        stringa_qualsiasi = vg_nome_campo43
                                    Case Else
                                        stringa_qualsiasi = vg_nome_campo44
                                End Select
                            End If
                            riga3.Item("descrizione") = stringa_qualsiasi
                            ' The cover date for field 4 is the slash date from the top.
                            riga3.Item("piattello1") = stringa_ordine1
                            Table_report3.Rows.Add(riga3)
                            Table_report3.AcceptChanges()

                            frontespizio_bis.DataSource = Table_report3
                            frontespizio_bis.Document.Printer.PrinterName = ""
                            frontespizio_bis.Run()
                            Dim nn As Integer
                            For nn = 0 To frontespizio_bis.Document.Pages.Count - 1
                                rpt.Document.Pages.Add(frontespizio_bis.Document.Pages.Item(nn))
                            Next

                        End If
                        ' The empty scheme table is refilled only when the discipline matches a
                        ' case below.
                        dt_appoggio_report.Columns.Clear()
                        dt_appoggio_report.Clear()

                        Select Case dt_campo1.Rows(ii).Item("disciplina")
                            ' Compak disciplines join on campo4. Sporting joins on the same column
                            ' in the next case.
                            Case nome_disciplina(0), nome_disciplina(9), nome_disciplina(15)
                                ' Field 4 reads its layout through tab_gare_schemi.campo4.
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo4=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                            Case nome_disciplina(1)
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo4=tab_schemi_sporting.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                        End Select

                        Dim rpt0 As New Statino
                        Dim rc0() As DataRow
                        ' All distinct rows with the current batteria share one field 4 sheet.
                        rc0 = dt_campo1.Select("batteria=" & dt_campo1.Rows(ii).Item("batteria"))
                        If rc0.Length > 0 Then
                            Dim dt0 As DataTable = rc0.CopyToDataTable
                            rpt0.DataSource = dt0
                            rpt0.Document.Printer.PrinterName = ""
                            rpt0.Run()

                            Dim nn As Integer
                            For nn = 0 To rpt0.Document.Pages.Count - 1
                                ' Pages move into rpt in order, after any cover.
                                rpt.Document.Pages.Add(rpt0.Document.Pages.Item(nn))
                            Next
                        End If

                    Next
                    ' Released once field 4's pages are merged.
                    dt_campo.Dispose()
                    dt_campo1.Dispose()

                    rc_campo = Nothing
                    dt_campo = Nothing
                    dt_campo1 = Nothing

                End If
            End If

            ' Branch for field 5, same steps as field 1.
            If campo = 5 Then
                Dim rc_campo() As DataRow
                ' Field 5 follows the same steps, labelled "5" or "E", with names vg_nome_campo5
                ' and vg_nome_campo51 to vg_nome_campo54.
                rc_campo = dt_ep_nomi_statini.Select("n_campo= " & 5, "batteria, pedana ASC")
                ' Field 5 is built only when it has gathered rows.
                If rc_campo.Length > 0 Then
                    Dim dt_campo As DataTable = rc_campo.CopyToDataTable

                    Dim dt_campo1 As New DataTable
                    ' The grouping column depends on vg_discipline_atene, as in the other fields.
                    If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                        dt_campo1 = dt_campo.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadravera", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    Else
                        dt_campo1 = dt_campo.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadra", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    End If

                    Dim ng_batteria_cardinal As Integer = dt_campo1.Rows.Count - 1
                    ' Each distinct field 5 row is one pass.
                    For ii = 0 To ng_batteria_cardinal
                        Dim primo_ciro_gara As Integer = 0
                        If ii = 0 Then
                            appo = dt_campo1.Rows(ii).Item("desgara")
                            primo_ciro_gara = 1
                        Else
                            ' A desgara change opens a new field 5 cover before that row's sheet.
                            If appo <> dt_campo1.Rows(ii).Item("desgara") Then
                                appo = dt_campo1.Rows(ii).Item("desgara")
                                primo_ciro_gara = 1
                            End If
                        End If
                        ' The globals are refreshed for this round before its reports run.
                        appo1 = dt_campo1.Rows(ii).Item("disciplina")
                        appo_num = dt_campo1.Rows(ii).Item("gara")
                        appo2 = dt_campo1.Rows(ii).Item("serie")
                        appo_num5 = dt_campo1.Rows(ii).Item("tipo_finale")
                        If primo_ciro_gara = 1 Then
                            Dim frontespizio_bis As New Frontespizio_Statini
                            Dim Table_report3 As New DataSet_mp.tab_menu_campoDataTable
                            Dim riga3 As DataRow
                            riga3 = Table_report3.NewRow
                            If vg_lett_num = 0 Then
                                ' "5", or "E" when vg_lett_num is nonzero.
                                riga3.Item("tiro") = stringa_tiro & " 5"
                            Else
                                riga3.Item("tiro") = stringa_tiro & " E"
                            End If

                            Dim stringa_qualsiasi As String
                            stringa_qualsiasi = vg_nome_campo5
                            ' A zero vg_sempre5 lets the day choose the field 5 name.
                            If vg_sempre5 = 0 Then
                                Select Case dt_campo.Rows(0).Item("giorno")
                                    Case 1
                                        stringa_qualsiasi = vg_nome_campo51
                                    Case 2
                                        stringa_qualsiasi = vg_nome_campo52
                                    Case 3
                                        stringa_qualsiasi = vg_nome_campo53
                                    Case Else
                                        stringa_qualsiasi = vg_nome_campo54
                                End Select
                            End If
                            riga3.Item("descrizione") = stringa_qualsiasi
                            ' The slash date is printed on field 5 covers.
                            riga3.Item("piattello1") = stringa_ordine1
                            Table_report3.Rows.Add(riga3)
                            Table_report3.AcceptChanges()

                            frontespizio_bis.DataSource = Table_report3
                            frontespizio_bis.Document.Printer.PrinterName = ""
                            frontespizio_bis.Run()
                            Dim nn As Integer
                            For nn = 0 To frontespizio_bis.Document.Pages.Count - 1
                                rpt.Document.Pages.Add(frontespizio_bis.Document.Pages.Item(nn))
                            Next

                        End If
                        ' The scheme table is reset before each field 5 round.
                        dt_appoggio_report.Columns.Clear()
                        dt_appoggio_report.Clear()

                        Select Case dt_campo1.Rows(ii).Item("disciplina")
                            ' Compak disciplines read the scheme through campo5.
                            Case nome_disciplina(0), nome_disciplina(9), nome_disciplina(15)
                                ' Field 5 reads its layout through tab_gare_schemi.campo5.
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo5=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                            Case nome_disciplina(1)
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo5=tab_schemi_sporting.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                        End Select

                        Dim rpt0 As New Statino
                        Dim rc0() As DataRow
                        ' Selects the distinct rows sharing the current batteria.
                        rc0 = dt_campo1.Select("batteria=" & dt_campo1.Rows(ii).Item("batteria"))
                        If rc0.Length > 0 Then
                            Dim dt0 As DataTable = rc0.CopyToDataTable
                            rpt0.DataSource = dt0
                            rpt0.Document.Printer.PrinterName = ""
                            ' Runs the field 5 sheet before its pages are copied into rpt.
                            rpt0.Run()

                            Dim nn As Integer
                            For nn = 0 To rpt0.Document.Pages.Count - 1
                                rpt.Document.Pages.Add(rpt0.Document.Pages.Item(nn))
                            Next
                        End If
                    Next

                    ' Disposed after every field 5 sheet is merged.
                    dt_campo.Dispose()
                    dt_campo1.Dispose()

                    rc_campo = Nothing
                    dt_campo = Nothing
                    dt_campo1 = Nothing
                End If
            End If

            ' Branch for field 6, same steps as field 1.
            If campo = 6 Then
                Dim rc_campo() As DataRow
                ' Field 6 follows the same steps, labelled "6" or "F", with names vg_nome_campo6
                ' and vg_nome_campo61 to vg_nome_campo64.
                rc_campo = dt_ep_nomi_statini.Select("n_campo= " & 6, "batteria, pedana ASC")
                ' An empty field 6 selection skips the whole block.
                If rc_campo.Length > 0 Then
                    Dim dt_campo As DataTable = rc_campo.CopyToDataTable

                    Dim dt_campo1 As New DataTable
                    ' Subsquad disciplines group on squadravera for field 6.
                    If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                        dt_campo1 = dt_campo.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadravera", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    Else
                        dt_campo1 = dt_campo.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadra", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    End If

                    Dim ng_batteria_cardinal As Integer = dt_campo1.Rows.Count - 1
                    ' One pass per distinct field 6 row.
                    For ii = 0 To ng_batteria_cardinal
                        Dim primo_ciro_gara As Integer = 0
                        If ii = 0 Then
                            appo = dt_campo1.Rows(ii).Item("desgara")
                            primo_ciro_gara = 1
                        Else
                            ' A different desgara from the previous row triggers a field 6 cover
                            ' page.
                            If appo <> dt_campo1.Rows(ii).Item("desgara") Then
                                appo = dt_campo1.Rows(ii).Item("desgara")
                                primo_ciro_gara = 1
                            End If
                        End If

                        ' The discipline, event, serie and tipo_finale of this row become the
                        ' globals.
                        appo1 = dt_campo1.Rows(ii).Item("disciplina")
                        appo_num = dt_campo1.Rows(ii).Item("gara")
                        appo2 = dt_campo1.Rows(ii).Item("serie")
                        appo_num5 = dt_campo1.Rows(ii).Item("tipo_finale")
                        If primo_ciro_gara = 1 Then
                            Dim frontespizio_bis As New Frontespizio_Statini
                            Dim Table_report3 As New DataSet_mp.tab_menu_campoDataTable
                            Dim riga3 As DataRow
                            riga3 = Table_report3.NewRow
                            If vg_lett_num = 0 Then
                                ' "6", or "F" when letters are used. This "F" is a field label,
                                ' not the serie F.
                                riga3.Item("tiro") = stringa_tiro & " 6"
                            Else
                                riga3.Item("tiro") = stringa_tiro & " F"
                            End If

                            Dim stringa_qualsiasi As String
                            stringa_qualsiasi = vg_nome_campo6
                            ' A nonzero vg_sempre6 keeps vg_nome_campo6 on every day.
                            If vg_sempre6 = 0 Then
                                Select Case dt_campo.Rows(0).Item("giorno")
                                    Case 1
                                        stringa_qualsiasi = vg_nome_campo61
                                    Case 2
                                        stringa_qualsiasi = vg_nome_campo62
                                    Case 3
                                        stringa_qualsiasi = vg_nome_campo63
                                    Case Else
                                        stringa_qualsiasi = vg_nome_campo64
                                End Select
                            End If
                            riga3.Item("descrizione") = stringa_qualsiasi
                            ' Field 6 covers show the slash date.
                            riga3.Item("piattello1") = stringa_ordine1
                            Table_report3.Rows.Add(riga3)
                            Table_report3.AcceptChanges()

                            frontespizio_bis.DataSource = Table_report3
                            frontespizio_bis.Document.Printer.PrinterName = ""
                            frontespizio_bis.Run()
                            Dim nn As Integer
                            For nn = 0 To frontespizio_bis.Document.Pages.Count - 1
                                rpt.Document.Pages.Add(frontespizio_bis.Document.Pages.Item(nn))
                            Next

                        End If
                        ' Clears the scheme table before the field 6 query.
                        dt_appoggio_report.Columns.Clear()
                        dt_appoggio_report.Clear()

                        Select Case dt_campo1.Rows(ii).Item("disciplina")
                            ' Compak disciplines join on campo6.
                            Case nome_disciplina(0), nome_disciplina(9), nome_disciplina(15)
                                ' Field 6 reads its layout through tab_gare_schemi.campo6.
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo6=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                            Case nome_disciplina(1)
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo6=tab_schemi_sporting.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                        End Select

                        Dim rpt0 As New Statino
                        Dim rc0() As DataRow
                        ' Rows with the current batteria go onto one field 6 sheet.
                        rc0 = dt_campo1.Select("batteria=" & dt_campo1.Rows(ii).Item("batteria"))
                        If rc0.Length > 0 Then
                            Dim dt0 As DataTable = rc0.CopyToDataTable
                            rpt0.DataSource = dt0
                            rpt0.Document.Printer.PrinterName = ""
                            ' Lays out the field 6 sheet.
                            rpt0.Run()

                            Dim nn As Integer
                            For nn = 0 To rpt0.Document.Pages.Count - 1
                                rpt.Document.Pages.Add(rpt0.Document.Pages.Item(nn))
                            Next
                        End If
                    Next

                    ' Released after field 6's pages are merged.
                    dt_campo.Dispose()
                    dt_campo1.Dispose()
                    rc_campo = Nothing
                    dt_campo = Nothing
                    dt_campo1 = Nothing
                End If
            End If

            ' Branch for field 7, same steps as field 1.
            If campo = 7 Then
                Dim rc_campo() As DataRow
                ' Field 7 follows the same steps, labelled "7" or "G", with names vg_nome_campo7
                ' and vg_nome_campo71 to vg_nome_campo74.
                rc_campo = dt_ep_nomi_statini.Select("n_campo= " & 7, "batteria, pedana ASC")
                ' Field 7 is skipped when it has no gathered rows.
                If rc_campo.Length > 0 Then
                    Dim dt_campo As DataTable = rc_campo.CopyToDataTable

                    Dim dt_campo1 As New DataTable
                    ' Field 7 groups on squadravera only for subsquad disciplines, decided by
                    ' vg_discipline_atene.
                    If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                        dt_campo1 = dt_campo.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadravera", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    Else
                        dt_campo1 = dt_campo.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadra", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    End If

                    Dim ng_batteria_cardinal As Integer = dt_campo1.Rows.Count - 1
                    ' One pass per distinct field 7 row.
                    For ii = 0 To ng_batteria_cardinal
                        Dim primo_ciro_gara As Integer = 0
                        If ii = 0 Then
                            appo = dt_campo1.Rows(ii).Item("desgara")
                            primo_ciro_gara = 1
                        Else
                            ' A desgara change opens a new field 7 cover.
                            If appo <> dt_campo1.Rows(ii).Item("desgara") Then
                                appo = dt_campo1.Rows(ii).Item("desgara")
                                primo_ciro_gara = 1
                            End If
                        End If

                        ' The globals take this round's values.
                        appo1 = dt_campo1.Rows(ii).Item("disciplina")
                        appo_num = dt_campo1.Rows(ii).Item("gara")
                        appo2 = dt_campo1.Rows(ii).Item("serie")
                        appo_num5 = dt_campo1.Rows(ii).Item("tipo_finale")
                        If primo_ciro_gara = 1 Then
                            Dim frontespizio_bis As New Frontespizio_Statini
                            Dim Table_report3 As New DataSet_mp.tab_menu_campoDataTable
                            Dim riga3 As DataRow
                            riga3 = Table_report3.NewRow
                            If vg_lett_num = 0 Then
                                ' "7", or "G" with letters.
                                riga3.Item("tiro") = stringa_tiro & " 7"
                            Else
                                riga3.Item("tiro") = stringa_tiro & " G"
                            End If

                            Dim stringa_qualsiasi As String
                            stringa_qualsiasi = vg_nome_campo7
                            ' A zero vg_sempre7 lets the first row's giorno pick the name.
                            If vg_sempre7 = 0 Then
                                Select Case dt_campo.Rows(0).Item("giorno")
                                    Case 1
                                        stringa_qualsiasi = vg_nome_campo71
                                    Case 2
                                        stringa_qualsiasi = vg_nome_campo72
                                    Case 3
                                        stringa_qualsiasi = vg_nome_campo73
                                    Case Else
                                        stringa_qualsiasi = vg_nome_campo74
                                End Select
                            End If
                            riga3.Item("descrizione") = stringa_qualsiasi
                            ' The slash date on field 7 covers.
                            riga3.Item("piattello1") = stringa_ordine1
                            Table_report3.Rows.Add(riga3)
                            Table_report3.AcceptChanges()

                            frontespizio_bis.DataSource = Table_report3
                            frontespizio_bis.Document.Printer.PrinterName = ""
                            frontespizio_bis.Run()
                            Dim nn As Integer
                            For nn = 0 To frontespizio_bis.Document.Pages.Count - 1
                                rpt.Document.Pages.Add(frontespizio_bis.Document.Pages.Item(nn))
                            Next

                        End If
                        ' The scheme table is emptied before each field 7 round.
                        dt_appoggio_report.Columns.Clear()
                        dt_appoggio_report.Clear()

                        Select Case dt_campo1.Rows(ii).Item("disciplina")
                            ' Compak disciplines join on campo7.
                            Case nome_disciplina(0), nome_disciplina(9), nome_disciplina(15)
                                ' Field 7 reads its layout through tab_gare_schemi.campo7.
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo7=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                            Case nome_disciplina(1)
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo7=tab_schemi_sporting.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                        End Select

                        Dim rpt0 As New Statino
                        Dim rc0() As DataRow
                        ' The distinct rows of this batteria make up one field 7 sheet.
                        rc0 = dt_campo1.Select("batteria=" & dt_campo1.Rows(ii).Item("batteria"))
                        If rc0.Length > 0 Then
                            Dim dt0 As DataTable = rc0.CopyToDataTable
                            rpt0.DataSource = dt0
                            rpt0.Document.Printer.PrinterName = ""
                            ' Runs the field 7 sheet.
                            rpt0.Run()

                            Dim nn As Integer
                            For nn = 0 To rpt0.Document.Pages.Count - 1
                                rpt.Document.Pages.Add(rpt0.Document.Pages.Item(nn))
                            Next
                        End If

                    Next
                    ' Released after field 7's pages are merged.
                    dt_campo.Dispose()
                    dt_campo1.Dispose()

                    rc_campo = Nothing
                    dt_campo = Nothing
                    dt_campo1 = Nothing
                End If
            End If

            ' Branch for field 8, same steps as field 1.
            If campo = 8 Then
                Dim rc_campo() As DataRow
                ' Field 8 follows the same steps, labelled "8" or "H", with names vg_nome_campo8
                ' and vg_nome_campo81 to vg_nome_campo84.
                rc_campo = dt_ep_nomi_statini.Select("n_campo= " & 8, "batteria, pedana ASC")
                ' Field 8 is built only when rows exist.
                If rc_campo.Length > 0 Then
                    Dim dt_campo As DataTable = rc_campo.CopyToDataTable

                    Dim dt_campo1 As New DataTable
                    ' The grouping column follows vg_discipline_atene.
                    If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                        dt_campo1 = dt_campo.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadravera", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    Else
                        dt_campo1 = dt_campo.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadra", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    End If

                    Dim ng_batteria_cardinal As Integer = dt_campo1.Rows.Count - 1
                    ' One pass per distinct field 8 row.
                    For ii = 0 To ng_batteria_cardinal
                        Dim primo_ciro_gara As Integer = 0
                        If ii = 0 Then
                            appo = dt_campo1.Rows(ii).Item("desgara")
                            primo_ciro_gara = 1
                        Else
                            ' A desgara change opens a new field 8 cover.
                            If appo <> dt_campo1.Rows(ii).Item("desgara") Then
                                appo = dt_campo1.Rows(ii).Item("desgara")
                                primo_ciro_gara = 1
                            End If
                        End If

                        ' This round's values go into the globals.
                        appo1 = dt_campo1.Rows(ii).Item("disciplina")
                        appo_num = dt_campo1.Rows(ii).Item("gara")
                        appo2 = dt_campo1.Rows(ii).Item("serie")
                        appo_num5 = dt_campo1.Rows(ii).Item("tipo_finale")
                        If primo_ciro_gara = 1 Then
                            Dim frontespizio_bis As New Frontespizio_Statini
                            Dim Table_report3 As New DataSet_mp.tab_menu_campoDataTable
                            Dim riga3 As DataRow
                            riga3 = Table_report3.NewRow
                            If vg_lett_num = 0 Then
                                ' "8", or "H" with letters.
                                riga3.Item("tiro") = stringa_tiro & " 8"
                            Else
                                riga3.Item("tiro") = stringa_tiro & " H"
                            End If

                            Dim stringa_qualsiasi As String
                            stringa_qualsiasi = vg_nome_campo8
                            ' A nonzero vg_sempre8 keeps vg_nome_campo8.
                            If vg_sempre8 = 0 Then
                                Select Case dt_campo.Rows(0).Item("giorno")
                                    Case 1
                                        stringa_qualsiasi = vg_nome_campo81
                                    Case 2
                                        stringa_qualsiasi = vg_nome_campo82
                                    Case 3
                                        stringa_qualsiasi = vg_nome_campo83
                                    Case Else
                                        stringa_qualsiasi = vg_nome_campo84
                                End Select
                            End If
                            riga3.Item("descrizione") = stringa_qualsiasi
                            ' The slash date on field 8 covers.
                            riga3.Item("piattello1") = stringa_ordine1
                            Table_report3.Rows.Add(riga3)
                            Table_report3.AcceptChanges()

                            frontespizio_bis.DataSource = Table_report3
                            frontespizio_bis.Document.Printer.PrinterName = ""
                            frontespizio_bis.Run()
                            Dim nn As Integer
                            For nn = 0 To frontespizio_bis.Document.Pages.Count - 1
                                rpt.Document.Pages.Add(frontespizio_bis.Document.Pages.Item(nn))
                            Next
                        End If
                        ' The scheme table is reset for the field 8 round.
                        dt_appoggio_report.Columns.Clear()
                        dt_appoggio_report.Clear()

                        Select Case dt_campo1.Rows(ii).Item("disciplina")
                            ' Compak disciplines join on campo8.
                            Case nome_disciplina(0), nome_disciplina(9), nome_disciplina(15)
                                ' Field 8 reads its layout through tab_gare_schemi.campo8.
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo8=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                            Case nome_disciplina(1)
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo8=tab_schemi_sporting.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                        End Select

                        Dim rpt0 As New Statino
                        Dim rc0() As DataRow
                        ' Rows sharing the batteria go onto one field 8 sheet.
                        rc0 = dt_campo1.Select("batteria=" & dt_campo1.Rows(ii).Item("batteria"))
                        If rc0.Length > 0 Then
                            Dim dt0 As DataTable = rc0.CopyToDataTable
                            rpt0.DataSource = dt0
                            rpt0.Document.Printer.PrinterName = ""
                            ' Runs the field 8 sheet.
                            rpt0.Run()

                            Dim nn As Integer
                            For nn = 0 To rpt0.Document.Pages.Count - 1
                                rpt.Document.Pages.Add(rpt0.Document.Pages.Item(nn))
                            Next
                        End If

                    Next
                    ' Released after field 8's pages are merged.
                    dt_campo.Dispose()
                    dt_campo1.Dispose()

                    rc_campo = Nothing
                    dt_campo = Nothing
                    dt_campo1 = Nothing
                End If
            End If


            ' Branch for field 9, same steps as field 1.
            If campo = 9 Then
                Dim rc_campo() As DataRow
                ' Field 9 follows the same steps, labelled "9" or "I", with names vg_nome_campo9
                ' and vg_nome_campo91 to vg_nome_campo94.
                rc_campo = dt_ep_nomi_statini.Select("n_campo= " & 9, "batteria, pedana ASC")
                ' Field 9 is skipped without rows.
                If rc_campo.Length > 0 Then
                    Dim dt_campo As DataTable = rc_campo.CopyToDataTable

                    Dim dt_campo1 As New DataTable
                    ' Field 9 grouping follows vg_discipline_atene.
                    If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                        dt_campo1 = dt_campo.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadravera", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    Else
                        dt_campo1 = dt_campo.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadra", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    End If

                    Dim ng_batteria_cardinal As Integer = dt_campo1.Rows.Count - 1
                    ' One pass per distinct field 9 row.
                    For ii = 0 To ng_batteria_cardinal
                        Dim primo_ciro_gara As Integer = 0
                        If ii = 0 Then
                            appo = dt_campo1.Rows(ii).Item("desgara")
                            primo_ciro_gara = 1
                        Else
                            ' A desgara change opens a new field 9 cover.
                            If appo <> dt_campo1.Rows(ii).Item("desgara") Then
                                appo = dt_campo1.Rows(ii).Item("desgara")
                                primo_ciro_gara = 1
                            End If
                        End If

                        ' This round's values go into the globals.
                        appo1 = dt_campo1.Rows(ii).Item("disciplina")
                        appo_num = dt_campo1.Rows(ii).Item("gara")
                        appo2 = dt_campo1.Rows(ii).Item("serie")
                        appo_num5 = dt_campo1.Rows(ii).Item("tipo_finale")
                        If primo_ciro_gara = 1 Then
                            Dim frontespizio_bis As New Frontespizio_Statini
                            Dim Table_report3 As New DataSet_mp.tab_menu_campoDataTable
                            Dim riga3 As DataRow
                            riga3 = Table_report3.NewRow
                            If vg_lett_num = 0 Then
                                ' "9", or "I" with letters.
                                riga3.Item("tiro") = stringa_tiro & " 9"
                            Else
                                riga3.Item("tiro") = stringa_tiro & " I"
                            End If

                            Dim stringa_qualsiasi As String
                            stringa_qualsiasi = vg_nome_campo9
                            ' A zero vg_sempre9 picks the name by day.
                            If vg_sempre9 = 0 Then
                                Select Case dt_campo.Rows(0).Item("giorno")
                                    Case 1
                                        stringa_qualsiasi = vg_nome_campo91
                                    Case 2
                                        stringa_qualsiasi = vg_nome_campo92
                                    Case 3
                                        stringa_qualsiasi = vg_nome_campo93
                                    Case Else
                                        stringa_qualsiasi = vg_nome_campo94
                                End Select
                            End If
                            riga3.Item("descrizione") = stringa_qualsiasi
                            ' The slash date on field 9 covers.
                            riga3.Item("piattello1") = stringa_ordine1
                            Table_report3.Rows.Add(riga3)
                            Table_report3.AcceptChanges()

                            frontespizio_bis.DataSource = Table_report3
                            frontespizio_bis.Document.Printer.PrinterName = ""
                            frontespizio_bis.Run()
                            Dim nn As Integer
                            For nn = 0 To frontespizio_bis.Document.Pages.Count - 1
                                rpt.Document.Pages.Add(frontespizio_bis.Document.Pages.Item(nn))
                            Next

                        End If
                        ' The scheme table is reset for field 9.
                        dt_appoggio_report.Columns.Clear()
                        dt_appoggio_report.Clear()

                        Select Case dt_campo1.Rows(ii).Item("disciplina")
                            Case nome_disciplina(0), nome_disciplina(9), nome_disciplina(15)
                                ' Compak disciplines read the scheme through campo9.
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo9=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                            Case nome_disciplina(1)
                                ' Sporting reads the scheme through campo9 as well.
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo9=tab_schemi_sporting.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                        End Select

                        Dim rpt0 As New Statino
                        Dim rc0() As DataRow
                        ' Rows sharing the batteria form one field 9 sheet.
                        rc0 = dt_campo1.Select("batteria=" & dt_campo1.Rows(ii).Item("batteria"))
                        If rc0.Length > 0 Then
                            Dim dt0 As DataTable = rc0.CopyToDataTable
                            rpt0.DataSource = dt0
                            rpt0.Document.Printer.PrinterName = ""
                            ' Runs the field 9 sheet.
                            rpt0.Run()
                            Dim nn As Integer
                            For nn = 0 To rpt0.Document.Pages.Count - 1
                                rpt.Document.Pages.Add(rpt0.Document.Pages.Item(nn))
                            Next
                        End If

                    Next
                    ' Released after field 9's pages are merged.
                    dt_campo.Dispose()
                    dt_campo1.Dispose()

                    rc_campo = Nothing
                    dt_campo = Nothing
                    dt_campo1 = Nothing
                End If
            End If

            ' Branch for field 10, same steps as field 1.
            If campo = 10 Then
                Dim rc_campo() As DataRow
                ' Field 10 is labelled "10" or "J". Its default name is vg_nome_campo100, with
                ' vg_nome_campo101 to vg_nome_campo104 per day.
                rc_campo = dt_ep_nomi_statini.Select("n_campo= " & 10, "batteria, pedana ASC")
                ' Field 10 is skipped without rows.
                If rc_campo.Length > 0 Then
                    Dim dt_campo As DataTable = rc_campo.CopyToDataTable

                    Dim dt_campo1 As New DataTable
                    ' Field 10 grouping follows vg_discipline_atene.
                    If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                        dt_campo1 = dt_campo.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadravera", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    Else
                        dt_campo1 = dt_campo.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadra", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    End If

                    Dim ng_batteria_cardinal As Integer = dt_campo1.Rows.Count - 1
                    ' One pass per distinct field 10 row.
                    For ii = 0 To ng_batteria_cardinal
                        Dim primo_ciro_gara As Integer = 0
                        If ii = 0 Then
                            appo = dt_campo1.Rows(ii).Item("desgara")
                            primo_ciro_gara = 1
                        Else
                            ' A desgara change opens a new field 10 cover.
                            If appo <> dt_campo1.Rows(ii).Item("desgara") Then
                                appo = dt_campo1.Rows(ii).Item("desgara")
                                primo_ciro_gara = 1
                            End If
                        End If

                        ' This round's values go into the globals.
                        appo1 = dt_campo1.Rows(ii).Item("disciplina")
                        appo_num = dt_campo1.Rows(ii).Item("gara")
                        appo2 = dt_campo1.Rows(ii).Item("serie")
                        appo_num5 = dt_campo1.Rows(ii).Item("tipo_finale")
                        If primo_ciro_gara = 1 Then
                            Dim frontespizio_bis As New Frontespizio_Statini
                            Dim Table_report3 As New DataSet_mp.tab_menu_campoDataTable
                            Dim riga3 As DataRow
                            riga3 = Table_report3.NewRow
                            If vg_lett_num = 0 Then
                                ' "10", or "J" with letters.
                                riga3.Item("tiro") = stringa_tiro & " 10"
                            Else
                                riga3.Item("tiro") = stringa_tiro & " J"
                            End If

                            Dim stringa_qualsiasi As String
                            stringa_qualsiasi = vg_nome_campo100
                            ' A zero vg_sempre10 picks among vg_nome_campo101 to vg_nome_campo104.
                            If vg_sempre10 = 0 Then
                                Select Case dt_campo.Rows(0).Item("giorno")
                                    Case 1
                                        stringa_qualsiasi = vg_nome_campo101
                                    Case 2
                                        stringa_qualsiasi = vg_nome_campo102
                                    Case 3
                                        stringa_qualsiasi = vg_nome_campo103
                                    Case Else
                                        stringa_qualsiasi = vg_nome_campo104
                                End Select
                            End If
                            riga3.Item("descrizione") = stringa_qualsiasi
                            ' The slash date on field 10 covers.
                            riga3.Item("piattello1") = stringa_ordine1
                            Table_report3.Rows.Add(riga3)
                            Table_report3.AcceptChanges()

                            frontespizio_bis.DataSource = Table_report3
                            frontespizio_bis.Document.Printer.PrinterName = ""
                            frontespizio_bis.Run()
                            Dim nn As Integer
                            For nn = 0 To frontespizio_bis.Document.Pages.Count - 1
                                rpt.Document.Pages.Add(frontespizio_bis.Document.Pages.Item(nn))
                            Next
                        End If
                        ' The scheme table is reset for field 10.
                        dt_appoggio_report.Columns.Clear()
                        dt_appoggio_report.Clear()

                        Select Case dt_campo1.Rows(ii).Item("disciplina")
                            Case nome_disciplina(0), nome_disciplina(9), nome_disciplina(15)
                                ' Compak disciplines join on campo10.
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo10=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                            Case nome_disciplina(1)
                                ' Sporting joins on campo10.
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo10=tab_schemi_sporting.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                        End Select

                        Dim rpt0 As New Statino
                        Dim rc0() As DataRow
                        ' Rows sharing the batteria form one field 10 sheet.
                        rc0 = dt_campo1.Select("batteria=" & dt_campo1.Rows(ii).Item("batteria"))
                        If rc0.Length > 0 Then
                            Dim dt0 As DataTable = rc0.CopyToDataTable
                            rpt0.DataSource = dt0
                            rpt0.Document.Printer.PrinterName = ""
                            ' Runs the field 10 sheet.
                            rpt0.Run()
                            Dim nn As Integer
                            For nn = 0 To rpt0.Document.Pages.Count - 1
                                rpt.Document.Pages.Add(rpt0.Document.Pages.Item(nn))
                            Next

                        End If
                    Next

                    ' Released after field 10's pages are merged.
                    dt_campo.Dispose()
                    dt_campo1.Dispose()

                    rc_campo = Nothing
                    dt_campo = Nothing
                    dt_campo1 = Nothing
                End If
            End If

            ' Branch for field 11, same steps as field 1.
            If campo = 11 Then
                Dim rc_campo() As DataRow
                ' Field 11 is labelled "11" or "K". Its default name is vg_nome_campo110, with
                ' vg_nome_campo111 to vg_nome_campo114 per day.
                rc_campo = dt_ep_nomi_statini.Select("n_campo= " & 11, "batteria, pedana ASC")
                ' Field 11 is skipped without rows.
                If rc_campo.Length > 0 Then
                    Dim dt_campo As DataTable = rc_campo.CopyToDataTable
                    Dim dt_campo1 As New DataTable

                    ' Field 11 grouping follows vg_discipline_atene.
                    If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                        dt_campo1 = dt_campo.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadravera", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    Else
                        dt_campo1 = dt_campo.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadra", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    End If


                    Dim ng_batteria_cardinal As Integer = dt_campo1.Rows.Count - 1
                    ' One pass per distinct field 11 row.
                    For ii = 0 To ng_batteria_cardinal
                        Dim primo_ciro_gara As Integer = 0
                        If ii = 0 Then
                            appo = dt_campo1.Rows(ii).Item("desgara")
                            primo_ciro_gara = 1
                        Else
                            ' A desgara change opens a new field 11 cover.
                            If appo <> dt_campo1.Rows(ii).Item("desgara") Then
                                appo = dt_campo1.Rows(ii).Item("desgara")
                                primo_ciro_gara = 1
                            End If
                        End If
                        ' This round's values go into the globals.
                        appo1 = dt_campo1.Rows(ii).Item("disciplina")
                        appo_num = dt_campo1.Rows(ii).Item("gara")
                        appo2 = dt_campo1.Rows(ii).Item("serie")
                        appo_num5 = dt_campo1.Rows(ii).Item("tipo_finale")
                        If primo_ciro_gara = 1 Then
                            Dim frontespizio_bis As New Frontespizio_Statini
                            Dim Table_report3 As New DataSet_mp.tab_menu_campoDataTable
                            Dim riga3 As DataRow
                            riga3 = Table_report3.NewRow
                            If vg_lett_num = 0 Then
                                ' "11", or "K" with letters.
                                riga3.Item("tiro") = stringa_tiro & " 11"
                            Else
                                riga3.Item("tiro") = stringa_tiro & " K"
                            End If

                            Dim stringa_qualsiasi As String
                            stringa_qualsiasi = vg_nome_campo110
                            ' A zero vg_sempre11 picks the name by day.
                            If vg_sempre11 = 0 Then
                                Select Case dt_campo.Rows(0).Item("giorno")
                                    Case 1
                                        stringa_qualsiasi = vg_nome_campo111
                                    Case 2
                                        stringa_qualsiasi = vg_nome_campo112
                                    Case 3
                                        stringa_qualsiasi = vg_nome_campo113
                                    Case Else
                                        stringa_qualsiasi = vg_nome_campo114
                                End Select
                            End If
                            riga3.Item("descrizione") = stringa_qualsiasi
                            ' The slash date on field 11 covers.
                            riga3.Item("piattello1") = stringa_ordine1
                            Table_report3.Rows.Add(riga3)
                            Table_report3.AcceptChanges()

                            frontespizio_bis.DataSource = Table_report3
                            frontespizio_bis.Document.Printer.PrinterName = ""
                            frontespizio_bis.Run()
                            Dim nn As Integer
                            For nn = 0 To frontespizio_bis.Document.Pages.Count - 1
                                rpt.Document.Pages.Add(frontespizio_bis.Document.Pages.Item(nn))
                            Next

                        End If
                        ' The scheme table is reset for field 11.
                        dt_appoggio_report.Columns.Clear()
                        dt_appoggio_report.Clear()

                        Select Case dt_campo1.Rows(ii).Item("disciplina")
                            Case nome_disciplina(0), nome_disciplina(9), nome_disciplina(15)
                                ' Compak disciplines join on campo11.
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo11=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                            Case nome_disciplina(1)
                                ' Sporting joins on campo11.
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo11=tab_schemi_sporting.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                        End Select

                        Dim rpt0 As New Statino
                        Dim rc0() As DataRow
                        ' Rows sharing the batteria form one field 11 sheet.
                        rc0 = dt_campo1.Select("batteria=" & dt_campo1.Rows(ii).Item("batteria"))
                        If rc0.Length > 0 Then
                            Dim dt0 As DataTable = rc0.CopyToDataTable
                            rpt0.DataSource = dt0
                            rpt0.Document.Printer.PrinterName = ""
                            ' Runs the field 11 sheet.
                            rpt0.Run()
                            Dim nn As Integer
                            For nn = 0 To rpt0.Document.Pages.Count - 1
                                rpt.Document.Pages.Add(rpt0.Document.Pages.Item(nn))
                            Next

                        End If

                    Next

                    ' Released after field 11's pages are merged.
                    dt_campo.Dispose()
                    dt_campo1.Dispose()
                    rc_campo = Nothing
                    dt_campo = Nothing
                    dt_campo1 = Nothing

                End If
            End If
            ' Branch for field 12, the last one. A campo above 12 or below 1 matches no branch.
            If campo = 12 Then
                Dim rc_campo() As DataRow
                ' Field 12 is labelled "12" or "L". Its default name is vg_nome_campo120, with
                ' vg_nome_campo121 to vg_nome_campo124 per day.
                rc_campo = dt_ep_nomi_statini.Select("n_campo= " & 12, "batteria, pedana ASC")
                ' Field 12 is skipped without rows.
                If rc_campo.Length > 0 Then
                    Dim dt_campo As DataTable = rc_campo.CopyToDataTable
                    Dim dt_campo1 As New DataTable

                    ' Field 12 grouping follows vg_discipline_atene.
                    If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                        dt_campo1 = dt_campo.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadravera", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    Else
                        dt_campo1 = dt_campo.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadra", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale")
                    End If

                    Dim ng_batteria_cardinal As Integer = dt_campo1.Rows.Count - 1
                    ' One pass per distinct field 12 row.
                    For ii = 0 To ng_batteria_cardinal
                        Dim primo_ciro_gara As Integer = 0
                        If ii = 0 Then
                            appo = dt_campo1.Rows(ii).Item("desgara")
                            primo_ciro_gara = 1
                        Else
                            ' A desgara change opens a new field 12 cover.
                            If appo <> dt_campo1.Rows(ii).Item("desgara") Then
                                appo = dt_campo1.Rows(ii).Item("desgara")
                                primo_ciro_gara = 1
                            End If
                        End If
                        ' This round's values go into the globals.
                        appo1 = dt_campo1.Rows(ii).Item("disciplina")
                        appo_num = dt_campo1.Rows(ii).Item("gara")
                        appo2 = dt_campo1.Rows(ii).Item("serie")
                        appo_num5 = dt_campo1.Rows(ii).Item("tipo_finale")
                        If primo_ciro_gara = 1 Then
                            Dim frontespizio_bis As New Frontespizio_Statini
                            Dim Table_report3 As New DataSet_mp.tab_menu_campoDataTable
                            Dim riga3 As DataRow
                            riga3 = Table_report3.NewRow
                            If vg_lett_num = 0 Then
                                ' "12", or "L" with letters.
                                riga3.Item("tiro") = stringa_tiro & " 12"
                            Else
                                riga3.Item("tiro") = stringa_tiro & " L"
                            End If

                            Dim stringa_qualsiasi As String
                            stringa_qualsiasi = vg_nome_campo120
                            ' A zero vg_sempre12 picks among vg_nome_campo121 to vg_nome_campo124.
                            If vg_sempre12 = 0 Then
                                Select Case dt_campo.Rows(0).Item("giorno")
                                    Case 1
                                        stringa_qualsiasi = vg_nome_campo121
                                    Case 2
                                        stringa_qualsiasi = vg_nome_campo122
                                    Case 3
                                        stringa_qualsiasi = vg_nome_campo123
                                    Case Else
                                        stringa_qualsiasi = vg_nome_campo124
                                End Select
                            End If
                            riga3.Item("descrizione") = stringa_qualsiasi
                            ' The slash date on field 12 covers.
                            riga3.Item("piattello1") = stringa_ordine1
                            Table_report3.Rows.Add(riga3)
                            Table_report3.AcceptChanges()

                            frontespizio_bis.DataSource = Table_report3
                            frontespizio_bis.Document.Printer.PrinterName = ""
                            frontespizio_bis.Run()
                            Dim nn As Integer
                            For nn = 0 To frontespizio_bis.Document.Pages.Count - 1
                                rpt.Document.Pages.Add(frontespizio_bis.Document.Pages.Item(nn))
                            Next

                        End If
                        ' The scheme table is reset for field 12.
                        dt_appoggio_report.Columns.Clear()
                        dt_appoggio_report.Clear()

                        Select Case dt_campo1.Rows(ii).Item("disciplina")
                            Case nome_disciplina(0), nome_disciplina(9), nome_disciplina(15)
                                ' Compak disciplines join on campo12.
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo12=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                            Case nome_disciplina(1)
                                ' Sporting joins on campo12.
                                U_OpenDB.GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo12=tab_schemi_sporting.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                        End Select

                        Dim rpt0 As New Statino
                        Dim rc0() As DataRow
                        ' Rows sharing the batteria form one field 12 sheet.
                        rc0 = dt_campo1.Select("batteria=" & dt_campo1.Rows(ii).Item("batteria"))
                        If rc0.Length > 0 Then
                            Dim dt0 As DataTable = rc0.CopyToDataTable
                            rpt0.DataSource = dt0
                            rpt0.Document.Printer.PrinterName = ""
                            ' Runs the field 12 sheet.
                            rpt0.Run()

                            Dim nn As Integer
                            For nn = 0 To rpt0.Document.Pages.Count - 1
                                rpt.Document.Pages.Add(rpt0.Document.Pages.Item(nn))
                            Next
                        End If

                    Next

                    ' Released after field 12's pages are merged.
                    dt_campo.Dispose()
                    dt_campo1.Dispose()
                    rc_campo = Nothing
                    dt_campo = Nothing
                    dt_campo1 = Nothing
                End If

            End If

            ' The viewer shows the merged pages: for each event, a cover page, then that event's
            ' sheets in batteria order.
            Viewer1.Document = rpt.Document
        End If
        ' The arrow cursor comes back whether or not any rows were gathered.
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

End Class
