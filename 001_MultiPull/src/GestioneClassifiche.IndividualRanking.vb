Partial Public Class GestioneClassifiche
    ''' <summary>
    ''' Builds the individual ranking rows for event gara_sel and ranking group codice, after
    ''' removing that pair's old rows from ds_classifica. serie_finale is the last series to
    ''' include. 1000 means all twelve series plus shoot-offs and finals. If the event row is
    ''' missing, an empty table is returned.
    ''' </summary>
    Public Shared Function serv_creo_dt_classifica_ind_filtrata(ByVal codice As Integer, ByVal gara_sel As Integer, ByVal serie_finale As Integer)
        ' dt is the typed ranking table the method returns. A shooter's row reaches it only after
        ' every score, shoot-off, status and column-order step below has run on that row. If the
        ' event lookup finds nothing, the method skips straight to the return and dt has no rows.
        Dim dt As New DataSet_mp.tab_classificheDataTable
        Dim campi_usati As Integer = calcolo_campi_usati()
        ' gara_sel is an Integer, so it is concatenated into the SQL as plain digits. Only the
        ' first returned row is read. Every event setting used later (description, targets per
        ' series, discipline, display type and the field columns) comes from that one row.
        Dim dt2 As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_gare WHERE ID= " & gara_sel)
        If dt2.Rows.Count > 0 Then
            ' These event columns are assigned through implicit conversion and are not checked
            ' with IsDBNull. desgara, n_piatt_serie, n_piatt_individuali, discipline_atene,
            ' tipo_vis and campo1 to campo12 plus campo_rif are therefore expected to hold values
            ' for the event.
            Dim desgara As String = dt2.Rows(0)("desgara")
            ' n_serie is copied into each row's n_piattelli. It is also passed, together with
            ' n_finale, to getFlagCC, which chooses how series are placed back into columns by
            ' field.
            Dim n_serie As Integer = dt2.Rows(0)("n_piatt_serie")
            Dim n_finale As Integer = dt2.Rows(0)("n_piatt_individuali")
            ' disciplina is written to specialita. It is converted by estrai_tipo_disciplina to
            ' choose between the two final-scoring branches. It is also compared with
            ' nome_disciplina(9) and nome_disciplina(15) to choose which rotation column to look
            ' up.
            Dim disciplina As String = dt2.Rows(0)("discipline_atene")
            ' tipo_vis only decides what is copied into caratteristica and criterio for each row.
            ' It does not affect any score.
            Dim tipo_vis As String = dt2.Rows(0)("tipo_vis") 'tipo visualizzazione
            ' Of campo1 to campo12, only campo1 to campo8 take part in the column reordering
            ' further down. Each non-zero value is a field number that is packed, in order, into
            ' the list that builds flagCB.
            Dim xx1 As Integer = dt2.Rows(0)("campo1")
            Dim xx2 As Integer = dt2.Rows(0)("campo2")
            Dim xx3 As Integer = dt2.Rows(0)("campo3")
            Dim xx4 As Integer = dt2.Rows(0)("campo4")
            Dim xx5 As Integer = dt2.Rows(0)("campo5")
            Dim xx6 As Integer = dt2.Rows(0)("campo6")
            Dim xx7 As Integer = dt2.Rows(0)("campo7")
            Dim xx8 As Integer = dt2.Rows(0)("campo8")
            Dim xx9 As Integer = dt2.Rows(0)("campo9")
            Dim xx10 As Integer = dt2.Rows(0)("campo10")
            Dim xx11 As Integer = dt2.Rows(0)("campo11")
            Dim xx12 As Integer = dt2.Rows(0)("campo12")
            ' campo_rif is the reference field used below to rotate the column order.
            Dim xx13 As Integer = dt2.Rows(0)("campo_rif")
            ' This default group label stays on every row when the group code has no row in
            ' tab_gare_classifiche_tipo. That is the case for code 0, which takes every shooter of
            ' the event.
            Dim gruppo As String = Resources.Master.Resources.stringhe.Generic_Open 'cod.gruppo dafault
            ' cb greater than zero turns on the countback sums CB1 to CB12 and CBF. It is also
            ' copied into each row's cb column.
            Dim cb As Integer = 1 'default cb in uso
            ' finale is copied into fin only when serie_finale is 1000. It then decides whether
            ' the final is ignored (0), shown beside the qualification (1), added into totale (2),
            ' or, in the second discipline branch only, handled as 22.
            Dim finale As Integer = 0 'default cb uso finale
            ' Indexes 1 to 12 map to series 1 to 12, and index 0 is never used. Every series
            ' starts active.
            Dim serie(12) As Integer ' default serie per Gara
            For i As Integer = 1 To 12 'setto le serie usate od active
                serie(i) = 1
            Next
            ' "1000" is the marker for no series selection. Besides leaving every series active,
            ' it decides later whether the columns are reordered by field or packed by the
            ' selection list.
            Dim selez_and_or As String = "1000"
            ' vv is only read in the selection branch at the end of the row build. That branch
            ' runs only when selez_and_or differs from "1000", so by then vv always holds the
            ' Split result.
            Dim vv(12) 'risultato "split"
            ' With and_or greater than zero, the CAT match can be overridden for shooters whose
            ' qua value has its own comparison ranking. With zero or less, that check is skipped.
            Dim and_or As Integer = 1
            ' The group row supplies the group name, cb, finale, the series selection and and_or.
            ' If it is missing, these defaults stay.
            Dim dt_classiche As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_gare_classifiche_tipo WHERE cod_class=" & codice)
            If dt_classiche.Rows.Count > 0 Then
                ' gruppo and cb are read without a null check, unlike finale, serie and and_or
                ' below. They are therefore expected to be filled in the group row.
                gruppo = dt_classiche.Rows(0)("gruppo")
                cb = dt_classiche.Rows(0)("cb")
                ' A null in finale, serie or and_or falls back to 0, "1000" or 1 respectively.
                finale = IIf(IsDBNull(dt_classiche.Rows(0)("finale")), 0, dt_classiche.Rows(0)("finale"))
                selez_and_or = IIf(IsDBNull(dt_classiche.Rows(0)("serie")), "1000", dt_classiche.Rows(0)("serie"))
                and_or = IIf(IsDBNull(dt_classiche.Rows(0)("and_or")), 1, dt_classiche.Rows(0)("and_or"))
            End If
            ' The "serie" field is a ";" list of series numbers, for example "1;3;5". When a list
            ' is given, only those series are read and summed. "1000", or a null value, means no
            ' selection. Every entry must be between 1 and 12.
            If selez_and_or <> "1000" Then ' se ho fatto almeno una selezione
                ' For example, "1;3;5" gives vv = {"1","3","5"}. A trailing ";" adds an empty
                ' entry. Val("") is 0, so it only switches on serie(0), which is never read.
                vv = Split(selez_and_or, ";") 'memorizzo il risultato del split
                If vv.Length > 0 Then
                    For i As Integer = 1 To 12
                        ' Every series is switched off first, so afterwards exactly the listed
                        ' series are active.
                        serie(i) = 0 'setto tutte le serie "inactive"
                    Next
                    For i As Integer = 0 To vv.Length - 1
                        serie(Val(vv(i))) = 1 'attivo le sole serie selezionate x visualizzazione
                    Next
                End If
            End If

            ' Walks backwards because AcceptChanges after each Delete removes the row at once and
            ' shifts the indices of later rows. The new rows go only into the returned table, not
            ' into ds_classifica.
            For i As Integer = ds_classifica.Rows.Count - 1 To 0 Step -1
                ' Both the event and the group code must match. Rows of other groups for the same
                ' event, and rows of other events, stay in ds_classifica.
                If ds_classifica.Rows(i)("gara") = gara_sel And ds_classifica.Rows(i)("cod_gruppo") = codice Then
                    'devo cancellare le linee gia presenti
                    ds_classifica.Rows(i).Delete()
                    ' AcceptChanges on the whole table commits the deletion at once. It also
                    ' commits any other pending edits in ds_classifica, not only this row.
                    ds_classifica.AcceptChanges()
                End If
            Next
            'per ogni tiratore in gara faccio il check di appartenenza al gruppo
            Dim dt_tmp_ind As New DataTable
            ' The shooters of the event are copied out of ds_tiratori. Later reads therefore work
            ' on a detached copy, and nothing here writes back to ds_tiratori.
            Dim row_ind() As DataRow = ds_tiratori.Select("gara=" & gara_sel)
            ' CopyToDataTable throws on an empty array, so with no shooters dt_tmp_ind stays an
            ' empty table with no columns.
            If row_ind.Length > 0 Then dt_tmp_ind = row_ind.CopyToDataTable

            If dt_tmp_ind.Rows.Count > 0 Then

                For i As Integer = 0 To dt_tmp_ind.Rows.Count - 1
                    ' kk has no initializer inside the loop, so in VB it keeps its value from the
                    ' previous pass. Since codice and dt_classiche do not change during the call,
                    ' kk is either set on every pass or never, and the result is the same.
                    Dim kk As Integer
                    ' Group code 0 takes every shooter of the event. For any other code, kk is set
                    ' only when the group row exists, so an unknown group yields no shooters.
                    If codice = 0 Then
                        kk = 1
                    Else
                        If dt_classiche.Rows.Count > 0 Then
                            ' kk is set to 1 before any criterion is tested. A shooter is rejected
                            ' only by the Continue For further down, never by kk.
                            kk = 1 'default
                            ' CAT is evaluated first against the group row, and its result can
                            ' still be cleared by the QUA comparison block before the other
                            ' criteria run.
                            Dim esito As Integer = estraggo_criterio("CAT", dt_tmp_ind.Rows(i)("cat"), dt_classiche)
                            'qualifica
                            If and_or > 0 Then
                                ' A null or empty qua skips the override entirely, so the CAT
                                ' result stands.
                                If Not IsDBNull(dt_tmp_ind.Rows(i)("qua")) Then
                                    If dt_tmp_ind.Rows(i)("qua") <> "" Then
                                        ' qualifica non vuota
                                        Dim h_CC As List(Of header_classifica_conf) = getClassificheConfGaraContextList(False)
                                        If h_CC.Count > 0 Then
                                            'ci sono chiassifiche di confronto
                                            For ky As Integer = 0 To h_CC.Count - 1
                                                ' Each comparison ranking is looked up by its own
                                                ' Cod_class, and only the first returned row is
                                                ' tested.
                                                Dim dt2z As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_gare_classifiche_tipo WHERE cod_class=" & h_CC(ky).Cod_class)
                                                If dt2z.Rows.Count > 0 Then
                                                    ' A match means the shooter's qua value is the
                                                    ' criterion of some QUA ranking. For example, a
                                                    ' shooter whose cat matched this group but whose qua
                                                    ' has its own QUA ranking loses the CAT match here.
                                                    ' The shooter then stays only if QUA or a later
                                                    ' criterion matches this group.
                                                    If dt2z.Rows(0)("tipo_criterio") = "QUA" And dt2z.Rows(0)("cod_criterio") = dt_tmp_ind.Rows(i)("qua") Then
                                                        esito = 0
                                                        ' The first matching comparison ranking is enough.
                                                        ' The remaining entries are not queried.
                                                        Exit For
                                                    End If
                                                End If
                                            Next

                                        End If
                                    End If
                                End If
                            End If
                            ' Criteria are tried in this order, and the first non-zero result
                            ' keeps the shooter. A zero result counts as no match here. The QUA
                            ' override above can clear a CAT match, so that shooter stays only if
                            ' a later criterion matches.
                            If esito = 0 Then
                                esito = estraggo_criterio("QUA", dt_tmp_ind.Rows(i)("qua"), dt_classiche)
                            End If
                            If esito = 0 Then
                                esito = estraggo_criterio("NOC", dt_tmp_ind.Rows(i)("naz"), dt_classiche)
                            End If
                            If esito = 0 Then
                                esito = estraggo_criterio("SP1", dt_tmp_ind.Rows(i)("sp1"), dt_classiche)
                            End If
                            If esito = 0 Then
                                esito = estraggo_criterio("SP2", dt_tmp_ind.Rows(i)("sp2"), dt_classiche)
                            End If
                            If esito = 0 Then
                                esito = estraggo_criterio("SP3", dt_tmp_ind.Rows(i)("sp3"), dt_classiche)
                            End If
                            If esito = 0 Then
                                esito = estraggo_criterio("CLU", dt_tmp_ind.Rows(i)("clu"), dt_classiche)
                            End If
                            If esito = 0 Then
                                esito = estraggo_criterio("YER", dt_tmp_ind.Rows(i)("yer"), dt_classiche)
                            End If


                            ' Continue For skips building a row for this shooter. No row is
                            ' created for a shooter that matched no criterion of the group.
                            If esito = 0 Then
                                'non ci sono campi rif all'interno della classifica di riferimento
                                Continue For
                            End If
                        End If
                    End If

                    If kk = 1 Then
                        ' NewRow only creates a row with the typed table's schema. The row is not
                        ' part of dt until the Add at the end, and it may never be added if its
                        ' status is 1.
                        Dim row_n As DataRow = dt.NewRow
                        row_n("gruppo") = gruppo
                        ' serie_rif holds "F" when finals are included, otherwise the last series
                        ' number.
                        If serie_finale = 1000 Then
                            row_n("serie_rif") = "F"
                        Else
                            row_n("serie_rif") = serie_finale
                        End If
                        row_n("specialita") = disciplina
                        ' gara and cod_gruppo carry the same pair that the deletion loop above
                        ' matched. Rows built here therefore correspond to the rows removed from
                        ' ds_classifica.
                        row_n("gara") = gara_sel
                        row_n("cod_gruppo") = codice
                        ' Every row gets position 1000 here, and no position is computed in this
                        ' method.
                        row_n("posizione") = 1000
                        ' Each "?" in the stored name is shown as an apostrophe.
                        row_n("nome") = Replace(dt_tmp_ind.Rows(i)("nome"), "?", "'")
                        ' pettorale is the key for every ds_risultati and ds_squadre lookup below.
                        ' It is concatenated unquoted into the filters, so it must hold a numeric
                        ' value.
                        row_n("pettorale") = dt_tmp_ind.Rows(i)("pettorale")
                        ' All series start at 0. A series that is inactive, beyond serie_finale or
                        ' without a result row therefore adds nothing to tot_qualifica.
                        row_n("totale") = 0
                        row_n("serie1") = 0
                        row_n("serie2") = 0
                        row_n("serie3") = 0
                        row_n("serie4") = 0
                        row_n("serie5") = 0
                        row_n("serie6") = 0
                        row_n("serie7") = 0
                        row_n("serie8") = 0
                        row_n("serie9") = 0
                        row_n("serie10") = 0
                        row_n("serie11") = 0
                        row_n("serie12") = 0
                        row_n("flag") = 0
                        ' n_piattelli always comes from the event's n_piatt_serie, whatever series
                        ' selection is in force.
                        row_n("n_piattelli") = n_serie

                        row_n("tot_qualifica") = 0
                        row_n("tot_finale") = 0
                        row_n("tot_fin_vista") = ""
                        row_n("shoot_off_qua") = ""
                        row_n("shoot_off_fin") = ""
                        ' cod_atleta is taken from the shooter's bib column.
                        row_n("cod_atleta") = dt_tmp_ind.Rows(i)("bib")
                        row_n("issf_id") = ""
                        row_n("status") = 0
                        row_n("sesso") = ""
                        row_n("premiato") = ""
                        row_n("desgara") = desgara
                        row_n("rank") = 0
                        ' n_iscrizione is copied as stored, and no conversion or null check is
                        ' applied.
                        row_n("n_iscrizione") = dt_tmp_ind.Rows(i)("n_iscrizione")
                        ' tipo_vis values 0 to 3 and 10 to 13 choose what goes into caratteristica
                        ' and criterio. Any other value leaves both at the table default.
                        Select Case tipo_vis
                            Case 0, 10
                                row_n("caratteristica") = dt_tmp_ind.Rows(i)("cat")
                                row_n("criterio") = dt_tmp_ind.Rows(i)("qua")
                            Case 1, 11
                                row_n("caratteristica") = dt_tmp_ind.Rows(i)("qua")
                                row_n("criterio") = dt_tmp_ind.Rows(i)("cat")
                            Case 2, 12
                                ' caratteristica joins the cat value, a slash and the qua value
                                ' into one text, while criterio holds cat alone.
                                row_n("caratteristica") = dt_tmp_ind.Rows(i)("cat") & "/" & dt_tmp_ind.Rows(i)("qua")
                                row_n("criterio") = dt_tmp_ind.Rows(i)("cat")
                            Case 3, 13
                                row_n("caratteristica") = dt_tmp_ind.Rows(i)("naz")
                                row_n("criterio") = dt_tmp_ind.Rows(i)("cat")

                        End Select

                        ' naz and team are copied unconditionally, whatever tipo_vis chose for
                        ' caratteristica.
                        row_n("naz") = dt_tmp_ind.Rows(i)("naz")
                        row_n("team") = dt_tmp_ind.Rows(i)("team")
                        row_n("shf1") = 0
                        row_n("shf2") = 0
                        row_n("shf3") = 0
                        row_n("shf4") = 0
                        row_n("shf5") = 0
                        row_n("shq1") = 0
                        row_n("shq2") = 0
                        row_n("shq3") = 0
                        row_n("shq4") = 0
                        row_n("shq5") = 0
                        row_n("medal") = 0
                        row_n("shm") = 0
                        row_n("cb") = cb
                        row_n("CB1") = 0
                        row_n("CB2") = 0
                        row_n("CB3") = 0
                        row_n("CB4") = 0
                        row_n("CB5") = 0
                        row_n("CB6") = 0
                        row_n("CB7") = 0
                        row_n("CB8") = 0
                        row_n("CB9") = 0
                        row_n("CB10") = 0
                        row_n("CB11") = 0
                        row_n("CB12") = 0
                        row_n("team_speciale") = ""
                        row_n("tot_qualifica_vista") = 0
                        row_n("tot_finale_vista") = ""
                        row_n("tot_medal_vista") = ""
                        ' ingara starts at 0 so that the status tests below see a number even when
                        ' the shooter's ingara is null.
                        row_n("ingara") = 0
                        ' A null status counts as 0.
                        If Not IsDBNull(dt_tmp_ind.Rows(i)("ingara")) Then
                            row_n("ingara") = dt_tmp_ind.Rows(i)("ingara")
                        End If
                        row_n("CBF") = 0
                        ' tipo_finale is overwritten later with fin, but only for rows whose
                        ' status reaches the scoring block. Rows with status 3 or 4 keep 0.
                        row_n("tipo_finale") = 0 ' 0 = solo qualif; 1=qualif+finale
                        row_n("note") = ""
                        ' Status codes 2 to 14 set a fixed label in "record". Codes 0 and 1 leave
                        ' it unset.
                        Select Case row_n("ingara")
                            Case 2
                                row_n("record") = "DNF"
                            Case 3
                                row_n("record") = "DNS"
                            Case 4
                                row_n("record") = "DSQ"
                            Case 5
                                row_n("record") = "WR"
                            Case 6
                                row_n("record") = "FWR"
                            Case 7
                                row_n("record") = "EWR"
                            Case 8
                                row_n("record") = "EFWR"
                            Case 9
                                row_n("record") = "WRJ"
                            Case 10
                                row_n("record") = "FWRJ"
                            Case 11
                                row_n("record") = "EWRJ"
                            Case 12
                                row_n("record") = "EFWRJ"
                            Case 13
                                row_n("record") = "FOR"
                            Case 14
                                row_n("record") = "EFOR"
                        End Select

                        ' s1, s2, sh1 and sh2 are filled only in the second discipline branch. In
                        ' the first branch they keep these defaults.
                        row_n("s1") = 0
                        row_n("s2") = 0
                        row_n("sh1") = ""
                        row_n("sh2") = ""
                        row_n("tot_semi1_vista") = "" 'totale di visualizzazione relativo a prima semifinale 
                        row_n("tot_semi2_vista") = "" 'totale di visualizzazione relativo a seconda semifinale 
                        ' Scores are read only for status 0, status 2 and status above 4. Status 3
                        ' and 4 rows keep all scores at zero but are still added.
                        If row_n("ingara") = 0 Or row_n("ingara") = 2 Or row_n("ingara") > 4 Then

                            ' A series counts only if its number is at most serie_finale and it is
                            ' active in the selection. Results are matched on flag 1 and on serie
                            ' stored as text.
                            If serie_finale >= 1 And serie(1) = 1 Then
                                'serie 1
                                Dim row As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & 1 & "'") 'serie qualifica
                                ' Only the first matching result row is read. Val takes the
                                ' leading number of totale, so a text such as "23" gives 23 and
                                ' non-numeric text gives 0.
                                If row.Length > 0 Then
                                    row_n("serie1") = Val(row(0)("totale")) 'tot serie
                                    If cb > 0 Then
                                        ' Countback value: every "1" at character position ik of
                                        ' piattelli adds 2^(ik-1). A hit on a later target
                                        ' therefore outweighs all earlier hits together: "0011"
                                        ' gives 4+8=12, while "1110" gives 1+2+4=7. Only the first
                                        ' 50 characters are read.
                                        For ik As Integer = 50 To 1 Step -1
                                            ' For example, a "1" at position 50 alone adds 2^49.
                                            ' Adding the 50 positions in descending order gives
                                            ' the same sum as ascending order, since each position
                                            ' adds its own power independently.
                                            If Mid(row(0)("piattelli"), ik, 1) = 1 Then row_n("CB1") = row_n("CB1") + 2 ^ (ik - 1)
                                        Next
                                    End If
                                End If
                            End If
                            ' Series 2 to 12 repeat the series 1 block with only the series number
                            ' and the column names changed. A change to the lookup or the
                            ' countback formula must be copied into all twelve blocks and into the
                            ' final block.
                            If serie_finale >= 2 And serie(2) = 1 Then
                                'serie2
                                Dim row As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & 2 & "'") 'serie qualifica
                                If row.Length > 0 Then
                                    row_n("serie2") = Val(row(0)("totale")) 'tot serie
                                    If cb > 0 Then
                                        For ik As Integer = 50 To 1 Step -1
                                            If Mid(row(0)("piattelli"), ik, 1) = 1 Then row_n("CB2") = row_n("CB2") + 2 ^ (ik - 1)
                                        Next
                                    End If
                                End If
                            End If
                            If serie_finale >= 3 And serie(3) = 1 Then
                                'serie 3
                                Dim row As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & 3 & "'") 'serie qualifica
                                If row.Length > 0 Then
                                    row_n("serie3") = Val(row(0)("totale")) 'tot serie
                                    If cb > 0 Then
                                        For ik As Integer = 50 To 1 Step -1
                                            If Mid(row(0)("piattelli"), ik, 1) = 1 Then row_n("CB3") = row_n("CB3") + 2 ^ (ik - 1)
                                        Next
                                    End If
                                End If
                            End If

                            ' For example, serie_finale 3 reads series 1 to 3, and this block and
                            ' all later ones are skipped, leaving serie4 to serie12 and CB4 to
                            ' CB12 at 0.
                            If serie_finale >= 4 And serie(4) = 1 Then
                                'serie 4
                                Dim row As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & 4 & "'") 'serie qualifica
                                If row.Length > 0 Then
                                    row_n("serie4") = Val(row(0)("totale")) 'tot serie
                                    If cb > 0 Then
                                        For ik As Integer = 50 To 1 Step -1
                                            If Mid(row(0)("piattelli"), ik, 1) = 1 Then row_n("CB4") = row_n("CB4") + 2 ^ (ik - 1)
                                        Next
                                    End If
                                End If
                            End If
                            If serie_finale >= 5 And serie(5) = 1 Then
                                Dim row As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & 5 & "'") 'serie qualifica
                                If row.Length > 0 Then
                                    row_n("serie5") = Val(row(0)("totale")) 'tot serie
                                    If cb > 0 Then
                                        For ik As Integer = 50 To 1 Step -1
                                            If Mid(row(0)("piattelli"), ik, 1) = 1 Then row_n("CB5") = row_n("CB5") + 2 ^ (ik - 1)
                                        Next
                                    End If
                                End If
                            End If
                            If serie_finale >= 6 And serie(6) = 1 Then
                                Dim row As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & 6 & "'") 'serie qualifica
                                If row.Length > 0 Then
                                    row_n("serie6") = Val(row(0)("totale")) 'tot serie
                                    If cb > 0 Then
                                        For ik As Integer = 50 To 1 Step -1
                                            If Mid(row(0)("piattelli"), ik, 1) = 1 Then row_n("CB6") = row_n("CB6") + 2 ^ (ik - 1)
                                        Next
                                    End If
                                End If
                            End If
                            If serie_finale >= 7 And serie(7) = 1 Then
                                Dim row As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & 7 & "'") 'serie qualifica
                                If row.Length > 0 Then
                                    row_n("serie7") = Val(row(0)("totale")) 'tot serie
                                    If cb > 0 Then
                                        For ik As Integer = 50 To 1 Step -1
                                            If Mid(row(0)("piattelli"), ik, 1) = 1 Then row_n("CB7") = row_n("CB7") + 2 ^ (ik - 1)
                                        Next
                                    End If
                                End If
                            End If
                            If serie_finale >= 8 And serie(8) = 1 Then
                                Dim row As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & 8 & "'") 'serie qualifica
                                If row.Length > 0 Then
                                    row_n("serie8") = Val(row(0)("totale")) 'tot serie
                                    If cb > 0 Then
                                        For ik As Integer = 50 To 1 Step -1
                                            If Mid(row(0)("piattelli"), ik, 1) = 1 Then row_n("CB8") = row_n("CB8") + 2 ^ (ik - 1)
                                        Next
                                    End If
                                End If
                            End If
                            If serie_finale >= 9 And serie(9) = 1 Then
                                Dim row As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & 9 & "'") 'serie qualifica
                                If row.Length > 0 Then
                                    row_n("serie9") = Val(row(0)("totale")) 'tot serie
                                    If cb > 0 Then
                                        For ik As Integer = 50 To 1 Step -1
                                            If Mid(row(0)("piattelli"), ik, 1) = 1 Then row_n("CB9") = row_n("CB9") + 2 ^ (ik - 1)
                                        Next
                                    End If
                                End If
                            End If
                            If serie_finale >= 10 And serie(10) = 1 Then
                                Dim row As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & 10 & "'") 'serie qualifica
                                If row.Length > 0 Then
                                    row_n("serie10") = Val(row(0)("totale")) 'tot serie
                                    If cb > 0 Then
                                        For ik As Integer = 50 To 1 Step -1
                                            If Mid(row(0)("piattelli"), ik, 1) = 1 Then row_n("CB10") = row_n("CB10") + 2 ^ (ik - 1)
                                        Next
                                    End If
                                End If
                            End If
                            If serie_finale >= 11 And serie(11) = 1 Then
                                Dim row As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & 11 & "'") 'serie qualifica
                                If row.Length > 0 Then
                                    row_n("serie11") = Val(row(0)("totale")) 'tot serie
                                    If cb > 0 Then
                                        For ik As Integer = 50 To 1 Step -1
                                            If Mid(row(0)("piattelli"), ik, 1) = 1 Then row_n("CB11") = row_n("CB11") + 2 ^ (ik - 1)
                                        Next
                                    End If
                                End If
                            End If
                            ' Only serie_finale values of 12 or more, including 1000, reach this
                            ' last series.
                            If serie_finale >= 12 And serie(12) = 1 Then
                                Dim row As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & 12 & "'") 'serie qualifica
                                If row.Length > 0 Then
                                    row_n("serie12") = Val(row(0)("totale")) 'tot serie
                                    If cb > 0 Then
                                        For ik As Integer = 50 To 1 Step -1
                                            If Mid(row(0)("piattelli"), ik, 1) = 1 Then row_n("CB12") = row_n("CB12") + 2 ^ (ik - 1)
                                        Next
                                    End If
                                End If
                            End If
                            ' Qualification shoot-offs are read only when finals are included.
                            If serie_finale = 1000 Then

                                ' The qualification shoot-off is stored as a separate result row
                                ' whose serie is "SQ". Only its first match is read.
                                Dim row As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & "SQ" & "'") 'shoot off qualifica
                                If row.Length > 0 Then
                                    ' A null cod_class_SQ leaves shq1 to shq5 at 0 and
                                    ' shoot_off_qua empty, so nothing is appended to the
                                    ' qualification display.
                                    If Not IsDBNull(row(0)("cod_class_SQ")) Then
                                        ' cod_class_SQ is a ";" list in which each "A" starts the
                                        ' next shoot-off round. totale is "base+round1+round2...",
                                        ' and z(0) is never used. With "3;A;3;5" and "25+4+3" for
                                        ' group 3: shq1=4, shq2=3 and shoot_off_qua="+4+3". The 5
                                        ' belongs to another group and is skipped.
                                        Dim xsq() As String = Split(row(0)("cod_class_SQ"), ";")
                                        Dim z() As String = New String(5) {}
                                        ' z gets one entry per "+"-separated part of totale. The
                                        ' z.Length tests below keep every index inside the array,
                                        ' so a short totale never fails.
                                        z = row(0)("totale").Split("+")
                                        ' fj starts at round 1. Entries listed before the first
                                        ' "A" therefore belong to round 1.
                                        Dim fj As Integer = 1
                                        For kj As Integer = 0 To xsq.Length - 1
                                            If xsq(kj) = "A" Then
                                                fj = fj + 1
                                            Else

                                                ' Empty entries, such as those produced by ";;" or a
                                                ' trailing ";", are skipped without affecting the
                                                ' round count.
                                                If xsq(kj) <> "" Then
                                                    ' Val turns the entry into a number before comparing
                                                    ' with codice. Only entries naming this group write
                                                    ' shoot-off values, while "A" markers still advance
                                                    ' the round for every group.
                                                    If Val(xsq(kj)) = codice Then

                                                        ' If codice is listed twice in one round, that round
                                                        ' is written and appended twice. For example, round
                                                        ' 2 would append "+3+3".
                                                        Select Case fj
                                                            Case 1
                                                                ' Round 1 assigns shoot_off_qua rather than
                                                                ' appending, so the text restarts there. A round
                                                                ' missing from totale leaves its shq at 0 but still
                                                                ' appends "+0". Rounds after the fifth are ignored.
                                                                If z.Length > 1 Then row_n("shq1") = Val(z(1))
                                                                row_n("shoot_off_qua") = "+" & row_n("shq1")
                                                            Case 2
                                                                If z.Length > 2 Then row_n("shq2") = Val(z(2))
                                                                row_n("shoot_off_qua") = row_n("shoot_off_qua") & "+" & row_n("shq2")
                                                            Case 3
                                                                If z.Length > 3 Then row_n("shq3") = Val(z(3))
                                                                row_n("shoot_off_qua") = row_n("shoot_off_qua") & "+" & row_n("shq3")
                                                            Case 4
                                                                If z.Length > 4 Then row_n("shq4") = Val(z(4))
                                                                row_n("shoot_off_qua") = row_n("shoot_off_qua") & "+" & row_n("shq4")
                                                            Case 5
                                                                If z.Length > 5 Then row_n("shq5") = Val(z(5))
                                                                row_n("shoot_off_qua") = row_n("shoot_off_qua") & "+" & row_n("shq5")
                                                        End Select
                                                    End If
                                                End If
                                            End If

                                        Next


                                    End If

                                End If
                            End If
                            ' Inactive or missing series are 0, so this sums only the series read
                            ' above.
                            row_n("tot_qualifica") = Val(row_n("serie1")) + Val(row_n("serie2")) + Val(row_n("serie3")) + Val(row_n("serie4")) + Val(row_n("serie5")) + Val(row_n("serie6")) + Val(row_n("serie7")) + Val(row_n("serie8")) + Val(row_n("serie9")) + Val(row_n("serie10")) + Val(row_n("serie11")) + Val(row_n("serie12"))

                            'traqnne i campi shoot off e semifinale
                            Dim fin As Integer = 1
                            ' fin 0 means qualification only. Otherwise the group's "finale" value
                            ' applies: 1 shows the final beside the qualification, and 2 adds the
                            ' final into totale.
                            If serie_finale < 1000 Then
                                fin = 0
                            Else
                                fin = finale
                            End If
                            row_n("tipo_finale") = fin 'stabilisco se considerare anche la finale nel tipo classifica ed eventuali shoot off
                            Select Case CInt(estrai_tipo_disciplina(disciplina))
                                Case 1, 2, 3
                                    ' The final and its shoot-off are only read for a full
                                    ' ranking, which is serie_finale 1000.
                                    If serie_finale = 1000 Then 'calcolo finale
                                        ' Unlike the second branch, this lookup has no squadra_F
                                        ' filter. The first "F" row of the shooter in this event
                                        ' is used whatever its group.
                                        Dim row As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & "F" & "'") 'serie finale
                                        If row.Length > 0 Then
                                            ' tot_finale holds only the numeric part of totale,
                                            ' read with Val.
                                            row_n("tot_finale") = Val(row(0)("totale")) 'tot serie
                                            ' A final total of zero leaves tot_fin_vista blank
                                            ' rather than showing "0".
                                            If row_n("tot_finale") > 0 Then row_n("tot_fin_vista") = row_n("tot_finale")
                                            ' CBF uses the same power-of-two sum over the first 50
                                            ' characters as the series countbacks.
                                            If cb > 0 Then
                                                For ik As Integer = 50 To 1 Step -1
                                                    If Mid(row(0)("piattelli"), ik, 1) = 1 Then row_n("CBF") = row_n("CBF") + 2 ^ (ik - 1)
                                                Next
                                            End If
                                        End If
                                        ' The final shoot-off uses its own result row with serie
                                        ' "SF". It is read even when no "F" row was found.
                                        Dim row2 As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & "SF" & "'") 'shoot off finale
                                        If row2.Length > 0 Then
                                            ' A null cod_class_SF leaves shf1 to shf5 at 0 and
                                            ' shoot_off_fin empty.
                                            If Not IsDBNull(row2(0)("cod_class_SF")) Then
                                                ' Same round layout as the qualification shoot-off
                                                ' above, but read from cod_class_SF and written to
                                                ' shf1 to shf5 and shoot_off_fin.
                                                Dim xsq() As String = Split(row2(0)("cod_class_SF"), ";")
                                                Dim z() As String = New String(5) {}
                                                z = row2(0)("totale").Split("+")
                                                ' The round counter restarts at 1 for the final
                                                ' shoot-off list, independently of the qualification
                                                ' list.
                                                Dim fj As Integer = 1
                                                For kj As Integer = 0 To xsq.Length - 1
                                                    If xsq(kj) = "A" Then
                                                        fj = fj + 1

                                                    Else
                                                        If xsq(kj) <> "" Then
                                                            If Val(xsq(kj)) = codice Then

                                                                Select Case fj
                                                                    Case 1
                                                                        If z.Length > 1 Then row_n("shf1") = Val(z(1))
                                                                        row_n("shoot_off_fin") = "+" & row_n("shf1")
                                                                    Case 2
                                                                        If z.Length > 2 Then row_n("shf2") = Val(z(2))
                                                                        row_n("shoot_off_fin") = row_n("shoot_off_fin") & "+" & row_n("shf2")
                                                                    Case 3
                                                                        If z.Length > 3 Then row_n("shf3") = Val(z(3))
                                                                        row_n("shoot_off_fin") = row_n("shoot_off_fin") & "+" & row_n("shf3")
                                                                    Case 4
                                                                        If z.Length > 4 Then row_n("shf4") = Val(z(4))
                                                                        row_n("shoot_off_fin") = row_n("shoot_off_fin") & "+" & row_n("shf4")
                                                                    Case 5
                                                                        If z.Length > 5 Then row_n("shf5") = Val(z(5))
                                                                        row_n("shoot_off_fin") = row_n("shoot_off_fin") & "+" & row_n("shf5")
                                                                End Select
                                                            End If
                                                        End If
                                                    End If
                                                Next
                                            End If

                                        End If
                                    End If
                                    ' finale 22 is listed only in the other branch, so here it
                                    ' matches no Case and totale stays 0.
                                    Select Case fin
                                        Case 0
                                            ' With fin 0 the final never counts. totale equals the
                                            ' qualification sum.
                                            row_n("totale") = Val(row_n("tot_qualifica"))
                                            ' For example, tot_qualifica 120 with shoot_off_qua
                                            ' "+4+3" gives "120+4+3". Without a shoot-off it is
                                            ' just "120".
                                            row_n("tot_qualifica_vista") = row_n("tot_qualifica") & row_n("shoot_off_qua")
                                            ' fin 0 can also happen with serie_finale 1000 when
                                            ' the group's finale is 0. Final values read above are
                                            ' then cleared here, so a qualification-only ranking
                                            ' never shows them.
                                            row_n("tot_finale") = 0
                                            row_n("tot_fin_vista") = ""
                                            row_n("shoot_off_fin") = ""
                                            row_n("shf1") = 0
                                            row_n("shf2") = 0
                                            row_n("shf3") = 0
                                            row_n("shf4") = 0
                                            row_n("shf5") = 0
                                        Case 1
                                            ' With fin 1 the final is shown but does not change
                                            ' totale.
                                            row_n("totale") = Val(row_n("tot_qualifica"))
                                            row_n("tot_qualifica_vista") = row_n("tot_qualifica") & row_n("shoot_off_qua")
                                            ' tot_finale is compared as text, so a final of
                                            ' exactly 0 leaves tot_finale_vista blank.
                                            If row_n("tot_finale") <> "0" Then
                                                ' For example, tot_finale 28 with shoot_off_fin "+2"
                                                ' gives "28+2".
                                                row_n("tot_finale_vista") = row_n("tot_finale") & row_n("shoot_off_fin")
                                            End If

                                        Case 2
                                            ' For example, a qualification of 120 and a final of
                                            ' 28 give totale 148, and with shoot_off_fin "+2" the
                                            ' final display becomes "148+2".
                                            row_n("totale") = Val(row_n("tot_qualifica")) + Val(row_n("tot_finale"))
                                            row_n("tot_qualifica_vista") = row_n("tot_qualifica") & row_n("shoot_off_qua")
                                            ' With fin 2 the final display shows the combined
                                            ' total followed by the final shoot-off, not the final
                                            ' score alone.
                                            row_n("tot_finale_vista") = row_n("totale") & row_n("shoot_off_fin")

                                    End Select

                                ' Any value from estrai_tipo_disciplina other than 1, 2 or 3 lands
                                ' here, including values with no special meaning in the first
                                ' branch.
                                Case Else

                                    ' In these disciplines the final is the sum of the F and F1 to
                                    ' F4 rows for this group, filtered by squadra_F. A row counts
                                    ' only when exactly one match exists.
                                    If serie_finale = 1000 Then 'calcolo finale
                                        ' squadra_F must equal this group's code. Results of a
                                        ' final shot for another group are therefore not counted
                                        ' for this one.
                                        Dim row As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND squadra_F=" & codice & " AND flag= " & 1 & "AND serie='" & "F" & "'") 'serie finale
                                        If row.Length = 1 Then
                                            ' tot_finale starts from the F row, or stays at its
                                            ' default 0, and F1 to F4 add to it. For example,
                                            ' F=10, F1=8 and F3=9 with F2 and F4 missing give 27.
                                            row_n("tot_finale") = Val(row(0)("totale")) 'tot serie
                                            ' tot_fin_vista is refreshed after each part, so it
                                            ' ends at the running total if that total is positive.
                                            If row_n("tot_finale") > 0 Then row_n("tot_fin_vista") = row_n("tot_finale")
                                        End If
                                        Dim row_1 As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND squadra_F=" & codice & " AND flag= " & 1 & "AND serie='" & "F1" & "'") 'serie finale
                                        If row_1.Length = 1 Then
                                            ' A part with two or more matching rows is left out of
                                            ' the sum, just like a missing part.
                                            row_n("tot_finale") = row_n("tot_finale") + Val(row_1(0)("totale"))
                                            If row_n("tot_finale") > 0 Then row_n("tot_fin_vista") = row_n("tot_finale")
                                        End If
                                        Dim row_2 As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND squadra_F=" & codice & " AND flag= " & 1 & "AND serie='" & "F2" & "'") 'serie finale
                                        If row_2.Length = 1 Then
                                            row_n("tot_finale") = row_n("tot_finale") + Val(row_2(0)("totale"))
                                            If row_n("tot_finale") > 0 Then row_n("tot_fin_vista") = row_n("tot_finale")
                                        End If
                                        Dim row_3 As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND squadra_F=" & codice & " AND flag= " & 1 & "AND serie='" & "F3" & "'") 'serie finale
                                        If row_3.Length = 1 Then
                                            row_n("tot_finale") = row_n("tot_finale") + Val(row_3(0)("totale"))
                                            If row_n("tot_finale") > 0 Then row_n("tot_fin_vista") = row_n("tot_finale")
                                        End If
                                        Dim row_4 As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND squadra_F=" & codice & " AND flag= " & 1 & "AND serie='" & "F4" & "'") 'serie finale
                                        If row_4.Length = 1 Then
                                            row_n("tot_finale") = row_n("tot_finale") + Val(row_4(0)("totale"))
                                            If row_n("tot_finale") > 0 Then row_n("tot_fin_vista") = row_n("tot_finale")
                                        End If
                                        ' Semifinal totals: s1 is S1 plus S3 and s2 is S2 plus S4,
                                        ' each counted only on a single match.
                                        Dim row_s1 As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND squadra_F=" & codice & " AND flag= " & 1 & "AND serie='" & "S1" & "'") 'serie semifinale
                                        If row_s1.Length = 1 Then
                                            ' s1 takes totale as stored, without Val. Because s1
                                            ' starts at 0, a shooter with only an S3 row still
                                            ' gets s1 equal to S3.
                                            row_n("s1") = row_s1(0)("totale")

                                        End If
                                        Dim row2_s1 As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND squadra_F=" & codice & " AND flag= " & 1 & "AND serie='" & "S3" & "'") 'serie semifinale
                                        If row2_s1.Length = 1 Then
                                            row_n("s1") = row_n("s1") + row2_s1(0)("totale")

                                        End If
                                        Dim row_s2 As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND squadra_F=" & codice & " AND flag= " & 1 & "AND serie='" & "S2" & "'") 'serie semifinale
                                        If row_s2.Length = 1 Then
                                            ' s2 is filled the same way from S2 and S4,
                                            ' independently of s1.
                                            row_n("s2") = row_s2(0)("totale")

                                        End If
                                        Dim row2_s2 As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND squadra_F=" & codice & " AND flag= " & 1 & "AND serie='" & "S4" & "'") 'serie semifinale
                                        If row2_s2.Length = 1 Then
                                            row_n("s2") = row_n("s2") + row2_s2(0)("totale")

                                        End If
                                        ' The semifinal shoot-off row is not filtered by
                                        ' squadra_F. Its group list in cod_class_SS decides
                                        ' instead whether it belongs to this group.
                                        Dim rowSS As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & "SS" & "'") 'serie semifinale squadra
                                        If rowSS.Length > 0 Then
                                            If Not IsDBNull(rowSS(0)("cod_class_SS")) Then
                                                ' The semifinal shoot-off is credited when this
                                                ' group code appears in cod_class_SS. It goes to sh1
                                                ' if s1 is non-zero, otherwise to sh2 if s2 is
                                                ' non-zero, and is dropped if both are zero.
                                                Dim sq() As String = Split(rowSS(0)("cod_class_SS"), ";")
                                                ' ki records whether this group's code was found in
                                                ' the list.
                                                Dim ki As Integer = 0
                                                For kj As Integer = 0 To sq.Length - 1
                                                    ' Val of an empty entry is 0. With codice 0, an
                                                    ' empty entry in the list therefore also counts as a
                                                    ' match.
                                                    If Val(sq(kj)) = codice Then
                                                        ki = 1 'tiratore creata da squadra in semifinale
                                                        Exit For
                                                    End If
                                                Next
                                                If ki = 1 Then
                                                    ' sh1 and sh2 take the whole totale text of the SS
                                                    ' row, not a split part.
                                                    If row_n("s1") <> 0 Then
                                                        row_n("sh1") = rowSS(0)("totale")
                                                    Else
                                                        If row_n("s2") <> 0 Then
                                                            row_n("sh2") = rowSS(0)("totale")
                                                        End If

                                                    End If
                                                End If
                                            End If
                                        End If
                                        ' The final shoot-off row here has no squadra_F filter
                                        ' either. Membership comes from cod_class_SF.
                                        Dim rowSF As DataRow() = ds_risultati.Select("gara=" & gara_sel & " AND pettorale= " & dt_tmp_ind.Rows(i)("pettorale") & " AND flag= " & 1 & "AND serie='" & "SF" & "'") 'serie finale squadra
                                        If rowSF.Length > 0 Then
                                            If Not IsDBNull(rowSF(0)("cod_class_SF")) Then
                                                ' In these disciplines the final shoot-off keeps the
                                                ' whole totale text and has no "A" round markers.
                                                ' With "0+3+2", shf1=3 and shf2=2.
                                                Dim sq() As String = Split(rowSF(0)("cod_class_SF"), ";")
                                                Dim ki As Integer = 0
                                                For kj As Integer = 0 To sq.Length - 1
                                                    If Val(sq(kj)) = codice Then
                                                        ki = 1 'tiratore creata da squadra in finale
                                                        Exit For
                                                    End If
                                                Next
                                                If ki = 1 Then
                                                    'shoot off finale x squadra associata
                                                    row_n("shoot_off_fin") = rowSF(0)("totale")
                                                    Dim a() As String = New String(5) {}
                                                    ' Unlike the first branch, every part after the
                                                    ' first is copied by position. There are no round
                                                    ' markers, and there is no check that the list names
                                                    ' this group in a particular round.
                                                    a = rowSF(0)("totale").Split("+")

                                                    ' Parts beyond the sixth are not stored in any shf
                                                    ' column, though they remain in shoot_off_fin.
                                                    If a.Length > 1 Then row_n("shf1") = Val(a(1))
                                                    If a.Length > 2 Then row_n("shf2") = Val(a(2))
                                                    If a.Length > 3 Then row_n("shf3") = Val(a(3))
                                                    If a.Length > 4 Then row_n("shf4") = Val(a(4))
                                                    If a.Length > 5 Then row_n("shf5") = Val(a(5))
                                                End If
                                            End If

                                        End If
                                    End If
                                    ' The same fin values as in the first branch apply here, plus
                                    ' 22.
                                    Select Case fin
                                        Case 0
                                            row_n("totale") = Val(row_n("tot_qualifica"))
                                            row_n("tot_qualifica_vista") = row_n("tot_qualifica") & row_n("shoot_off_qua")
                                            ' fin 0 clears the final score and its shoot-off, so
                                            ' the row shows the qualification only.
                                            row_n("tot_finale") = 0
                                            row_n("shoot_off_fin") = ""
                                            row_n("shf1") = 0
                                            row_n("shf2") = 0
                                            row_n("shf3") = 0
                                            row_n("shf4") = 0
                                            row_n("shf5") = 0
                                        Case 1
                                            row_n("totale") = Val(row_n("tot_qualifica"))
                                            ' Val is applied before concatenation here. For a
                                            ' whole-number sum the text is the same as in the
                                            ' first branch.
                                            row_n("tot_qualifica_vista") = Val(row_n("tot_qualifica")) & row_n("shoot_off_qua")
                                            If row_n("tot_finale") <> "0" Then
                                                row_n("tot_finale_vista") = row_n("tot_finale") & row_n("shoot_off_fin")
                                            End If

                                        Case 2
                                            ' As in the first branch, fin 2 folds the final into
                                            ' totale. For example, 120 plus 28 gives 148.
                                            row_n("totale") = Val(row_n("tot_qualifica")) + Val(row_n("tot_finale"))
                                            row_n("tot_qualifica_vista") = row_n("tot_qualifica") & row_n("shoot_off_qua")
                                            row_n("tot_finale_vista") = row_n("totale") & row_n("shoot_off_fin")
                                        ' Same display as fin 1. Only this branch handles 22.
                                        Case 22
                                            row_n("totale") = Val(row_n("tot_qualifica"))
                                            row_n("tot_qualifica_vista") = Val(row_n("tot_qualifica")) & row_n("shoot_off_qua")
                                            If row_n("tot_finale") <> "0" Then
                                                row_n("tot_finale_vista") = row_n("tot_finale") & row_n("shoot_off_fin")
                                            End If
                                    End Select

                            End Select

                            ' Status 2 zeroes only the totals and their display values after
                            ' scoring. Series and countback columns keep their loaded values.
                            If row_n("ingara") = 2 Then
                                'atleta DNF
                                row_n("totale") = 0
                                row_n("tot_qualifica") = 0
                                ' After this reset, a status 2 row keeps its series, countback and
                                ' shoot-off columns, but all totals read as zero.
                                row_n("tot_qualifica_vista") = 0
                                row_n("tot_finale") = 0
                                row_n("tot_fin_vista") = ""
                                row_n("tot_finale_vista") = ""

                            End If

                            ' Columns are reordered by field only when no series selection was
                            ' made and the event's header names pass the check. A flagCC of zero
                            ' or less skips the reordering.
                            If selez_and_or = "1000" Then ' se non ho fatto selezioni di serie vuol dire che ho  i campinomi definitivi
                                ' The columns are reordered only when
                                ' controlloClassificheNomiCampiIntestazione accepts the event's
                                ' header names. Otherwise series stay in their natural columns 1
                                ' to 12.
                                If controlloClassificheNomiCampiIntestazione(gara_sel) = True Then
                                    'introdotto per visualizzare singole serie e sommati tutti correttamente per ogni atleta
                                    Dim flagCC As Integer = getFlagCC(n_serie, n_finale, -1)
                                    ' getFlagCC receives n_serie, n_finale and -1. Its result both
                                    ' gates the reordering and selects the placement scheme
                                    ' further down.
                                    If flagCC > 0 Then
                                        ' Series 1 to 8 and their countback values are saved and
                                        ' cleared so they can be placed back by field. Series 9 to
                                        ' 12 are never moved. tot_qualifica was summed before this
                                        ' step, so the move never changes the total.
                                        Dim sr1 = row_n("serie1")
                                        Dim sr2 = row_n("serie2")
                                        Dim sr3 = row_n("serie3")
                                        Dim sr4 = row_n("serie4")
                                        Dim sr5 = row_n("serie5")
                                        Dim sr6 = row_n("serie6")
                                        Dim sr7 = row_n("serie7")
                                        Dim sr8 = row_n("serie8")
                                        Dim cb1 = row_n("CB1")
                                        Dim cb2 = row_n("CB2")
                                        Dim cb3 = row_n("CB3")
                                        Dim cb4 = row_n("CB4")
                                        Dim cb5 = row_n("CB5")
                                        Dim cb6 = row_n("CB6")
                                        Dim cb7 = row_n("CB7")
                                        Dim cb8 = row_n("CB8")
                                        ' CBF is saved and written back unchanged. The final
                                        ' countback is never moved between columns.
                                        Dim cbf = row_n("CBF")
                                        ' Clearing series 1 to 8 first means a series that finds
                                        ' no rotation row, or whose field matches no flagCB entry,
                                        ' ends up as 0.
                                        row_n("serie1") = 0
                                        row_n("serie2") = 0
                                        row_n("serie3") = 0
                                        row_n("serie4") = 0
                                        row_n("serie5") = 0
                                        row_n("serie6") = 0
                                        row_n("serie7") = 0
                                        row_n("serie8") = 0
                                        row_n("CB1") = 0
                                        row_n("CB2") = 0
                                        row_n("CB3") = 0
                                        row_n("CB4") = 0
                                        row_n("CB5") = 0
                                        row_n("CB6") = 0
                                        row_n("CB7") = 0
                                        row_n("CB8") = 0
                                        row_n("CBF") = cbf


                                        'create vettore per indicare per ogni setup l'ordine del flag CB
                                        Dim elenco_campi_usati As String = "00;00;00;00;00;00;00;00"
                                        ' ic 100 marks that campo_rif has not been found among the
                                        ' used fields yet.
                                        Dim ic As Integer = 100 'init
                                        ' il is the next free slot in elenco_campi_usati, counted
                                        ' from 1. It is also the count of packed fields plus one.
                                        Dim il As Integer = 1
                                        ' Packs the non-zero campo1 to campo8 values, in order, as
                                        ' two-digit entries into elenco_campi_usati. il ends as one
                                        ' more than the number of fields used, and ic is the 1-based
                                        ' position of campo_rif among them. Field numbers must fit
                                        ' in two digits, because each entry is written into a
                                        ' three-character slot.
                                        If xx1 > 0 Then
                                            ' Slot il occupies characters il*3-2 to il*3. For
                                            ' example, campo1=3 writes "03;" into characters 1 to
                                            ' 3, and campo2=12 writes "12;" into characters 4 to
                                            ' 6. The string always stays 24 characters long.
                                            If xx1 < 10 Then
                                                Mid(elenco_campi_usati, il * 3 - 2, 3) = "0" & xx1 & ";"
                                            Else
                                                Mid(elenco_campi_usati, il * 3 - 2, 3) = xx1 & ";"
                                            End If
                                            ' campo_rif is compared with the field number, not
                                            ' with the slot. If two campo columns hold the same
                                            ' number, the later one sets ic.
                                            If xx13 = xx1 Then
                                                ic = il
                                            End If
                                            il = il + 1
                                        End If
                                        ' A zero field leaves no gap. For example, campo1=3,
                                        ' campo2=0 and campo3=7 give "03;07;00;00;00;00;00;00" and
                                        ' il=3.
                                        If xx2 > 0 Then
                                            If xx2 < 10 Then
                                                Mid(elenco_campi_usati, il * 3 - 2, 3) = "0" & xx2 & ";"
                                            Else
                                                Mid(elenco_campi_usati, il * 3 - 2, 3) = xx2 & ";"
                                            End If
                                            If xx13 = xx2 Then
                                                ic = il
                                            End If
                                            il = il + 1
                                        End If
                                        If xx3 > 0 Then
                                            If xx3 < 10 Then
                                                Mid(elenco_campi_usati, il * 3 - 2, 3) = "0" & xx3 & ";"
                                            Else
                                                Mid(elenco_campi_usati, il * 3 - 2, 3) = xx3 & ";"
                                            End If
                                            If xx13 = xx3 Then
                                                ic = il
                                            End If

                                            il = il + 1

                                        End If
                                        If xx4 > 0 Then
                                            If xx4 < 10 Then
                                                Mid(elenco_campi_usati, il * 3 - 2, 3) = "0" & xx4 & ";"
                                            Else
                                                Mid(elenco_campi_usati, il * 3 - 2, 3) = xx4 & ";"
                                            End If
                                            If xx13 = xx4 Then
                                                ic = il
                                            End If
                                            il = il + 1

                                        End If
                                        If xx5 > 0 Then
                                            If xx5 < 10 Then
                                                Mid(elenco_campi_usati, il * 3 - 2, 3) = "0" & xx5 & ";"
                                            Else
                                                Mid(elenco_campi_usati, il * 3 - 2, 3) = xx5 & ";"
                                            End If
                                            If xx13 = xx5 Then
                                                ic = il
                                            End If
                                            il = il + 1
                                        End If
                                        If xx6 > 0 Then
                                            If xx6 < 10 Then
                                                Mid(elenco_campi_usati, il * 3 - 2, 3) = "0" & xx6 & ";"
                                            Else
                                                Mid(elenco_campi_usati, il * 3 - 2, 3) = xx6 & ";"
                                            End If
                                            If xx13 = xx6 Then
                                                ic = il
                                            End If
                                            il = il + 1

                                        End If
                                        If xx7 > 0 Then
                                            If xx7 < 10 Then
                                                Mid(elenco_campi_usati, il * 3 - 2, 3) = "0" & xx7 & ";"
                                            Else
                                                Mid(elenco_campi_usati, il * 3 - 2, 3) = xx7 & ";"
                                            End If
                                            If xx13 = xx7 Then
                                                ic = il
                                            End If
                                            il = il + 1
                                        End If
                                        If xx8 > 0 Then
                                            If xx8 < 10 Then
                                                Mid(elenco_campi_usati, il * 3 - 2, 3) = "0" & xx8 & ";"
                                            Else
                                                Mid(elenco_campi_usati, il * 3 - 2, 3) = xx8 & ";"
                                            End If
                                            If xx13 = xx8 Then
                                                ic = il
                                            End If
                                            il = il + 1
                                        End If
                                        ' If campo_rif matches none of the used fields, the last
                                        ' used field is taken as the reference.
                                        If ic = 100 Then ic = il - 1
                                        ' flagCB is read from index 1. Entries from il onwards
                                        ' stay 0, so with fewer than eight fields the unused
                                        ' positions hold 0.
                                        Dim flagCB(8) As Integer
                                        Dim xxq() As String = New String(8) {}
                                        ' Splitting the 24-character list gives nine entries, the
                                        ' last one empty. Only the first il-1 entries are read.
                                        xxq = Split(elenco_campi_usati, ";")
                                        ' cp starts on the reference field's slot and moves back
                                        ' one slot for each flagCB entry filled.
                                        Dim cp As Integer = ic
                                        ' Walks the used fields backwards from the reference field
                                        ' and wraps round, so the reference field ends in the last
                                        ' slot. With campo1 to campo4 set to 3, 5, 7 and 2 and
                                        ' campo_rif set to 5, flagCB(1) to flagCB(4) become 7, 2,
                                        ' 3 and 5: the rotation starts right after the reference
                                        ' field.
                                        For i2 As Integer = il - 1 To 1 Step -1
                                            ' xxq is zero-based, so slot cp is read as xxq(cp-1).
                                            ' For example, with ic=2 the first value taken is
                                            ' xxq(1), the reference field itself, and it goes into
                                            ' the last used flagCB slot.
                                            flagCB(i2) = Val(xxq(cp - 1))
                                            cp = cp - 1
                                            ' After slot 1, cp wraps to the last used slot. When
                                            ' no field is set, il is 1 and ic becomes 0, the loop
                                            ' does not run, and every flagCB stays 0.
                                            If cp = 0 Then cp = il - 1


                                        Next
                                        'qui ho i flag cb riordinati opportunatamente
                                        Dim dtt As DataRow() = ds_squadre.Select("gara=" & gara_sel & " AND pettorale=" & dt_tmp_ind.Rows(i)("pettorale"))
                                        ' Only the first squad row of the shooter is used. With no
                                        ' squad row, no series is placed back, so serie1 to serie8
                                        ' and CB1 to CB8 stay 0 while tot_qualifica keeps its
                                        ' earlier sum.
                                        If dtt.Length > 0 Then

                                            ' h2 is the series number. For each series, the
                                            ' squad's rotation row in ds_odt gives the field
                                            ' (campo) the squad shot that series on.
                                            For h2 As Integer = 1 To 8
                                                Dim dtt2 As DataRow()

                                                ' For these two disciplines the rotation is looked
                                                ' up by the squadravera column instead of squadra.
                                                If disciplina = nome_disciplina(9) Or disciplina = nome_disciplina(15) Then
                                                    ' In both lookups the series number is matched as
                                                    ' text, so serie must be stored as the plain digit,
                                                    ' such as "3".
                                                    dtt2 = ds_odt.Select("gara=" & gara_sel & " AND squadravera=" & dtt(0)("squadra") & " AND serie='" & h2 & "'")

                                                Else
                                                    dtt2 = ds_odt.Select("gara=" & gara_sel & " AND squadra=" & dtt(0)("squadra") & " AND serie='" & h2 & "'")

                                                End If
                                                ' A series with no rotation row for the squad is not
                                                ' placed back, and its column stays zero.
                                                If dtt2.Length > 0 Then
                                                    Dim r1 As Object
                                                    Dim r2 As Object
                                                    ' r1 and r2 take the saved score and countback of
                                                    ' series h2, so the Case blocks below only decide
                                                    ' the target column.
                                                    Select Case h2
                                                        Case 1
                                                            r1 = sr1
                                                            r2 = cb1
                                                        Case 2
                                                            r1 = sr2
                                                            r2 = cb2
                                                        Case 3
                                                            r1 = sr3
                                                            r2 = cb3
                                                        Case 4
                                                            r1 = sr4
                                                            r2 = cb4
                                                        Case 5
                                                            r1 = sr5
                                                            r2 = cb5
                                                        Case 6
                                                            r1 = sr6
                                                            r2 = cb6
                                                        Case 7
                                                            r1 = sr7
                                                            r2 = cb7
                                                        Case 8
                                                            r1 = sr8
                                                            r2 = cb8
                                                    End Select
                                                    ' flagCC selects how the field a series was shot on
                                                    ' maps to a column. When a Case lists a field twice,
                                                    ' the first matching flagCB wins. Any flagCC value
                                                    ' not listed leaves series 1 to 8 and CB1 to CB8 at
                                                    ' the zeros set above.
                                                    Select Case flagCC

                                                        ' One column per field position: the series goes to
                                                        ' the column whose flagCB holds the field it was
                                                        ' shot on. If two series were shot on the same
                                                        ' field, the later one overwrites the earlier.
                                                        Case 1, 4, 5, 7, 8, 10, 11 '28 serie, 4 finale; es 7+3)

                                                            ' For example, with flagCB(1) to flagCB(4) set to 7,
                                                            ' 2, 3 and 5, a series shot on field 3 goes into
                                                            ' serie3 and CB3. Because unused flagCB entries are
                                                            ' 0, a rotation row with campo 0 would match the
                                                            ' first of them.
                                                            Select Case dtt2(0)("campo")
                                                                Case flagCB(1)
                                                                    row_n("serie1") = r1
                                                                    row_n("CB1") = r2
                                                                Case flagCB(2)
                                                                    row_n("serie2") = r1
                                                                    row_n("CB2") = r2
                                                                Case flagCB(3)
                                                                    row_n("serie3") = r1
                                                                    row_n("CB3") = r2
                                                                Case flagCB(4)
                                                                    row_n("serie4") = r1
                                                                    row_n("CB4") = r2
                                                                Case flagCB(5)
                                                                    row_n("serie5") = r1
                                                                    row_n("CB5") = r2
                                                                Case flagCB(6)
                                                                    row_n("serie6") = r1
                                                                    row_n("CB6") = r2
                                                                Case flagCB(7)
                                                                    row_n("serie7") = r1
                                                                    row_n("CB7") = r2
                                                                Case flagCB(8)
                                                                    row_n("serie8") = r1
                                                                    row_n("CB8") = r2
                                                            End Select

                                                        ' Only four field positions are used. Series 1 to 4
                                                        ' go into columns 1 to 4 and series 5 to 8 into
                                                        ' columns 5 to 8, by field position.
                                                        Case 2
                                                            'c'è la finale (supposta come serie 5,6,7,8 niente prima di 7+3
                                                            Select Case dtt2(0)("campo")
                                                                ' For example, with flagCB(1) to flagCB(4) set to 7,
                                                                ' 2, 3 and 5, series 6 shot on field 7 matches
                                                                ' flagCB(1) and, since h2 is 5 or more, goes into
                                                                ' serie5.
                                                                Case flagCB(1)
                                                                    If h2 < 5 Then
                                                                        row_n("serie1") = r1
                                                                        row_n("CB1") = r2
                                                                    Else
                                                                        row_n("serie5") = r1
                                                                        row_n("CB5") = r2
                                                                    End If

                                                                Case flagCB(2)
                                                                    If h2 < 5 Then
                                                                        row_n("serie2") = r1
                                                                        row_n("CB2") = r2
                                                                    Else
                                                                        row_n("serie6") = r1
                                                                        row_n("CB6") = r2
                                                                    End If

                                                                Case flagCB(3)
                                                                    If h2 < 5 Then
                                                                        row_n("serie3") = r1
                                                                        row_n("CB3") = r2
                                                                    Else
                                                                        row_n("serie7") = r1
                                                                        row_n("CB7") = r2
                                                                    End If
                                                                Case flagCB(4)
                                                                    If h2 < 5 Then
                                                                        row_n("serie4") = r1
                                                                        row_n("CB4") = r2
                                                                    Else
                                                                        row_n("serie8") = r1
                                                                        row_n("CB8") = r2
                                                                    End If

                                                            End Select

                                                        ' Only two field positions are used. Series pairs
                                                        ' 1-2, 3-4, 5-6 and 7-8 go to odd columns for the
                                                        ' first field and even columns for the second.
                                                        Case 3, 9
                                                            'caso con 4 finali
                                                            Select Case dtt2(0)("campo")
                                                                ' For example, series 4 shot on the field in
                                                                ' flagCB(2) goes into serie4, and series 5 shot on
                                                                ' the field in flagCB(1) goes into serie5. Fields
                                                                ' matching neither flagCB(1) nor flagCB(2) place
                                                                ' nothing.
                                                                Case flagCB(1)
                                                                    Select Case h2
                                                                        Case 1, 2
                                                                            row_n("serie1") = r1
                                                                            row_n("CB1") = r2
                                                                        Case 3, 4
                                                                            row_n("serie3") = r1
                                                                            row_n("CB3") = r2
                                                                        Case 5, 6
                                                                            row_n("serie5") = r1
                                                                            row_n("CB5") = r2
                                                                        Case 7, 8
                                                                            row_n("serie7") = r1
                                                                            row_n("CB7") = r2
                                                                    End Select

                                                                Case flagCB(2)
                                                                    Select Case h2
                                                                        Case 1, 2
                                                                            row_n("serie2") = r1
                                                                            row_n("CB2") = r2
                                                                        Case 3, 4
                                                                            row_n("serie4") = r1
                                                                            row_n("CB4") = r2
                                                                        Case 5, 6
                                                                            row_n("serie6") = r1
                                                                            row_n("CB6") = r2
                                                                        Case 7, 8
                                                                            row_n("serie8") = r1
                                                                            row_n("CB8") = r2
                                                                    End Select

                                                            End Select
                                                        ' Three field positions are used. Series 1 to 3 fill
                                                        ' columns 1 to 3 and series 4 to 8 fill columns 4 to
                                                        ' 6, by field position.
                                                        Case 6
                                                            Select Case dtt2(0)("campo")
                                                                ' For example, series 5 shot on the field in
                                                                ' flagCB(2) goes into serie5. Series 4 to 8 share
                                                                ' columns 4 to 6, so a later series on the same
                                                                ' field overwrites an earlier one.
                                                                Case flagCB(1)
                                                                    If h2 < 4 Then
                                                                        row_n("serie1") = r1
                                                                        row_n("CB1") = r2
                                                                    Else
                                                                        row_n("serie4") = r1
                                                                        row_n("CB4") = r2
                                                                    End If

                                                                Case flagCB(2)
                                                                    If h2 < 4 Then
                                                                        row_n("serie2") = r1
                                                                        row_n("CB2") = r2
                                                                    Else
                                                                        row_n("serie5") = r1
                                                                        row_n("CB5") = r2
                                                                    End If

                                                                Case flagCB(3)
                                                                    If h2 < 4 Then
                                                                        row_n("serie3") = r1
                                                                        row_n("CB3") = r2
                                                                    Else
                                                                        row_n("serie6") = r1
                                                                        row_n("CB6") = r2
                                                                    End If

                                                            End Select

                                                    End Select

                                                End If

                                            Next


                                        End If

                                    End If
                                End If
                            Else
                                ' With a series selection, only series 1 to 8 are saved here, so
                                ' every selected number must be between 1 and 8.
                                Dim sr(8) 'array serie
                                ' sr and cbs are indexed 1 to 8, and index 0 is never used. Series
                                ' 9 to 12 are neither saved nor cleared here, so their columns
                                ' keep the values read above.
                                Dim cbs(8) 'array cb
                                For i2 As Integer = 1 To 8
                                    ' Each series and countback is saved before its column is
                                    ' cleared. The packing below then reads only saved values,
                                    ' even when it writes into a column it has already read.
                                    sr(i2) = row_n("serie" & i2)
                                    row_n("serie" & i2) = 0
                                    cbs(i2) = row_n("CB" & i2)
                                    row_n("CB" & i2) = 0
                                Next

                                ' pp is the next target column, starting at serie1 and CB1.
                                Dim pp As Integer = 1
                                ' Packs the selected series into the leading columns in reverse
                                ' order of the selection string. With "1;3;5", serie1 takes series
                                ' 5, serie2 takes series 3 and serie3 takes series 1.
                                For i2 As Integer = vv.Length - 1 To 0 Step -1
                                    ' Each vv entry is text and converts implicitly to an index,
                                    ' for example "5" to 5. Columns after the last packed one stay
                                    ' 0, and tot_qualifica is already summed, so packing never
                                    ' changes the total.
                                    row_n("serie" & pp) = sr(vv(i2))
                                    row_n("CB" & pp) = cbs(vv(i2))
                                    pp = pp + 1
                                Next


                            End If
                        End If
                        ' Status 1 rows are built but never added. AcceptChanges leaves each added
                        ' row Unchanged.
                        If row_n("ingara") <> 1 Then 'se non è ritirato
                            ' Every row that reaches here is added, including rows with status 3
                            ' or 4, which keep zero scores.
                            dt.Rows.Add(row_n)
                            ' AcceptChanges after each Add leaves the table with no pending
                            ' changes. The method therefore returns dt with every row Unchanged.
                            dt.AcceptChanges()
                        End If
                    End If
                Next
            End If
        End If
        ' No sorting or ranking is done here. Rows come back in shooter order with posizione 1000
        ' and rank 0. With no As clause on the function, the table is returned as Object.
        Return dt

    End Function
End Class
