' Builds the rows of one team for every series after the first, using the team's series 1 rows in
' ds_squadre as the template. Which of three strategies runs depends on vg_discipline_atene: a
' fixed rotation of pedana numbers driven by rotazione_fitasc, a day-by-day layout read from
' tab_gare_giorni with an offset from rot1 or rot2, or a mapping through the rot1 to rot6 columns
' of tab_gare_giorni or tab_gare_serie. For each copied row the method calls insert_squadra, then
' rewrites one character of the shooter's squadra string in tab_tiratori and mirrors that change
' into ds_tiratori. Optionally it renumbers pedana values from 1 and moves ProgressBar1 through
' its upper half (50 to 100) with Label7 and Label9 as status text.
Partial Public Class F_G_FormaSquadre_Fitasc
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' squadra_1 is the team being copied; vista_barra above zero turns on the progress display;
    ''' n_squadre_fatte, squadre_tot and squadra_di_partenza feed only that display.
    ''' compatto_squadra = 1 renumbers pedana in the Case Else paths. The series 1 rows for
    ''' squadra_1 must already be in ds_squadre, because every path reads them as the template.
    ''' </summary>
    Private Sub rotazione_squadra_a_tutte_le_serie(ByVal squadra_1 As Integer, ByVal vista_barra As Integer, ByVal n_squadre_fatte As Integer, ByVal squadre_tot As Integer, ByVal squadra_di_partenza As Integer, ByVal compatto_squadra As Integer)
        Dim param_db As New U_OpenDB.parametri_operate_db
        ' One parameter object serves every UPDATE in this method: query_operate is overwritten
        ' just before each operate_db_multi call.
        Dim param_query As New U_OpenDB.parametri_operate_db


        ' kp holds the pedana computed for the row being copied, starting from the template row's
        ' value.
        Dim kp As Integer
        ' vg_discipline_atene is matched against entries of nome_disciplina to pick one of the
        ' three layout strategies below.
        Select Case vg_discipline_atene
            Case nome_disciplina(0), nome_disciplina(1), nome_disciplina(2), nome_disciplina(10), nome_disciplina(11), nome_disciplina(12), nome_disciplina(13), nome_disciplina(14)
                Dim r_ris() As DataRow
                ' The serie filter value is quoted, so serie is matched as text; these series 1
                ' rows are the template for every later series.
                r_ris = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie = '" & 1 & "' AND squadra= " & squadra_1)
                ' Series 2 through numero_di_serie are generated; when numero_di_serie is below 2
                ' nothing is written.
                For i = 2 To numero_di_serie
                    Dim num_vis As Integer
                    num_vis = r_ris.Length
                    For j = 1 To num_vis
                        kp = r_ris(j - 1).Item("pedana")

                        ' Even rotazione_fitasc values move each shooter forward by (series - 1) *
                        ' ratio_x pedane. With any other value outside 1 to 8, kp stays at the
                        ' template pedana.
                        If rotazione_fitasc = 2 Or rotazione_fitasc = 4 Or rotazione_fitasc = 6 Or rotazione_fitasc = 8 Then
                            Dim ratio_x As Integer

                            ' ratio_x is rotazione_fitasc / 2: 2→1, 4→2, 6→3, 8→4.
                            Select Case rotazione_fitasc
                                Case 2
                                    ratio_x = 1
                                Case 4
                                    ratio_x = 2
                                Case 6
                                    ratio_x = 3
                                Case 8
                                    ratio_x = 4
                            End Select

                            ' Example: rotazione_fitasc 4 (ratio_x 2), template pedana 5, series
                            ' 3: kp = 5 + 2*2 = 9.
                            kp = r_ris(j - 1).Item("pedana") + ((i - 1) * ratio_x)
                            ' The wrap keeps kp inside the pedane in use. With compatta_fitasc = 0
                            ' it wraps modulo 6 (9 → 3). Otherwise it wraps by the team's row
                            ' count (with 4 rows, 9 → 5 → 1).
                            If compatta_fitasc = 0 Then
                                Do While (kp > 6)
                                    kp = kp - 6
                                Loop
                            Else
                                Do While (kp > r_ris.Length)
                                    kp = kp - r_ris.Length
                                Loop
                            End If
                        End If
                        ' Odd values move each shooter backward by the same kind of step; ratio_x
                        ' is (rotazione_fitasc + 1) / 2.
                        If rotazione_fitasc = 1 Or rotazione_fitasc = 3 Or rotazione_fitasc = 5 Or rotazione_fitasc = 7 Then
                            Dim ratio_x As Integer

                            Select Case rotazione_fitasc
                                Case 1
                                    ratio_x = 1
                                Case 3
                                    ratio_x = 2
                                Case 5
                                    ratio_x = 3
                                Case 7
                                    ratio_x = 4
                            End Select

                            ' Example: rotazione_fitasc 3 (ratio_x 2), template pedana 2, series
                            ' 4: kp = 2 - 3*2 = -4.
                            kp = r_ris(j - 1).Item("pedana") - ((i - 1) * ratio_x)
                            If kp < 1 Then
                                ' Adds a full cycle until kp is at least 1. With 6, -4 becomes 2.
                                ' With compatta_fitasc = 1 and 5 rows, -4 becomes 1.
                                Do While (Not (kp > 0))
                                    If compatta_fitasc = 1 Then
                                        kp = kp + r_ris.Length
                                    Else
                                        kp = kp + 6
                                    End If

                                Loop
                            End If
                        End If

                        ' A null orario in the template row becomes 0.
                        Dim orario As Integer = 0
                        If IsDBNull(r_ris(j - 1).Item("orario")) = False Then
                            orario = r_ris(j - 1).Item("orario")
                        End If
                        ' Writes the copied row for series i with the computed kp. pettorale,
                        ' criterio, naz, team and orario come from the template row, and the
                        ' remaining arguments are fixed values.
                        insert_squadra(vg_gara_sel, i, squadra_1, kp, r_ris(j - 1).Item("pettorale"), r_ris(j - 1).Item("criterio"), r_ris(j - 1).Item("naz"), r_ris(j - 1).Item("team"), orario, 0, 0, 0, 0, "", "", 9999, 0, "")
                        Dim tb_t_1 As New DataSet_mp.tab_tiratoriDataTable
                        ' Re-reads the shooter's squadra string from the database rather than from
                        ' ds_tiratori, so that the update below starts from the stored value.
                        U_OpenDB.GetTable_dataset("SELECT squadra FROM tab_tiratori WHERE gara=" & vg_gara_sel & " AND pettorale=" & r_ris(j - 1).Item("pettorale"), tb_t_1)
                        If tb_t_1.Rows.Count > 0 Then
                            Dim new_squa As String
                            new_squa = tb_t_1.Rows(0).Item("squadra")
                            ' The Mid statement replaces only character i with character i of
                            ' squadra_uno_base. Example: "AAAA" with base "ABCD" at series 3
                            ' becomes "AACA". The string therefore carries one position per
                            ' series.
                            Mid(new_squa, i, 1) = Mid(squadra_uno_base, i, 1)
                            param_query.query_operate = "UPDATE tab_tiratori SET squadra = '" & new_squa & "' WHERE gara =" & vg_gara_sel & " AND pettorale= " & r_ris(j - 1).Item("pettorale")
                            U_OpenDB.operate_db_multi(param_query)
                            Dim r_ris_tir() As DataRow
                            ' Keeps the in-memory ds_tiratori row in step with the database.
                            ' AcceptChanges leaves the edited row in an unchanged state.
                            r_ris_tir = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale= " & r_ris(j - 1).Item("pettorale"))
                            If r_ris_tir.Length > 0 Then
                                r_ris_tir(0).Item("squadra") = new_squa
                                ds_tiratori.AcceptChanges()
                            End If

                        End If
                        If vista_barra > 0 Then
                            ' Maps progress onto 50–100. Example: numero_di_serie 4,
                            ' n_squadre_fatte 2, first team (squadra_1 = squadra_di_partenza),
                            ' series 2 gives 50 + 6.25*1 = 56.25, which rounds to 56. This branch
                            ' updates the bar once per copied row.
                            ProgressBar1.Value = 50 + CInt((50 / (numero_di_serie * n_squadre_fatte)) * ((i - 1) + ((squadra_1 - squadra_di_partenza) * (numero_di_serie - 1))))
                            Label7.Text = squadre_tot & "-" & squadra_1 & "/" & i
                            ' Label9 shows only the first 12 characters of the resource string.
                            Label9.Text = Mid(Resources.Master.Resources.stringhe.F_G_FormaSquadre_load9, 1, 12)
                            Label7.Refresh()
                            Label9.Refresh()
                        End If
                    Next
                Next
            ' Here series are spread over the days in tab_gare_giorni, and pedana is shifted by an
            ' offset taken from that day's rot1 or rot2.
            Case nome_disciplina(9), nome_disciplina(15)

                '******************** x gare disketo a squadra compattate su più giorni , "RIMETTERE"   ************
                Dim i_sol_serie As Integer = 2
                ' i_sol_serie and serie_finali are the first and last series for the day being
                ' processed. Series 1 is the template, so the first day starts from 2.
                Dim serie_finali As Integer = 1
                Dim tb2 As DataTable
                Dim count_giorno As Integer

                ' Ordered by giorno, so serie_finali accumulates the series counts in day order.
                tb2 = U_OpenDB.GetTable("SELECT * FROM tab_gare_giorni WHERE gara=" & vg_gara_sel & " ORDER BY giorno ASC")
                If tb2.Rows.Count > 0 Then
                    For oo = 0 To tb2.Rows.Count - 1
                        count_giorno = 0

                        ' Example: day 1 with serie 3 gives range 2..3; a following day with serie
                        ' 2 gives 4..5. If day 1 has serie 1, its range stays 2..1 and is skipped,
                        ' and the next day starts at 2.
                        If tb2.Rows(oo).Item("giorno") = 1 And tb2.Rows(oo).Item("serie") > 1 Then
                            i_sol_serie = 2
                            serie_finali = tb2.Rows(oo).Item("serie")
                        End If
                        If tb2.Rows(oo).Item("giorno") > 1 Then
                            i_sol_serie = serie_finali + 1
                            serie_finali = serie_finali + tb2.Rows(oo).Item("serie")
                        End If
                        ' Skips a day whose range is empty.
                        If serie_finali >= i_sol_serie Then
                            Dim r_ris() As DataRow
                            Dim dv As DataView
                            Dim tb_sqa As DataTable
                            ' The template is copied into tb_sqa and sorted by pedana, so j walks
                            ' the rows in pedana order and row positions match pedana order.
                            r_ris = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie = '" & 1 & "' AND squadra= " & squadra_1)
                            If r_ris.Length > 0 Then
                                tb_sqa = r_ris.CopyToDataTable
                                dv = tb_sqa.DefaultView
                                dv.Sort = "pedana ASC"
                                tb_sqa = dv.ToTable
                                For i = i_sol_serie To serie_finali
                                    Dim num_vis As Integer
                                    num_vis = tb_sqa.Rows.Count
                                    For j = 1 To num_vis
                                        ' This starting value is replaced at the shift below,
                                        ' because tb2 has rows whenever this point is reached.
                                        kp = tb_sqa.Rows(j - 1).Item("pedana")

                                        Dim piazzola_partenza_select As Integer = 1

                                        Dim orario_n As Integer = 0
                                        ' orario_n comes from the first sorted row for all j. It
                                        ' decides whether rot1 or rot2 supplies the day offset.
                                        If IsDBNull(tb_sqa.Rows(0).Item("orario")) = False Then
                                            orario_n = tb_sqa.Rows(0).Item("orario")
                                        End If
                                        ' serie_nn starts at 1 and adds, for each team numbered
                                        ' below squadra_1, one per full group of 6 series 1 rows
                                        ' plus one for any remainder. Example: earlier teams with
                                        ' 6 and 8 rows give 1 + 1 + 2 = 4.
                                        Dim serie_nn As Integer = 1
                                        If squadra_1 > 1 Then
                                            'calcola le serie precedenti del giorno
                                            Dim serie_presenti As Integer

                                            For tyk = 1 To squadra_1 - 1
                                                Dim r_ris_p() As DataRow

                                                r_ris_p = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie = '" & 1 & "' AND squadra= " & tyk)
                                                serie_presenti = r_ris_p.Length

                                                Do While (serie_presenti >= 6)
                                                    serie_nn = serie_nn + 1
                                                    serie_presenti = serie_presenti - 6
                                                Loop
                                                If serie_presenti > 0 Then
                                                    serie_nn = serie_nn + 1
                                                End If

                                            Next
                                        End If

                                        If tb2.Rows.Count > 0 Then
                                            'scende di piazzola
                                            count_giorno = 0 'piazzole precedenti dello squadrone
                                            ' Only days after the first take an offset.
                                            If tb2.Rows(oo).Item("giorno") > 1 Then
                                                Dim tb3 As DataTable

                                                ' The day is looked up as oo + 1, the row's position
                                                ' in the ordered tb2, not tb2's own giorno value.
                                                tb3 = U_OpenDB.GetTable("SELECT * FROM tab_gare_giorni WHERE gara=" & vg_gara_sel & " AND giorno=" & oo + 1)
                                                If tb3.Rows.Count > 0 Then
                                                    'rot2 giorno successivo 
                                                    If orario_n = 0 Then
                                                        If IsDBNull(tb3.Rows(0).Item("rot1")) = False Then
                                                            If tb3.Rows(0).Item("rot1") > 0 Then
                                                                ' Example: vg_tir_squadra_2013_mattino 6 and rot1 3
                                                                ' give count_giorno = 6 - 3 + 1 = 4. A null or zero
                                                                ' rot1 leaves the offset at 0, and rot2 with
                                                                ' vg_tir_squadra_2013_pomeriggio works the same way
                                                                ' when orario_n is not 0.
                                                                count_giorno = vg_tir_squadra_2013_mattino - tb3.Rows(0).Item("rot1") + 1
                                                            End If
                                                        End If
                                                    Else
                                                        If IsDBNull(tb3.Rows(0).Item("rot2")) = False Then
                                                            If tb3.Rows(0).Item("rot2") > 0 Then
                                                                count_giorno = vg_tir_squadra_2013_pomeriggio - tb3.Rows(0).Item("rot2") + 1
                                                            End If
                                                        End If
                                                    End If

                                                End If
                                            End If
                                            If count_giorno > tb_sqa.Rows.Count Then
                                                ' Reduces the offset to at most the team's row
                                                ' count. Example: 9 with 4 rows becomes 5, then 1.
                                                Do While (count_giorno > tb_sqa.Rows.Count)
                                                    count_giorno = count_giorno - tb_sqa.Rows.Count
                                                Loop
                                            End If
                                            ' Shifts the pedana by the offset and wraps once.
                                            ' Example: pedana 3, offset 2, 4 rows: 5 becomes 1.
                                            kp = tb_sqa.Rows(j - 1).Item("pedana") + count_giorno
                                            If kp > tb_sqa.Rows.Count Then
                                                kp = kp - tb_sqa.Rows.Count
                                            End If
                                            piazzola_partenza_select = kp
                                            ' piazzola_partenza_select is kp folded into 1..6,
                                            ' with serie_nn raised by one for each fold. Example:
                                            ' kp 8 gives serie_nn + 1 and piazzola 2.
                                            Do While (piazzola_partenza_select >= 7)
                                                serie_nn = serie_nn + 1
                                                piazzola_partenza_select = piazzola_partenza_select - 6
                                            Loop
                                        End If

                                        ' Unlike the first branch, orario_n, serie_nn and
                                        ' piazzola_partenza_select are passed as well.
                                        insert_squadra(vg_gara_sel, i, squadra_1, kp, tb_sqa.Rows(j - 1).Item("pettorale"), tb_sqa.Rows(j - 1).Item("criterio"), tb_sqa.Rows(j - 1).Item("naz"), tb_sqa.Rows(j - 1).Item("team"), orario_n, serie_nn, piazzola_partenza_select, 0, 0, "", "", 9999, 0, "")
                                        Dim tb_t_1 As New DataSet_mp.tab_tiratoriDataTable
                                        U_OpenDB.GetTable_dataset("SELECT squadra FROM tab_tiratori WHERE gara=" & vg_gara_sel & " AND pettorale=" & tb_sqa.Rows(j - 1).Item("pettorale"), tb_t_1)
                                        ' The squadra string is updated only when the template
                                        ' pettorale is positive.
                                        If tb_sqa.Rows(j - 1).Item("pettorale") > 0 Then

                                            Dim new_squa As String
                                            new_squa = tb_t_1.Rows(0).Item("squadra")
                                            Mid(new_squa, i, 1) = Mid(squadra_uno_base, i, 1)
                                            param_query.query_operate = "UPDATE tab_tiratori SET squadra = '" & new_squa & "' WHERE gara =" & vg_gara_sel & " AND pettorale= " & tb_sqa.Rows(j - 1).Item("pettorale")
                                            U_OpenDB.operate_db_multi(param_query)
                                            Dim r_ris_tir() As DataRow
                                            r_ris_tir = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale= " & tb_sqa.Rows(j - 1).Item("pettorale"))
                                            If r_ris_tir.Length > 0 Then
                                                r_ris_tir(0).Item("squadra") = new_squa
                                                ds_tiratori.AcceptChanges()
                                            End If
                                        End If

                                    Next
                                    ' Progress updates once per series here and is capped at 100.
                                    If vista_barra > 0 Then
                                        Dim val_prog As Integer

                                        val_prog = 50 + CInt((50 / (numero_di_serie * n_squadre_fatte)) * ((i - 1) + ((squadra_1 - squadra_di_partenza) * (numero_di_serie - 1))))
                                        If val_prog > 100 Then
                                            val_prog = 100
                                        End If
                                        ProgressBar1.Value = val_prog
                                        Label9.Text = Mid(Resources.Master.Resources.stringhe.F_G_FormaSquadre_load9, 1, 12)
                                        Label7.Text = squadre_tot & "-" & squadra_1 & "/" & i
                                        Label7.Refresh()
                                        Label9.Refresh()
                                    End If

                                Next

                            End If
                        End If
                    Next
                End If
            ' Remaining disciplines: tab_gare_serie decides between a day-based copy and a
            ' per-series copy.
            Case Else
                Dim flag_disketo As Integer = 0
                Dim tb_disk As DataTable

                'controllo se è del tipo disketo compattato, salta Serie Gare
                tb_disk = U_OpenDB.GetTable("SELECT * FROM tab_gare_serie WHERE gara=" & vg_gara_sel & " ORDER BY serie")
                ' flag_disketo is 1 when the lowest-numbered tab_gare_serie row has valido = 1;
                ' otherwise, or with no rows, the day-based path runs.
                If tb_disk.Rows.Count > 0 Then
                    If tb_disk.Rows(0).Item("valido") = 1 Then
                        flag_disketo = 1
                    End If
                End If
                If flag_disketo = 0 Then
                    'gara di ASS per esempio , "multi alzate"
                    Dim inizio_serie As Integer
                    ' i_sol_serie starts at 1, so the first day's range begins at series 2.
                    ' Example: days with serie 3 and 2 give 2..3, then 4..5. Days with serie 0 are
                    ' skipped and do not move the counters.
                    Dim i_sol_serie As Integer = 1
                    Dim serie_finali As Integer = 0

                    Dim tb2 As DataTable

                    ' tb2 always comes from tab_gare_giorni and supplies the rot columns. It is
                    ' indexed with the same oo as tb2_min, so the two tables match by row position
                    ' only.
                    tb2 = U_OpenDB.GetTable("SELECT * FROM tab_gare_giorni WHERE gara=" & vg_gara_sel & " ORDER BY giorno ASC")
                    '10-01-2012 PER DISCHI DIVERSI
                    Dim tb2_min As DataTable
                    ' When flag_serie_giorno_diversi is set, the series count per day comes from
                    ' tab_gare_giorni_diversi for this team alone.
                    If flag_serie_giorno_diversi = 0 Then
                        tb2_min = U_OpenDB.GetTable("SELECT * FROM tab_gare_giorni WHERE gara=" & vg_gara_sel & " ORDER BY giorno ASC")
                    Else
                        tb2_min = U_OpenDB.GetTable("SELECT * FROM tab_gare_giorni_diversi WHERE gara=" & vg_gara_sel & " AND squadra=" & squadra_1 & " ORDER BY giorno ASC")
                    End If

                    If tb2_min.Rows.Count > 0 Then
                        For oo = 0 To tb2_min.Rows.Count - 1
                            Dim flag_cerca As Integer = 0
                            If tb2_min.Rows(oo).Item("serie") > 0 Then
                                flag_cerca = 1

                                ' inizio_serie is one past the previous day's last series, and
                                ' i_sol_serie becomes this day's last series.
                                inizio_serie = i_sol_serie + 1
                                i_sol_serie = serie_finali + tb2_min.Rows(oo).Item("serie")
                                serie_finali = serie_finali + tb2_min.Rows(oo).Item("serie")
                            End If

                            If i_sol_serie >= inizio_serie And flag_cerca = 1 Then
                                Dim r_ris() As DataRow
                                ' Not sorted: rows are copied in the order Select returns them.
                                r_ris = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie = '" & 1 & "' AND squadra= " & squadra_1)
                                For i = inizio_serie To i_sol_serie
                                    Dim num_vis As Integer
                                    num_vis = r_ris.Length
                                    For j = 1 To num_vis
                                        kp = r_ris(j - 1).Item("pedana")

                                        'nn è la serie del giorno
                                        Dim nn As Integer = 1
                                        'p_s è la piazzola della serie
                                        Dim p_s As Integer = 1
                                        If tb2.Rows.Count > 0 Then
                                            ' Only indices 0–5 are used. This is a reverse lookup:
                                            ' the template pedana is searched among rot1..rot6,
                                            ' and kp becomes the position of the match. Example:
                                            ' rot values 4,5,6,1,2,3 and pedana 1 give kp 4. If
                                            ' nothing matches, kp keeps the template value.
                                            Dim arr_piazzole(6) As Integer
                                            arr_piazzole(0) = tb2.Rows(oo).Item("rot1")
                                            arr_piazzole(1) = tb2.Rows(oo).Item("rot2")
                                            arr_piazzole(2) = tb2.Rows(oo).Item("rot3")
                                            arr_piazzole(3) = tb2.Rows(oo).Item("rot4")
                                            arr_piazzole(4) = tb2.Rows(oo).Item("rot5")
                                            arr_piazzole(5) = tb2.Rows(oo).Item("rot6")
                                            For ay = 0 To 5
                                                If kp = arr_piazzole(ay) Then
                                                    kp = ay + 1
                                                    Exit For
                                                End If
                                            Next


                                        End If

                                        ' orario is passed as 1, and nn and p_s stay at 1 in this
                                        ' path.
                                        insert_squadra(vg_gara_sel, i, squadra_1, kp, r_ris(j - 1).Item("pettorale"), r_ris(j - 1).Item("criterio"), r_ris(j - 1).Item("naz"), r_ris(j - 1).Item("team"), 1, nn, p_s, 0, 0, "", "", 9999, 0, "")
                                        Dim tb_t_1 As New DataSet_mp.tab_tiratoriDataTable
                                        U_OpenDB.GetTable_dataset("SELECT squadra FROM tab_tiratori WHERE gara=" & vg_gara_sel & " AND pettorale=" & r_ris(j - 1).Item("pettorale"), tb_t_1)
                                        Dim new_squa As String
                                        new_squa = tb_t_1.Rows(0).Item("squadra")
                                        Mid(new_squa, i, 1) = Mid(squadra_uno_base, i, 1)
                                        param_query.query_operate = "UPDATE tab_tiratori SET squadra = '" & new_squa & "' WHERE gara =" & vg_gara_sel & " AND pettorale= " & r_ris(j - 1).Item("pettorale")
                                        U_OpenDB.operate_db_multi(param_query)
                                        Dim r_ris_tir() As DataRow
                                        r_ris_tir = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale= " & r_ris(j - 1).Item("pettorale"))
                                        If r_ris_tir.Length > 0 Then
                                            r_ris_tir(0).Item("squadra") = new_squa
                                            ds_tiratori.AcceptChanges()
                                        End If

                                    Next
                                    ' Renumbers the pedana values of series i to 1..n in pedana
                                    ' order, in the database and in ds_squadre. Example: pedane 2,
                                    ' 4, 5 become 1, 2, 3.
                                    If compatto_squadra = 1 Then

                                        Dim r_ris_sq() As DataRow
                                        Dim dv_sq As DataView
                                        Dim tb_sa As DataTable
                                        r_ris_sq = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie = '" & i & "' AND squadra= " & squadra_1)
                                        If r_ris_sq.Length > 0 Then

                                            tb_sa = r_ris_sq.CopyToDataTable
                                            dv_sq = tb_sa.DefaultView
                                            dv_sq.Sort = "pedana ASC"

                                            tb_sa = dv_sq.ToTable
                                            If tb_sa.Rows.Count > 0 Then
                                                For ik = 0 To tb_sa.Rows.Count - 1
                                                    If tb_sa.Rows(ik).Item("pedana") <> ik + 1 Then
                                                        tb_sa.Rows(ik).Item("pedana") = ik + 1
                                                    End If
                                                    ' The UPDATE runs for every row, including rows
                                                    ' whose pedana was already correct.
                                                    param_query.query_operate = "UPDATE tab_squadre SET pedana = " & tb_sa.Rows(ik).Item("pedana") & " WHERE gara =" & vg_gara_sel & " AND squadra=" & squadra_1 & " AND pettorale=" & tb_sa.Rows(ik).Item("pettorale") & " AND serie = '" & i & "'"
                                                    U_OpenDB.operate_db_multi(param_query)
                                                    Dim r_ris_comp() As DataRow
                                                    ' Finds the matching ds_squadre row so the in-memory
                                                    ' copy gets the same pedana.
                                                    r_ris_comp = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra_1 & " AND pettorale=" & tb_sa.Rows(ik).Item("pettorale") & " AND serie = '" & i & "'")
                                                    If r_ris_comp.Length > 0 Then
                                                        r_ris_comp(0).Item("pedana") = ik + 1
                                                        ds_squadre.AcceptChanges()
                                                    End If

                                                Next

                                            End If

                                        End If

                                    End If

                                    If vista_barra > 0 Then
                                        Dim val_prog As Integer

                                        val_prog = 50 + CInt((50 / (numero_di_serie * n_squadre_fatte)) * ((i - 1) + ((squadra_1 - squadra_di_partenza) * (numero_di_serie - 1))))
                                        If val_prog > 100 Then
                                            val_prog = 100
                                        End If
                                        ProgressBar1.Value = val_prog
                                        Label7.Text = squadre_tot & "-" & squadra_1 & "/" & i
                                        Label9.Text = Mid(Resources.Master.Resources.stringhe.F_G_FormaSquadre_load9, 1, 12)
                                        Label7.Refresh()
                                        Label9.Refresh()
                                    End If

                                Next

                            End If
                        Next
                    End If

                Else
                    ' Here each tab_gare_serie row with serie above 1 yields one copy, and its
                    ' serie value is the series number.
                    If tb_disk.Rows.Count > 0 Then
                        For oo = 0 To tb_disk.Rows.Count - 1
                            If tb_disk.Rows(oo).Item("serie") > 1 Then
                                Dim r_ris() As DataRow
                                Dim nn As Integer
                                r_ris = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie = '" & 1 & "' AND squadra= " & squadra_1)
                                For ik = 1 To r_ris.Length
                                    ' Same reverse lookup as above, using the rot columns of this
                                    ' tab_gare_serie row.
                                    nn = r_ris(ik - 1).Item("pedana")
                                    Dim arr_piazzole(6) As Integer
                                    arr_piazzole(0) = tb_disk.Rows(oo).Item("rot1")
                                    arr_piazzole(1) = tb_disk.Rows(oo).Item("rot2")
                                    arr_piazzole(2) = tb_disk.Rows(oo).Item("rot3")
                                    arr_piazzole(3) = tb_disk.Rows(oo).Item("rot4")
                                    arr_piazzole(4) = tb_disk.Rows(oo).Item("rot5")
                                    arr_piazzole(5) = tb_disk.Rows(oo).Item("rot6")
                                    For ayo = 0 To 5
                                        If nn = arr_piazzole(ayo) Then
                                            nn = ayo + 1
                                            Exit For
                                        End If
                                    Next
                                    ' The series argument is the serie value of the tab_gare_serie
                                    ' row. orario is 1, and the serie and piazzola arguments are
                                    ' 0.
                                    insert_squadra(vg_gara_sel, tb_disk.Rows(oo).Item("serie"), squadra_1, nn, r_ris(ik - 1).Item("pettorale"), r_ris(ik - 1).Item("criterio"), r_ris(ik - 1).Item("naz"), r_ris(ik - 1).Item("team"), 1, 0, 0, 0, 0, "", "", 9999, 0, "")
                                    Dim tb_t_1 As New DataSet_mp.tab_tiratoriDataTable
                                    U_OpenDB.GetTable_dataset("SELECT squadra FROM tab_tiratori WHERE gara=" & vg_gara_sel & " AND pettorale=" & r_ris(ik - 1).Item("pettorale"), tb_t_1)
                                    Dim new_squa As String
                                    new_squa = tb_t_1.Rows(0).Item("squadra")
                                    ' The serie value is the character position replaced in the
                                    ' squadra string.
                                    Mid(new_squa, tb_disk.Rows(oo).Item("serie"), 1) = Mid(squadra_uno_base, tb_disk.Rows(oo).Item("serie"), 1)
                                    param_query.query_operate = "UPDATE tab_tiratori SET squadra = '" & new_squa & "' WHERE gara =" & vg_gara_sel & " AND pettorale= " & r_ris(ik - 1).Item("pettorale")
                                    U_OpenDB.operate_db_multi(param_query)
                                    Dim r_ris_tir() As DataRow
                                    r_ris_tir = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale= " & r_ris(ik - 1).Item("pettorale"))
                                    If r_ris_tir.Length > 0 Then
                                        r_ris_tir(0).Item("squadra") = new_squa
                                        ds_tiratori.AcceptChanges()
                                    End If


                                Next
                                ' Same renumbering to 1..n as the day-based path, applied to this
                                ' row's series.
                                If compatto_squadra = 1 Then


                                    Dim r_ris_sq() As DataRow
                                    Dim dv_sq As DataView
                                    Dim tb_sa As DataTable
                                    r_ris_sq = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie = '" & tb_disk.Rows(oo).Item("serie") & "' AND squadra= " & squadra_1)
                                    If r_ris_sq.Length > 0 Then

                                        tb_sa = r_ris_sq.CopyToDataTable
                                        dv_sq = tb_sa.DefaultView
                                        dv_sq.Sort = "pedana ASC"

                                        tb_sa = dv_sq.ToTable
                                        If tb_sa.Rows.Count > 0 Then
                                            For ik = 0 To tb_sa.Rows.Count - 1
                                                If tb_sa.Rows(ik).Item("pedana") <> ik + 1 Then
                                                    tb_sa.Rows(ik).Item("pedana") = ik + 1
                                                End If
                                                param_query.query_operate = "UPDATE tab_squadre SET pedana = " & tb_sa.Rows(ik).Item("pedana") & " WHERE gara =" & vg_gara_sel & " AND squadra=" & squadra_1 & " AND pettorale=" & tb_sa.Rows(ik).Item("pettorale") & " AND serie = '" & tb_disk.Rows(oo).Item("serie") & "'"
                                                U_OpenDB.operate_db_multi(param_query)
                                                Dim r_ris_comp() As DataRow
                                                r_ris_comp = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra_1 & " AND pettorale=" & tb_sa.Rows(ik).Item("pettorale") & " AND serie = '" & tb_disk.Rows(oo).Item("serie") & "'")
                                                If r_ris_comp.Length > 0 Then
                                                    r_ris_comp(0).Item("pedana") = ik + 1
                                                    ds_squadre.AcceptChanges()
                                                End If

                                            Next

                                        End If

                                    End If

                                End If

                                If vista_barra > 0 Then
                                    Dim val_prog As Integer

                                    ' Progress uses the serie value in place of the loop counter
                                    ' and is capped at 100.
                                    val_prog = 50 + CInt((50 / (numero_di_serie * n_squadre_fatte)) * ((tb_disk.Rows(oo).Item("serie") - 1) + ((squadra_1 - squadra_di_partenza) * (numero_di_serie - 1))))
                                    If val_prog > 100 Then
                                        val_prog = 100
                                    End If
                                    ProgressBar1.Value = val_prog
                                    Label7.Text = squadre_tot & "-" & squadra_1 & "/" & tb_disk.Rows(oo).Item("serie")
                                    Label9.Text = Mid(Resources.Master.Resources.stringhe.F_G_FormaSquadre_load9, 1, 12)
                                    Label7.Refresh()
                                    Label9.Refresh()
                                End If
                            End If
                        Next

                    End If


                End If

        End Select

    End Sub

End Class
