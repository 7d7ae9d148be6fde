' Builds and adjusts team standings for special "Team-Open" groups and keeps the team entries
' registered in tab_tiratori_mix. serv_creo_dt_classifica_team_open reads members from the shared
' ds_tiratori and results from ds_risultati. It returns one header row per special team plus one
' row per member, sorted by total, through two ByRef tables. serv_mix_team_iscrizione registers
' each pettorale-0 row as an entry with a free bib from 8001 up.
' serv_team_risfinali_FINALITEAM_FIN rewrites positions and ranks in a final table laid out in
' fixed three-row blocks, using shoot-off scores. Pettorale 0 marks team rows in all three
' methods, and database access goes through U_OpenDB.
Imports System.Data.OleDb

Imports Scs.Sportsman
Imports Scs.Tcp
Imports Scs.Communication.Messages


Imports System
Imports System.Security
Imports System.IO.Compression
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports MultiPullMessage
Imports SelviRa
Imports System.Runtime.Serialization.Formatters.Binary
Imports GrapeCity.ActiveReports

Partial Public Class GestioneClassifiche

    ''' <summary>
    ''' Works in place on a final table laid out as fixed blocks of three rows. Rows 0–5 hold the
    ''' pair at positions 1 and 4, and rows 6–11 hold the pair at positions 7 and 10. Each block is
    ''' led by the row whose position and rank get rewritten. The function returns no value.
    ''' </summary>
    Public Shared Function serv_team_risfinali_FINALITEAM_FIN(ByVal dt_lavorazione As DataTable, gara As Integer, codice As Integer)
        Dim i_riga As Integer
        Dim dt_temp As DataTable
        Dim sh As String
        Dim i_riga_inizio As Integer

        If dt_lavorazione.Rows.Count > 0 Then
            For i_riga = 0 To dt_lavorazione.Rows.Count - 1
                ' Only team rows (pettorale 0) get the shoot-off text. The & operator concatenates
                ' with no separator, so a display total of 24 followed by shoot-off text 3 becomes
                ' 243; any separator must already be part of shoot_off_fin.
                If dt_lavorazione.Rows(i_riga)("pettorale") = 0 Then
                    ' Positions 7 and 10 feed tot_MB_vista and positions 1 and 4 feed
                    ' tot_MG_vista. Rows at any other position are left as they are.
                    Select Case dt_lavorazione.Rows(i_riga)("posizione")
                        Case 7, 10
                            dt_lavorazione.Rows(i_riga)("tot_MB_vista") = dt_lavorazione.Rows(i_riga)("tot_MB_vista") & dt_lavorazione.Rows(i_riga)("shoot_off_fin")
                        Case 1, 4
                            dt_lavorazione.Rows(i_riga)("tot_MG_vista") = dt_lavorazione.Rows(i_riga)("tot_MG_vista") & dt_lavorazione.Rows(i_riga)("shoot_off_fin")
                    End Select
                End If
            Next
            ' Marks the text edits as accepted so the rows are Unchanged before the positional
            ' swaps below.
            dt_lavorazione.AcceptChanges()
        End If

        ' The swap logic indexes rows by fixed offsets, so a table with fewer than six rows gets
        ' only the text update above.
        If dt_lavorazione.Rows.Count < 6 Then Exit Function


        ' If the block at row 0 scored less in the first shoot-off than the block at row 3, the
        ' blocks trade places. For example, shf1 8 against 9 gives rows 3–5 positions 1–3 with
        ' rank 1, and rows 0–2 positions 4–6 with rank 2. Equal scores, or a higher row-0 score,
        ' keep the existing positions. Only rows 0 and 3 receive a rank.
        If dt_lavorazione.Rows(0)("shf1") < dt_lavorazione.Rows(3)("shf1") Then
            dt_lavorazione.Rows(0)("posizione") = 4
            dt_lavorazione.Rows(0)("rank") = 2
            dt_lavorazione.Rows(1)("posizione") = 5
            dt_lavorazione.Rows(2)("posizione") = 6
            dt_lavorazione.Rows(3)("posizione") = 1
            dt_lavorazione.Rows(3)("rank") = 1
            dt_lavorazione.Rows(4)("posizione") = 2
            dt_lavorazione.Rows(5)("posizione") = 3
        End If

        ' The second pair needs all twelve rows, so a six-row table ends after the first
        ' comparison.
        If dt_lavorazione.Rows.Count < 12 Then Exit Function

        ' Same rule for the second pair. A lower shf1 at row 6 than at row 9 moves rows 9–11 to
        ' positions 7–9 with rank 3, and rows 6–8 to positions 10–12 with rank 4.
        If dt_lavorazione.Rows(6)("shf1") < dt_lavorazione.Rows(9)("shf1") Then
            dt_lavorazione.Rows(6)("posizione") = 10
            dt_lavorazione.Rows(6)("rank") = 4
            dt_lavorazione.Rows(7)("posizione") = 11
            dt_lavorazione.Rows(8)("posizione") = 12
            dt_lavorazione.Rows(9)("posizione") = 7
            dt_lavorazione.Rows(9)("rank") = 3
            dt_lavorazione.Rows(10)("posizione") = 8
            dt_lavorazione.Rows(11)("posizione") = 9
        End If

        ' Accepts the positions and ranks written above.
        dt_lavorazione.AcceptChanges()

    End Function



    ''' <summary>
    ''' For each team row (pettorale 0), makes sure tab_tiratori_mix has an entry with the same nome
    ''' for this gara, with a bib of 8001 or above. A row whose name is already present is skipped,
    ''' so repeated calls add no duplicates by name.
    ''' </summary>
    Public Shared Sub serv_mix_team_iscrizione(ByVal dt_lavorazione As DataTable, gara As Integer)
        Dim i_riga As Integer
        Dim table_switch As DataTable
        Dim parametri_DB As New U_OpenDB.parametri_operate_db
        Dim pett As Integer

        For i_riga = 0 To dt_lavorazione.Rows.Count - 1
            If dt_lavorazione.Rows(i_riga)("pettorale") = 0 Then
                pett = 8001
                ' The table is read again for every team row, so bibs inserted earlier in this
                ' same loop are taken into account when picking the next one.
                table_switch = U_OpenDB.GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & gara)

                ' The first entry for a gara gets bib 8001. Single quotes in nome and
                ' caratteristica (stored as naz) are doubled for the SQL literal, and bib_finale
                ' starts at 0.
                If table_switch.Rows.Count = 0 Then
                    parametri_DB.query_operate = "INSERT INTO tab_tiratori_mix (gara, nome, bib_finale, pettorale, naz) values (" & gara & ",'" & Replace(dt_lavorazione.Rows(i_riga)("nome") & "", "'", "''") & "', " & 0 & ", " & pett & ",'" & Replace(dt_lavorazione.Rows(i_riga)("caratteristica") & "", "'", "''") & "')"
                    U_OpenDB.operate_db_multi(parametri_DB)
                Else
                    Dim ric As DataRow()
                    ' The same quote doubling escapes the name inside the DataTable.Select filter
                    ' expression.
                    ric = table_switch.Select("nome='" & Replace(dt_lavorazione.Rows(i_riga)("nome") & "", "'", "''") & "'")
                    If ric.Length = 0 Then
                        ' The default bib is one past the current count, and the loop then takes
                        ' the lowest free slot in 8001..8000+count. For example, existing bibs
                        ' 8001 and 8003 (count 2) give 8002, while existing 8001 and 8002 give
                        ' 8003.
                        pett = table_switch.Rows.Count + 8001
                        For i As Integer = 1 To table_switch.Rows.Count
                            ' Each candidate bib is checked with its own query against the
                            ' database.
                            Dim tab_temp As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & gara & " AND pettorale=" & i + 8000)
                            If tab_temp.Rows.Count = 0 Then
                                pett = i + 8000
                                Exit For
                            End If
                        Next
                        parametri_DB.query_operate = "INSERT INTO tab_tiratori_mix (gara, nome, bib_finale, pettorale, naz) values (" & gara & ",'" & Replace(dt_lavorazione.Rows(i_riga)("nome") & "", "'", "''") & "', " & 0 & ", " & pett & ",'" & Replace(dt_lavorazione.Rows(i_riga)("caratteristica") & "", "'", "''") & "')"
                        U_OpenDB.operate_db_multi(parametri_DB)
                    End If
                End If
            End If
        Next

    End Sub


    ''' <summary>
    ''' For each special team of gara_sel, builds one header row in out_classifica and one row per
    ''' member in out_classifica_team, with members ordered from highest to lowest total. Both
    ''' outputs are new tables. They come back empty when the gara has no special teams or when no
    ''' classification exists for the first team's cod_class. The function returns no value of its
    ''' own.
    ''' </summary>
    Public Shared Function serv_creo_dt_classifica_team_open(ByVal gara_sel As Integer, discipline_atene As String, serie_finale As Integer, n_piatt_serie As Integer, nome_gara As String, tipo_vis As Integer,
                                                       ByRef out_classifica As DataTable, ByRef out_classifica_team As DataTable)
        Dim dt_temp_iscritti As DataTable
        Dim sc1(1), sc2(1), sc3(1), sc4(1), sc5(1), sc6(1), sc7(1), sc8(1), tot(1), vet_pos(1), vet_app(1) As Integer
        Dim CB1, CB2, CB3, CB4, CB5, CB6, CB7, CB8 As Integer
        Dim CBTEMP As Integer
        Dim stringa As String
        Dim dt2 As DataTable
        Dim n_a As Integer = 1
        Dim stringa_squadra As String = ""
        Dim dr_classifica As DataRow
        Dim dt_classifica As New DataSet_mp.tab_classificheDataTable
        Dim dt_classifica_team As New DataSet_mp.tab_classificheDataTable
        Dim dr_classifica_team As DataRow
        Dim tab_team_speciali As DataTable
        Dim tab_classifica As DataTable
        Dim ric_team_speciali As DataRow()
        Dim ric_team As DataRow()
        Dim dt_team_temp As DataTable
        Dim i_riga As Integer

        ' Rows are DISTINCT by description and class code. Only the first row's cod_class is
        ' checked against tab_gare_classifica, so either every team is built or none is.
        tab_team_speciali = U_OpenDB.GetTable("SELECT DISTINCT descrizione, cod_class FROM tab_gare_team_speciali WHERE gara= " & gara_sel)
        If tab_team_speciali.Rows.Count > 0 Then
            tab_classifica = U_OpenDB.GetTable("SELECT * FROM tab_gare_classifica WHERE gara= " & gara_sel & " AND cod_class= " & tab_team_speciali.Rows(0)("cod_class"))
            If tab_classifica.Rows.Count > 0 Then
                For jj As Integer = 0 To tab_team_speciali.Rows.Count - 1
                    ' Members are taken from the shared ds_tiratori by matching team_speciale
                    ' against the team description.
                    ric_team_speciali = ds_tiratori.Select("gara= " & gara_sel & " AND team_speciale = '" & tab_team_speciali.Rows(jj)("descrizione") & "'")
                    If ric_team_speciali.Length > 0 Then
                        dt_team_temp = ric_team_speciali.CopyToDataTable
                        If dt_team_temp.Rows.Count > 0 Then


                            ' ReDim gives one zero-filled slot per member, so a member with no
                            ' results keeps 0 in every series and in the total.
                            ReDim sc1(dt_team_temp.Rows.Count - 1)

                            ReDim sc2(dt_team_temp.Rows.Count - 1)
                            ReDim sc3(dt_team_temp.Rows.Count - 1)
                            ReDim sc4(dt_team_temp.Rows.Count - 1)
                            ReDim sc5(dt_team_temp.Rows.Count - 1)
                            ReDim sc6(dt_team_temp.Rows.Count - 1)
                            ReDim sc7(dt_team_temp.Rows.Count - 1)
                            ReDim sc8(dt_team_temp.Rows.Count - 1)
                            ReDim vet_pos(dt_team_temp.Rows.Count - 1)
                            ReDim tot(dt_team_temp.Rows.Count - 1)

                            'open in finale
                            dr_classifica_team = dt_classifica.NewRow
                            ' vet_pos starts as 0..n-1 so that, after sorting, it maps each sorted
                            ' total back to its member row.
                            For i_riga = 0 To dt_team_temp.Rows.Count - 1
                                vet_pos(i_riga) = i_riga
                                Dim ric2 As DataRow()
                                ' Only results with flag 1 are counted. For each series 1–8, the
                                ' first matching row's totale is read through Val, which yields 0
                                ' for non-numeric text.
                                ric2 = ds_risultati.Select("gara= " & gara_sel & " AND pettorale= " & dt_team_temp.Rows(i_riga)("pettorale") & " AND flag= " & 1)
                                If ric2.Length > 0 Then
                                    Dim dt_temp As DataTable = ric2.CopyToDataTable
                                    Dim ric_temp As DataRow()
                                    ric_temp = dt_temp.Select("serie='" & 1 & "'")
                                    If ric_temp.Length > 0 Then sc1(i_riga) = Val(ric_temp(0)("totale"))
                                    ric_temp = dt_temp.Select("serie='" & 2 & "'")
                                    If ric_temp.Length > 0 Then sc2(i_riga) = Val(ric_temp(0)("totale"))
                                    ric_temp = dt_temp.Select("serie='" & 3 & "'")
                                    If ric_temp.Length > 0 Then sc3(i_riga) = Val(ric_temp(0)("totale"))
                                    ric_temp = dt_temp.Select("serie='" & 4 & "'")
                                    If ric_temp.Length > 0 Then sc4(i_riga) = Val(ric_temp(0)("totale"))
                                    ric_temp = dt_temp.Select("serie='" & 5 & "'")
                                    If ric_temp.Length > 0 Then sc5(i_riga) = Val(ric_temp(0)("totale"))
                                    ric_temp = dt_temp.Select("serie='" & 6 & "'")
                                    If ric_temp.Length > 0 Then sc6(i_riga) = Val(ric_temp(0)("totale"))
                                    ric_temp = dt_temp.Select("serie='" & 7 & "'")
                                    If ric_temp.Length > 0 Then sc7(i_riga) = Val(ric_temp(0)("totale"))
                                    ric_temp = dt_temp.Select("serie='" & 8 & "'")
                                    If ric_temp.Length > 0 Then sc8(i_riga) = Val(ric_temp(0)("totale"))
                                    ' This sort key adds all eight series regardless of
                                    ' serie_finale, whereas the header sums below respect
                                    ' serie_finale.
                                    tot(i_riga) = sc1(i_riga) + sc2(i_riga) + sc3(i_riga) + sc4(i_riga) + sc5(i_riga) + sc6(i_riga) + sc7(i_riga) + sc8(i_riga)

                                End If
                            Next

                            ' Sorts the totals ascending and reorders vet_pos in step. For
                            ' example, tot {20,25,22} with vet_pos {0,1,2} becomes {20,22,25} with
                            ' {0,2,1}. Array.Sort is not stable, so members with equal totals may
                            ' come out in either order.
                            Array.Sort(tot, vet_pos)

                            ' Walking backwards emits members from the highest total down; in the
                            ' example above the order is member 1, then 2, then 0.
                            For i_riga = dt_team_temp.Rows.Count - 1 To 0 Step -1
                                ' The header is filled once, on the first pass, with pettorale 0
                                ' and posizione 1000. Pettorale 0 is the value the other two
                                ' methods use to pick out team rows.
                                If i_riga = dt_team_temp.Rows.Count - 1 Then
                                    dr_classifica_team("gruppo") = "Team-Open"
                                    dr_classifica_team("serie_rif") = "F"
                                    dr_classifica_team("specialita") = discipline_atene
                                    dr_classifica_team("gara") = gara_sel
                                    dr_classifica_team("cod_gruppo") = 300
                                    dr_classifica_team("posizione") = 1000
                                    ' The team name is upper-cased and '?' is turned back into an
                                    ' apostrophe, the same substitution applied to member names.
                                    dr_classifica_team("nome") = Replace(StrConv(tab_team_speciali.Rows(jj)("descrizione"), vbUpperCase), "?", "'")
                                    dr_classifica_team("pettorale") = 0
                                    dr_classifica_team("caratteristica") = "Fixed"

                                    dr_classifica_team("criterio") = ""
                                    dr_classifica_team("serie1") = 0
                                    dr_classifica_team("serie2") = 0
                                    dr_classifica_team("serie3") = 0
                                    dr_classifica_team("serie4") = 0
                                    dr_classifica_team("serie5") = 0
                                    dr_classifica_team("serie6") = 0
                                    dr_classifica_team("serie7") = 0
                                    dr_classifica_team("serie8") = 0
                                    dr_classifica_team("CB1") = 0
                                    dr_classifica_team("CB2") = 0
                                    dr_classifica_team("CB3") = 0
                                    dr_classifica_team("CB4") = 0
                                    dr_classifica_team("CB5") = 0
                                    dr_classifica_team("CB6") = 0
                                    dr_classifica_team("CB7") = 0
                                    dr_classifica_team("CB8") = 0
                                    dr_classifica_team("n_piattelli") = n_piatt_serie
                                    dr_classifica_team("tot_qualifica") = 0
                                    dr_classifica_team("tot_qualifica_vista") = ""
                                    dr_classifica_team("tot_finale") = 0
                                    dr_classifica_team("record") = ""
                                    dr_classifica_team("shoot_off_qua") = ""
                                    dr_classifica_team("shoot_off_fin") = ""
                                    dr_classifica_team("cod_atleta") = 0
                                    dr_classifica_team("premiato") = ""
                                    dr_classifica_team("desgara") = nome_gara
                                    dr_classifica_team("rank") = 0
                                    dr_classifica_team("naz") = ""
                                    dr_classifica_team("team") = ""

                                    dr_classifica_team("shf1") = 0
                                    dr_classifica_team("shf2") = 0
                                    dr_classifica_team("shf3") = 0
                                    dr_classifica_team("shf4") = 0
                                    dr_classifica_team("shf5") = 0
                                    dr_classifica_team("shq1") = 0
                                    dr_classifica_team("shq2") = 0
                                    dr_classifica_team("shq3") = 0
                                    dr_classifica_team("shq4") = 0
                                    dr_classifica_team("shq5") = 0
                                    dr_classifica_team("team_speciale") = tab_team_speciali.Rows(jj)("descrizione")
                                End If

                                ' Member rows come from dt_classifica_team while the header comes
                                ' from dt_classifica; both tables share the tab_classifiche
                                ' schema.
                                Dim dr_temp As DataRow = dt_classifica_team.NewRow
                                dr_temp("nome") = Replace(dt_team_temp(vet_pos(i_riga))("nome"), "?", "'")
                                dr_temp("pettorale") = dt_team_temp(vet_pos(i_riga))("pettorale")
                                dr_temp("cod_atleta") = dt_team_temp(vet_pos(i_riga))("bib")
                                dr_temp("naz") = dt_team_temp(vet_pos(i_riga))("naz")
                                dr_temp("team_speciale") = tab_team_speciali.Rows(jj)("descrizione")

                                ' tipo_vis decides what caratteristica and criterio show, and
                                ' values 10–13 behave like 0–3. Cases 3 and 13 show naz but keep
                                ' cat as criterio. Any other value leaves both fields unset.
                                Select Case tipo_vis
                                    Case 0, 10
                                        dr_temp("caratteristica") = dt_team_temp(vet_pos(i_riga))("cat")
                                        dr_temp("criterio") = dt_team_temp(vet_pos(i_riga))("cat")
                                    Case 1, 11
                                        dr_temp("caratteristica") = dt_team_temp(vet_pos(i_riga))("qua")
                                        dr_temp("criterio") = dt_team_temp(vet_pos(i_riga))("qua")
                                    Case 2, 12
                                        dr_temp("caratteristica") = dt_team_temp(vet_pos(i_riga))("cat") & "/" & dt_team_temp(vet_pos(i_riga))("qua")
                                        dr_temp("criterio") = dt_team_temp(vet_pos(i_riga))("cat") & "/" & dt_team_temp(vet_pos(i_riga))("qua")
                                    Case 3, 13
                                        dr_temp("caratteristica") = dt_team_temp(vet_pos(i_riga))("naz")
                                        dr_temp("criterio") = dt_team_temp(vet_pos(i_riga))("cat")

                                End Select

                                'sommo le serie
                                dr_classifica_team("serie1") = dr_classifica_team("serie1") + sc1(vet_pos(i_riga))
                                ' Series 1 is always summed, and series N is added only when
                                ' serie_finale is at least N. With serie_finale 3, series 4–8 stay
                                ' 0 in the header and unset in the member rows.
                                dr_temp("serie1") = sc1(vet_pos(i_riga))
                                If serie_finale > 1 Then
                                    dr_classifica_team("serie2") = dr_classifica_team("serie2") + sc2(vet_pos(i_riga))
                                    dr_temp("serie2") = sc2(vet_pos(i_riga))
                                End If
                                If serie_finale > 2 Then
                                    dr_classifica_team("serie3") = dr_classifica_team("serie3") + sc3(vet_pos(i_riga))
                                    dr_temp("serie3") = sc3(vet_pos(i_riga))
                                End If
                                If serie_finale > 3 Then
                                    dr_classifica_team("serie4") = dr_classifica_team("serie4") + sc4(vet_pos(i_riga))
                                    dr_temp("serie4") = sc4(vet_pos(i_riga))
                                End If
                                If serie_finale > 4 Then
                                    dr_classifica_team("serie5") = dr_classifica_team("serie5") + sc5(vet_pos(i_riga))
                                    dr_temp("serie5") = sc5(vet_pos(i_riga))
                                End If
                                If serie_finale > 5 Then
                                    dr_classifica_team("serie6") = dr_classifica_team("serie6") + sc6(vet_pos(i_riga))
                                    dr_temp("serie6") = sc6(vet_pos(i_riga))
                                End If
                                If serie_finale > 6 Then
                                    dr_classifica_team("serie7") = dr_classifica_team("serie7") + sc7(vet_pos(i_riga))
                                    dr_temp("serie7") = sc7(vet_pos(i_riga))
                                End If
                                If serie_finale > 7 Then
                                    dr_classifica_team("serie8") = dr_classifica_team("serie8") + sc8(vet_pos(i_riga))
                                    dr_temp("serie8") = sc8(vet_pos(i_riga))
                                End If
                                ' Recomputed after every member, so the header holds the running
                                ' sum. For example, serie_finale 2 with members scoring 24+23 and
                                ' 25+25 ends at serie1 49, serie2 48 and totale 97.
                                dr_classifica_team("totale") = dr_classifica_team("serie1") + dr_classifica_team("serie2") + dr_classifica_team("serie3") + dr_classifica_team("serie4") + dr_classifica_team("serie5") + dr_classifica_team("serie6") + dr_classifica_team("serie7") + dr_classifica_team("serie8")

                                ' The display total is a copy of the numeric total.
                                dr_classifica_team("tot_qualifica_vista") = dr_classifica_team("totale")

                                dt_classifica_team.Rows.Add(dr_temp)

                            Next

                            ' The header is added only after all members are summed, so each team
                            ' appears exactly once in dt_classifica.
                            dt_classifica.Rows.Add(dr_classifica_team)
                            dt_classifica.AcceptChanges()
                        End If
                    End If
                Next
            End If
        End If
        ' Assigned unconditionally, so callers always receive non-null tables even when no team
        ' was built.
        out_classifica = dt_classifica
        out_classifica_team = dt_classifica_team
    End Function
    
End Class
