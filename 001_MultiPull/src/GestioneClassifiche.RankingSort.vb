' Sorts a scoring DataTable into classification order and, for team tables, gives each row a rank
' with shared places for ties. The one shared function picks a chain of sort keys from three
' things: the discipline group returned by estrai_tipo_disciplina, the table kind in tipo, and a
' final type read from the rows themselves. It then empties the passed table and refills it in
' that order. Individual tables then go to the matching ordino_rank_pos_* helper and to
' elimino_reiscritti, and each result replaces the table reference. Team tables are ranked here by
' comparing each row's key fields with the row above it.
Partial Public Class GestioneClassifiche


    'ordino  dt
    Public Shared Function serv_riapro_ordino_dt_classifica_ds(ByVal dt_lavorazione_i As DataTable, ByVal tipo As String,
                                                               ByVal discipline_atene As String, ByVal tipo_team As Integer)
        ' The return has no As clause, so it comes back as Object. The caller's DataTable object
        ' is cleared and refilled in place before any helper runs, so it is reordered even if the
        ' return value is ignored. valore_verifica holds the previous row's semicolon-joined key
        ' during team ranking, so each row can be compared with the one above.
        Dim valore_verifica As String
        ' Holds the current row's 20-field key in the vg_tipo_team branch; at the end of each pass
        ' it is copied into valore_verifica.
        Dim valore_verifica_ora As String
        Dim nome_documento As String
        Dim contatore As Integer = 0
        ' Stays 0 when no row matches the search below, and 0 selects the ordering by
        ' qualification only.
        Dim controllo_tipofinale As Integer = 0

        ' An empty table skips every step and is returned exactly as received.
        If dt_lavorazione_i.Rows.Count > 0 Then

            'serve a capire se c'è shoot-off prima della competizione

            If IsDBNull(dt_lavorazione_i.Rows(0).Item("cb")) = False Then
                If dt_lavorazione_i.Rows(0).Item("cb") = 1 Then
                    contatore = 1
                End If
            End If

            ' Only the first row that has tipo_finale filled and record null decides the final
            ' type for the whole table. Rows with a null tipo_finale, or with any value in record,
            ' are passed over. Example: rows (tipo_finale 2, record set) then (tipo_finale 1,
            ' record null) give 1.
            For i = 0 To dt_lavorazione_i.Rows.Count - 1

                If IsDBNull(dt_lavorazione_i.Rows(i).Item("tipo_finale")) = False Then
                    If IsDBNull(dt_lavorazione_i.Rows(i).Item("record")) Then
                        controllo_tipofinale = dt_lavorazione_i.Rows(i).Item("tipo_finale")
                        Exit For
                    End If
                End If
            Next
            ' dv is the table's own DefaultView, so setting Sort only reorders the view. Each
            ' branch then copies the view out and rebuilds the table from the copy.
            Dim dv = dt_lavorazione_i.DefaultView


            ' Group 1, 2 or 3 uses the FITASC helpers and eight serie/CB columns. Any other value
            ' uses the ISSF helpers and five serie/CB columns in the individual sorts. CInt raises
            ' an exception if the returned value can't be converted.
            Select Case CInt(estrai_tipo_disciplina(discipline_atene))
                Case 1, 2, 3

                    Select Case tipo
                        Case "individuale"

                            ' A final type other than 0, 1 or 2 matches no case, so the individual
                            ' table is returned in its incoming order with no ranking.
                            Select Case controllo_tipofinale

                                Case 1
                                    ' Qualification total and its shots lead, then the final total
                                    ' and shots, then series from last to first, then CB columns,
                                    ' with nome ASC last. Rows equal on every score still get a
                                    ' fixed alphabetical order.
                                    dv.Sort = "tot_qualifica DESC, shq1 DESC, shq2 DESC, shq3 DESC, shq4 DESC, shq5 DESC, tot_finale DESC, shf1 DESC, shf2 DESC, shf3 DESC, shf4 DESC, shf5 DESC, serie8 DESC, serie7 DESC, serie6 DESC, serie5 DESC, serie4 DESC, serie3 DESC, serie2 DESC, serie1 DESC, CB8 DESC, CB7 DESC, CB6 DESC, CB5 DESC, CB4 DESC, CB3 DESC, CB2 DESC, CB1 DESC, nome ASC"

                                    ' ToTable must be taken before Clear because the view reads
                                    ' the same rows; clearing first would leave the copy empty.
                                    ' ImportRow then puts each row's values back into the emptied
                                    ' table in sorted order.
                                    Dim dtresults = dv.ToTable()
                                    dt_lavorazione_i.Clear()
                                    If dtresults.Rows.Count > 0 Then
                                        For i = 0 To dtresults.Rows.Count - 1
                                            dt_lavorazione_i.ImportRow(dtresults.Rows(i))
                                        Next
                                    End If

                                    dtresults.Dispose()
                                    dtresults = Nothing
                                    ' The ranking helper's result replaces the table.
                                    ' elimino_reiscritti then receives it with the same key string
                                    ' that selects its handling.
                                    dt_lavorazione_i = ordino_rank_pos_FITASC_indiv_tipofinale1(dt_lavorazione_i)
                                    dt_lavorazione_i = elimino_reiscritti(dt_lavorazione_i, "FITASC_indiv_tipofinale1")

                                Case 2
                                    ' This first pass uses qualification scores only, so that the
                                    ' row indexes below follow qualification order.
                                    dv.Sort = "tot_qualifica DESC, shq1 DESC, shq2 DESC, shq3 DESC, shq4 DESC, shq5 DESC,serie8 DESC, serie7 DESC, serie6 DESC, serie5 DESC, serie4 DESC, serie3 DESC, serie2 DESC, serie1 DESC, CB8 DESC, CB7 DESC, CB6 DESC, CB5 DESC, CB4 DESC, CB3 DESC, CB2 DESC, CB1 DESC, nome ASC"

                                    Dim dtresults = dv.ToTable()
                                    dt_lavorazione_i.Clear()
                                    If dtresults.Rows.Count > 0 Then
                                        For i = 0 To dtresults.Rows.Count - 1
                                            dt_lavorazione_i.ImportRow(dtresults.Rows(i))
                                        Next
                                    End If

                                    dtresults.Dispose()
                                    dtresults = Nothing

                                    If dt_lavorazione_i.Rows.Count > 0 Then
                                        For jj = 0 To dt_lavorazione_i.Rows.Count - 1
                                            ' jj > 5 means the seventh row onward (index 6 and
                                            ' up). The first six rows keep their final scores;
                                            ' every later row has its final data zeroed or
                                            ' blanked.
                                            If jj > 5 Then
                                                dt_lavorazione_i.Rows(jj).Item("tot_finale") = 0
                                                dt_lavorazione_i.Rows(jj).Item("shf1") = 0
                                                dt_lavorazione_i.Rows(jj).Item("shf2") = 0
                                                dt_lavorazione_i.Rows(jj).Item("shf3") = 0
                                                dt_lavorazione_i.Rows(jj).Item("shf4") = 0
                                                dt_lavorazione_i.Rows(jj).Item("shf5") = 0
                                                dt_lavorazione_i.Rows(jj).Item("shoot_off_fin") = ""
                                                dt_lavorazione_i.Rows(jj).Item("tot_finale_vista") = ""

                                                ' For these rows totale becomes the qualification
                                                ' total, so the second sort places them by
                                                ' qualification alone. Example: index 6 with
                                                ' tot_qualifica 118 and tot_finale 20 ends with
                                                ' tot_finale 0 and totale 118.
                                                dt_lavorazione_i.Rows(jj).Item("totale") = dt_lavorazione_i.Rows(jj).Item("tot_qualifica")

                                            End If
                                        Next
                                    End If
                                    ' dv_2 is the same DefaultView object as dv, so this Sort
                                    ' replaces the earlier one rather than stacking on it.
                                    Dim dv_2 = dt_lavorazione_i.DefaultView
                                    ' Now totale leads, then final shots before qualification
                                    ' shots. Rows below the sixth have zero final shots, so among
                                    ' them the qualification shots and series decide ties.
                                    dv_2.Sort = "totale DESC, shf1 DESC, shf2 DESC, shf3 DESC, shf4 DESC, shf5 DESC, shq1 DESC, shq2 DESC, shq3 DESC, shq4 DESC, shq5 DESC, serie8 DESC, serie7 DESC, serie6 DESC, serie5 DESC, serie4 DESC, serie3 DESC, serie2 DESC, serie1 DESC, CB8 DESC, CB7 DESC, CB6 DESC, CB5 DESC, CB4 DESC, CB3 DESC, CB2 DESC, CB1 DESC, nome ASC"
                                    ' Same materialize-then-clear step as above, needed for the
                                    ' same reason.
                                    Dim dtresults_2 = dv_2.ToTable()
                                    dt_lavorazione_i.Clear()
                                    If dtresults_2.Rows.Count > 0 Then
                                        For jj = 0 To dtresults_2.Rows.Count - 1
                                            dt_lavorazione_i.ImportRow(dtresults_2.Rows(jj))
                                        Next
                                    End If
                                    dtresults_2.Dispose()
                                    dtresults_2 = Nothing

                                    ' Case 2 reuses the case-1 FITASC helper and the same
                                    ' elimino_reiscritti key.
                                    dt_lavorazione_i = ordino_rank_pos_FITASC_indiv_tipofinale1(dt_lavorazione_i)
                                    dt_lavorazione_i = elimino_reiscritti(dt_lavorazione_i, "FITASC_indiv_tipofinale1")

                                Case 0
                                    ' No final stage here: only qualification, series and CB
                                    ' columns order the rows.
                                    dv.Sort = "tot_qualifica DESC, shq1 DESC, shq2 DESC, shq3 DESC, shq4 DESC, shq5 DESC, serie8 DESC, serie7 DESC, serie6 DESC, serie5 DESC, serie4 DESC, serie3 DESC, serie2 DESC, serie1 DESC, CB8 DESC, CB7 DESC, CB6 DESC, CB5 DESC, CB4 DESC, CB3 DESC, CB2 DESC, CB1 DESC, nome ASC"

                                    Dim dtresults = dv.ToTable()
                                    dt_lavorazione_i.Clear()
                                    If dtresults.Rows.Count > 0 Then
                                        For i = 0 To dtresults.Rows.Count - 1
                                            dt_lavorazione_i.ImportRow(dtresults.Rows(i))
                                        Next
                                    End If

                                    dtresults.Dispose()
                                    dtresults = Nothing
                                    dt_lavorazione_i = ordino_rank_pos_FITASC_indiv_tipofinale1(dt_lavorazione_i)
                                    dt_lavorazione_i = elimino_reiscritti(dt_lavorazione_i, "FITASC_indiv_tipofinale1")


                            End Select

                        Case "team"

                            ' Team order: totale, then series from serie8 down to serie1, then
                            ' nome; no CB columns in this group.
                            dv.Sort = "totale DESC,serie8 DESC, serie7 DESC, serie6 DESC, serie5 DESC, serie4 DESC, serie3 DESC, serie2 DESC, serie1 DESC, nome ASC"
                            Dim dtresults = dv.ToTable()
                            dt_lavorazione_i.Clear()
                            If dtresults.Rows.Count > 0 Then
                                For i = 0 To dtresults.Rows.Count - 1
                                    dt_lavorazione_i.ImportRow(dtresults.Rows(i))
                                Next
                            End If
                            dtresults.Dispose()
                            dtresults = Nothing

                            If dt_lavorazione_i.Rows.Count > 0 Then
                                ' controllo is the rank of the first row in the current tie group;
                                ' tied rows copy it.
                                Dim controllo As Integer = 1
                                For i = 0 To dt_lavorazione_i.Rows.Count - 1
                                    ' The key joins totale and serie8 to serie1, nine values,
                                    ' which are the same columns as the sort apart from nome.
                                    ' Equal keys are therefore adjacent.
                                    nome_documento = dt_lavorazione_i.Rows(i).Item("totale") & ";" & dt_lavorazione_i.Rows(i).Item("serie8") & ";" & dt_lavorazione_i.Rows(i).Item("serie7") & ";" & dt_lavorazione_i.Rows(i).Item("serie6") & ";" & dt_lavorazione_i.Rows(i).Item("serie5") & ";" & dt_lavorazione_i.Rows(i).Item("serie4") & ";" & dt_lavorazione_i.Rows(i).Item("serie3") & ";" & dt_lavorazione_i.Rows(i).Item("serie2") & ";" & dt_lavorazione_i.Rows(i).Item("serie1")
                                    If i = 0 Then
                                        dt_lavorazione_i.Rows(i).Item("rank") = controllo
                                    Else

                                        ' The declared array sizes are irrelevant because Split
                                        ' replaces both arrays. Each key has nine parts, so
                                        ' indexes 0 to 8 exist.
                                        Dim nome_file(9) As String
                                        Dim nome_file_succ(9) As String
                                        nome_file = valore_verifica.Split(";")
                                        nome_file_succ = nome_documento.Split(";")

                                        Dim valore As Integer = 0
                                        Dim ik As Integer = 0
                                        Do
                                            ' Val compares the parts as numbers, not as text. The
                                            ' first differing field ends the check and marks the
                                            ' row as a new place.
                                            If Val(nome_file(ik)) <> Val(nome_file_succ(ik)) Then
                                                valore = 1
                                                Exit Do
                                            End If
                                            ik = ik + 1
                                        Loop Until ik > 8

                                        ' A new place takes the row's position, so places are
                                        ' skipped after ties. Example: totals 300, 300, 295 give
                                        ' ranks 1, 1, 3.
                                        If valore = 1 Then
                                            dt_lavorazione_i.Rows(i).Item("rank") = i + 1
                                            controllo = i + 1
                                        Else
                                            dt_lavorazione_i.Rows(i).Item("rank") = controllo
                                        End If
                                    End If
                                    ' This runs on every pass, including the first row, so row 0
                                    ' seeds the comparison for row 1.
                                    valore_verifica = nome_documento
                                Next
                            End If

                        ' Any tipo other than "individuale" or "team" is returned in its incoming
                        ' order.
                        Case Else

                    End Select


                Case Else

                    Select Case tipo
                        Case "individuale"

                            Select Case controllo_tipofinale
                                Case 1

                                    ' In this group the final comes first: tot_finale, final shots
                                    ' and CBF lead. Qualification fields only split rows that are
                                    ' equal on the final.
                                    dv.Sort = "tot_finale DESC, shf1 DESC, shf2 DESC, shf3 DESC, shf4 DESC, shf5 DESC, CBF DESC, tot_qualifica DESC, shq1 DESC, shq2 DESC, shq3 DESC, shq4 DESC, shq5 DESC, serie5 DESC, serie4 DESC, serie3 DESC, serie2 DESC, serie1 DESC, CB5 DESC, CB4 DESC, CB3 DESC, CB2 DESC, CB1 DESC, nome ASC"

                                    Dim dtresults = dv.ToTable()
                                    dt_lavorazione_i.Clear()
                                    If dtresults.Rows.Count > 0 Then
                                        For i = 0 To dtresults.Rows.Count - 1
                                            dt_lavorazione_i.ImportRow(dtresults.Rows(i))
                                        Next
                                    End If

                                    dtresults.Dispose()
                                    dtresults = Nothing
                                    ' The reordered table goes through the ISSF type-1 helper,
                                    ' then elimino_reiscritti with the matching key.
                                    dt_lavorazione_i = ordino_rank_pos_ISSF_indiv_tipofinale1(dt_lavorazione_i)
                                    dt_lavorazione_i = elimino_reiscritti(dt_lavorazione_i, "ISSF_indiv_tipofinale1")

                                Case 2
                                    ' Sorted on the combined totale, final shots before
                                    ' qualification shots, and five series and CB columns.
                                    dv.Sort = "totale DESC, shf1 DESC, shf2 DESC, shf3 DESC, shf4 DESC, shf5 DESC, shq1 DESC, shq2 DESC, shq3 DESC, shq4 DESC, shq5 DESC, serie5 DESC, serie4 DESC, serie3 DESC, serie2 DESC, serie1 DESC, CB5 DESC, CB4 DESC, CB3 DESC, CB2 DESC, CB1 DESC, nome ASC"

                                    Dim dtresults = dv.ToTable()
                                    dt_lavorazione_i.Clear()
                                    If dtresults.Rows.Count > 0 Then
                                        For i = 0 To dtresults.Rows.Count - 1
                                            dt_lavorazione_i.ImportRow(dtresults.Rows(i))
                                        Next
                                    End If

                                    dtresults.Dispose()
                                    dtresults = Nothing
                                    ' Types 2 and 0 share this ranking helper but pass different
                                    ' keys to elimino_reiscritti.
                                    dt_lavorazione_i = ordino_rank_pos_ISSF_indiv_tipofinale_0_2(dt_lavorazione_i)
                                    dt_lavorazione_i = elimino_reiscritti(dt_lavorazione_i, "ISSF_indiv_tipofinale2")

                                Case 0
                                    dv.Sort = "tot_qualifica DESC, shq1 DESC, shq2 DESC, shq3 DESC, shq4 DESC, shq5 DESC, serie5 DESC, serie4 DESC, serie3 DESC, serie2 DESC, serie1 DESC, CB5 DESC, CB4 DESC, CB3 DESC, CB2 DESC, CB1 DESC, nome ASC"

                                    Dim dtresults = dv.ToTable()
                                    dt_lavorazione_i.Clear()
                                    If dtresults.Rows.Count > 0 Then
                                        For i = 0 To dtresults.Rows.Count - 1
                                            dt_lavorazione_i.ImportRow(dtresults.Rows(i))
                                        Next
                                    End If

                                    dtresults.Dispose()
                                    dtresults = Nothing
                                    dt_lavorazione_i = ordino_rank_pos_ISSF_indiv_tipofinale_0_2(dt_lavorazione_i)
                                    dt_lavorazione_i = elimino_reiscritti(dt_lavorazione_i, "ISSF_indiv_tipofinale0")

                                Case 22
                                    ' After four final shots come S1, sh1, S2, sh2, then the
                                    ' qualification chain.
                                    dv.Sort = "tot_finale DESC, shf1 DESC, shf2 DESC, shf3 DESC, shf4 DESC, S1 DESC, sh1 DESC, S2 DESC, sh2 DESC, tot_qualifica DESC, shq1 DESC, shq2 DESC, shq3 DESC, shq4 DESC, shq5 DESC, serie5 DESC, serie4 DESC, serie3 DESC, serie2 DESC, serie1 DESC, CB5 DESC, CB4 DESC, CB3 DESC, CB2 DESC, CB1 DESC, nome ASC"

                                    Dim dtresults = dv.ToTable()
                                    dt_lavorazione_i.Clear()
                                    If dtresults.Rows.Count > 0 Then
                                        For i = 0 To dtresults.Rows.Count - 1
                                            dt_lavorazione_i.ImportRow(dtresults.Rows(i))
                                        Next
                                    End If

                                    dtresults.Dispose()
                                    dtresults = Nothing
                                    ' The helper receives 2 as an extra argument. The next line
                                    ' passes the type-1 key string, not a type-22 one.
                                    dt_lavorazione_i = ordino_rank_pos_ISSF_indiv_tipofinale22(dt_lavorazione_i, 2)
                                    dt_lavorazione_i = elimino_reiscritti(dt_lavorazione_i, "ISSF_indiv_tipofinale1")


                            End Select

                        Case "team"

                            ' This block depends only on the tipo_team parameter being 0.
                            If tipo_team = 0 Then

                                ' CB8 to CB1 take part in the sort but not in the rank comparison
                                ' below. Rows that differ only in CB are ordered by CB yet share a
                                ' rank. Example: equal totale and series with CB8 3 and 1 both get
                                ' rank 1.
                                dv.Sort = "totale DESC,serie8 DESC, serie7 DESC, serie6 DESC, serie5 DESC, serie4 DESC, serie3 DESC, serie2 DESC, serie1 DESC, CB8 DESC, CB7 DESC, CB6 DESC, CB5 DESC, CB4 DESC, CB3 DESC, CB2 DESC, CB1 DESC, nome ASC"
                                Dim dtresults = dv.ToTable()
                                dt_lavorazione_i.Clear()
                                If dtresults.Rows.Count > 0 Then
                                    For i = 0 To dtresults.Rows.Count - 1
                                        dt_lavorazione_i.ImportRow(dtresults.Rows(i))
                                    Next
                                End If
                                dtresults.Dispose()
                                dtresults = Nothing

                                If dt_lavorazione_i.Rows.Count > 0 Then
                                    Dim controllo As Integer = 1
                                    For i = 0 To dt_lavorazione_i.Rows.Count - 1
                                        ' Same nine-field key as the first team group: totale and
                                        ' serie8 down to serie1.
                                        nome_documento = dt_lavorazione_i.Rows(i).Item("totale") & ";" & dt_lavorazione_i.Rows(i).Item("serie8") & ";" & dt_lavorazione_i.Rows(i).Item("serie7") & ";" & dt_lavorazione_i.Rows(i).Item("serie6") & ";" & dt_lavorazione_i.Rows(i).Item("serie5") & ";" & dt_lavorazione_i.Rows(i).Item("serie4") & ";" & dt_lavorazione_i.Rows(i).Item("serie3") & ";" & dt_lavorazione_i.Rows(i).Item("serie2") & ";" & dt_lavorazione_i.Rows(i).Item("serie1")
                                        If i = 0 Then
                                            dt_lavorazione_i.Rows(i).Item("rank") = controllo
                                        Else

                                            Dim nome_file(9) As String
                                            Dim nome_file_succ(9) As String
                                            nome_file = valore_verifica.Split(";")
                                            nome_file_succ = nome_documento.Split(";")

                                            Dim valore As Integer = 0
                                            Dim ik As Integer = 0
                                            Do
                                                ' A numeric difference in any of the nine fields
                                                ' starts a new place at i + 1.
                                                If Val(nome_file(ik)) <> Val(nome_file_succ(ik)) Then
                                                    valore = 1
                                                    Exit Do
                                                End If
                                                ik = ik + 1
                                            Loop Until ik > 8

                                            If valore = 1 Then
                                                dt_lavorazione_i.Rows(i).Item("rank") = i + 1
                                                controllo = i + 1
                                            Else
                                                dt_lavorazione_i.Rows(i).Item("rank") = controllo
                                            End If
                                        End If
                                        ' Keeps this row's key for comparison with the next row.
                                        valore_verifica = nome_documento
                                    Next
                                End If
                            End If

                            ' This tests vg_tipo_team, a value defined outside this function, not
                            ' the tipo_team parameter. When tipo_team is 0 and vg_tipo_team is
                            ' above 0, both blocks run: this one re-sorts and overwrites rank.
                            If vg_tipo_team > 0 Then
                                ' Order is tot_MG, shf1, tot_MB, shf2, then the qualification
                                ' total, shots, five series and CB5 to CB1, with nome last.
                                dv.Sort = "tot_MG DESC, shf1 DESC, tot_MB DESC, shf2 DESC, tot_qualifica DESC, shq1 DESC, shq2 DESC, shq3 DESC, shq4 DESC, shq5 DESC, serie5 DESC, serie4 DESC, serie3 DESC, serie2 DESC, serie1 DESC, CB5 DESC, CB4 DESC, CB3 DESC, CB2 DESC, CB1 DESC, nome ASC"
                                Dim dtresults = dv.ToTable()
                                dt_lavorazione_i.Clear()
                                If dtresults.Rows.Count > 0 Then
                                    For i = 0 To dtresults.Rows.Count - 1
                                        dt_lavorazione_i.ImportRow(dtresults.Rows(i))
                                    Next
                                End If
                                dtresults.Dispose()
                                dtresults = Nothing

                                If dt_lavorazione_i.Rows.Count > 0 Then
                                    Dim controllo As Integer = 1
                                    For i = 0 To dt_lavorazione_i.Rows.Count - 1
                                        ' The key has 20 fields, matching the sort keys apart from
                                        ' nome. Rows tie only when all twenty values are
                                        ' numerically equal.
                                        valore_verifica_ora = dt_lavorazione_i.Rows(i).Item("tot_MG") & ";" & dt_lavorazione_i.Rows(i).Item("shf1") & ";" & dt_lavorazione_i.Rows(i).Item("tot_MB") & ";" & dt_lavorazione_i.Rows(i).Item("shf2") & ";" & dt_lavorazione_i.Rows(i).Item("tot_qualifica") & ";" & dt_lavorazione_i.Rows(i).Item("shq1") & ";" & dt_lavorazione_i.Rows(i).Item("shq2") & ";" & dt_lavorazione_i.Rows(i).Item("shq3") & ";" & dt_lavorazione_i.Rows(i).Item("shq4") & ";" & dt_lavorazione_i.Rows(i).Item("shq5") & ";" & dt_lavorazione_i.Rows(i).Item("serie5") & ";" & dt_lavorazione_i.Rows(i).Item("serie4") & ";" & dt_lavorazione_i.Rows(i).Item("serie3") & ";" & dt_lavorazione_i.Rows(i).Item("serie2") & ";" & dt_lavorazione_i.Rows(i).Item("serie1") & ";" & dt_lavorazione_i.Rows(i).Item("CB5") & ";" & dt_lavorazione_i.Rows(i).Item("CB4") & ";" & dt_lavorazione_i.Rows(i).Item("CB3") & ";" & dt_lavorazione_i.Rows(i).Item("CB2") & ";" & dt_lavorazione_i.Rows(i).Item("CB1")
                                        If i = 0 Then
                                            dt_lavorazione_i.Rows(i).Item("rank") = controllo
                                        Else

                                            Dim nome_file(21) As String
                                            Dim nome_file_succ(21) As String
                                            nome_file = valore_verifica.Split(";")
                                            nome_file_succ = valore_verifica_ora.Split(";")

                                            Dim valore As Integer = 0
                                            Dim ik As Integer = 0
                                            Do
                                                If Val(nome_file(ik)) <> Val(nome_file_succ(ik)) Then
                                                    valore = 1
                                                    Exit Do
                                                End If
                                                ik = ik + 1
                                            Loop Until ik > 19

                                            ' Same skip-after-tie rule: a differing row gets rank
                                            ' i + 1 and becomes the new group start.
                                            If valore = 1 Then
                                                dt_lavorazione_i.Rows(i).Item("rank") = i + 1
                                                controllo = i + 1
                                            Else
                                                dt_lavorazione_i.Rows(i).Item("rank") = controllo
                                            End If
                                        End If
                                        valore_verifica = valore_verifica_ora
                                        ' posizione is always the 1-based row order, ignoring
                                        ' ties. Example: ranks 1, 1, 3 sit with posizione 1, 2, 3.
                                        dt_lavorazione_i.Rows(i).Item("posizione") = i + 1
                                    Next
                                End If
                            End If
                        ' Other tipo values in this group also leave the table in its incoming
                        ' order.
                        Case Else
                    End Select
            End Select
        End If


        ' The table's DefaultView keeps the last Sort string set above, so views over the returned
        ' table stay in that order.
        Return dt_lavorazione_i
    End Function
    'FINE ordino dt

End Class
