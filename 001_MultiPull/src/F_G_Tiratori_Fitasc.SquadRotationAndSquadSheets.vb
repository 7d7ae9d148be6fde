' Rebuilds a squad's later series from its series-1 rows and regenerates that squad's rows in the
' daily schedule table tab_odt. Every database write goes through operate_db_multi and is repeated
' on the form's in-memory tables ds_squadre, ds_tiratori and ds_odt. Each in-memory change is
' followed by AcceptChanges, so those tables stay consistent without a reload. The scheduling
' reads shared form state: start time, battery duration, numero_di_serie, squadra_uno_base and the
' twelve vg_campo_odt_usato field slots. The remaining handlers print a squad sheet per label,
' normalise text box case, shorten Label10 and cycle the grid view before reloading entries.
Imports Multi_Pull.RankingModelUWP.generic
Partial Public Class F_G_Tiratori_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in a fixed order: drop the squad's series other than 1, re-create them from series 1,
    ''' delete the squad's tab_odt rows for giorno_scorrere, then insert new ones. The
    ''' sequenza_unica value of the competition chooses between field rotation and the stored
    ''' tab_odt_scorrere plan.
    ''' </summary>
    Private Sub rotazione_squadre_e_odt(ByVal squadra_da_ruotare As Integer, ByVal giorno_scorrere As Integer, ByVal gara As Integer)

        Dim myParam_operate As New parametri_operate_db
        Dim myParam_operate2 As New parametri_operate_db
        Dim myParam_operate3 As New parametri_operate_db

        Dim rowsArriveToDelete As DataRow()
        Dim rowsArriveToDelete2 As DataRow()
        Dim cc As Integer
        Dim dd As Integer

        ' Series is stored as text, hence the quoted '1'. Series 1 is kept because it is the
        ' template copied into every other series below.
        myParam_operate2.query_operate = "DELETE FROM tab_squadre WHERE gara =" & gara & " AND serie<>'" & 1 & "' AND squadra= " & squadra_da_ruotare
        operate_db_multi(myParam_operate2)

        rowsArriveToDelete = ds_squadre.Select("gara=" & gara & " AND serie<>'1' AND squadra= " & squadra_da_ruotare)

        If rowsArriveToDelete.Length > 0 Then
            ' Walks backwards because each Delete followed by AcceptChanges removes the row at
            ' once and shifts later indices; a forward loop would skip the row after each
            ' deletion. The preceding Select only decides whether the loop runs at all.
            For cc = ds_squadre.Rows.Count - 1 To 0 Step -1
                If ds_squadre.Rows(cc).Item("serie") <> "1" And ds_squadre.Rows(cc).Item("squadra") = squadra_da_ruotare And ds_squadre.Rows(cc).Item("gara") = gara Then
                    ds_squadre.Rows(cc).Delete()
                    ds_squadre.AcceptChanges()
                End If
            Next
        End If

        ' The variable is reused here and now holds the squad's series-1 rows, which act as the
        ' template shooter list.
        rowsArriveToDelete = ds_squadre.Select("gara=" & gara & " AND serie = '" & 1 & "' AND squadra= " & squadra_da_ruotare)

        ' For each series from 2 to numero_di_serie, every template shooter is inserted again with
        ' the same pedana, pettorale, criterio, naz and team and zeroed result fields. With
        ' numero_di_serie = 1 nothing is re-created.
        For i As Integer = 2 To numero_di_serie

            For a As Integer = 1 To rowsArriveToDelete.Length

                Dim ds_tir_query As New DataSet_mp.tab_tiratoriDataTable

                Dim retrieve_sq As String

                insert_squadra(gara, CStr(i), squadra_da_ruotare, rowsArriveToDelete(a - 1)("pedana"), rowsArriveToDelete(a - 1)("pettorale"), rowsArriveToDelete(a - 1)("criterio"), rowsArriveToDelete(a - 1)("naz"), rowsArriveToDelete(a - 1)("team"), 0, 0, 0, 1, 0, "", "", 9999, 0, "")
                ' Rows(0) is read without a count check, so each template pettorale needs a
                ' matching tab_tiratori row in this competition.
                GetTable_dataset("SELECT squadra FROM tab_tiratori WHERE gara=" & gara & " AND pettorale=" & rowsArriveToDelete(a - 1)("pettorale"), ds_tir_query)

                retrieve_sq = ds_tir_query.Rows(0)("squadra")
                ' The Mid statement overwrites one character in place: position i of the shooter's
                ' squad string takes position i of squadra_uno_base. For example, i = 3, "AAAA"
                ' and "ABCD" give "AACA". Each series pass changes only its own position.
                Mid(retrieve_sq, i, 1) = Mid(squadra_uno_base, i, 1)

                myParam_operate.query_operate = "UPDATE tab_tiratori SET squadra = '" & retrieve_sq & "' WHERE gara =" & gara & " AND pettorale= " & rowsArriveToDelete(a - 1)("pettorale")
                operate_db_multi(myParam_operate)

                ' Only the first matching cached shooter is updated, mirroring the UPDATE just
                ' sent to the database.
                Dim rowsArriveToUpdate = ds_tiratori.Select("gara=" & gara & " AND pettorale= " & rowsArriveToDelete(a - 1)("pettorale"))

                If rowsArriveToUpdate.Length > 0 Then
                    rowsArriveToUpdate(0).Item("squadra") = retrieve_sq
                    ds_tiratori.AcceptChanges()
                End If


            Next
        Next


        'OSPITI

        myParam_operate2.query_operate = "DELETE FROM tab_odt WHERE gara =" & gara & " AND giorno=" & giorno_scorrere & " AND squadra=" & squadra_da_ruotare
        ' Only rows for giorno_scorrere are removed, first in the database and then in ds_odt.
        operate_db_multi(myParam_operate2)

        rowsArriveToDelete2 = ds_odt.Select("gara=" & gara & " AND giorno=" & giorno_scorrere & " AND squadra=" & squadra_da_ruotare)


        If rowsArriveToDelete2.Length > 0 Then
            ' Same backward walk as for ds_squadre, for the same index-shifting reason.
            For dd = ds_odt.Rows.Count - 1 To 0 Step -1
                If ds_odt.Rows(dd).Item("giorno") = giorno_scorrere And ds_odt.Rows(dd).Item("gara") = gara And ds_odt.Rows(dd).Item("squadra") = squadra_da_ruotare Then
                    ds_odt.Rows(dd).Delete()
                    ds_odt.AcceptChanges()
                End If
            Next
        End If

        'cerco il campo di inizio

        Dim dt_campo_iniziale As DataTable
        Dim sequenza_unica_int As Integer = 1


        ' sequenza_unica defaults to 1 when the competition row is missing or the column is null.
        ' Any other value uses the tab_odt_scorrere plan in the Else branch.
        dt_campo_iniziale = GetTable("SELECT sequenza_unica FROM tab_gare WHERE ID=" & gara)

        If (dt_campo_iniziale.Rows.Count > 0) Then
            If (Not (IsDBNull(dt_campo_iniziale.Rows(0).Item("sequenza_unica")))) Then
                sequenza_unica_int = (dt_campo_iniziale.Rows(0).Item("sequenza_unica"))
            End If
        End If


        If sequenza_unica_int = 1 Then

            ' Finds the slot, 1 to 12, whose field equals vg_campo_iniziale_scorrere. The flag
            ' makes the lowest slot win, so if slots 2 and 5 both hold field 7, slot 2 is chosen.
            ' If no slot matches, both values stay 0 and the first series looks up field 0.
            Dim count_odt_serie_scorrere_uguali As Integer = 0
            Dim batteria_campo_mente As Integer
            Dim numero_campo_mente As Integer


            If vg_campo_odt_usato1 > 0 And vg_campo_odt_usato1 = vg_campo_iniziale_scorrere Then
                batteria_campo_mente = 1
                numero_campo_mente = vg_campo_odt_usato1
                count_odt_serie_scorrere_uguali = 1
            End If

            If vg_campo_odt_usato2 > 0 And vg_campo_odt_usato2 = vg_campo_iniziale_scorrere And count_odt_serie_scorrere_uguali = 0 Then
                batteria_campo_mente = 2
                numero_campo_mente = vg_campo_odt_usato2
                count_odt_serie_scorrere_uguali = 1
            End If

            If vg_campo_odt_usato3 > 0 And vg_campo_odt_usato3 = vg_campo_iniziale_scorrere And count_odt_serie_scorrere_uguali = 0 Then
                batteria_campo_mente = 3
                numero_campo_mente = vg_campo_odt_usato3
                count_odt_serie_scorrere_uguali = 1
            End If

            If vg_campo_odt_usato4 > 0 And vg_campo_odt_usato4 = vg_campo_iniziale_scorrere And count_odt_serie_scorrere_uguali = 0 Then
                batteria_campo_mente = 4
                numero_campo_mente = vg_campo_odt_usato4
                count_odt_serie_scorrere_uguali = 1
            End If

            If vg_campo_odt_usato5 > 0 And vg_campo_odt_usato5 = vg_campo_iniziale_scorrere And count_odt_serie_scorrere_uguali = 0 Then
                batteria_campo_mente = 5
                numero_campo_mente = vg_campo_odt_usato5
                count_odt_serie_scorrere_uguali = 1
            End If

            If vg_campo_odt_usato6 > 0 And vg_campo_odt_usato6 = vg_campo_iniziale_scorrere And count_odt_serie_scorrere_uguali = 0 Then
                batteria_campo_mente = 6
                numero_campo_mente = vg_campo_odt_usato6
                count_odt_serie_scorrere_uguali = 1
            End If

            If vg_campo_odt_usato7 > 0 And vg_campo_odt_usato7 = vg_campo_iniziale_scorrere And count_odt_serie_scorrere_uguali = 0 Then
                batteria_campo_mente = 7
                numero_campo_mente = vg_campo_odt_usato7
                count_odt_serie_scorrere_uguali = 1
            End If

            If vg_campo_odt_usato8 > 0 And vg_campo_odt_usato8 = vg_campo_iniziale_scorrere And count_odt_serie_scorrere_uguali = 0 Then
                batteria_campo_mente = 8
                numero_campo_mente = vg_campo_odt_usato8
                count_odt_serie_scorrere_uguali = 1
            End If

            If vg_campo_odt_usato9 > 0 And vg_campo_odt_usato9 = vg_campo_iniziale_scorrere And count_odt_serie_scorrere_uguali = 0 Then
                batteria_campo_mente = 9
                numero_campo_mente = vg_campo_odt_usato9
                count_odt_serie_scorrere_uguali = 1
            End If

            If vg_campo_odt_usato10 > 0 And vg_campo_odt_usato10 = vg_campo_iniziale_scorrere And count_odt_serie_scorrere_uguali = 0 Then
                batteria_campo_mente = 10
                numero_campo_mente = vg_campo_odt_usato10
                count_odt_serie_scorrere_uguali = 1
            End If

            If vg_campo_odt_usato11 > 0 And vg_campo_odt_usato11 = vg_campo_iniziale_scorrere And count_odt_serie_scorrere_uguali = 0 Then
                batteria_campo_mente = 11
                numero_campo_mente = vg_campo_odt_usato11
                count_odt_serie_scorrere_uguali = 1
            End If

            If vg_campo_odt_usato12 > 0 And vg_campo_odt_usato12 = vg_campo_iniziale_scorrere And count_odt_serie_scorrere_uguali = 0 Then
                batteria_campo_mente = 12
                numero_campo_mente = vg_campo_odt_usato12
                count_odt_serie_scorrere_uguali = 1
            End If


            ' Each series aa is placed on numero_campo_mente. That field is advanced to the next
            ' configured slot at the end of each iteration except the last.
            For aa As Integer = 1 To numero_di_serie
                ' Gathers this day's rows on the current field. The highest batteria is found by
                ' sorting ascending and taking the last row.
                Dim rowsArriveToTrova As DataRow() = ds_odt.Select("gara=" & gara & " AND giorno=" & giorno_scorrere & "AND campo=" & numero_campo_mente)
                If rowsArriveToTrova.Length > 0 Then
                    Dim tableTrova As DataTable
                    tableTrova = rowsArriveToTrova.CopyToDataTable
                    Dim dv = tableTrova.DefaultView
                    dv.Sort = "batteria ASC"
                    Dim tableTrova_sorted = dv.ToTable
                    ' The start time is computed in seconds, after the field's highest battery,
                    ' then offset by the series index. Example: a 9:00 start, 20-minute duration,
                    ' highest batteria 3 and aa = 2 give 32400 + 3600 + 1200 = 37200 (10:20).
                    Dim to_insert_time As Integer = (vg_ora_inizio_h * 60 + vg_ora_inizio_m) * 60 + tableTrova_sorted.Rows(tableTrova_sorted.Rows.Count - 1).Item("batteria") * vg_durata_batteria_m * 60 + (aa - 1) * vg_durata_batteria_m * 60
                    Dim to_insert_batteria As Integer = tableTrova_sorted.Rows(tableTrova_sorted.Rows.Count - 1).Item("batteria") + 1

                    Dim table_campo_reload As DataTable
                    Dim new_row_odt_ep As DataRow

                    ' tab_ep_nomi is filtered by field only. If any of its batteries equals the
                    ' candidate, the candidate jumps past the highest listed one, which is row 0
                    ' because of DESC. Example: candidate 4 with listed 4 and 6 becomes 7. The
                    ' time computed above is not changed by this jump.
                    table_campo_reload = GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & numero_campo_mente & "ORDER BY batteria DESC")

                    If table_campo_reload.Rows.Count > 0 Then
                        Dim trattenuto As Integer = 0
                        For i = 0 To table_campo_reload.Rows.Count - 1
                            If table_campo_reload.Rows(i).Item("batteria") = to_insert_batteria Then
                                trattenuto = 1
                                Exit For
                            End If
                        Next
                        If trattenuto > 0 Then
                            to_insert_batteria = table_campo_reload.Rows(0).Item("batteria") + 1
                        End If
                    End If

                    ' The same row is written to the database and to ds_odt. Later Select calls in
                    ' this loop therefore see it, for instance when only one slot is set and every
                    ' series lands on the same field.
                    myParam_operate3.query_operate = "INSERT INTO tab_odt (gara, campo, batteria, giorno, squadra, serie, time, durata) values (" & gara & ", " & numero_campo_mente & ", " & to_insert_batteria & "," & giorno_scorrere & ", " & squadra_da_ruotare & ",'" & aa & "'," & to_insert_time & "," & vg_durata_batteria_m * 60 & ")"
                    operate_db_multi(myParam_operate3)

                    new_row_odt_ep = ds_odt.NewRow

                    new_row_odt_ep.Item("gara") = gara
                    new_row_odt_ep.Item("campo") = numero_campo_mente
                    new_row_odt_ep.Item("batteria") = to_insert_batteria
                    new_row_odt_ep.Item("giorno") = giorno_scorrere
                    new_row_odt_ep.Item("squadra") = squadra_da_ruotare
                    new_row_odt_ep.Item("serie") = aa
                    new_row_odt_ep.Item("time") = to_insert_time
                    new_row_odt_ep.Item("durata") = vg_durata_batteria_m * 60

                    ds_odt.Rows.Add(new_row_odt_ep)
                    ds_odt.AcceptChanges()

                Else

                    Dim table_campo_reload As DataTable
                    ' On a field with no rows that day the candidate is batteria 1. The
                    ' tab_ep_nomi check below can push it past the highest listed battery.
                    Dim new_batteria_campo_ep As Integer = 1
                    Dim new_row_odt_ep As DataRow

                    table_campo_reload = GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & numero_campo_mente & "ORDER BY batteria DESC")

                    If table_campo_reload.Rows.Count > 0 Then
                        Dim trattenuto As Integer = 0
                        For i = 0 To table_campo_reload.Rows.Count - 1
                            If table_campo_reload.Rows(i).Item("batteria") = new_batteria_campo_ep Then
                                trattenuto = 1
                                Exit For
                            End If
                        Next
                        If trattenuto > 0 Then
                            new_batteria_campo_ep = table_campo_reload.Rows(0).Item("batteria") + 1
                        End If
                    End If

                    ' Only the series offset applies here. aa = 1 starts exactly at vg_ora_inizio,
                    ' and aa = 3 with 20 minutes starts 2400 seconds later.
                    Dim to_insert_time As Integer = (vg_ora_inizio_h * 60 + vg_ora_inizio_m) * 60 + (aa - 1) * vg_durata_batteria_m * 60

                    myParam_operate3.query_operate = "INSERT INTO tab_odt (gara, campo, batteria, giorno, squadra, serie, time, durata) values (" & gara & ", " & numero_campo_mente & ", " & new_batteria_campo_ep & "," & giorno_scorrere & ", " & squadra_da_ruotare & ",'" & aa & "'," & to_insert_time & "," & vg_durata_batteria_m * 60 & ")"
                    operate_db_multi(myParam_operate3)

                    new_row_odt_ep = ds_odt.NewRow

                    new_row_odt_ep.Item("gara") = gara
                    new_row_odt_ep.Item("campo") = numero_campo_mente
                    new_row_odt_ep.Item("batteria") = new_batteria_campo_ep
                    new_row_odt_ep.Item("giorno") = giorno_scorrere
                    new_row_odt_ep.Item("squadra") = squadra_da_ruotare
                    new_row_odt_ep.Item("serie") = aa
                    new_row_odt_ep.Item("time") = to_insert_time
                    new_row_odt_ep.Item("durata") = vg_durata_batteria_m * 60

                    ds_odt.Rows.Add(new_row_odt_ep)
                    ds_odt.AcceptChanges()


                End If


                'Rotazione dei campi
                If aa < numero_di_serie Then

                    ' Moves to the next slot, wrapping 12 to 1. Example: slot 12 becomes 13, which
                    ' resets to 1.
                    batteria_campo_mente = batteria_campo_mente + 1
                    If batteria_campo_mente = 13 Then
                        batteria_campo_mente = 1
                    End If

                    Dim accorgimento_campo_usato As Integer = 0
                    ' Repeats until it reaches a slot whose field is positive, skipping empty
                    ' slots. Example: with only slots 1 and 3 set, slot 1 goes to 2, which is
                    ' empty, then to 3. At least one slot must be positive, or this loop never
                    ' ends.
                    While accorgimento_campo_usato <> 1


                        Select Case batteria_campo_mente
                            Case 1
                                If vg_campo_odt_usato1 > 0 Then
                                    numero_campo_mente = vg_campo_odt_usato1
                                    accorgimento_campo_usato = 1
                                End If
                            Case 2
                                If vg_campo_odt_usato2 > 0 Then
                                    numero_campo_mente = vg_campo_odt_usato2
                                    accorgimento_campo_usato = 1
                                End If
                            Case 3
                                If vg_campo_odt_usato3 > 0 Then
                                    numero_campo_mente = vg_campo_odt_usato3
                                    accorgimento_campo_usato = 1
                                End If
                            Case 4
                                If vg_campo_odt_usato4 > 0 Then
                                    numero_campo_mente = vg_campo_odt_usato4
                                    accorgimento_campo_usato = 1
                                End If
                            Case 5
                                If vg_campo_odt_usato5 > 0 Then
                                    numero_campo_mente = vg_campo_odt_usato5
                                    accorgimento_campo_usato = 1
                                End If
                            Case 6
                                If vg_campo_odt_usato6 > 0 Then
                                    numero_campo_mente = vg_campo_odt_usato6
                                    accorgimento_campo_usato = 1
                                End If
                            Case 7
                                If vg_campo_odt_usato7 > 0 Then
                                    numero_campo_mente = vg_campo_odt_usato7
                                    accorgimento_campo_usato = 1
                                End If
                            Case 8
                                If vg_campo_odt_usato8 > 0 Then
                                    numero_campo_mente = vg_campo_odt_usato8
                                    accorgimento_campo_usato = 1
                                End If
                            Case 9
                                If vg_campo_odt_usato9 > 0 Then
                                    numero_campo_mente = vg_campo_odt_usato9
                                    accorgimento_campo_usato = 1
                                End If
                            Case 10
                                If vg_campo_odt_usato10 > 0 Then
                                    numero_campo_mente = vg_campo_odt_usato10
                                    accorgimento_campo_usato = 1
                                End If
                            Case 11
                                If vg_campo_odt_usato11 > 0 Then
                                    numero_campo_mente = vg_campo_odt_usato11
                                    accorgimento_campo_usato = 1
                                End If
                            Case 12
                                If vg_campo_odt_usato12 > 0 Then
                                    numero_campo_mente = vg_campo_odt_usato12
                                    accorgimento_campo_usato = 1
                                End If
                        End Select

                        ' An empty slot advances the index with the same 12-to-1 wrap before the
                        ' Select Case is tried again.
                        If accorgimento_campo_usato = 0 Then
                            batteria_campo_mente = batteria_campo_mente + 1
                            If batteria_campo_mente = 13 Then
                                batteria_campo_mente = 1
                            End If
                        End If

                    End While


                End If


            Next
        Else

            Dim table_retrieve_odt_scorrere As DataTable

            ' Each plan row, taken in series order, gives the day and field for one series of this
            ' squad. With no plan rows, no tab_odt rows are re-created.
            table_retrieve_odt_scorrere = GetTable("SELECT * FROM tab_odt_scorrere WHERE gara=" & gara & " AND squadra=" & squadra_da_ruotare & " ORDER BY serie ASC")

            If table_retrieve_odt_scorrere.Rows.Count > 0 Then

                Dim to_insert_time As Integer
                Dim riferimento_momenco_time As Integer = 0

                For i = 0 To table_retrieve_odt_scorrere.Rows.Count - 1

                    ' Looks for rows already scheduled on that day and field. The highest batteria
                    ' is taken from the last row after sorting ascending.
                    Dim rowsArriveToTrovaGente As DataRow() = ds_odt.Select("gara=" & gara & " AND giorno=" & table_retrieve_odt_scorrere.Rows(i).Item("giorno") & "AND campo=" & table_retrieve_odt_scorrere.Rows(i).Item("campo"))
                    If rowsArriveToTrovaGente.Length > 0 Then

                        Dim tableTrova As DataTable
                        tableTrova = rowsArriveToTrovaGente.CopyToDataTable
                        Dim dv = tableTrova.DefaultView
                        dv.Sort = "batteria ASC"
                        Dim tableTrova_sorted = dv.ToTable

                        to_insert_time = 0
                        If tableTrova_sorted.Rows.Count > 0 Then
                            ' Starts one duration after the time of the highest-batteria row.
                            ' Example: that row at 36000 (10:00) with 20 minutes gives 37200.
                            to_insert_time = (vg_durata_batteria_m * 60) + tableTrova_sorted.Rows(tableTrova_sorted.Rows.Count - 1).Item("time")
                        End If

                        ' From the second series on, a series starts at least one duration after
                        ' the previous one. Example: previous at 37800 with 20 minutes raises a
                        ' computed 37200 to 39000.
                        If i > 0 Then

                            If to_insert_time < riferimento_momenco_time + (vg_durata_batteria_m * 60) Then

                                to_insert_time = riferimento_momenco_time + (vg_durata_batteria_m * 60)
                            End If

                            riferimento_momenco_time = to_insert_time


                        End If


                        riferimento_momenco_time = to_insert_time


                        ' Batteria is one above the field's highest. The row is also added to
                        ' ds_odt so later series on the same day and field stack after it.
                        myParam_operate3.query_operate = "INSERT INTO tab_odt (gara, campo, batteria, giorno, squadra, serie, time, durata) values (" & gara & ", " & table_retrieve_odt_scorrere.Rows(i).Item("campo") & ", " & tableTrova_sorted.Rows(tableTrova_sorted.Rows.Count - 1).Item("batteria") + 1 & "," & table_retrieve_odt_scorrere.Rows(i).Item("giorno") & ", " & squadra_da_ruotare & ",'" & table_retrieve_odt_scorrere.Rows(i).Item("serie") & "'," & to_insert_time & "," & vg_durata_batteria_m * 60 & ")"
                        operate_db_multi(myParam_operate3)

                        Dim new_row_odt_ep = ds_odt.NewRow
                        new_row_odt_ep.Item("gara") = gara
                        new_row_odt_ep.Item("campo") = table_retrieve_odt_scorrere.Rows(i).Item("campo")
                        new_row_odt_ep.Item("batteria") = tableTrova_sorted.Rows(tableTrova_sorted.Rows.Count - 1).Item("batteria") + 1
                        new_row_odt_ep.Item("giorno") = table_retrieve_odt_scorrere.Rows(i).Item("giorno")
                        new_row_odt_ep.Item("squadra") = squadra_da_ruotare
                        new_row_odt_ep.Item("serie") = table_retrieve_odt_scorrere.Rows(i).Item("serie")
                        new_row_odt_ep.Item("time") = to_insert_time
                        new_row_odt_ep.Item("durata") = vg_durata_batteria_m * 60

                        ds_odt.Rows.Add(new_row_odt_ep)
                        ds_odt.AcceptChanges()


                    Else

                        ' On an empty field the squad takes batteria 1 at start + (serie - 1) ×
                        ' duration, e.g. serie 3 at 9:00 with 20 min gives 34800 (9:40). The same
                        ' minimum after the previous series applies here, and the reference is set.
                        to_insert_time = ((vg_ora_inizio_h * 60 + vg_ora_inizio_m) * 60) + ((table_retrieve_odt_scorrere.Rows(i).Item("serie") - 1) * vg_durata_batteria_m * 60)
                        If i > 0 AndAlso to_insert_time < riferimento_momenco_time + (vg_durata_batteria_m * 60) Then
                            to_insert_time = riferimento_momenco_time + (vg_durata_batteria_m * 60)
                        End If
                        riferimento_momenco_time = to_insert_time
                        myParam_operate3.query_operate = "INSERT INTO tab_odt (gara, campo, batteria, giorno, squadra, serie, time, durata) values (" & gara & ", " & table_retrieve_odt_scorrere.Rows(i).Item("campo") & ", " & 1 & "," & table_retrieve_odt_scorrere.Rows(i).Item("giorno") & ", " & squadra_da_ruotare & ",'" & table_retrieve_odt_scorrere.Rows(i).Item("serie") & "'," & to_insert_time & "," & vg_durata_batteria_m * 60 & ")"
                        operate_db_multi(myParam_operate3)

                        Dim new_row_odt_ep = ds_odt.NewRow
                        new_row_odt_ep.Item("gara") = gara
                        new_row_odt_ep.Item("campo") = table_retrieve_odt_scorrere.Rows(i).Item("campo")
                        new_row_odt_ep.Item("batteria") = 1
                        new_row_odt_ep.Item("giorno") = table_retrieve_odt_scorrere.Rows(i).Item("giorno")
                        new_row_odt_ep.Item("squadra") = squadra_da_ruotare
                        new_row_odt_ep.Item("serie") = table_retrieve_odt_scorrere.Rows(i).Item("serie")
                        new_row_odt_ep.Item("time") = to_insert_time
                        new_row_odt_ep.Item("durata") = vg_durata_batteria_m * 60

                        ds_odt.Rows.Add(new_row_odt_ep)
                        ds_odt.AcceptChanges()

                    End If


                Next

            End If

        End If

    End Sub

    ''' <summary>
    ''' Each of these four image handlers prints the sheet for the squad number shown in its label.
    ''' The label text is implicitly converted to Integer, so text that is not numeric throws.
    ''' </summary>
    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        stampo_statino_scorrere(Label5.Text)
    End Sub

    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Click
        stampo_statino_scorrere(Label6.Text)
    End Sub

    Private Sub PictureBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox11.Click
        stampo_statino_scorrere(Label7.Text)
    End Sub

    Private Sub PictureBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox12.Click
        stampo_statino_scorrere(Label8.Text)
    End Sub


    ''' <summary>
    ''' Opens the "statino_scorrere" report for the given squad. ShowDialog blocks the form until
    ''' the viewer is closed.
    ''' </summary>
    Private Sub stampo_statino_scorrere(ByVal squadra_scorrere As Integer)
        Dim rp As ReportViewer = New ReportViewer("statino_scorrere", squadra_scorrere, "", "", "", "", "", "", "", "", Nothing, Nothing, 0, False)
        rp.ShowDialog()
    End Sub

    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.Leave
        ' Upper-cases the whole text when focus leaves the box.
        TextBox1.Text = StrConv((TextBox1.Text), VbStrConv.Uppercase)
    End Sub

    Private Sub TextBox2_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox2.Leave
        ' ProperCase capitalises the first letter of each word and lowercases the rest, so "gIAN
        ' luca" becomes "Gian Luca".
        TextBox2.Text = StrConv((TextBox2.Text), VbStrConv.ProperCase)
    End Sub

    ''' <summary>
    ''' Text of up to 21 characters is shown whole. Longer text is cut to its first 20 characters
    ''' plus "...", so a 22-character value shows as 23 characters. A Nothing argument fails on
    ''' .Length.
    ''' </summary>
    Private Sub label10_abbrev(ByVal contenuto As String)

        If contenuto.Length <= 21 Then
            Label10.Text = contenuto
        Else
            Label10.Text = Mid(contenuto, 1, 20) & "..."
        End If

    End Sub

    ''' <summary>
    ''' Cycles vista_DGV1 through 0, 1, 2, 3 and back to 0 (3 becomes 4, which resets to 0), then
    ''' reloads the entries so the grid reflects the new view.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        vista_DGV1 += 1
        If vista_DGV1 > 3 Then vista_DGV1 = 0
        carico_iscritti()
    End Sub

End Class
