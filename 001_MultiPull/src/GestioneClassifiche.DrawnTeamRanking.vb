Imports System.Data.OleDb
Imports System.Math
Imports Multi_Pull.U_OpenDB
Imports MySql.Data.MySqlClient
Imports Multi_Pull.GestioneGara
Imports System.Drawing.Drawing2D


Partial Public Class GestioneClassifiche

    ''' <summary>
    ''' Builds the team ranking for one group. out_classifica receives one row per team, holding the
    ''' summed series per slot. out_classifica_team receives one row per member. Both tables use the
    ''' tab_classifiche schema. If no criterion or shooter matches, both come back as empty tables
    ''' rather than Nothing.
    ''' </summary>
    Shared Sub serv_creo_dt_classifica_team_200(cat_filtro As String, codice_gruppo_estratto As Integer, nome_gruppo_estratto As String,
                                                gara_sel As Integer, discipline_atene As String, n_piatt_serie As Integer, n_piatt_ind As Integer,
                                                ByRef out_classifica As DataTable, ByRef out_classifica_team As DataTable)

        ' Two typed tables with the same tab_classifiche schema are created on every call, so rows
        ' from earlier calls are never mixed in. The first collects one row per team. The second
        ' collects one row per member. Both are handed back through the ByRef parameters at the
        ' end, as plain DataTable references.
        Dim ds_classifica As DataSet_mp.tab_classificheDataTable
        Dim ds_classifica_team As DataSet_mp.tab_classificheDataTable
        ds_classifica = New DataSet_mp.tab_classificheDataTable
        ds_classifica_team = New DataSet_mp.tab_classificheDataTable
        ' The full criterion table is kept alongside the distinct copy made below. The team
        ' description lookup needs the n_team and descrizione columns, and the distinct copy keeps
        ' only the criterio column.
        Dim dt_gare_criterio As DataTable 'NOME TABELLA
        ' The criterion table is read for gara_sel, like the shooter, result and squad lookups
        ' below.
        dt_gare_criterio = GetTable("SELECT * FROM tab_gare_criterio_speciale  WHERE gara=" & gara_sel)
        ' When the contest has no criterion rows, all of the work is skipped. The caller then
        ' receives the two freshly created, empty tables from the assignments at the end.
        If dt_gare_criterio.Rows.Count > 0 Then
            ' Keeps only the distinct criterion values; each one is processed once.
            Dim dt_gare_criterio_if As DataTable = dt_gare_criterio.DefaultView.ToTable(True, "criterio")
            ' One pass per distinct criterion value. Rows from every criterion go into the same
            ' two output tables, so team numbers repeat across criteria. Team rows are told apart
            ' by their caratteristica column, which holds the criterion. Member rows are told
            ' apart by naz, which equals the criterion because shooters were selected by it.
            For c = 0 To dt_gare_criterio_if.Rows.Count - 1
                ' ds_tirO holds references to rows of the shared ds_tiratori table, not copies.
                ' That is why the n_team write further down changes ds_tiratori itself.
                Dim ds_tirO() As DataRow
                ' vg_tipo_team chooses between a paired-team filter and a single-team filter.
                ' Example: with cat_filtro = "A/B" and vg_tipo_team = 1, shooters of team A or
                ' team B are taken. With any other vg_tipo_team, the whole string "A/B" is
                ' compared against team.
                If vg_tipo_team = 1 Then
                    ' With vg_tipo_team = 1, cat_filtro must hold two teams separated by "/", and
                    ' shooters of either team are taken. Without a "/" the criterion is skipped,
                    ' and parts after the second are ignored.
                    Dim filtri_del_team As String() = Split(cat_filtro, "/")
                    ' The split result does not depend on the criterion, so a cat_filtro without
                    ' "/" skips every criterion in the same way. Both output tables then come back
                    ' empty.
                    If filtri_del_team.Length < 2 Then
                        Continue For
                    End If
                    ' Shooters are grouped by naz equal to the criterion. The values are placed
                    ' inside single quotes, so a criterion or team containing a quote breaks the
                    ' filter expression.
                    ds_tirO = ds_tiratori.Select("gara=" & gara_sel & " AND naz ='" & dt_gare_criterio_if.Rows(c)("criterio") & "' AND (team='" & filtri_del_team(0) & "' OR team='" & filtri_del_team(1) & "')")
                Else
                    ' Single-team mode compares cat_filtro as one exact team value, together with
                    ' the contest and the criterion on naz.
                    ds_tirO = ds_tiratori.Select("gara=" & gara_sel & " AND naz ='" & dt_gare_criterio_if.Rows(c)("criterio") & "' AND team='" & cat_filtro & "'")
                End If
                ' A criterion with no matching shooters contributes nothing: no team rows and no
                ' member rows are created for it.
                If Not IsNothing(ds_tirO) Then
                    If ds_tirO.Length > 0 Then
                        ' campi_usati is later compared only against the whole ratios 2 to 8 in
                        ' the Select Case on n_piatt_serie / n_piatt_ind.
                        Dim campi_usati As Integer

                        ' This is evaluated once per criterion and decides below whether series
                        ' are reassigned to fields.
                        campi_usati = calcolo_campi_usati()

                        ' Null n_team is written back as 1 into the ds_tiratori rows themselves,
                        ' so the shared table is changed. This must happen before CopyToDataTable
                        ' so the copy sees team 1. Team numbers below 1 are never selected by the
                        ' loop over 1..massimo_team.
                        Dim massimo_team As Integer = 1
                        ' This scans every selected shooter to find the highest team number.
                        ' Example: n_team values 2, Null and 4 turn the Null into 1 and give
                        ' massimo_team = 4, so team numbers 1 to 4 are probed below.
                        For i = 0 To ds_tirO.Length - 1
                            If Not IsDBNull(ds_tirO(i)("n_team")) Then
                                If ds_tirO(i)("n_team") > massimo_team Then
                                    massimo_team = ds_tirO(i)("n_team")
                                End If
                            Else
                                ds_tirO(i)("n_team") = 1
                            End If
                        Next
                        'qua dt tiratori serie
                        Dim dtri_tirO As DataTable
                        ' The copy lets each team be selected from just this criterion's shooters.
                        dtri_tirO = ds_tirO.CopyToDataTable
                        ' The team numbers are probed in ascending order, so team rows of one
                        ' criterion are appended from the lowest number to the highest. Example:
                        ' with massimo_team = 4 and no shooter in team 3, three team rows are
                        ' added.
                        For t = 1 To massimo_team
                            'qua in dtri_tiro ci sono gli atleti di quel Team

                            Dim tms_row As DataRow()
                            ' The filter runs on the copied table, so it sees only this
                            ' criterion's shooters, with former Nulls already set to 1.
                            tms_row = dtri_tirO.Select("n_team=" & t)
                            ' Team numbers with no members are skipped, so gaps in numbering
                            ' produce no row.
                            If tms_row.Length > 0 Then
                                ' One team row per team number. It is created once but only filled
                                ' when the first member is processed. Its series are then
                                ' accumulated from every member.
                                Dim rowT As DataRow = ds_classifica.NewRow()
                                ' Members are processed in the order returned by Select. Each one
                                ' adds a member row and adds its series into rowT, so the team row
                                ' grows with every pass.
                                For i = 0 To tms_row.Length - 1
                                    ' Only the first member triggers the full initialisation of
                                    ' the team row. Later members only add to its series and
                                    ' totals.
                                    If i = 0 Then
                                        rowT("gruppo") = nome_gruppo_estratto
                                        ' serie_rif is set to the fixed text "F" on every team
                                        ' row. Member rows do not set it.
                                        rowT("serie_rif") = "F"
                                        rowT("specialita") = discipline_atene
                                        rowT("gara") = gara_sel
                                        ' The group code and name come straight from the
                                        ' parameters and are the same for every team row of this
                                        ' call. Member rows do not receive them.
                                        rowT("cod_gruppo") = codice_gruppo_estratto
                                        ' No position is computed here; every team row gets this
                                        ' fixed value.
                                        rowT("posizione") = 1000
                                        Dim ds_squa As DataRow()
                                        ' The team name comes from the criterion row with the same
                                        ' n_team. If none exists, nome is left unset.
                                        ds_squa = dt_gare_criterio.Select("criterio='" & dt_gare_criterio_if.Rows(c)("criterio") & "' AND n_team=" & t)
                                        If ds_squa.Length > 0 Then
                                            ' The team name is uppercased, and '?' is restored to
                                            ' an apostrophe. Member names below get only the
                                            ' apostrophe restoration.
                                            rowT("nome") = Replace(StrConv(ds_squa(0)("descrizione"), vbUpperCase), "?", "'")
                                        End If
                                        ' The team number stored here is the loop counter t, which
                                        ' equals the n_team shared by the members selected above.
                                        rowT("n_team") = t
                                        rowT("pettorale") = 0
                                        ' The criterion goes into caratteristica, while criterio
                                        ' itself is set to an empty string further down. Grouping
                                        ' or display code that reads team rows must therefore look
                                        ' at caratteristica to find the criterion.
                                        rowT("caratteristica") = dt_gare_criterio_if.Rows(c)("criterio")
                                        ' The eight team series start at 0 because each member's
                                        ' values are added onto them in the accumulation step
                                        ' after the member row is stored.
                                        rowT("serie1") = 0
                                        rowT("serie2") = 0
                                        rowT("serie3") = 0
                                        rowT("serie4") = 0
                                        rowT("serie5") = 0
                                        rowT("serie6") = 0
                                        rowT("serie7") = 0
                                        rowT("serie8") = 0
                                        ' The clay count comes from the n_piatt_serie parameter.
                                        rowT("n_piattelli") = n_piatt_serie
                                        ' tot_qualifica and its display copy start empty. They are
                                        ' overwritten with the running total after every member,
                                        ' so after the last member they hold the team sum.
                                        rowT("tot_qualifica") = 0
                                        rowT("tot_qualifica_vista") = ""
                                        rowT("tot_finale") = 0
                                        rowT("record") = ""
                                        rowT("shoot_off_qua") = ""
                                        rowT("shoot_off_fin") = ""
                                        ' Team rows carry 0 in both cod_atleta and pettorale.
                                        ' Member rows carry the shooter's bib and pettorale, which
                                        ' is one way to tell the two kinds of row apart when both
                                        ' tables are read.
                                        rowT("cod_atleta") = 0
                                        rowT("premiato") = ""
                                        ' The contest description is copied from the shared
                                        ' vg_desgara value as it stands at the time of the call.
                                        rowT("desgara") = vg_desgara
                                        rowT("rank") = 0
                                        rowT("criterio") = ""
                                        rowT("naz") = ""
                                        rowT("team") = ""
                                        rowT("shf1") = 0
                                        rowT("shf2") = 0
                                        rowT("shf3") = 0
                                        rowT("shf4") = 0
                                        rowT("shf5") = 0
                                        rowT("shq1") = 0
                                        rowT("shq2") = 0
                                        rowT("shq3") = 0
                                        rowT("shq4") = 0
                                        rowT("shq5") = 0
                                        rowT("medal") = 0
                                        rowT("shm") = 0
                                        rowT("tot_MB") = 0
                                        rowT("tot_MG") = 0
                                        rowT("tot_MB_vista") = ""
                                        rowT("tot_MG_vista") = ""
                                    End If

                                    ' A member row is created for every shooter of the team.
                                    ' Columns not assigned below, such as gara, gruppo, specialita
                                    ' and totale, are left at the table's defaults.
                                    Dim rowTiraR As DataRow = ds_classifica_team.NewRow
                                    rowTiraR("nome") = Replace(tms_row(i)("nome"), "?", "'")
                                    ' The member's cod_atleta takes the shooter's bib column, not
                                    ' a separate athlete code.
                                    rowTiraR("cod_atleta") = tms_row(i)("bib")
                                    rowTiraR("pettorale") = tms_row(i)("pettorale")
                                    rowTiraR("naz") = tms_row(i)("naz")
                                    ' Like the team row, the member row stores the loop's team
                                    ' number. A shooter whose n_team was Null is therefore
                                    ' recorded as team 1.
                                    rowTiraR("n_team") = t
                                    ' Display modes 0-3 and 10-13 give the same pair of values.
                                    ' Any other value leaves caratteristica and criterio unset.
                                    ' Mode 3/13 shows the nation but keeps the category as
                                    ' criterio.
                                    Select Case vg_flag_vis
                                    Case 0, 10
                                        rowTiraR("caratteristica") = tms_row(i)("cat")
                                        rowTiraR("criterio") = tms_row(i)("cat")
                                    Case 1, 11
                                        rowTiraR("caratteristica") = tms_row(i)("qua")
                                        rowTiraR("criterio") = tms_row(i)("qua")
                                    Case 2, 12
                                        rowTiraR("caratteristica") = tms_row(i)("cat") & "/" & tms_row(i)("qua")
                                        rowTiraR("criterio") = tms_row(i)("cat") & "/" & tms_row(i)("qua")
                                    Case 3, 13
                                        rowTiraR("caratteristica") = tms_row(i)("naz")
                                        rowTiraR("criterio") = tms_row(i)("cat")
                                    End Select

                                    ' The one array is reused for all eight result lookups, and
                                    ' each lookup replaces it.
                                    Dim serie() As DataRow
                                    ' Only results with flag 1 count, and serie is compared as
                                    ' text. The first matching row is used. A missing series is 0,
                                    ' and Val turns non-numeric text into 0.
                                    serie = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & tms_row(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & 1 & "'")
                                    If serie.Length > 0 Then
                                        rowTiraR("serie1") = Val(serie(0)("totale"))
                                    Else
                                        rowTiraR("serie1") = 0
                                    End If
                                    ' Each lookup reads the result whose serie text equals the
                                    ' slot number. So before any reassignment, slot k holds the
                                    ' shooter's series k, or 0 when no result exists.
                                    serie = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & tms_row(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & 2 & "'")
                                    If serie.Length > 0 Then
                                        rowTiraR("serie2") = Val(serie(0)("totale"))
                                    Else
                                        rowTiraR("serie2") = 0
                                    End If
                                    serie = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & tms_row(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & 3 & "'")
                                    If serie.Length > 0 Then
                                        rowTiraR("serie3") = Val(serie(0)("totale"))
                                    Else
                                        rowTiraR("serie3") = 0
                                    End If
                                    serie = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & tms_row(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & 4 & "'")
                                    If serie.Length > 0 Then
                                        rowTiraR("serie4") = Val(serie(0)("totale"))
                                    Else
                                        rowTiraR("serie4") = 0
                                    End If
                                    serie = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & tms_row(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & 5 & "'")
                                    If serie.Length > 0 Then
                                        rowTiraR("serie5") = Val(serie(0)("totale"))
                                    Else
                                        rowTiraR("serie5") = 0
                                    End If
                                    serie = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & tms_row(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & 6 & "'")
                                    If serie.Length > 0 Then
                                        rowTiraR("serie6") = Val(serie(0)("totale"))
                                    Else
                                        rowTiraR("serie6") = 0
                                    End If
                                    serie = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & tms_row(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & 7 & "'")
                                    If serie.Length > 0 Then
                                        rowTiraR("serie7") = Val(serie(0)("totale"))
                                    Else
                                        rowTiraR("serie7") = 0
                                    End If
                                    serie = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & tms_row(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & 8 & "'")
                                    If serie.Length > 0 Then
                                        rowTiraR("serie8") = Val(serie(0)("totale"))
                                    Else
                                        rowTiraR("serie8") = 0
                                    End If

                                    ' The discipline type depends only on discipline_atene, so it
                                    ' is the same for every member and every criterion of this
                                    ' call.
                                    Dim tipo_disciplina_team As Integer = estrai_tipo_disciplina(discipline_atene)
                                    ' Series are moved between slots only for discipline types 1
                                    ' to 3. Both n_piatt_serie / n_piatt_ind and campi_usati must
                                    ' be at most 8, and a reference field must be set. The
                                    ' division is floating point, so n_piatt_ind = 0 yields
                                    ' Infinity or NaN instead of an error, and the test is then
                                    ' false.
                                    If (tipo_disciplina_team = 1 Or
                                    tipo_disciplina_team = 2 Or
                                    tipo_disciplina_team = 3) And (n_piatt_serie / n_piatt_ind <= 8) And campi_usati <= 8 And vg_campo_rif > 0 Then
                                        ' flag_po selects how series are redistributed to slots.
                                        ' It stays 0 unless the clay ratio and campi_usati form
                                        ' one of the listed pairs.
                                        Dim flag_po As Integer = 0
                                        ' This Case matches only exact whole ratios. Example: 200
                                        ' / 25 = 8; with campi_usati = 4 that gives flag_po 2. Any
                                        ' combination not listed leaves flag_po at 0, and the
                                        ' series stay as stored.
                                        Select Case n_piatt_serie / n_piatt_ind
                                        ' More examples through this Case: 150 / 25 = 6 with
                                        ' campi_usati = 3 gives flag_po 6; 100 / 25 = 4 with
                                        ' campi_usati = 2 gives flag_po 9. A non-whole ratio such
                                        ' as 7.5 matches no Case.
                                        Case 8
                                            If campi_usati = 8 Then
                                                flag_po = 1
                                            End If
                                            If campi_usati = 4 Then
                                                flag_po = 2
                                            End If
                                            If campi_usati = 2 Then
                                                flag_po = 3
                                            End If
                                        Case 7
                                            If campi_usati = 7 Then
                                                flag_po = 4
                                            End If
                                        Case 6
                                            If campi_usati = 6 Then
                                                flag_po = 5
                                            End If
                                            If campi_usati = 3 Then
                                                flag_po = 6
                                            End If
                                        Case 5
                                            If campi_usati = 5 Then
                                                flag_po = 7
                                            End If
                                        Case 4
                                            If campi_usati = 4 Then
                                                flag_po = 8
                                            End If
                                            If campi_usati = 2 Then
                                                flag_po = 9
                                            End If
                                        Case 3
                                            If campi_usati = 3 Then
                                                flag_po = 10
                                            End If
                                        Case 2
                                            If campi_usati = 2 Then
                                                flag_po = 11
                                            End If
                                        End Select
                                        If flag_po > 0 Then
                                            ' The original values are kept before zeroing. Each
                                            ' series is then written into the slot given by its
                                            ' field's rotation position. A series with no ODT row,
                                            ' or whose field is not in the rotation, therefore
                                            ' ends up as 0.
                                            Dim ser1_d = rowTiraR("serie1")
                                            Dim ser2_d = rowTiraR("serie2")
                                            Dim ser3_d = rowTiraR("serie3")
                                            Dim ser4_d = rowTiraR("serie4")
                                            Dim ser5_d = rowTiraR("serie5")
                                            Dim ser6_d = rowTiraR("serie6")
                                            Dim ser7_d = rowTiraR("serie7")
                                            Dim ser8_d = rowTiraR("serie8")
                                            rowTiraR("serie1") = 0
                                            rowTiraR("serie2") = 0
                                            rowTiraR("serie3") = 0
                                            rowTiraR("serie4") = 0
                                            rowTiraR("serie5") = 0
                                            rowTiraR("serie6") = 0
                                            rowTiraR("serie7") = 0
                                            rowTiraR("serie8") = 0
                                            ' This holds eight "NN;" slots, and the last slot has
                                            ' no trailing ';'. Used field numbers are packed from
                                            ' the left in the order vg_campo_odt_usato1..8, with
                                            ' zero entries skipped. Each number takes two digits,
                                            ' so a field of 100 or more would overwrite its slot's
                                            ' separator.
                                            Dim massimo_campi As String = "00;00;00;00;00;00;00;00"
                                            ' ind_oo is the 1-based position of the reference
                                            ' field among the packed used fields. n_camp_u is the
                                            ' next free slot position.
                                            Dim ind_oo As Integer
                                            Dim n_camp_u As Integer
                                            ' If vg_campo_rif matches none of the used fields, the
                                            ' rotation anchors at position campi_usati.
                                            ind_oo = campi_usati
                                            ' Slot numbering starts at 1, matching the position
                                            ' formula (n_camp_u * 3) - 2.
                                            n_camp_u = 1

                                            ' The formula gives each slot's start character: slot
                                            ' 1 begins at character 1, slot 2 at 4, slot 3 at 7.
                                            ' Example: a used field of 5 landing in slot 2 writes
                                            ' "05;" over characters 4 to 6. At slot 8, which
                                            ' starts at character 22, only two characters remain,
                                            ' so the Mid statement writes just the digits.
                                            If vg_campo_odt_usato1 > 0 Then
                                                If vg_campo_odt_usato1 < 10 Then
                                                    Mid(massimo_campi, (n_camp_u * 3) - 2, 3) = "0" & vg_campo_odt_usato1 & ";"
                                                Else
                                                    ' Two-digit field numbers are written as they are.
                                                    ' Example: 12 becomes "12;".
                                                    Mid(massimo_campi, (n_camp_u * 3) - 2, 3) = vg_campo_odt_usato1 & ";"
                                                End If
                                                ' If vg_campo_rif equals more than one used field,
                                                ' the last matching check wins, because each later
                                                ' match overwrites ind_oo.
                                                If vg_campo_rif = vg_campo_odt_usato1 Then
                                                    ind_oo = n_camp_u
                                                End If
                                                ' After the eight checks, n_camp_u is one more than
                                                ' the number of non-zero used fields. It bounds the
                                                ' rotation loop below.
                                                n_camp_u = n_camp_u + 1
                                            End If
                                            If vg_campo_odt_usato2 > 0 Then
                                                If vg_campo_odt_usato2 < 10 Then
                                                    Mid(massimo_campi, (n_camp_u * 3) - 2, 3) = "0" & vg_campo_odt_usato2 & ";"
                                                Else
                                                    Mid(massimo_campi, (n_camp_u * 3) - 2, 3) = vg_campo_odt_usato2 & ";"
                                                End If
                                                If vg_campo_rif = vg_campo_odt_usato2 Then
                                                    ind_oo = n_camp_u
                                                End If
                                                n_camp_u = n_camp_u + 1
                                            End If
                                            If vg_campo_odt_usato3 > 0 Then
                                                If vg_campo_odt_usato3 < 10 Then
                                                    Mid(massimo_campi, (n_camp_u * 3) - 2, 3) = "0" & vg_campo_odt_usato3 & ";"
                                                Else
                                                    Mid(massimo_campi, (n_camp_u * 3) - 2, 3) = vg_campo_odt_usato3 & ";"
                                                End If
                                                If vg_campo_rif = vg_campo_odt_usato3 Then
                                                    ind_oo = n_camp_u
                                                End If
                                                n_camp_u = n_camp_u + 1
                                            End If
                                            If vg_campo_odt_usato4 > 0 Then
                                                If vg_campo_odt_usato4 < 10 Then
                                                    Mid(massimo_campi, (n_camp_u * 3) - 2, 3) = "0" & vg_campo_odt_usato4 & ";"
                                                Else
                                                    Mid(massimo_campi, (n_camp_u * 3) - 2, 3) = vg_campo_odt_usato4 & ";"
                                                End If
                                                If vg_campo_rif = vg_campo_odt_usato4 Then
                                                    ind_oo = n_camp_u
                                                End If
                                                n_camp_u = n_camp_u + 1
                                            End If
                                            If vg_campo_odt_usato5 > 0 Then
                                                If vg_campo_odt_usato5 < 10 Then
                                                    Mid(massimo_campi, (n_camp_u * 3) - 2, 3) = "0" & vg_campo_odt_usato5 & ";"
                                                Else
                                                    Mid(massimo_campi, (n_camp_u * 3) - 2, 3) = vg_campo_odt_usato5 & ";"
                                                End If
                                                If vg_campo_rif = vg_campo_odt_usato5 Then
                                                    ind_oo = n_camp_u
                                                End If
                                                n_camp_u = n_camp_u + 1
                                            End If
                                            If vg_campo_odt_usato6 > 0 Then
                                                If vg_campo_odt_usato6 < 10 Then
                                                    Mid(massimo_campi, (n_camp_u * 3) - 2, 3) = "0" & vg_campo_odt_usato6 & ";"
                                                Else
                                                    Mid(massimo_campi, (n_camp_u * 3) - 2, 3) = vg_campo_odt_usato6 & ";"
                                                End If
                                                If vg_campo_rif = vg_campo_odt_usato6 Then
                                                    ind_oo = n_camp_u
                                                End If
                                                n_camp_u = n_camp_u + 1
                                            End If
                                            If vg_campo_odt_usato7 > 0 Then
                                                If vg_campo_odt_usato7 < 10 Then
                                                    Mid(massimo_campi, (n_camp_u * 3) - 2, 3) = "0" & vg_campo_odt_usato7 & ";"
                                                Else
                                                    Mid(massimo_campi, (n_camp_u * 3) - 2, 3) = vg_campo_odt_usato7 & ";"
                                                End If
                                                If vg_campo_rif = vg_campo_odt_usato7 Then
                                                    ind_oo = n_camp_u
                                                End If
                                                n_camp_u = n_camp_u + 1
                                            End If
                                            If vg_campo_odt_usato8 > 0 Then
                                                If vg_campo_odt_usato8 < 10 Then
                                                    Mid(massimo_campi, (n_camp_u * 3) - 2, 3) = "0" & vg_campo_odt_usato8 & ";"
                                                Else
                                                    Mid(massimo_campi, (n_camp_u * 3) - 2, 3) = vg_campo_odt_usato8 & ";"
                                                End If
                                                If vg_campo_rif = vg_campo_odt_usato8 Then
                                                    ind_oo = n_camp_u
                                                End If
                                                n_camp_u = n_camp_u + 1
                                            End If
                                            ' Only indexes 1 to n_camp_u - 1 are filled. Index 0
                                            ' and any later entries stay 0.
                                            Dim campi_serie(8) As Integer
                                            Dim campi_v() As String
                                            ReDim campi_v(8)
                                            ' Split replaces the array from ReDim. campi_v is
                                            ' 0-based while the slot positions are 1-based, hence
                                            ' the -1 below.
                                            campi_v = Split(massimo_campi, ";")
                                            Dim ind_ser_ril As Integer
                                            ' The walk starts at the reference field's position
                                            ' and moves backward through the packed fields.
                                            ind_ser_ril = ind_oo
                                            ' The reference field is placed in the last slot, and
                                            ' the fields before it follow in reverse order with
                                            ' wrap-around. Example: used fields 3;5;7;9 with
                                            ' vg_campo_rif = 7 gives ind_oo = 3. The loop fills
                                            ' campi_serie(4)=7, (3)=5, (2)=3, then wraps to (1)=9.
                                            ' The rotation therefore starts at the field after the
                                            ' reference field.
                                            For ind_od = n_camp_u - 1 To 1 Step -1
                                                campi_serie(ind_od) = Val(campi_v(ind_ser_ril - 1))
                                                ind_ser_ril = ind_ser_ril - 1
                                                ' On reaching position 1, the walk wraps to the last
                                                ' filled position, n_camp_u - 1, rather than to 8.
                                                ' The rotation therefore cycles only among the
                                                ' fields actually in use.
                                                If ind_ser_ril = 0 Then
                                                    ind_ser_ril = n_camp_u - 1
                                                End If
                                            Next
                                            Dim dt_ordine As DataRow()
                                            ' The squad lookup happens after the zeroing. A
                                            ' shooter with no ds_squadre row gets all eight series
                                            ' as 0.
                                            dt_ordine = ds_squadre.Select("gara=" & gara_sel & " AND pettorale=" & tms_row(i)("pettorale"))
                                            If dt_ordine.Length > 0 Then

                                                ' For each series 1 to 8, the ODT row says on which
                                                ' field the squad shot it. That field decides which
                                                ' slot receives the saved value.
                                                For id_serie = 1 To 8
                                                    Dim dt_ODT As DataRow()
                                                    ' These two disciplines look up the ODT row by the
                                                    ' squadravera column; all others use squadra.
                                                    If discipline_atene = nome_disciplina(9) Or discipline_atene = nome_disciplina(15) Then
                                                        dt_ODT = ds_odt.Select("gara=" & gara_sel & " AND squadravera=" & dt_ordine(0)("squadra") & " AND serie='" & id_serie & "'")
                                                    Else
                                                        dt_ODT = ds_odt.Select("gara=" & gara_sel & " AND squadra=" & dt_ordine(0)("squadra") & " AND serie='" & id_serie & "'")
                                                    End If
                                                    ' Only the first ODT row per series is used.
                                                    If dt_ODT.Length > 0 Then
                                                        ' val_serie takes the value saved before zeroing, so
                                                        ' a series is never read from a slot already
                                                        ' overwritten by an earlier iteration of this loop.
                                                        Dim val_serie
                                                        Select Case id_serie
                                                        Case 1
                                                            val_serie = ser1_d
                                                        Case 2
                                                            val_serie = ser2_d
                                                        Case 3
                                                            val_serie = ser3_d
                                                        Case 4
                                                            val_serie = ser4_d
                                                        Case 5
                                                            val_serie = ser5_d
                                                        Case 6
                                                            val_serie = ser6_d
                                                        Case 7
                                                            val_serie = ser7_d
                                                        Case 8
                                                            val_serie = ser8_d
                                                        End Select
                                                        ' flag_po is fixed for the whole member. It was
                                                        ' computed from the clay ratio and campi_usati
                                                        ' before this loop, so every series of one shooter
                                                        ' is placed by the same layout.
                                                        Select Case flag_po
                                                        Case 1, 4, 5, 7, 8, 10, 11
                                                            ' One series per field: the slot is the field's
                                                            ' position in campi_serie. Select Case takes the
                                                            ' first equal slot. Unfilled entries of campi_serie
                                                            ' stay 0.
                                                            Select Case dt_ODT(0)("campo")
                                                            Case campi_serie(1)
                                                                rowTiraR("serie1") = val_serie
                                                            Case campi_serie(2)
                                                                rowTiraR("serie2") = val_serie
                                                            Case campi_serie(3)
                                                                rowTiraR("serie3") = val_serie
                                                            Case campi_serie(4)
                                                                rowTiraR("serie4") = val_serie
                                                            Case campi_serie(5)
                                                                rowTiraR("serie5") = val_serie
                                                            Case campi_serie(6)
                                                                rowTiraR("serie6") = val_serie
                                                            Case campi_serie(7)
                                                                rowTiraR("serie7") = val_serie
                                                            Case campi_serie(8)
                                                                rowTiraR("serie8") = val_serie
                                                            End Select
                                                        ' Eight series on four fields: series 1-4 go to
                                                        ' slots 1-4 and series 5-8 to slots 5-8, by field
                                                        ' position.
                                                        Case 2
                                                            Select Case dt_ODT(0)("campo")
                                                            Case campi_serie(1)
                                                                If id_serie < 5 Then
                                                                    rowTiraR("serie1") = val_serie
                                                                Else
                                                                    rowTiraR("serie5") = val_serie
                                                                End If
                                                            Case campi_serie(2)
                                                                If id_serie < 5 Then
                                                                    rowTiraR("serie2") = val_serie
                                                                Else
                                                                    rowTiraR("serie6") = val_serie
                                                                End If
                                                            Case campi_serie(3)
                                                                If id_serie < 5 Then
                                                                    rowTiraR("serie3") = val_serie
                                                                Else
                                                                    rowTiraR("serie7") = val_serie
                                                                End If
                                                            Case campi_serie(4)
                                                                If id_serie < 5 Then
                                                                    rowTiraR("serie4") = val_serie
                                                                Else
                                                                    rowTiraR("serie8") = val_serie
                                                                End If
                                                            End Select
                                                        ' Two fields, series taken in pairs. The first
                                                        ' rotation field fills the odd slots and the second
                                                        ' fills the even slots. Example: series 3 on
                                                        ' campi_serie(2) goes to serie4.
                                                        Case 3, 9
                                                            Select Case dt_ODT(0)("campo")
                                                            Case campi_serie(1)
                                                                Select Case id_serie
                                                                Case 1, 2
                                                                    rowTiraR("serie1") = val_serie
                                                                Case 3, 4
                                                                    rowTiraR("serie3") = val_serie
                                                                Case 5, 6
                                                                    rowTiraR("serie5") = val_serie
                                                                Case 7, 8
                                                                    rowTiraR("serie7") = val_serie
                                                                End Select
                                                            ' A field in the third rotation position or later
                                                            ' matches neither Case here, so that series is not
                                                            ' placed and its slot keeps 0.
                                                            Case campi_serie(2)
                                                                Select Case id_serie
                                                                Case 1, 2
                                                                    rowTiraR("serie2") = val_serie
                                                                Case 3, 4
                                                                    rowTiraR("serie4") = val_serie
                                                                Case 5, 6
                                                                    rowTiraR("serie6") = val_serie
                                                                Case 7, 8
                                                                    rowTiraR("serie8") = val_serie
                                                                End Select
                                                            End Select
                                                        ' Six series on three fields: series 1-3 go to slots
                                                        ' 1-3 and series 4-6 to slots 4-6, by field
                                                        ' position.
                                                        Case 6
                                                            ' Only the first three rotation positions are
                                                            ' matched. A series shot on any other field is
                                                            ' dropped and its slot stays 0.
                                                            Select Case dt_ODT(0)("campo")
                                                            Case campi_serie(1)
                                                                If id_serie < 4 Then
                                                                    rowTiraR("serie1") = val_serie
                                                                Else
                                                                    rowTiraR("serie4") = val_serie
                                                                End If
                                                            Case campi_serie(2)
                                                                If id_serie < 4 Then
                                                                    rowTiraR("serie2") = val_serie
                                                                Else
                                                                    rowTiraR("serie5") = val_serie
                                                                End If
                                                            Case campi_serie(3)
                                                                If id_serie < 4 Then
                                                                    rowTiraR("serie3") = val_serie
                                                                Else
                                                                    rowTiraR("serie6") = val_serie
                                                                End If

                                                            End Select
                                                        End Select

                                                    End If

                                                Next
                                            End If
                                        End If
                                    End If

                                    ' The member row keeps its own reassigned series, and the same
                                    ' values are added into the team slots.
                                    ds_classifica_team.Rows.Add(rowTiraR)
                                    ' The team series are sums of the members' slot values after
                                    ' any reassignment. Example: two members with serie1 of 23 and
                                    ' 24 give a team serie1 of 47.
                                    rowT("serie1") = rowT("serie1") + rowTiraR("serie1")
                                    rowT("serie2") = rowT("serie2") + rowTiraR("serie2")
                                    rowT("serie3") = rowT("serie3") + rowTiraR("serie3")
                                    rowT("serie4") = rowT("serie4") + rowTiraR("serie4")
                                    rowT("serie5") = rowT("serie5") + rowTiraR("serie5")
                                    rowT("serie6") = rowT("serie6") + rowTiraR("serie6")
                                    rowT("serie7") = rowT("serie7") + rowTiraR("serie7")
                                    rowT("serie8") = rowT("serie8") + rowTiraR("serie8")
                                    ' The total is recomputed after each member, so it equals the
                                    ' full team sum once the last member has been processed.
                                    rowT("totale") = Val(rowT("serie1")) + Val(rowT("serie2")) + Val(rowT("serie3")) + Val(rowT("serie4")) + Val(rowT("serie5")) + Val(rowT("serie6")) + Val(rowT("serie7")) + Val(rowT("serie8"))
                                    ' tot_qualifica mirrors the running total, so it matches
                                    ' totale after every member.
                                    rowT("tot_qualifica") = rowT("totale")

                                    ' The display column receives the same running total,
                                    ' converted to the column's own type.
                                    rowT("tot_qualifica_vista") = rowT("totale")

                                Next
                                ' The team row is added only after all members are summed.
                                ' AcceptChanges applies only to the team table, not to the member
                                ' table.
                                ds_classifica.Rows.Add(rowT)
                                ds_classifica.AcceptChanges()
                            End If
                        Next
                    End If
                End If
            Next
        End If
        ' The outputs are assigned on every path, including when no criterion or shooter was
        ' found, so the caller never receives Nothing.
        out_classifica = ds_classifica
        out_classifica_team = ds_classifica_team
    End Sub

End Class
