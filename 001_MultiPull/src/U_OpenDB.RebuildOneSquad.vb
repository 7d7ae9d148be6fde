' Rebuilds the stored shooting layout of one squad for the selected competition, but only when
' that competition has a day whose calendar number matches vg_ddg. It deletes the squad's
' tab_ep_nomi rows for the requested round family. It then walks the matching rows of the
' in-memory schedule ds_odt and, for each round on that day, writes one timing row to tab_orari
' and one layout row to tab_ep_nomi. Each layout row holds up to six positions, with name, bib,
' nation or category text and a carried-over score summed from earlier rounds in ds_risultati.
' flag_oncomm is raised before the first write and lowered after the grids are refreshed and the
' optional live update is sent.
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports Scs
Imports MultiPullMessage
Imports Multi_Pull.U_OpenDB.parametri_operate_db.def_code_class_prog
Imports MediaControl.managermedia
Imports LomaCons
Imports Multi_Pull.GestioneClassifiche.definizioni
Imports Multi_Pull.clclassifiche
Imports Multi_Pull.Module1

Partial Public Class U_OpenDB


#Region "fuctionnn e sub varie"


    ''' <summary>
    ''' squadra is the squad number and piattelli_veri is written unchanged into n_piattelli of
    ''' every inserted row. finale picks the round family: 0 for the qualification series, 1–7,
    ''' 12–15 and 94–96 for single named series. Any other finale value deletes nothing and inserts
    ''' nothing, but it still raises and lowers flag_oncomm, refreshes the grids and calls the live
    ''' feed. Every query also depends on the shared globals vg_gara_sel, vg_ddg, vg_tipo_team,
    ''' vg_code_class_estratta, vg_discipline_atene and vg_flag_vis.
    ''' </summary>
    Public Shared Sub estrai_solo_una_squadra(ByVal squadra As Integer, ByVal finale As Integer, ByVal piattelli_veri As Integer)

        ' The default of 1 is never used for inserts, because the only path that reaches the
        ' rebuild first overwrites it with the matching day index.
        Dim giorno_int As Integer = 1


        ' An empty day table means no day can match, so control falls straight to the early Return
        ' and nothing is written.
        If dt_gare_ddg.Rows.Count > 0 Then

            ' Scans the scheduled days in table order; the first day of the selected competition
            ' whose date number equals vg_ddg wins, and any later match is never examined.
            For i = 0 To dt_gare_ddg.Rows.Count - 1
                If dt_gare_ddg.Rows(i)("gara") = vg_gara_sel Then

                    ' Fetches the day record by competition and day index. Only its first row is
                    ' compared below, so if the table holds duplicate rows for one day, only the
                    ' first one counts.
                    Dim dt_data_come_index As DataTable = GetTable("SELECT * FROM tab_gare_giorni WHERE gara=" & dt_gare_ddg.Rows(i)("gara") & " AND " & "giorno=" & dt_gare_ddg.Rows(i)("giorno"))

                    If dt_data_come_index.Rows.Count > 0 Then
                        ' data_num is compared with the global vg_ddg. The rebuild only proceeds
                        ' when the selected competition has a day carrying that exact number.
                        If dt_data_come_index.Rows(0)("data_num") = vg_ddg Then
                            ' This day index later filters the schedule rows, so rounds that
                            ' belong to other days of the same competition are left alone.
                            giorno_int = dt_data_come_index.Rows(0)("giorno")
                            ' GoTo exits both the For loop and the nested Ifs at once and skips
                            ' the Return below.
                            GoTo nextstep
                        End If
                    End If

                End If
            Next

        End If

        ' Reached when no day of the selected competition matches vg_ddg. On this path no delete
        ' runs, flag_oncomm is not touched, and neither the grid refresh nor the live update is
        ' called.
        Return ' vuol dire che è un'altra giornata

' Every path from here runs to the end of the method, so flag_oncomm goes back to 0 only after the
' grid refresh and the optional live call.
nextstep:

        'OK, ASSOLUTA PRIORITA', FAREMO LA LOAD DA QUI
        flag_oncomm = 1

        ' Holds each DELETE statement. finale has a single value, so at most one of the branches
        ' below assigns and runs it.
        Dim query As New U_OpenDB.parametri_operate_db
        ' Starts empty so that an unhandled finale value, or a series with no schedule rows, skips
        ' the whole insert loop.
        Dim dt_da_fare_insert As New DataTable


        ' Qualification rebuild: removes every stored row of the squad whose series is not F, SF,
        ' SQ or F1–F4. MB, MG, S1–S4 and SS are not in that list, so they are deleted here too.
        ' The schedule filter below uses the same list, so those rounds are recreated alongside
        ' the numbered ones.
        If finale = 0 Then 'se inseriscirequest di una semifinale o qualificazione: CANCELLO TUTTO IL LAYOUT ESISTENTE DI QUELLA SQUADRA
            ' The delete runs before ds_odt is read. If the schedule has no rows for this squad,
            ' the squad ends up with no stored layout for these series.
            query.query_operate = "DELETE FROM tab_ep_nomi WHERE squadra = " & squadra & " AND gara=" & vg_gara_sel & " AND (serie<>'F' AND serie<>'SF' AND serie<>'SQ' AND serie<>'F1' AND serie<>'F2' AND serie<>'F3' AND serie<>'F4')"
            operate_db_multi(query)

            ' The DataTable.Select filter mirrors the DELETE condition, so every series removed
            ' from tab_ep_nomi can be recreated from the schedule.
            Dim rows() As DataRow = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra & " AND (serie<>'F' AND serie<>'SF' AND serie<>'SQ' AND serie<>'F1' AND serie<>'F2' AND serie<>'F3' AND serie<>'F4')")

            ' CopyToDataTable throws on an empty sequence, hence the Length guard; with no match
            ' dt_da_fare_insert stays empty and no round is written.
            If rows.Length > 0 Then dt_da_fare_insert = rows.CopyToDataTable

        End If


        ' finale 1 rebuilds only series F. Every single-series branch below follows the same
        ' pattern: delete that one series for the squad, then copy the same series from ds_odt.
        If finale = 1 Then 'se inseriscirequest di una finale: CANCELLO tutto INERENTE A QUESTO TIPO DI FINALE, ALTRIMENTI CONTINUA A FARE PASTICCI
            ' Only F rows of this squad are removed, so its qualification and other final stages
            ' stay in the table.
            query.query_operate = "DELETE FROM tab_ep_nomi WHERE squadra = " & squadra & " AND gara=" & vg_gara_sel & " AND serie='F'"
            operate_db_multi(query)

            Dim rows() As DataRow = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra & " AND serie='F'")

            If rows.Length > 0 Then dt_da_fare_insert = rows.CopyToDataTable

        End If

        ' finale 2 maps to series F1. The code is one above the series suffix, so 3 maps to F2, 4
        ' to F3 and 5 to F4.
        If finale = 2 Then 'se inseriscirequest di una finale: CANCELLO tutto INERENTE A QUESTO TIPO DI FINALE, ALTRIMENTI CONTINUA A FARE PASTICCI
            query.query_operate = "DELETE FROM tab_ep_nomi WHERE squadra = " & squadra & " AND gara=" & vg_gara_sel & " AND serie='F1'"
            operate_db_multi(query)

            Dim rows() As DataRow = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra & " AND serie='F1'")

            If rows.Length > 0 Then dt_da_fare_insert = rows.CopyToDataTable

        End If

        ' Example: finale 3 clears and reloads only the F2 rows of this squad, leaving its F, F1
        ' and qualification rows in place.
        If finale = 3 Then 'se inseriscirequest di una finale: CANCELLO tutto INERENTE A QUESTO TIPO DI FINALE, ALTRIMENTI CONTINUA A FARE PASTICCI
            query.query_operate = "DELETE FROM tab_ep_nomi WHERE squadra = " & squadra & " AND gara=" & vg_gara_sel & " AND serie='F2'"
            operate_db_multi(query)

            Dim rows() As DataRow = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra & " AND serie='F2'")

            If rows.Length > 0 Then dt_da_fare_insert = rows.CopyToDataTable

        End If

        ' finale 4 maps to series F3.
        If finale = 4 Then 'se inseriscirequest di una finale: CANCELLO tutto INERENTE A QUESTO TIPO DI FINALE, ALTRIMENTI CONTINUA A FARE PASTICCI
            query.query_operate = "DELETE FROM tab_ep_nomi WHERE squadra = " & squadra & " AND gara=" & vg_gara_sel & " AND serie='F3'"
            operate_db_multi(query)

            Dim rows() As DataRow = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra & " AND serie='F3'")

            If rows.Length > 0 Then dt_da_fare_insert = rows.CopyToDataTable

        End If

        ' finale 5 maps to F4, the last numbered final stage handled here.
        If finale = 5 Then 'se inseriscirequest di una finale: CANCELLO tutto INERENTE A QUESTO TIPO DI FINALE, ALTRIMENTI CONTINUA A FARE PASTICCI
            query.query_operate = "DELETE FROM tab_ep_nomi WHERE squadra = " & squadra & " AND gara=" & vg_gara_sel & " AND serie='F4'"
            operate_db_multi(query)

            Dim rows() As DataRow = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra & " AND serie='F4'")

            If rows.Length > 0 Then dt_da_fare_insert = rows.CopyToDataTable

        End If


        ' finale 6 maps to series SF; its classification code is later read from cod_class_SF.
        If finale = 6 Then 'se inseriscirequest di una finale: CANCELLO tutto INERENTE A QUESTO TIPO DI FINALE, ALTRIMENTI CONTINUA A FARE PASTICCI
            query.query_operate = "DELETE FROM tab_ep_nomi WHERE squadra = " & squadra & " AND gara=" & vg_gara_sel & " AND serie='SF'"
            operate_db_multi(query)

            Dim rows() As DataRow = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra & " AND serie='SF'")

            If rows.Length > 0 Then dt_da_fare_insert = rows.CopyToDataTable

        End If

        ' finale 7 maps to series SQ; its classification code is later read from cod_class_SQ.
        If finale = 7 Then 'se inseriscirequest di una finale: CANCELLO tutto INERENTE A QUESTO TIPO DI FINALE, ALTRIMENTI CONTINUA A FARE PASTICCI
            query.query_operate = "DELETE FROM tab_ep_nomi WHERE squadra = " & squadra & " AND gara=" & vg_gara_sel & " AND serie='SQ'"
            operate_db_multi(query)

            Dim rows() As DataRow = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra & " AND serie='SQ'")

            If rows.Length > 0 Then dt_da_fare_insert = rows.CopyToDataTable

        End If

        ' finale 12 maps to series MB. The values 8 to 11 have no branch and rebuild nothing.
        If finale = 12 Then 'se inseriscirequest di una finale: CANCELLO tutto INERENTE A QUESTO TIPO DI FINALE, ALTRIMENTI CONTINUA A FARE PASTICCI
            query.query_operate = "DELETE FROM tab_ep_nomi WHERE squadra = " & squadra & " AND gara=" & vg_gara_sel & " AND serie='MB'"
            operate_db_multi(query)

            Dim rows() As DataRow = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra & " AND serie='MB'")

            If rows.Length > 0 Then dt_da_fare_insert = rows.CopyToDataTable

        End If

        ' finale 13 maps to series MG.
        If finale = 13 Then 'se inseriscirequest di una finale: CANCELLO tutto INERENTE A QUESTO TIPO DI FINALE, ALTRIMENTI CONTINUA A FARE PASTICCI
            query.query_operate = "DELETE FROM tab_ep_nomi WHERE squadra = " & squadra & " AND gara=" & vg_gara_sel & " AND serie='MG'"
            operate_db_multi(query)

            Dim rows() As DataRow = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra & " AND serie='MG'")

            If rows.Length > 0 Then dt_da_fare_insert = rows.CopyToDataTable

        End If

        ' finale 14 maps to series S1.
        If finale = 14 Then 'se inseriscirequest di una finale: CANCELLO tutto INERENTE A QUESTO TIPO DI FINALE, ALTRIMENTI CONTINUA A FARE PASTICCI
            query.query_operate = "DELETE FROM tab_ep_nomi WHERE squadra = " & squadra & " AND gara=" & vg_gara_sel & " AND serie='S1'"
            operate_db_multi(query)

            Dim rows() As DataRow = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra & " AND serie='S1'")

            If rows.Length > 0 Then dt_da_fare_insert = rows.CopyToDataTable

        End If

        ' finale 15 maps to series S2. The next code handled is 94, so 16 to 93 rebuild nothing.
        If finale = 15 Then 'se inseriscirequest di una finale: CANCELLO tutto INERENTE A QUESTO TIPO DI FINALE, ALTRIMENTI CONTINUA A FARE PASTICCI
            query.query_operate = "DELETE FROM tab_ep_nomi WHERE squadra = " & squadra & " AND gara=" & vg_gara_sel & " AND serie='S2'"
            operate_db_multi(query)

            Dim rows() As DataRow = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra & " AND serie='S2'")

            If rows.Length > 0 Then dt_da_fare_insert = rows.CopyToDataTable

        End If

        ' finale 94 maps to series S3.
        If finale = 94 Then 'se inseriscirequest di una finale: CANCELLO tutto INERENTE A QUESTO TIPO DI FINALE, ALTRIMENTI CONTINUA A FARE PASTICCI
            query.query_operate = "DELETE FROM tab_ep_nomi WHERE squadra = " & squadra & " AND gara=" & vg_gara_sel & " AND serie='S3'"
            operate_db_multi(query)

            Dim rows() As DataRow = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra & " AND serie='S3'")

            If rows.Length > 0 Then dt_da_fare_insert = rows.CopyToDataTable

        End If


        ' finale 95 maps to series S4.
        If finale = 95 Then 'se inseriscirequest di una finale: CANCELLO tutto INERENTE A QUESTO TIPO DI FINALE, ALTRIMENTI CONTINUA A FARE PASTICCI
            query.query_operate = "DELETE FROM tab_ep_nomi WHERE squadra = " & squadra & " AND gara=" & vg_gara_sel & " AND serie='S4'"
            operate_db_multi(query)

            Dim rows() As DataRow = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra & " AND serie='S4'")

            If rows.Length > 0 Then dt_da_fare_insert = rows.CopyToDataTable

        End If

        ' finale 96 maps to series SS; its classification code is later read from cod_class_SS.
        If finale = 96 Then 'se inseriscirequest di una finale: CANCELLO tutto INERENTE A QUESTO TIPO DI FINALE, ALTRIMENTI CONTINUA A FARE PASTICCI
            query.query_operate = "DELETE FROM tab_ep_nomi WHERE squadra = " & squadra & " AND gara=" & vg_gara_sel & " AND serie='SS'"
            operate_db_multi(query)

            Dim rows() As DataRow = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra & " AND serie='SS'")

            If rows.Length > 0 Then dt_da_fare_insert = rows.CopyToDataTable

        End If


        ' Declared outside the round loop. If none of the six positions of a round finds a shooter
        ' record, num_camp and num_bat keep the previous round's field and battery, or 0 for the
        ' first round, when the row is written.
        Dim num_camp As Integer = 0
        Dim num_bat As Integer = 0


        ' The loop counter is 1-based and every access reads index i - 1.
        If dt_da_fare_insert.Rows.Count > 0 Then

            For i = 1 To dt_da_fare_insert.Rows.Count

                ' Schedule rows of other days are skipped, so a squad that shoots on several days
                ' only has the matched day rebuilt. The other days' rows were still deleted above
                ' if they share the series.
                If dt_da_fare_insert.Rows(i - 1)("giorno") = giorno_int Then

                    Dim row_data As DataRow()

                    ' ds_squadre gives the per-position assignment (pedana, pettorale) plus the
                    ' classification and final fields for this squad and series. Without a match
                    ' the round produces neither a timing row nor a layout row.
                    row_data = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra & " AND serie= '" & dt_da_fare_insert.Rows(i - 1)("serie") & "'")

                    If row_data.Length > 0 Then
                        ' info_request is filtered per pedana inside the position loop below.
                        Dim info_request As DataTable = row_data.CopyToDataTable
                        ' Filled once per round from tab_gare with the competition description
                        ' used in the title.
                        Dim dt_defgara As New DataTable
                        ' Stays '---' when tab_gare has no record for the selected competition,
                        ' and the 50-character cap below then never applies.
                        Dim title_orario As String = "---"
                        ' Set back to 0 for each occupied position. It holds the score carried
                        ' into this round for that shooter.
                        Dim totale_prec As Integer
                        ' One object is used first for the tab_orari insert and then for the
                        ' tab_ep_nomi insert, so the first call must run before query_operate is
                        ' overwritten.
                        Dim query_tempo As New U_OpenDB.parametri_operate_db


                        Dim nome_1 As String = piattelli_vuota
                        Dim macchine As String = macchine_vuota
                        Dim delay_ As String = delay_vuota
                        Dim ritardo_std As String = rt_vuota
                        Dim ritardo_qual As String = rt_vuota
                        Dim mytime1 As Integer = 0
                        Dim mybatteria As Integer = 1
                        ' All six slots start at 0, '---' or empty. A position with no shooter is
                        ' therefore still written into the row with these values.
                        Dim m_pett1 As Integer = 0
                        Dim m_pett2 As Integer = 0
                        Dim m_pett3 As Integer = 0
                        Dim m_pett4 As Integer = 0
                        Dim m_pett5 As Integer = 0
                        Dim m_pett6 As Integer = 0
                        Dim nome1 As String = "---"
                        Dim nome2 As String = "---"
                        Dim nome3 As String = "---"
                        Dim nome4 As String = "---"
                        Dim nome5 As String = "---"
                        Dim nome6 As String = "---"
                        Dim q_naz1 As String = ""
                        Dim q_naz2 As String = ""
                        Dim q_naz3 As String = ""
                        Dim q_naz4 As String = ""
                        Dim q_naz5 As String = ""
                        Dim q_naz6 As String = ""
                        ' qua1 to qua6 receive the carried score of each position.
                        Dim m_qua1 As Integer = 0
                        Dim m_qua2 As Integer = 0
                        Dim m_qua3 As Integer = 0
                        Dim m_qua4 As Integer = 0
                        Dim m_qua5 As Integer = 0
                        Dim m_qua6 As Integer = 0
                        ' bib1 to bib6 stay 0 for any position whose bib is never assigned below.
                        Dim m_bib1 As Integer = 0
                        Dim m_bib2 As Integer = 0
                        Dim m_bib3 As Integer = 0
                        Dim m_bib4 As Integer = 0
                        Dim m_bib5 As Integer = 0
                        Dim m_bib6 As Integer = 0
                        ' Holds the SQ code, or the SF code when the series is SF. Both are
                        ' written from this one variable, into column cod_class_SQ or
                        ' cod_class_SF.
                        Dim cod_class_SQ As String = ""
                        ' Filled only for series SS but written into every row as cod_class_SS,
                        ' empty for other series.
                        Dim cod_class_SS As String = ""
                        ' 9999 is written into squadra_F whenever squadra_F is null in ds_squadre.
                        Dim squadra_finale As Integer = 9999
                        Dim tipo_finale As Integer = 0
                        ' Only the first ds_squadre row of the squad and series is read for these
                        ' round-level fields.
                        If dt_da_fare_insert.Rows(i - 1)("serie") = "SQ" Then
                            If Not IsDBNull(row_data(0)("cod_class_SQ")) Then
                                cod_class_SQ = row_data(0)("cod_class_SQ")
                            End If
                        End If
                        ' For SF the value of cod_class_SF lands in cod_class_SQ; the SF insert
                        ' later stores it in column cod_class_SF.
                        If dt_da_fare_insert.Rows(i - 1)("serie") = "SF" Then
                            If Not IsDBNull(row_data(0)("cod_class_SF")) Then
                                cod_class_SQ = row_data(0)("cod_class_SF")
                            End If
                        End If
                        If dt_da_fare_insert.Rows(i - 1)("serie") = "SS" Then
                            If Not IsDBNull(row_data(0)("cod_class_SS")) Then
                                cod_class_SS = row_data(0)("cod_class_SS")
                            End If
                        End If
                        ' squadra_F is read for every series, not only for finals.
                        If Not IsDBNull(row_data(0)("squadra_F")) Then
                            squadra_finale = row_data(0)("squadra_F")
                        End If

                        ' Falls back to the schedule's squad number when squadravera is null. It
                        ' is only stored for disciplines nome_disciplina(9) and
                        ' nome_disciplina(15).
                        Dim squadra_vera As Integer = dt_da_fare_insert.Rows(i - 1)("squadra")
                        If Not IsDBNull(dt_da_fare_insert.Rows(i - 1)("squadravera")) Then squadra_vera = dt_da_fare_insert.Rows(i - 1)("squadravera")
                        ' tipo_finale stays 0 for every series except F and is passed to
                        ' calcolo_codice_layout after the position loop.
                        If dt_da_fare_insert.Rows(i - 1)("serie") = "F" Then If Not IsDBNull(row_data(0)("tipo_finale")) Then tipo_finale = row_data(0)("tipo_finale")
                        'definisco il tempo

                        Dim ora_arrivo As String = calcolo_time(dt_da_fare_insert(i - 1)("time") / 60)
                        ' Queried once per round; only desgara is read from the result.
                        dt_defgara = GetTable("SELECT desgara, tipo_team FROM tab_gare WHERE ID=" & vg_gara_sel)
                        ' The title is the competition description, a dash, and the formatted time
                        ' from calcolo_time.
                        If dt_defgara.Rows.Count > 0 Then title_orario = dt_defgara.Rows(0)("desgara") & " - " & ora_arrivo
                        ' Caps the title at 50 characters by shortening only the description.
                        ' Example: with a 5-character time the description is cut to 50 - 5 - 3 =
                        ' 42 characters; then ' - ' and the time bring it back to exactly 50. The
                        ' time part is never cut.
                        If Len(title_orario) > 50 Then title_orario = (Mid(dt_defgara.Rows(0)("desgara"), 1, 50 - Len(ora_arrivo) - 3) + " - " & ora_arrivo)

                        ' Writes one tab_orari row per rebuilt round. ora_prevista holds the
                        ' formatted time and ora_prevista_min holds the raw time divided by 60
                        ' (time 34200 gives 570). ora_reale and differenza start as empty strings.
                        query_tempo.query_operate = "INSERT INTO tab_orari (campo, batteria, ora_prevista, ora_prevista_min, ora_reale, differenza) values (" & dt_da_fare_insert.Rows(i - 1)("campo") & ", " & dt_da_fare_insert.Rows(i - 1)("batteria") & ", '" & ora_arrivo & "', '" & dt_da_fare_insert(i - 1)("time") / 60 & "', '" & "" & "', '" & "" & "')"
                        ' Runs before the position loop, so the timing row exists even when no
                        ' position finds a shooter.
                        operate_db_multi(query_tempo)

                        ' CREO IL LAYOUT

                        For pedana = 1 To 6

                            ' Each pedana from 1 to 6 is looked up separately. If several rows
                            ' share a pedana only the first is used, and a missing pedana leaves
                            ' that slot at its defaults.
                            Dim row() As DataRow = info_request.Select("pedana=" & pedana)

                            'calcolo che nome mettere
                            If (row.Length > 0) Then


                                ' Declared without a type so it can hold the DataRow array from
                                ' either source; Length and the field access below are resolved
                                ' late-bound.
                                Dim info_tiratori_plus

                                'OKK, se code_class_estratta < 200 oppure code_class_estratta è maggiore o uguale a 200 ma è un individuale bene è
                                If vg_code_class_estratta < 200 Or (vg_code_class_estratta >= 200 And vg_tipo_team = 0) Then

                                    ' Individual classifications find the shooter in ds_tiratori
                                    ' by bib number. So do classification codes of 200 or more
                                    ' when vg_tipo_team is 0.
                                    info_tiratori_plus = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & row(0)("pettorale"))


                                Else
                                    'This is a team
                                    Dim pett_cl As Integer = row(0)("pettorale")
                                    ' Team type 1 moves bibs above 9000 down by 1000 before the
                                    ' tab_tiratori_mix lookup, e.g. 9012 becomes 8012; bibs of
                                    ' 9000 or less are unchanged.
                                    If vg_tipo_team = 1 Then If pett_cl > 9000 Then pett_cl -= 1000
                                    ' Team type 2 applies two 500-steps in order: 9012 becomes
                                    ' 8512 and then 8012, while 8712 only passes the second test
                                    ' and becomes 8212. Bibs of 8500 or less are unchanged.
                                    If vg_tipo_team = 2 Then If pett_cl > 9000 Then pett_cl -= 500
                                    ' Must come after the line above, because it re-tests the
                                    ' value already reduced there.
                                    If vg_tipo_team = 2 Then If pett_cl > 8500 Then pett_cl -= 500


                                    'APRO dbase tiratori_mix
                                    Dim dt_tiratori_mix As DataTable = GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & vg_gara_sel & " AND pettorale=" & pett_cl)

                                    ' Selects the fetched rows again by competition so the result
                                    ' is a DataRow array, like the one the individual branch
                                    ' produces.
                                    info_tiratori_plus = dt_tiratori_mix.Select("gara =" & vg_gara_sel)

                                End If


                                ' With no shooter record the position keeps its defaults, even
                                ' though the schedule lists a bib at that pedana.
                                If info_tiratori_plus.Length > 0 Then

                                    ' Set back to zero per position so one shooter's carried score
                                    ' never flows into the next slot.
                                    totale_prec = 0

                                    ' Results are matched on the bib as stored in the layout, not
                                    ' on the shifted team bib used for tab_tiratori_mix.
                                    Dim rows() As DataRow = ds_risultati.Select("gara=" & vg_gara_sel & " AND pettorale=" & (row(0)("pettorale")))
                                    ' A shooter without any results enters this round with a
                                    ' carried score of 0.
                                    If rows.Length > 0 Then

                                        ' Numbered qualification series sum only results from
                                        ' series with a lower Val. Example: for series '3' with
                                        ' results 1 = 23, 2 = 24 and 3 = 25, the carried score is
                                        ' 47. Val of text such as 'SS' is 0, so a current SS round
                                        ' sums nothing.
                                        If dt_da_fare_insert.Rows(i - 1)("serie") <> "F" _
                                            And dt_da_fare_insert.Rows(i - 1)("serie") <> "SF" _
                                            And dt_da_fare_insert.Rows(i - 1)("serie") <> "SQ" _
                                            And dt_da_fare_insert.Rows(i - 1)("serie") <> "F1" _
                                            And dt_da_fare_insert.Rows(i - 1)("serie") <> "F2" _
                                            And dt_da_fare_insert.Rows(i - 1)("serie") <> "F3" _
                                            And dt_da_fare_insert.Rows(i - 1)("serie") <> "F4" And dt_da_fare_insert.Rows(i - 1)("serie") <> "MB" _
                                            And dt_da_fare_insert.Rows(i - 1)("serie") <> "MG" And dt_da_fare_insert.Rows(i - 1)("serie") <> "S1" _
                                            And dt_da_fare_insert.Rows(i - 1)("serie") <> "S2" And dt_da_fare_insert.Rows(i - 1)("serie") <> "S3" _
                                            And dt_da_fare_insert.Rows(i - 1)("serie") <> "S4" Then

                                            ' Visits every result row of the shooter across all
                                            ' series of the competition.
                                            For n = 1 To rows.Length

                                                ' An SS result is not excluded here and its Val of 0
                                                ' is below any numbered series, so its total is
                                                ' added to every numbered round.
                                                If rows(n - 1)("serie") <> "F" And rows(n - 1)("serie") <> "SF" And rows(n - 1)("serie") <> "SQ" _
                                                    And rows(n - 1)("serie") <> "F1" And rows(n - 1)("serie") <> "F2" _
                                                    And rows(n - 1)("serie") <> "F3" And rows(n - 1)("serie") <> "F4" And rows(n - 1)("serie") <> "MB" And rows(n - 1)("serie") <> "MG" _
                                                    And rows(n - 1)("serie") <> "S1" _
                                                    And rows(n - 1)("serie") <> "S2" And rows(n - 1)("serie") <> "S3" And rows(n - 1)("serie") <> "S4" _
                                                    And Val(rows(n - 1)("serie")) < Val(dt_da_fare_insert.Rows(i - 1)("serie")) Then
                                                    ' Val reads the leading number of totale; text that
                                                    ' does not start with a number adds 0.
                                                    totale_prec += Val(rows(n - 1)("totale"))
                                                End If

                                            Next

                                        End If
                                        ' For SQ every result outside F, SF, SQ and F1–F4 counts,
                                        ' including MB, MG, S1–S4 and SS. A stored SQ result of
                                        ' the shooter is itself excluded.
                                        If dt_da_fare_insert.Rows(i - 1)("serie") = "SQ" Then
                                            For n = 1 To rows.Length
                                                If rows(n - 1)("serie") <> "F" And rows(n - 1)("serie") <> "SF" And rows(n - 1)("serie") <> "SQ" _
                                                    And rows(n - 1)("serie") <> "F1" And rows(n - 1)("serie") <> "F2" _
                                                    And rows(n - 1)("serie") <> "F3" And rows(n - 1)("serie") <> "F4" Then
                                                    totale_prec += Val(rows(n - 1)("totale"))
                                                End If
                                            Next
                                        End If
                                        ' F and SF follow one of two rules chosen by discipline.
                                        If dt_da_fare_insert.Rows(i - 1)("serie") = "F" Or dt_da_fare_insert.Rows(i - 1)("serie") = "SF" Then
                                            ' For disciplines nome_disciplina(0), (1), (2), (9)
                                            ' and (15), the final starts from the full total
                                            ' outside the final series, the same sum as SQ.
                                            If vg_discipline_atene = nome_disciplina(0) Or vg_discipline_atene = nome_disciplina(1) Or vg_discipline_atene = nome_disciplina(2) Or vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                                                For n = 1 To rows.Length
                                                    If rows(n - 1)("serie") <> "F" And rows(n - 1)("serie") <> "SF" And rows(n - 1)("serie") <> "SQ" _
                                                        And rows(n - 1)("serie") <> "F1" And rows(n - 1)("serie") <> "F2" _
                                                        And rows(n - 1)("serie") <> "F3" And rows(n - 1)("serie") <> "F4" Then
                                                        totale_prec += Val(rows(n - 1)("totale"))
                                                    End If
                                                Next
                                            Else
                                                ' Other disciplines carry only final-stage scores.
                                                ' When rebuilding F, a stored F result of the
                                                ' shooter is added too, since F is in this list.
                                                For n = 1 To rows.Length
                                                    If rows(n - 1)("serie") = "F" Or rows(n - 1)("serie") = "F1" Or rows(n - 1)("serie") = "F2" _
                                                        Or rows(n - 1)("serie") = "F3" Or rows(n - 1)("serie") = "F4" Then
                                                        totale_prec += Val(rows(n - 1)("totale"))
                                                    End If
                                                Next
                                            End If
                                        End If

                                        ' F1 to F4 chain cumulatively: each stage adds every
                                        ' earlier final stage. Example: F = 10 and F1 = 8 give F2
                                        ' a carried score of 18; with F2 = 9, F3 starts from 27.
                                        If dt_da_fare_insert.Rows(i - 1)("serie") = "F1" Then
                                            For n = 1 To rows.Length
                                                If rows(n - 1)("serie") = "F" Then
                                                    totale_prec += Val(rows(n - 1)("totale"))
                                                End If
                                            Next
                                        End If
                                        ' F2 adds F and F1.
                                        If dt_da_fare_insert.Rows(i - 1)("serie") = "F2" Then
                                            For n = 1 To rows.Length
                                                If rows(n - 1)("serie") = "F" Or rows(n - 1)("serie") = "F1" Then
                                                    totale_prec += Val(rows(n - 1)("totale"))
                                                End If
                                            Next
                                        End If
                                        ' F3 adds F, F1 and F2.
                                        If dt_da_fare_insert.Rows(i - 1)("serie") = "F3" Then
                                            For n = 1 To rows.Length
                                                If rows(n - 1)("serie") = "F" Or rows(n - 1)("serie") = "F1" Or rows(n - 1)("serie") = "F2" Then
                                                    totale_prec += Val(rows(n - 1)("totale"))
                                                End If
                                            Next
                                        End If
                                        ' F4 adds F through F3 and is the last link in the chain;
                                        ' a new stage would need its own block here and an entry
                                        ' in every series list of this method.
                                        If dt_da_fare_insert.Rows(i - 1)("serie") = "F4" Then
                                            For n = 1 To rows.Length
                                                If rows(n - 1)("serie") = "F" Or rows(n - 1)("serie") = "F1" Or rows(n - 1)("serie") = "F2" _
                                                    Or rows(n - 1)("serie") = "F3" Then
                                                    totale_prec += Val(rows(n - 1)("totale"))
                                                End If
                                            Next
                                        End If


                                    End If


                                    ' Every branch sets num_camp and num_bat from the same
                                    ' schedule row. The branches differ only in which numbered
                                    ' slot they fill and in the team suffix they append.
                                    Select Case (pedana)

                                        Case 1
                                            'posizione1
                                            num_camp = dt_da_fare_insert.Rows(i - 1)("campo")
                                            ' The field and battery end up with whatever the last
                                            ' occupied position wrote, which is the same value for
                                            ' all positions of one round.
                                            num_bat = dt_da_fare_insert.Rows(i - 1)("batteria")
                                            m_pett1 = (row(0)("pettorale"))
                                            ' Team type 1 on S1–S4, F, MB or MG shows a short team
                                            ' tag instead of a name. Positions 1, 3 and 5 get '
                                            ' N.1' and positions 2, 4 and 6 get ' N.2'. The bib
                                            ' stays 0 unless the discipline block below assigns
                                            ' one.
                                            If (vg_code_class_estratta >= 200 And vg_tipo_team = 1) And (dt_da_fare_insert.Rows(i - 1)("serie") = "S1" Or dt_da_fare_insert.Rows(i - 1)("serie") = "S2" Or dt_da_fare_insert.Rows(i - 1)("serie") = "S3" Or dt_da_fare_insert.Rows(i - 1)("serie") = "S4" Or dt_da_fare_insert.Rows(i - 1)("serie") = "F" Or dt_da_fare_insert.Rows(i - 1)("serie") = "MB" Or dt_da_fare_insert.Rows(i - 1)("serie") = "MG") Then
                                                ' A last character that is a digit, dot or comma is
                                                ' kept after the first three letters. Example:
                                                ' 'ABCDEF2' becomes 'ABC2 N.1', while 'ABCDEF'
                                                ' becomes 'ABC N.1'.
                                                Dim caratteri As String = "0123456789.,"
                                                ' Mid with start Len(nome) and length 1 takes the
                                                ' last character of the name.
                                                If Not caratteri.Contains(Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1)) Then
                                                    nome1 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & " N.1"
                                                Else
                                                    nome1 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1) & " N.1"
                                                End If
                                            Else
                                                ' Team type 2 on MB or MG uses three-member groups.
                                                ' Positions 1 and 4 get N.1, positions 2 and 5 get
                                                ' N.2, and positions 3 and 6 get N.3.
                                                If (vg_code_class_estratta >= 200 And vg_tipo_team = 2) And (dt_da_fare_insert.Rows(i - 1)("serie") = "MB" Or dt_da_fare_insert.Rows(i - 1)("serie") = "MG") Then
                                                    Dim caratteri As String = "0123456789.,"
                                                    If Not caratteri.Contains(Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1)) Then
                                                        nome1 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & " N.1"
                                                    Else
                                                        nome1 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1) & " N.1"
                                                    End If
                                                    ' For this case the bib comes straight from
                                                    ' bib_finale; the discipline block below may assign
                                                    ' it again from the same column.
                                                    m_bib1 = info_tiratori_plus(0)("bib_finale")
                                                Else
                                                    ' Every other case shows the full name and the plain
                                                    ' bib.
                                                    nome1 = info_tiratori_plus(0)("nome")
                                                    m_bib1 = info_tiratori_plus(0)("bib")
                                                End If

                                            End If

                                            ' Each occupied position takes the totale_prec just
                                            ' computed for its own shooter.
                                            m_qua1 = totale_prec
                                            ' Outside disciplines 0, 1, 2, 9 and 15, the bib is
                                            ' replaced by the final or semifinal bib when one is
                                            ' stored.
                                            If vg_discipline_atene <> nome_disciplina(0) _
                                                And vg_discipline_atene <> nome_disciplina(1) _
                                                And vg_discipline_atene <> nome_disciplina(2) _
                                                And vg_discipline_atene <> nome_disciplina(9) _
                                                And vg_discipline_atene <> nome_disciplina(15) Then

                                                ' Series with no case here, such as numbered
                                                ' qualification series and SQ, keep the bib chosen
                                                ' above.
                                                Select Case dt_da_fare_insert(i - 1)("serie")
                                                    Case "F", "SF", "F1", "F2", "F3", "F4"
                                                        ' A null bib_finale keeps the bib already set, which
                                                        ' may be 0 for team tags.
                                                        If Not IsDBNull(info_tiratori_plus(0)("bib_finale")) Then
                                                            m_bib1 = info_tiratori_plus(0)("bib_finale")
                                                        End If
                                                    ' Semifinal series S1–S4 and SS use bib_semifinale
                                                    ' instead.
                                                    Case "S1", "S2", "S3", "S4", "SS"
                                                        If Not IsDBNull(info_tiratori_plus(0)("bib_semifinale")) Then
                                                            m_bib1 = info_tiratori_plus(0)("bib_semifinale")
                                                        End If
                                                    Case "MB", "MG"
                                                        If Not IsDBNull(info_tiratori_plus(0)("bib_finale")) Then
                                                            m_bib1 = info_tiratori_plus(0)("bib_finale")
                                                        End If
                                                End Select

                                            End If

                                            ' With a classification code below 200, every series
                                            ' shows the vg_flag_vis text. From 200 up, finals and
                                            ' semifinals show only naz and the remaining series
                                            ' show the vg_flag_vis text.
                                            If vg_code_class_estratta < 200 Or (vg_code_class_estratta >= 200 And dt_da_fare_insert.Rows(i - 1)("serie") <> "F" And dt_da_fare_insert.Rows(i - 1)("serie") <> "F1" _
                                                And dt_da_fare_insert.Rows(i - 1)("serie") <> "S1" And dt_da_fare_insert.Rows(i - 1)("serie") <> "S2" And dt_da_fare_insert.Rows(i - 1)("serie") <> "S3" _
                                                And dt_da_fare_insert.Rows(i - 1)("serie") <> "S4" And dt_da_fare_insert.Rows(i - 1)("serie") <> "SS" _
                                                And dt_da_fare_insert.Rows(i - 1)("serie") <> "F2" And dt_da_fare_insert.Rows(i - 1)("serie") <> "F3" And dt_da_fare_insert.Rows(i - 1)("serie") <> "F4" _
                                                 And dt_da_fare_insert.Rows(i - 1)("serie") <> "MB" And dt_da_fare_insert.Rows(i - 1)("serie") <> "MG" And dt_da_fare_insert.Rows(i - 1)("serie") <> "SF") Then
                                                ' vg_flag_vis values 0–3 and 10–13 pair up to the
                                                ' same format; any other value leaves the text
                                                ' empty. Example: 12 writes cat, a slash, then qua.
                                                Select Case vg_flag_vis
                                                    Case 0, 10
                                                        q_naz1 = info_tiratori_plus(0)("cat")
                                                    Case 1, 11
                                                        q_naz1 = info_tiratori_plus(0)("qua")
                                                    Case 2, 12
                                                        q_naz1 = info_tiratori_plus(0)("cat") & "/" & info_tiratori_plus(0)("qua")
                                                    Case 3, 13
                                                        q_naz1 = info_tiratori_plus(0)("naz") & "/" & info_tiratori_plus(0)("cat")
                                                End Select
                                            Else
                                                ' Only the naz column is shown for these rounds.
                                                q_naz1 = info_tiratori_plus(0)("naz")
                                            End If

                                        ' Position 2 fills the second slot. Its team suffix is N.2
                                        ' for both team types.
                                        Case 2
                                            num_camp = dt_da_fare_insert.Rows(i - 1)("campo")
                                            num_bat = dt_da_fare_insert.Rows(i - 1)("batteria")
                                            m_pett2 = (row(0)("pettorale"))
                                            If (vg_code_class_estratta >= 200 And vg_tipo_team = 1) And (dt_da_fare_insert.Rows(i - 1)("serie") = "S1" Or dt_da_fare_insert.Rows(i - 1)("serie") = "S2" Or dt_da_fare_insert.Rows(i - 1)("serie") = "S3" Or dt_da_fare_insert.Rows(i - 1)("serie") = "S4" Or dt_da_fare_insert.Rows(i - 1)("serie") = "F" Or dt_da_fare_insert.Rows(i - 1)("serie") = "MB" Or dt_da_fare_insert.Rows(i - 1)("serie") = "MG") Then
                                                Dim caratteri As String = "0123456789.,"
                                                If Not caratteri.Contains(Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1)) Then
                                                    nome2 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & " N.2"
                                                Else
                                                    nome2 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1) & " N.2"
                                                End If
                                            Else
                                                If (vg_code_class_estratta >= 200 And vg_tipo_team = 2) And (dt_da_fare_insert.Rows(i - 1)("serie") = "MB" Or dt_da_fare_insert.Rows(i - 1)("serie") = "MG") Then
                                                    Dim caratteri As String = "0123456789.,"
                                                    If Not caratteri.Contains(Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1)) Then
                                                        nome2 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & " N.2"
                                                    Else
                                                        nome2 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1) & " N.2"
                                                    End If
                                                Else
                                                    nome2 = (info_tiratori_plus(0)("nome"))
                                                    m_bib2 = info_tiratori_plus(0)("bib")
                                                End If
                                            End If

                                            ' The carried score goes into the second qua column.
                                            m_qua2 = totale_prec

                                            If vg_discipline_atene <> nome_disciplina(0) _
                                                And vg_discipline_atene <> nome_disciplina(1) _
                                                And vg_discipline_atene <> nome_disciplina(2) _
                                                And vg_discipline_atene <> nome_disciplina(9) _
                                                And vg_discipline_atene <> nome_disciplina(15) Then

                                                Select Case dt_da_fare_insert(i - 1)("serie")
                                                    Case "F", "SF", "F1", "F2", "F3", "F4"
                                                        If Not IsDBNull(info_tiratori_plus(0)("bib_finale")) Then
                                                            m_bib2 = info_tiratori_plus(0)("bib_finale")
                                                        End If
                                                    Case "S1", "S2", "S3", "S4", "SS"
                                                        If Not IsDBNull(info_tiratori_plus(0)("bib_semifinale")) Then
                                                            m_bib2 = info_tiratori_plus(0)("bib_semifinale")
                                                        End If
                                                    Case "MB", "MG"
                                                        If Not IsDBNull(info_tiratori_plus(0)("bib_finale")) Then
                                                            m_bib2 = info_tiratori_plus(0)("bib_finale")
                                                        End If
                                                End Select
                                            End If

                                            ' This series list does not contain SQ, so SQ rounds
                                            ' show the vg_flag_vis text even for classification
                                            ' codes of 200 and above.
                                            If vg_code_class_estratta < 200 Or (vg_code_class_estratta >= 200 And dt_da_fare_insert.Rows(i - 1)("serie") <> "F" And dt_da_fare_insert.Rows(i - 1)("serie") <> "F1" _
                                                And dt_da_fare_insert.Rows(i - 1)("serie") <> "S1" And dt_da_fare_insert.Rows(i - 1)("serie") <> "S2" And dt_da_fare_insert.Rows(i - 1)("serie") <> "S3" _
                                                And dt_da_fare_insert.Rows(i - 1)("serie") <> "S4" And dt_da_fare_insert.Rows(i - 1)("serie") <> "SS" _
                                                And dt_da_fare_insert.Rows(i - 1)("serie") <> "F2" And dt_da_fare_insert.Rows(i - 1)("serie") <> "F3" And dt_da_fare_insert.Rows(i - 1)("serie") <> "F4" _
                                                 And dt_da_fare_insert.Rows(i - 1)("serie") <> "MB" And dt_da_fare_insert.Rows(i - 1)("serie") <> "MG" And dt_da_fare_insert.Rows(i - 1)("serie") <> "SF") Then
                                                Select Case vg_flag_vis
                                                    Case 0, 10
                                                        q_naz2 = info_tiratori_plus(0)("cat")
                                                    Case 1, 11
                                                        q_naz2 = info_tiratori_plus(0)("qua")
                                                    Case 2, 12
                                                        q_naz2 = info_tiratori_plus(0)("cat") & "/" & info_tiratori_plus(0)("qua")
                                                    Case 3, 13
                                                        q_naz2 = info_tiratori_plus(0)("naz") & "/" & info_tiratori_plus(0)("cat")
                                                End Select
                                            Else
                                                q_naz2 = info_tiratori_plus(0)("naz")
                                            End If

                                        ' Position 3: team type 1 gives N.1 again, while team type
                                        ' 2 gives N.3. Type 1 thus alternates between two suffixes
                                        ' and type 2 cycles through three.
                                        Case 3
                                            num_camp = dt_da_fare_insert.Rows(i - 1)("campo")
                                            num_bat = dt_da_fare_insert.Rows(i - 1)("batteria")
                                            m_pett3 = (row(0)("pettorale"))
                                            If (vg_code_class_estratta >= 200 And vg_tipo_team = 1) And (dt_da_fare_insert.Rows(i - 1)("serie") = "S1" Or dt_da_fare_insert.Rows(i - 1)("serie") = "S2" Or dt_da_fare_insert.Rows(i - 1)("serie") = "S3" Or dt_da_fare_insert.Rows(i - 1)("serie") = "S4" Or dt_da_fare_insert.Rows(i - 1)("serie") = "F" Or dt_da_fare_insert.Rows(i - 1)("serie") = "MB" Or dt_da_fare_insert.Rows(i - 1)("serie") = "MG") Then
                                                Dim caratteri As String = "0123456789.,"
                                                If Not caratteri.Contains(Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1)) Then
                                                    nome3 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & " N.1"
                                                Else
                                                    nome3 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1) & " N.1"
                                                End If
                                            Else
                                                If (vg_code_class_estratta >= 200 And vg_tipo_team = 2) And (dt_da_fare_insert.Rows(i - 1)("serie") = "MB" Or dt_da_fare_insert.Rows(i - 1)("serie") = "MG") Then
                                                    Dim caratteri As String = "0123456789.,"
                                                    If Not caratteri.Contains(Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1)) Then
                                                        nome3 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & " N.3"
                                                    Else
                                                        nome3 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1) & " N.3"
                                                    End If
                                                Else
                                                    nome3 = (info_tiratori_plus(0)("nome"))
                                                    m_bib3 = info_tiratori_plus(0)("bib")
                                                End If
                                            End If

                                            ' The score carried into this round by the shooter at
                                            ' pedana 3.
                                            m_qua3 = totale_prec
                                            If vg_discipline_atene <> nome_disciplina(0) _
                                                And vg_discipline_atene <> nome_disciplina(1) _
                                                And vg_discipline_atene <> nome_disciplina(2) _
                                                And vg_discipline_atene <> nome_disciplina(9) _
                                                And vg_discipline_atene <> nome_disciplina(15) Then

                                                Select Case dt_da_fare_insert(i - 1)("serie")
                                                    Case "F", "SF", "F1", "F2", "F3", "F4"
                                                        If Not IsDBNull(info_tiratori_plus(0)("bib_finale")) Then
                                                            m_bib3 = info_tiratori_plus(0)("bib_finale")
                                                        End If
                                                    Case "S1", "S2", "S3", "S4", "SS"
                                                        If Not IsDBNull(info_tiratori_plus(0)("bib_semifinale")) Then
                                                            m_bib3 = info_tiratori_plus(0)("bib_semifinale")
                                                        End If
                                                    Case "MB", "MG"
                                                        If Not IsDBNull(info_tiratori_plus(0)("bib_finale")) Then
                                                            m_bib3 = info_tiratori_plus(0)("bib_finale")
                                                        End If
                                                End Select
                                            End If
                                            ' Same display rule as the other positions: finals and
                                            ' semifinals of codes of 200 and above show only naz.
                                            If vg_code_class_estratta < 200 Or (vg_code_class_estratta >= 200 And dt_da_fare_insert.Rows(i - 1)("serie") <> "F" And dt_da_fare_insert.Rows(i - 1)("serie") <> "F1" _
                                                And dt_da_fare_insert.Rows(i - 1)("serie") <> "S1" And dt_da_fare_insert.Rows(i - 1)("serie") <> "S2" And dt_da_fare_insert.Rows(i - 1)("serie") <> "S3" _
                                                And dt_da_fare_insert.Rows(i - 1)("serie") <> "S4" And dt_da_fare_insert.Rows(i - 1)("serie") <> "SS" _
                                                And dt_da_fare_insert.Rows(i - 1)("serie") <> "F2" And dt_da_fare_insert.Rows(i - 1)("serie") <> "F3" And dt_da_fare_insert.Rows(i - 1)("serie") <> "F4" _
                                                 And dt_da_fare_insert.Rows(i - 1)("serie") <> "MB" And dt_da_fare_insert.Rows(i - 1)("serie") <> "MG" And dt_da_fare_insert.Rows(i - 1)("serie") <> "SF") Then
                                                Select Case vg_flag_vis
                                                    Case 0, 10
                                                        q_naz3 = info_tiratori_plus(0)("cat")
                                                    Case 1, 11
                                                        q_naz3 = info_tiratori_plus(0)("qua")
                                                    Case 2, 12
                                                        q_naz3 = info_tiratori_plus(0)("cat") & "/" & info_tiratori_plus(0)("qua")
                                                    Case 3, 13
                                                        q_naz3 = info_tiratori_plus(0)("naz") & "/" & info_tiratori_plus(0)("cat")
                                                End Select
                                            Else
                                                q_naz3 = info_tiratori_plus(0)("naz")
                                            End If

                                        ' Position 4: N.2 for team type 1, and N.1 for team type
                                        ' 2, where the second three-member group starts.
                                        Case 4
                                            num_camp = dt_da_fare_insert.Rows(i - 1)("campo")
                                            num_bat = dt_da_fare_insert.Rows(i - 1)("batteria")
                                            m_pett4 = (row(0)("pettorale"))
                                            If (vg_code_class_estratta >= 200 And vg_tipo_team = 1) And (dt_da_fare_insert.Rows(i - 1)("serie") = "S1" Or dt_da_fare_insert.Rows(i - 1)("serie") = "S2" Or dt_da_fare_insert.Rows(i - 1)("serie") = "S3" Or dt_da_fare_insert.Rows(i - 1)("serie") = "S4" Or dt_da_fare_insert.Rows(i - 1)("serie") = "F" Or dt_da_fare_insert.Rows(i - 1)("serie") = "MB" Or dt_da_fare_insert.Rows(i - 1)("serie") = "MG") Then
                                                Dim caratteri As String = "0123456789.,"
                                                If Not caratteri.Contains(Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1)) Then
                                                    nome4 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & " N.2"
                                                Else
                                                    nome4 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1) & " N.2"
                                                End If
                                            Else
                                                If (vg_code_class_estratta >= 200 And vg_tipo_team = 2) And (dt_da_fare_insert.Rows(i - 1)("serie") = "MB" Or dt_da_fare_insert.Rows(i - 1)("serie") = "MG") Then
                                                    Dim caratteri As String = "0123456789.,"
                                                    If Not caratteri.Contains(Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1)) Then
                                                        nome4 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & " N.1"
                                                    Else
                                                        nome4 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1) & " N.1"
                                                    End If
                                                Else
                                                    nome4 = (info_tiratori_plus(0)("nome"))
                                                    m_bib4 = info_tiratori_plus(0)("bib")
                                                End If
                                            End If

                                            ' Carried score for the fourth slot.
                                            m_qua4 = totale_prec

                                            If vg_discipline_atene <> nome_disciplina(0) _
                                                And vg_discipline_atene <> nome_disciplina(1) _
                                                And vg_discipline_atene <> nome_disciplina(2) _
                                                And vg_discipline_atene <> nome_disciplina(9) _
                                                And vg_discipline_atene <> nome_disciplina(15) Then

                                                Select Case dt_da_fare_insert(i - 1)("serie")
                                                    Case "F", "SF", "F1", "F2", "F3", "F4"
                                                        If Not IsDBNull(info_tiratori_plus(0)("bib_finale")) Then
                                                            m_bib4 = info_tiratori_plus(0)("bib_finale")
                                                        End If
                                                    Case "S1", "S2", "S3", "S4", "SS"
                                                        If Not IsDBNull(info_tiratori_plus(0)("bib_semifinale")) Then
                                                            m_bib4 = info_tiratori_plus(0)("bib_semifinale")
                                                        End If
                                                    Case "MB", "MG"
                                                        If Not IsDBNull(info_tiratori_plus(0)("bib_finale")) Then
                                                            m_bib4 = info_tiratori_plus(0)("bib_finale")
                                                        End If
                                                End Select
                                            End If

                                            If vg_code_class_estratta < 200 Or (vg_code_class_estratta >= 200 And dt_da_fare_insert.Rows(i - 1)("serie") <> "F" And dt_da_fare_insert.Rows(i - 1)("serie") <> "F1" _
                                                And dt_da_fare_insert.Rows(i - 1)("serie") <> "S1" And dt_da_fare_insert.Rows(i - 1)("serie") <> "S2" And dt_da_fare_insert.Rows(i - 1)("serie") <> "S3" _
                                                And dt_da_fare_insert.Rows(i - 1)("serie") <> "S4" And dt_da_fare_insert.Rows(i - 1)("serie") <> "SS" _
                                                And dt_da_fare_insert.Rows(i - 1)("serie") <> "F2" And dt_da_fare_insert.Rows(i - 1)("serie") <> "F3" And dt_da_fare_insert.Rows(i - 1)("serie") <> "F4" _
                                                 And dt_da_fare_insert.Rows(i - 1)("serie") <> "MB" And dt_da_fare_insert.Rows(i - 1)("serie") <> "MG" And dt_da_fare_insert.Rows(i - 1)("serie") <> "SF") Then
                                                Select Case vg_flag_vis
                                                    Case 0, 10
                                                        q_naz4 = info_tiratori_plus(0)("cat")
                                                    Case 1, 11
                                                        q_naz4 = info_tiratori_plus(0)("qua")
                                                    Case 2, 12
                                                        q_naz4 = info_tiratori_plus(0)("cat") & "/" & info_tiratori_plus(0)("qua")
                                                    Case 3, 13
                                                        q_naz4 = info_tiratori_plus(0)("naz") & "/" & info_tiratori_plus(0)("cat")
                                                End Select
                                            Else
                                                q_naz4 = info_tiratori_plus(0)("naz")
                                            End If

                                        ' Position 5: N.1 for team type 1 and N.2 for team type 2.
                                        Case 5
                                            num_camp = dt_da_fare_insert.Rows(i - 1)("campo")
                                            num_bat = dt_da_fare_insert.Rows(i - 1)("batteria")
                                            m_pett5 = (row(0)("pettorale"))
                                            If (vg_code_class_estratta >= 200 And vg_tipo_team = 1) And (dt_da_fare_insert.Rows(i - 1)("serie") = "S1" Or dt_da_fare_insert.Rows(i - 1)("serie") = "S2" Or dt_da_fare_insert.Rows(i - 1)("serie") = "S3" Or dt_da_fare_insert.Rows(i - 1)("serie") = "S4" Or dt_da_fare_insert.Rows(i - 1)("serie") = "F" Or dt_da_fare_insert.Rows(i - 1)("serie") = "MB" Or dt_da_fare_insert.Rows(i - 1)("serie") = "MG") Then
                                                Dim caratteri As String = "0123456789.,"
                                                If Not caratteri.Contains(Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1)) Then
                                                    nome5 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & " N.1"
                                                Else
                                                    nome5 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1) & " N.1"
                                                End If
                                            Else
                                                If (vg_code_class_estratta >= 200 And vg_tipo_team = 2) And (dt_da_fare_insert.Rows(i - 1)("serie") = "MB" Or dt_da_fare_insert.Rows(i - 1)("serie") = "MG") Then
                                                    Dim caratteri As String = "0123456789.,"
                                                    If Not caratteri.Contains(Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1)) Then
                                                        nome5 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & " N.2"
                                                    Else
                                                        nome5 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1) & " N.2"
                                                    End If
                                                Else
                                                    nome5 = (info_tiratori_plus(0)("nome"))
                                                    m_bib5 = info_tiratori_plus(0)("bib")
                                                End If
                                            End If

                                            ' Carried score for the fifth slot.
                                            m_qua5 = totale_prec

                                            If vg_discipline_atene <> nome_disciplina(0) _
                                                And vg_discipline_atene <> nome_disciplina(1) _
                                                And vg_discipline_atene <> nome_disciplina(2) _
                                                And vg_discipline_atene <> nome_disciplina(9) _
                                                And vg_discipline_atene <> nome_disciplina(15) Then

                                                Select Case dt_da_fare_insert(i - 1)("serie")
                                                    Case "F", "SF", "F1", "F2", "F3", "F4"
                                                        If Not IsDBNull(info_tiratori_plus(0)("bib_finale")) Then
                                                            m_bib5 = info_tiratori_plus(0)("bib_finale")
                                                        End If
                                                    Case "S1", "S2", "S3", "S4", "SS"
                                                        If Not IsDBNull(info_tiratori_plus(0)("bib_semifinale")) Then
                                                            m_bib5 = info_tiratori_plus(0)("bib_semifinale")
                                                        End If
                                                    Case "MB", "MG"
                                                        If Not IsDBNull(info_tiratori_plus(0)("bib_finale")) Then
                                                            m_bib5 = info_tiratori_plus(0)("bib_finale")
                                                        End If
                                                End Select
                                            End If

                                            If vg_code_class_estratta < 200 Or (vg_code_class_estratta >= 200 And dt_da_fare_insert.Rows(i - 1)("serie") <> "F" And dt_da_fare_insert.Rows(i - 1)("serie") <> "F1" _
                                                And dt_da_fare_insert.Rows(i - 1)("serie") <> "S1" And dt_da_fare_insert.Rows(i - 1)("serie") <> "S2" And dt_da_fare_insert.Rows(i - 1)("serie") <> "S3" _
                                                And dt_da_fare_insert.Rows(i - 1)("serie") <> "S4" And dt_da_fare_insert.Rows(i - 1)("serie") <> "SS" _
                                                And dt_da_fare_insert.Rows(i - 1)("serie") <> "F2" And dt_da_fare_insert.Rows(i - 1)("serie") <> "F3" And dt_da_fare_insert.Rows(i - 1)("serie") <> "F4" _
                                                 And dt_da_fare_insert.Rows(i - 1)("serie") <> "MB" And dt_da_fare_insert.Rows(i - 1)("serie") <> "MG" And dt_da_fare_insert.Rows(i - 1)("serie") <> "SF") Then
                                                Select Case vg_flag_vis
                                                    Case 0, 10
                                                        q_naz5 = info_tiratori_plus(0)("cat")
                                                    Case 1, 11
                                                        q_naz5 = info_tiratori_plus(0)("qua")
                                                    Case 2, 12
                                                        q_naz5 = info_tiratori_plus(0)("cat") & "/" & info_tiratori_plus(0)("qua")
                                                    Case 3, 13
                                                        q_naz5 = info_tiratori_plus(0)("naz") & "/" & info_tiratori_plus(0)("cat")
                                                End Select
                                            Else
                                                q_naz5 = info_tiratori_plus(0)("naz")
                                            End If

                                        ' Position 6: N.2 for team type 1 and N.3 for team type 2,
                                        ' which completes the second group.
                                        Case 6
                                            num_camp = dt_da_fare_insert.Rows(i - 1)("campo")
                                            num_bat = dt_da_fare_insert.Rows(i - 1)("batteria")
                                            m_pett6 = (row(0)("pettorale"))
                                            If (vg_code_class_estratta >= 200 And vg_tipo_team = 1) And (dt_da_fare_insert.Rows(i - 1)("serie") = "S1" Or dt_da_fare_insert.Rows(i - 1)("serie") = "S2" Or dt_da_fare_insert.Rows(i - 1)("serie") = "S3" Or dt_da_fare_insert.Rows(i - 1)("serie") = "S4" Or dt_da_fare_insert.Rows(i - 1)("serie") = "F" Or dt_da_fare_insert.Rows(i - 1)("serie") = "MB" Or dt_da_fare_insert.Rows(i - 1)("serie") = "MG") Then
                                                Dim caratteri As String = "0123456789.,"
                                                If Not caratteri.Contains(Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1)) Then
                                                    nome6 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & " N.2"
                                                Else
                                                    nome6 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1) & " N.2"
                                                End If
                                            Else
                                                If (vg_code_class_estratta >= 200 And vg_tipo_team = 2) And (dt_da_fare_insert.Rows(i - 1)("serie") = "MB" Or dt_da_fare_insert.Rows(i - 1)("serie") = "MG") Then
                                                    Dim caratteri As String = "0123456789.,"
                                                    If Not caratteri.Contains(Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1)) Then
                                                        nome6 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & " N.3"
                                                    Else
                                                        nome6 = Mid(info_tiratori_plus(0)("nome"), 1, 3) & Mid(info_tiratori_plus(0)("nome"), Len(info_tiratori_plus(0)("nome")), 1) & " N.3"
                                                    End If
                                                Else
                                                    nome6 = (info_tiratori_plus(0)("nome"))
                                                    m_bib6 = info_tiratori_plus(0)("bib")
                                                End If
                                            End If

                                            ' Carried score for the sixth and last slot.
                                            m_qua6 = totale_prec

                                            If vg_discipline_atene <> nome_disciplina(0) _
                                                And vg_discipline_atene <> nome_disciplina(1) _
                                                And vg_discipline_atene <> nome_disciplina(2) _
                                                And vg_discipline_atene <> nome_disciplina(9) _
                                                And vg_discipline_atene <> nome_disciplina(15) Then

                                                Select Case dt_da_fare_insert(i - 1)("serie")
                                                    Case "F", "SF", "F1", "F2", "F3", "F4"
                                                        If Not IsDBNull(info_tiratori_plus(0)("bib_finale")) Then
                                                            m_bib6 = info_tiratori_plus(0)("bib_finale")
                                                        End If
                                                    Case "S1", "S2", "S3", "S4", "SS"
                                                        If Not IsDBNull(info_tiratori_plus(0)("bib_semifinale")) Then
                                                            m_bib6 = info_tiratori_plus(0)("bib_semifinale")
                                                        End If
                                                    Case "MB", "MG"
                                                        If Not IsDBNull(info_tiratori_plus(0)("bib_finale")) Then
                                                            m_bib6 = info_tiratori_plus(0)("bib_finale")
                                                        End If
                                                End Select
                                            End If

                                            If vg_code_class_estratta < 200 Or (vg_code_class_estratta >= 200 And dt_da_fare_insert.Rows(i - 1)("serie") <> "F" And dt_da_fare_insert.Rows(i - 1)("serie") <> "F1" _
                                                And dt_da_fare_insert.Rows(i - 1)("serie") <> "S1" And dt_da_fare_insert.Rows(i - 1)("serie") <> "S2" And dt_da_fare_insert.Rows(i - 1)("serie") <> "S3" _
                                                And dt_da_fare_insert.Rows(i - 1)("serie") <> "S4" And dt_da_fare_insert.Rows(i - 1)("serie") <> "SS" _
                                                And dt_da_fare_insert.Rows(i - 1)("serie") <> "F2" And dt_da_fare_insert.Rows(i - 1)("serie") <> "F3" And dt_da_fare_insert.Rows(i - 1)("serie") <> "F4" _
                                                 And dt_da_fare_insert.Rows(i - 1)("serie") <> "MB" And dt_da_fare_insert.Rows(i - 1)("serie") <> "MG" And dt_da_fare_insert.Rows(i - 1)("serie") <> "SF") Then
                                                Select Case vg_flag_vis
                                                    Case 0, 10
                                                        q_naz6 = info_tiratori_plus(0)("cat")
                                                    Case 1, 11
                                                        q_naz6 = info_tiratori_plus(0)("qua")
                                                    Case 2, 12
                                                        q_naz6 = info_tiratori_plus(0)("cat") & "/" & info_tiratori_plus(0)("qua")
                                                    Case 3, 13
                                                        q_naz6 = info_tiratori_plus(0)("naz") & "/" & info_tiratori_plus(0)("cat")
                                                End Select
                                            Else
                                                q_naz6 = info_tiratori_plus(0)("naz")
                                            End If

                                    End Select

                                End If


                            End If

                        Next

                        ' The value written to column allegara is computed by
                        ' calcolo_codice_layout from the competition, the series and tipo_finale,
                        ' which is 0 for every series except F.
                        Dim tipo_finale1 As Integer = calcolo_codice_layout(vg_gara_sel, dt_da_fare_insert.Rows(i - 1)("serie"), tipo_finale)

                        ' Single quotes are doubled because these strings are concatenated into
                        ' SQL literals. A name containing an apostrophe would otherwise end the
                        ' literal early and break the INSERT.
                        title_orario = Replace(title_orario, "'", "''")
                        nome1 = Replace(nome1, "'", "''")
                        nome2 = Replace(nome2, "'", "''")
                        nome3 = Replace(nome3, "'", "''")
                        nome4 = Replace(nome4, "'", "''")
                        nome5 = Replace(nome5, "'", "''")
                        nome6 = Replace(nome6, "'", "''")
                        q_naz1 = Replace(q_naz1, "'", "''")
                        q_naz2 = Replace(q_naz2, "'", "''")
                        q_naz3 = Replace(q_naz3, "'", "''")
                        q_naz4 = Replace(q_naz4, "'", "''")
                        q_naz5 = Replace(q_naz5, "'", "''")
                        q_naz6 = Replace(q_naz6, "'", "''")
                        cod_class_SQ = Replace(cod_class_SQ, "'", "''")
                        cod_class_SS = Replace(cod_class_SS, "'", "''")

                        ' Disciplines nome_disciplina(9) and (15) also store squadra_vera. The
                        ' Else branch runs the same three statements without that column.
                        If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then

                            ' SQ rows add column cod_class_SQ.
                            If dt_da_fare_insert.Rows(i - 1)("serie") = "SQ" Then
                                query_tempo.query_operate = "INSERT INTO tab_ep_nomi (n_campo, batteria, desgara, giorno, n_piattelli, squadra, serie, nome1, nome2, nome3, nome4, nome5, nome6, pettorale1, pettorale2, pettorale3, pettorale4, pettorale5, pettorale6, naz1, naz2, naz3, naz4, naz5, naz6, qua1, qua2, qua3, qua4, qua5, qua6, bib1, bib2, bib3, bib4, bib5, bib6, gara, flag, allegara, squadra_vera, discipline_atene, cod_class_SQ, squadra_F, cod_class_SS) values (" & num_camp & ", " & num_bat & ", '" & title_orario & "', " & giorno_int & ", " & piattelli_veri & ", " & dt_da_fare_insert.Rows(i - 1)("squadra") & ", " & "'" & dt_da_fare_insert.Rows(i - 1)("serie") & "', " & "'" & nome1 & "', '" & nome2 & "', '" & nome3 & "', '" & nome4 & "', '" & nome5 & "', '" & nome6 & "', " & m_pett1 & ", " & m_pett2 & ", " & m_pett3 & ", " & m_pett4 & ", " & m_pett5 & ", " & m_pett6 & ", '" & q_naz1 & "', '" & q_naz2 & "', '" & q_naz3 & "', '" & q_naz4 & "', '" & q_naz5 & "', '" & q_naz6 & "', " & m_qua1 & ", " & m_qua2 & ", " & m_qua3 & ", " & m_qua4 & ", " & m_qua5 & ", " & m_qua6 & ", " & m_bib1 & ", " & m_bib2 & ", " & m_bib3 & ", " & m_bib4 & ", " & m_bib5 & ", " & m_bib6 & ", " & vg_gara_sel & ", " & "1" & ", " & tipo_finale1 & "," & squadra_vera & ",'" & vg_discipline_atene & "','" & cod_class_SQ & "'," & squadra_finale & ",'" & cod_class_SS & "')"
                            End If
                            ' SF rows add column cod_class_SF, filled from the cod_class_SQ
                            ' variable set earlier for SF.
                            If dt_da_fare_insert.Rows(i - 1)("serie") = "SF" Then
                                query_tempo.query_operate = "INSERT INTO tab_ep_nomi (n_campo, batteria, desgara, giorno, n_piattelli, squadra, serie, nome1, nome2, nome3, nome4, nome5, nome6, pettorale1, pettorale2, pettorale3, pettorale4, pettorale5, pettorale6, naz1, naz2, naz3, naz4, naz5, naz6, qua1, qua2, qua3, qua4, qua5, qua6, bib1, bib2, bib3, bib4, bib5, bib6, gara, flag, allegara, squadra_vera, discipline_atene, cod_class_SF, squadra_F, cod_class_SS) values (" & num_camp & ", " & num_bat & ", '" & title_orario & "', " & giorno_int & ", " & piattelli_veri & ", " & dt_da_fare_insert.Rows(i - 1)("squadra") & ", " & "'" & dt_da_fare_insert.Rows(i - 1)("serie") & "', " & "'" & nome1 & "', '" & nome2 & "', '" & nome3 & "', '" & nome4 & "', '" & nome5 & "', '" & nome6 & "', " & m_pett1 & ", " & m_pett2 & ", " & m_pett3 & ", " & m_pett4 & ", " & m_pett5 & ", " & m_pett6 & ", '" & q_naz1 & "', '" & q_naz2 & "', '" & q_naz3 & "', '" & q_naz4 & "', '" & q_naz5 & "', '" & q_naz6 & "', " & m_qua1 & ", " & m_qua2 & ", " & m_qua3 & ", " & m_qua4 & ", " & m_qua5 & ", " & m_qua6 & ", " & m_bib1 & ", " & m_bib2 & ", " & m_bib3 & ", " & m_bib4 & ", " & m_bib5 & ", " & m_bib6 & ", " & vg_gara_sel & ", " & "1" & ", " & tipo_finale1 & "," & squadra_vera & ",'" & vg_discipline_atene & "','" & cod_class_SQ & "'," & squadra_finale & ",'" & cod_class_SS & "')"
                            End If
                            ' All other series write neither code column; squadra_F and
                            ' cod_class_SS are written for every series.
                            If dt_da_fare_insert.Rows(i - 1)("serie") <> "SQ" And dt_da_fare_insert.Rows(i - 1)("serie") <> "SF" Then
                                query_tempo.query_operate = "INSERT INTO tab_ep_nomi (n_campo, batteria, desgara, giorno, n_piattelli, squadra, serie, nome1, nome2, nome3, nome4, nome5, nome6, pettorale1, pettorale2, pettorale3, pettorale4, pettorale5, pettorale6, naz1, naz2, naz3, naz4, naz5, naz6, qua1, qua2, qua3, qua4, qua5, qua6, bib1, bib2, bib3, bib4, bib5, bib6, gara, flag, allegara, squadra_vera, discipline_atene, squadra_F, cod_class_SS) values (" & num_camp & ", " & num_bat & ", '" & title_orario & "', " & giorno_int & ", " & piattelli_veri & ", " & dt_da_fare_insert.Rows(i - 1)("squadra") & ", " & "'" & dt_da_fare_insert.Rows(i - 1)("serie") & "', " & "'" & nome1 & "', '" & nome2 & "', '" & nome3 & "', '" & nome4 & "', '" & nome5 & "', '" & nome6 & "', " & m_pett1 & ", " & m_pett2 & ", " & m_pett3 & ", " & m_pett4 & ", " & m_pett5 & ", " & m_pett6 & ", '" & q_naz1 & "', '" & q_naz2 & "', '" & q_naz3 & "', '" & q_naz4 & "', '" & q_naz5 & "', '" & q_naz6 & "', " & m_qua1 & ", " & m_qua2 & ", " & m_qua3 & ", " & m_qua4 & ", " & m_qua5 & ", " & m_qua6 & ", " & m_bib1 & ", " & m_bib2 & ", " & m_bib3 & ", " & m_bib4 & ", " & m_bib5 & ", " & m_bib6 & ", " & vg_gara_sel & ", " & "1" & ", " & tipo_finale1 & "," & squadra_vera & ",'" & vg_discipline_atene & "'," & squadra_finale & ",'" & cod_class_SS & "')"
                            End If
                        Else
                            ' Same three cases as above, without squadra_vera.
                            If dt_da_fare_insert.Rows(i - 1)("serie") = "SQ" Then
                                query_tempo.query_operate = "INSERT INTO tab_ep_nomi (n_campo, batteria, desgara, giorno, n_piattelli, squadra, serie, nome1, nome2, nome3, nome4, nome5, nome6, pettorale1, pettorale2, pettorale3, pettorale4, pettorale5, pettorale6, naz1, naz2, naz3, naz4, naz5, naz6, qua1, qua2, qua3, qua4, qua5, qua6, bib1, bib2, bib3, bib4, bib5, bib6, gara, flag, allegara, discipline_atene, cod_class_SQ, squadra_F, cod_class_SS) values (" & num_camp & ", " & num_bat & ", '" & title_orario & "', " & giorno_int & ", " & piattelli_veri & ", " & dt_da_fare_insert.Rows(i - 1)("squadra") & ", " & "'" & dt_da_fare_insert.Rows(i - 1)("serie") & "', " & "'" & nome1 & "', '" & nome2 & "', '" & nome3 & "', '" & nome4 & "', '" & nome5 & "', '" & nome6 & "', " & m_pett1 & ", " & m_pett2 & ", " & m_pett3 & ", " & m_pett4 & ", " & m_pett5 & ", " & m_pett6 & ", '" & q_naz1 & "', '" & q_naz2 & "', '" & q_naz3 & "', '" & q_naz4 & "', '" & q_naz5 & "', '" & q_naz6 & "', " & m_qua1 & ", " & m_qua2 & ", " & m_qua3 & ", " & m_qua4 & ", " & m_qua5 & ", " & m_qua6 & ", " & m_bib1 & ", " & m_bib2 & ", " & m_bib3 & ", " & m_bib4 & ", " & m_bib5 & ", " & m_bib6 & ", " & vg_gara_sel & ", " & "1" & ", " & tipo_finale1 & ",'" & vg_discipline_atene & "','" & cod_class_SQ & "'," & squadra_finale & ",'" & cod_class_SS & "')"
                            End If
                            If dt_da_fare_insert.Rows(i - 1)("serie") = "SF" Then
                                query_tempo.query_operate = "INSERT INTO tab_ep_nomi (n_campo, batteria, desgara, giorno, n_piattelli, squadra, serie, nome1, nome2, nome3, nome4, nome5, nome6, pettorale1, pettorale2, pettorale3, pettorale4, pettorale5, pettorale6, naz1, naz2, naz3, naz4, naz5, naz6, qua1, qua2, qua3, qua4, qua5, qua6, bib1, bib2, bib3, bib4, bib5, bib6, gara, flag, allegara, discipline_atene, cod_class_SF, squadra_F, cod_class_SS) values (" & num_camp & ", " & num_bat & ", '" & title_orario & "', " & giorno_int & ", " & piattelli_veri & ", " & dt_da_fare_insert.Rows(i - 1)("squadra") & ", " & "'" & dt_da_fare_insert.Rows(i - 1)("serie") & "', " & "'" & nome1 & "', '" & nome2 & "', '" & nome3 & "', '" & nome4 & "', '" & nome5 & "', '" & nome6 & "', " & m_pett1 & ", " & m_pett2 & ", " & m_pett3 & ", " & m_pett4 & ", " & m_pett5 & ", " & m_pett6 & ", '" & q_naz1 & "', '" & q_naz2 & "', '" & q_naz3 & "', '" & q_naz4 & "', '" & q_naz5 & "', '" & q_naz6 & "', " & m_qua1 & ", " & m_qua2 & ", " & m_qua3 & ", " & m_qua4 & ", " & m_qua5 & ", " & m_qua6 & ", " & m_bib1 & ", " & m_bib2 & ", " & m_bib3 & ", " & m_bib4 & ", " & m_bib5 & ", " & m_bib6 & ", " & vg_gara_sel & ", " & "1" & ", " & tipo_finale1 & ",'" & vg_discipline_atene & "','" & cod_class_SQ & "'," & squadra_finale & ",'" & cod_class_SS & "')"
                            End If
                            ' The two conditions above and this one cover every series, so
                            ' query_operate is always replaced before the call below.
                            If dt_da_fare_insert.Rows(i - 1)("serie") <> "SQ" And dt_da_fare_insert.Rows(i - 1)("serie") <> "SF" Then
                                query_tempo.query_operate = "INSERT INTO tab_ep_nomi (n_campo, batteria, desgara, giorno, n_piattelli, squadra, serie, nome1, nome2, nome3, nome4, nome5, nome6, pettorale1, pettorale2, pettorale3, pettorale4, pettorale5, pettorale6, naz1, naz2, naz3, naz4, naz5, naz6, qua1, qua2, qua3, qua4, qua5, qua6, bib1, bib2, bib3, bib4, bib5, bib6, gara, flag, allegara, discipline_atene, squadra_F, cod_class_SS) values (" & num_camp & ", " & num_bat & ", '" & title_orario & "', " & giorno_int & ", " & piattelli_veri & ", " & dt_da_fare_insert.Rows(i - 1)("squadra") & ", " & "'" & dt_da_fare_insert.Rows(i - 1)("serie") & "', " & "'" & nome1 & "', '" & nome2 & "', '" & nome3 & "', '" & nome4 & "', '" & nome5 & "', '" & nome6 & "', " & m_pett1 & ", " & m_pett2 & ", " & m_pett3 & ", " & m_pett4 & ", " & m_pett5 & ", " & m_pett6 & ", '" & q_naz1 & "', '" & q_naz2 & "', '" & q_naz3 & "', '" & q_naz4 & "', '" & q_naz5 & "', '" & q_naz6 & "', " & m_qua1 & ", " & m_qua2 & ", " & m_qua3 & ", " & m_qua4 & ", " & m_qua5 & ", " & m_qua6 & ", " & m_bib1 & ", " & m_bib2 & ", " & m_bib3 & ", " & m_bib4 & ", " & m_bib5 & ", " & m_bib6 & ", " & vg_gara_sel & ", " & "1" & ", " & tipo_finale1 & ",'" & vg_discipline_atene & "'," & squadra_finale & ",'" & cod_class_SS & "')"
                            End If
                        End If

                        ' Adds one tab_ep_nomi row per rebuilt round, with flag always 1.
                        operate_db_multi(query_tempo)

                    End If

                End If

            Next

        End If


        ' Runs once after all rounds are written, including when nothing was inserted.
        aggiorno_griglie(0)


        ' Passes the squad and the same finale code received by this method; it is skipped when
        ' vg_live_on_off is 0 or negative.
        If vg_live_on_off > 0 Then epmenu.live_nomi("UPSERT", vg_gara_sel, squadra, finale, 0)


        ' The only place flag_oncomm is set back to 0; it follows the grid refresh and the live
        ' call.
        flag_oncomm = 0

    End Sub




#End Region


End Class
