' Places a final chosen from the ranking onto a field and heat. Button2_Click checks the entered
' field and heat and refuses the heat when tab_ep_nomi already holds a row there. It reads the
' entry's series from ds_squadre, writes one heat row to tab_odt and adds the same row to ds_odt.
' It then works out a final type from vg_code_class_estratta, vg_tipo_team and dt_classifica, and
' calls estrai_solo_una_squadra with numeric arguments chosen by discipline and series. Some cases
' also write extra heat rows (S3, S4, F1 to F4) on the heats that follow, each followed by another
' estrai_solo_una_squadra call.
Imports Resources.Master.Resources

Partial Public Class F_G_Classifiche_Fitasc
    Inherits System.Windows.Forms.Form

    ' FORM TO ESTRAI FINALI FROM CLASSIFICHE 

    'groupBox FINALE
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click


        Dim query_odt As String
        Dim tipo_disciplina As Integer
        Dim tipo_finale As Integer
        Dim serie_finale As String
        Dim sValore As Integer
        ' Set by whichever block below first calls estrai_solo_una_squadra for the entry, so that
        ' the later blocks for the same placement are skipped.
        Dim squadra_estratta As Boolean = False

        '_________________________________________________
        ' controllo che siano inseriti tutti i dati 
        If C_Mask1.MaskedTextBox1.Text = "" Or C_Mask2.MaskedTextBox1.Text = "" Or Val(C_Mask1.MaskedTextBox1.Text) = 0 Or Val(C_Mask1.MaskedTextBox1.Text) > 8 Or Val(C_Mask2.MaskedTextBox1.Text) = 0 Then
            MsgBox(stringhe.F_G_Class_msg3, vbInformation, "Multi-Pull")
            Return
        End If

        ' campo e batteria devono essere numeri interi 
        If Not Integer.TryParse(C_Mask1.MaskedTextBox1.Text, sValore) Or Not Integer.TryParse(C_Mask2.MaskedTextBox1.Text, sValore) Then
            MsgBox(stringhe.F_G_Class_msg3, vbInformation, "Multi-Pull")
            Return
        End If

        '_________________________________________________
        'controllo che la squadra o gara non sia gia' stata schierata  
        Dim dt As DataTable
        ' A row in tab_ep_nomi for this field and heat means something is already placed there.
        ' Nothing has been written yet, so returning leaves no partial state.
        dt = GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & C_Mask1.MaskedTextBox1.Text & " AND batteria=" & C_Mask2.MaskedTextBox1.Text)
        If dt.Rows.Count > 0 Then
            MsgBox(stringhe.F_G_FormaSquadre_msg9, vbInformation, "Multi-Pull")
            Return
        End If
        '_________________________________________________
        'estraggo la serie della squadra selezionata in classifica 
        Dim rows() As DataRow
        ' Default series, kept when no ranking row matches the lookup below.
        serie_finale = "F"

        ' Looks up the entry numero_finale_in_vista in the selected competition, accepting only
        ' the seven listed series. If several rows match, the series of the first one is used.
        rows = ds_squadre.Select("gara=" & vg_gara_sel & " and SQUADRA=" & numero_finale_in_vista & " AND (serie='MB' OR serie='MG' OR serie='S1' OR serie='S2' OR serie='S3' OR serie='S4' OR serie='F')")
        If rows.Length > 0 Then
            serie_finale = rows(0).Item("serie")
        End If

        ' An individual final in series F of type 1 or 22 also takes the heats after the entered
        ' one (F1, and F2 to F4 for discipline 7; see the end of this Sub), so they must be free
        ' too. The final type is read as it is below.
        If estrai_tipo_disciplina(vg_discipline_atene) = 0 And vg_tipo_team = 0 And serie_finale = "F" Then
            ' Codes from 200 up give 1. Lower codes take tipo_finale from the first dt_classifica
            ' row, or 0 when that value is DBNull. This matches how the later block treats
            ' vg_tipo_team = 0.
            tipo_finale = IIf(vg_code_class_estratta < 200, 0, 1)
            If vg_code_class_estratta < 200 AndAlso Not IsDBNull(dt_classifica.Rows(0)("tipo_finale")) Then tipo_finale = dt_classifica.Rows(0)("tipo_finale")
            If tipo_finale = 1 Or tipo_finale = 22 Then
                ' Tests the heats above the entered one: heat+1 only, or heat+1 to heat+4 for
                ' discipline 7. With heat 5 and another discipline the range is batteria > 5 and
                ' <= 6, so only heat 6 is tested.
                dt = epmenu.leggo("SELECT * FROM tab_ep_nomi WHERE n_campo=@p0 AND batteria>@p1 AND batteria<=@p2", CInt(C_Mask1.MaskedTextBox1.Text), CInt(C_Mask2.MaskedTextBox1.Text), CInt(C_Mask2.MaskedTextBox1.Text) + IIf(vg_discipline_atene = nome_disciplina(7), 4, 1))
                If dt.Rows.Count > 0 Then
                    MsgBox(stringhe.F_G_FormaSquadre_msg9, vbInformation, "Multi-Pull")
                    Return
                End If
            End If
        End If

        '_________________________________________________
        ' insert in DB tab_odt 
        ' estraggo anche in ds_odt per velocizzare caricamento 
        Dim s As New parametri_operate_db
        ' The heat row. time and durata are the minute values times 60, squadravera and
        ' batteriavera repeat squadra and batteria, and squadra_F stores vg_code_class_estratta.
        s.query_operate = "INSERT INTO tab_odt (gara, campo, batteria, giorno, squadra, serie, time, durata, squadravera, batteriavera, squadra_F) values (" & vg_gara_sel & ", " & C_Mask1.MaskedTextBox1.Text & ", " & C_Mask2.MaskedTextBox1.Text & "," & giorno_gara & ", " & numero_finale_in_vista & ",'" & serie_finale & "', " & time_minuti * 60 & ", " & vg_durata_batteria_m * 60 & "," & numero_finale_in_vista & "," & C_Mask2.MaskedTextBox1.Text & "," & vg_code_class_estratta & ")"
        operate_db_multi(s)

        Dim dbRow As DataRow
        dbRow = ds_odt.NewRow
        dbRow("gara") = vg_gara_sel
        dbRow("campo") = C_Mask1.MaskedTextBox1.Text
        dbRow("batteria") = C_Mask2.MaskedTextBox1.Text
        dbRow("giorno") = giorno_gara
        dbRow("squadra") = numero_finale_in_vista
        dbRow("serie") = serie_finale
        dbRow("time") = time_minuti * 60
        dbRow("durata") = vg_durata_batteria_m * 60
        dbRow("squadravera") = numero_finale_in_vista
        dbRow("batteriavera") = C_Mask2.MaskedTextBox1.Text
        dbRow("squadra_F") = vg_code_class_estratta
        ds_odt.Rows.Add(dbRow)
        ' AcceptChanges marks the new row as unchanged because the INSERT above has already
        ' written it to tab_odt. Every later insert in this Sub follows the same pattern.
        ds_odt.AcceptChanges()
        ' Set once the heat row is stored, before any extraction call.
        flag_barra_estrai = 4

        'estrai tutte le squadre elencate ancora presenti 
        Me.Cursor = Cursors.WaitCursor

        ' Gives the same value that the early check for following heats tested against 0.
        tipo_disciplina = estrai_tipo_disciplina(vg_discipline_atene)

        'tipo_finale = 0 estraggo solo prime, tipo_finale = 1 estraggo solo secondi  ....
        tipo_finale = 0
        ' Ranking codes below 200, and codes from 200 up with vg_tipo_team 2, take the final type
        ' from the first dt_classifica row, or 0 if that is DBNull. Other codes from 200 up get 1.
        ' For example, code 210 with vg_tipo_team 0 gives 1.
        If ((vg_code_class_estratta < 200) Or (vg_code_class_estratta >= 200 And vg_tipo_team = 2)) Then
            If IsDBNull(dt_classifica.Rows(0)("tipo_finale")) = False Then
                tipo_finale = dt_classifica.Rows(0)("tipo_finale")
            End If
        Else
            'capovolgo per cronometro tipo finale dove 0 era 3 posto e 1 il primo 
            tipo_finale = 1
        End If

        'se finale a batterie estraggo tutte le squadre per giorno o tutta gara dipende 
        If (vg_code_class_estratta >= 200 And vg_tipo_team = 1) Then tipo_finale = 5

        ' Type 5 places something only for disciplines 7 and 3, and only for series S1, S2, F, MB
        ' or MG. In every other case only the heat row written above is stored.
        If tipo_finale = 5 Then

            If vg_discipline_atene = nome_disciplina(7) Or vg_discipline_atene = nome_disciplina(3) Then

                'metto una condizione che cambia query_piatt a seconda della serie registrata in classifica '
                Select Case serie_finale
                    ' The second argument follows the series: S1 gives 14, S2 gives 15, F gives 1,
                    ' MB gives 12 and MG gives 13. The third argument is 25 in every case of this
                    ' block.
                    Case "S1"
                        estrai_solo_una_squadra(numero_finale_in_vista, 14, 25)
                    Case "S2"
                        estrai_solo_una_squadra(numero_finale_in_vista, 15, 25)
                    Case "F"
                        estrai_solo_una_squadra(numero_finale_in_vista, 1, 25)
                    Case "MB"
                        estrai_solo_una_squadra(numero_finale_in_vista, 12, 25)
                    Case "MG"
                        estrai_solo_una_squadra(numero_finale_in_vista, 13, 25)
                End Select

            End If

        Else

            'finali a gradi "elimina " 

            'tutti gli svantaggi devono essere Start individuali ogni bariera un atleta 

            If tipo_disciplina = 0 And tipo_finale = 1 Then

                ' For type 1 with tipo_disciplina 0, disciplines 7, 6 and 3 call with second
                ' argument 1 and third argument 20, 15 and 25. Any other discipline leaves
                ' squadra_estratta False and falls through to the checks below.
                If vg_discipline_atene = nome_disciplina(7) Then
                    estrai_solo_una_squadra(numero_finale_in_vista, 1, 20)
                    squadra_estratta = True
                ElseIf vg_discipline_atene = nome_disciplina(6) Then
                    estrai_solo_una_squadra(numero_finale_in_vista, 1, 15)
                    squadra_estratta = True
                ElseIf vg_discipline_atene = nome_disciplina(3) Then
                    estrai_solo_una_squadra(numero_finale_in_vista, 1, 25)
                    squadra_estratta = True
                End If

            End If

            ' Reached only when the type-1 block did not place the entry. Medal series MB and MG
            ' map to second argument 12 and 13. Any other series leaves the flag False, so the
            ' fallback below handles it.
            If Not squadra_estratta AndAlso (vg_code_class_estratta >= 200 And vg_tipo_team = 2) Then


                ' The third argument depends on the discipline: 20 for discipline 7, 25 for
                ' discipline 3 and vg_n_piatt_ind for all others.
                Select Case vg_discipline_atene

                    Case nome_disciplina(7)

                        Select Case serie_finale

                            Case "MB"
                                estrai_solo_una_squadra(numero_finale_in_vista, 12, 20)
                                squadra_estratta = True
                            Case "MG"
                                estrai_solo_una_squadra(numero_finale_in_vista, 13, 20)
                                squadra_estratta = True
                        End Select

                    Case nome_disciplina(3)

                        Select Case serie_finale

                            Case "MB"
                                estrai_solo_una_squadra(numero_finale_in_vista, 12, 25)
                                squadra_estratta = True
                            Case "MG"
                                estrai_solo_una_squadra(numero_finale_in_vista, 13, 25)
                                squadra_estratta = True
                        End Select


                    ' Any other discipline places its medal matches with vg_n_piatt_ind.
                    Case Else

                        Select Case serie_finale

                            Case "MB"
                                estrai_solo_una_squadra(numero_finale_in_vista, 12, vg_n_piatt_ind)
                                squadra_estratta = True
                            Case "MG"
                                estrai_solo_una_squadra(numero_finale_in_vista, 13, vg_n_piatt_ind)
                                squadra_estratta = True
                        End Select

                End Select

            End If

            ' Fallback when neither block above placed the entry. Type 22 with tipo_disciplina 0
            ' gets series-specific handling, and every other case is handled by the Else branch
            ' with second argument 1.
            If Not squadra_estratta Then

                'nuoto 1 e 2 
                If tipo_disciplina = 0 And tipo_finale = 22 Then 'estraggo secondi e achilli (sovrapposte)

                    Select Case vg_discipline_atene
                        Case nome_disciplina(3), nome_disciplina(7)
                            Select Case serie_finale
                                ' With type 22 in discipline 3 or 7, S1 calls with 14. Discipline
                                ' 7 also writes an S3 row for the same entry on the next heat.
                                Case "S1"
                                    estrai_solo_una_squadra(numero_finale_in_vista, 14, 25)

                                    'estrai squadra S3 se nuoto a ogate
                                    If vg_discipline_atene = nome_disciplina(7) Then
                                        ' For heat + 1, the + converts the mask text to a number,
                                        ' so "6" + 1 gives 7, which & then writes into the SQL as
                                        ' text. The same conversion is used for every later heat
                                        ' offset.
                                        query_odt = "INSERT INTO tab_odt (gara, campo, batteria, giorno, squadra, serie, time, durata, squadravera, batteriavera, squadra_F) values (" & vg_gara_sel & ", " & C_Mask1.MaskedTextBox1.Text & ", " & C_Mask2.MaskedTextBox1.Text + 1 & "," & giorno_gara & ", " & numero_finale_in_vista & ",'" & "S3" & "', " & time_minuti * 60 & ", " & vg_durata_batteria_m * 60 & "," & numero_finale_in_vista & "," & C_Mask2.MaskedTextBox1.Text + 1 & "," & vg_code_class_estratta & ")"
                                        s.query_operate = query_odt
                                        operate_db_multi(s)

                                        dbRow = ds_odt.NewRow
                                        dbRow("gara") = vg_gara_sel
                                        dbRow("campo") = C_Mask1.MaskedTextBox1.Text
                                        dbRow("batteria") = C_Mask2.MaskedTextBox1.Text + 1
                                        dbRow("giorno") = giorno_gara
                                        dbRow("squadra") = numero_finale_in_vista
                                        dbRow("serie") = "S3"
                                        dbRow("time") = time_minuti * 60
                                        dbRow("durata") = vg_durata_batteria_m * 60
                                        dbRow("squadravera") = numero_finale_in_vista
                                        dbRow("batteriavera") = C_Mask2.MaskedTextBox1.Text + 1
                                        dbRow("squadra_F") = vg_code_class_estratta
                                        ds_odt.Rows.Add(dbRow)
                                        ds_odt.AcceptChanges()

                                        ' Second argument 94 follows the S3 row, while the S1 row
                                        ' itself used 14.
                                        estrai_solo_una_squadra(numero_finale_in_vista, 94, 25)

                                    End If


                                ' Mirrors the S1 case: S2 calls with 15, and discipline 7 adds an
                                ' S4 row on heat+1 followed by a call with 95.
                                Case "S2"
                                    estrai_solo_una_squadra(numero_finale_in_vista, 15, 25)

                                    'estrai squadra S4 se nuoto a ogate
                                    If vg_discipline_atene = nome_disciplina(7) Then
                                        query_odt = "INSERT INTO tab_odt (gara, campo, batteria, giorno, squadra, serie, time, durata, squadravera, batteriavera, squadra_F) values (" & vg_gara_sel & ", " & C_Mask1.MaskedTextBox1.Text & ", " & C_Mask2.MaskedTextBox1.Text + 1 & "," & giorno_gara & ", " & numero_finale_in_vista & ",'" & "S4" & "', " & time_minuti * 60 & ", " & vg_durata_batteria_m * 60 & "," & numero_finale_in_vista & "," & C_Mask2.MaskedTextBox1.Text + 1 & "," & vg_code_class_estratta & ")"
                                        s.query_operate = query_odt
                                        operate_db_multi(s)

                                        dbRow = ds_odt.NewRow
                                        dbRow("gara") = vg_gara_sel
                                        dbRow("campo") = C_Mask1.MaskedTextBox1.Text
                                        dbRow("batteria") = C_Mask2.MaskedTextBox1.Text + 1
                                        dbRow("giorno") = giorno_gara
                                        dbRow("squadra") = numero_finale_in_vista
                                        dbRow("serie") = "S4"
                                        dbRow("time") = time_minuti * 60
                                        dbRow("durata") = vg_durata_batteria_m * 60
                                        dbRow("squadravera") = numero_finale_in_vista
                                        dbRow("batteriavera") = C_Mask2.MaskedTextBox1.Text + 1
                                        dbRow("squadra_F") = vg_code_class_estratta
                                        ds_odt.Rows.Add(dbRow)
                                        ds_odt.AcceptChanges()

                                        estrai_solo_una_squadra(numero_finale_in_vista, 95, 25)
                                    End If


                                ' Series F with type 22 calls with second argument 1. Any other
                                ' series matches no case, so only the rows already written remain.
                                Case "F"
                                    estrai_solo_una_squadra(numero_finale_in_vista, 1, 25)

                            End Select


                        ' Any other discipline places the finalists with vg_n_piatt_ind.
                        Case Else
                            estrai_solo_una_squadra(numero_finale_in_vista, 1, vg_n_piatt_ind)

                    End Select


                Else

                    ' Reached when the condition above fails: any final type other than 22, or
                    ' type 22 with tipo_disciplina not 0.
                    estrai_solo_una_squadra(numero_finale_in_vista, 1, vg_n_piatt_ind)

                End If

            End If

        End If

        ' Follow-up heats are only written for individual entries (vg_tipo_team = 0) in series F
        ' whose final type is 1 or 22. F1 goes on heat+1, and discipline 7 adds F2 to F4 on heat+2
        ' to heat+4. For example, heat 3 fills heats 4, 5, 6 and 7 on the same field. These heats
        ' were checked to be free before anything was written.
        If tipo_disciplina = 0 And (tipo_finale = 1 Or tipo_finale = 22) And vg_tipo_team = 0 And serie_finale = "F" Then

            ' The F1 row copies the time, durata, squadra and squadra_F of the first heat row;
            ' only batteria, batteriavera and serie differ.
            query_odt = "INSERT INTO tab_odt (gara, campo, batteria, giorno, squadra, serie, time, durata, squadravera, batteriavera, squadra_F) values (" & vg_gara_sel & ", " & C_Mask1.MaskedTextBox1.Text & ", " & C_Mask2.MaskedTextBox1.Text + 1 & "," & giorno_gara & ", " & numero_finale_in_vista & ",'" & "F1" & "', " & time_minuti * 60 & ", " & vg_durata_batteria_m * 60 & "," & numero_finale_in_vista & "," & C_Mask2.MaskedTextBox1.Text + 1 & "," & vg_code_class_estratta & ")"
            s.query_operate = query_odt
            operate_db_multi(s)

            dbRow = ds_odt.NewRow
            dbRow("gara") = vg_gara_sel
            dbRow("campo") = C_Mask1.MaskedTextBox1.Text
            dbRow("batteria") = C_Mask2.MaskedTextBox1.Text + 1
            dbRow("giorno") = giorno_gara
            dbRow("squadra") = numero_finale_in_vista
            dbRow("serie") = "F1"
            dbRow("time") = time_minuti * 60
            dbRow("durata") = vg_durata_batteria_m * 60
            dbRow("squadravera") = numero_finale_in_vista
            dbRow("batteriavera") = C_Mask2.MaskedTextBox1.Text + 1
            dbRow("squadra_F") = vg_code_class_estratta
            ds_odt.Rows.Add(dbRow)
            ds_odt.AcceptChanges()

            ' Second argument 2 follows F1. The third argument is 10 for discipline 7 and 25 for
            ' discipline 6. Discipline 3 uses 25 on type 1 and 10 on type 22. Other disciplines
            ' get the F1 row without a call.
            If vg_discipline_atene = nome_disciplina(7) Then estrai_solo_una_squadra(numero_finale_in_vista, 2, 10)
            If vg_discipline_atene = nome_disciplina(6) Then estrai_solo_una_squadra(numero_finale_in_vista, 2, 25)
            If vg_discipline_atene = nome_disciplina(3) Then
                If tipo_finale = 1 Then
                    estrai_solo_una_squadra(numero_finale_in_vista, 2, 25)
                Else
                    estrai_solo_una_squadra(numero_finale_in_vista, 2, 10)
                End If
            End If


            ' Discipline 7 repeats the pattern three times, writing F2, F3 and F4 on heat+2 to
            ' heat+4. Each row is followed by a call with second argument 3, 4 or 5 and third
            ' argument 10. For type 1 the calls in order are (1, 20), (2, 10), (3, 10), (4, 10)
            ' and (5, 10).
            If vg_discipline_atene = nome_disciplina(7) Then

                query_odt = "INSERT INTO tab_odt (gara, campo, batteria, giorno, squadra, serie, time, durata, squadravera, batteriavera, squadra_F) values (" & vg_gara_sel & ", " & C_Mask1.MaskedTextBox1.Text & ", " & C_Mask2.MaskedTextBox1.Text + 2 & "," & giorno_gara & ", " & numero_finale_in_vista & ",'" & "F2" & "', " & time_minuti * 60 & ", " & vg_durata_batteria_m * 60 & "," & numero_finale_in_vista & "," & C_Mask2.MaskedTextBox1.Text + 2 & "," & vg_code_class_estratta & ")"
                s.query_operate = query_odt
                operate_db_multi(s)

                dbRow = ds_odt.NewRow
                dbRow("gara") = vg_gara_sel
                dbRow("campo") = C_Mask1.MaskedTextBox1.Text
                dbRow("batteria") = C_Mask2.MaskedTextBox1.Text + 2
                dbRow("giorno") = giorno_gara
                dbRow("squadra") = numero_finale_in_vista
                dbRow("serie") = "F2"
                dbRow("time") = time_minuti * 60
                dbRow("durata") = vg_durata_batteria_m * 60
                dbRow("squadravera") = numero_finale_in_vista
                dbRow("batteriavera") = C_Mask2.MaskedTextBox1.Text + 2
                dbRow("squadra_F") = vg_code_class_estratta
                ds_odt.Rows.Add(dbRow)
                ds_odt.AcceptChanges()

                estrai_solo_una_squadra(numero_finale_in_vista, 3, 10)


                ' F3 goes on heat+3, so an entered heat of 2 writes batteria 5.
                query_odt = "INSERT INTO tab_odt (gara, campo, batteria, giorno, squadra, serie, time, durata, squadravera, batteriavera, squadra_F) values (" & vg_gara_sel & ", " & C_Mask1.MaskedTextBox1.Text & ", " & C_Mask2.MaskedTextBox1.Text + 3 & "," & giorno_gara & ", " & numero_finale_in_vista & ",'" & "F3" & "', " & time_minuti * 60 & ", " & vg_durata_batteria_m * 60 & "," & numero_finale_in_vista & "," & C_Mask2.MaskedTextBox1.Text + 3 & "," & vg_code_class_estratta & ")"
                s.query_operate = query_odt
                operate_db_multi(s)

                dbRow = ds_odt.NewRow
                dbRow("gara") = vg_gara_sel
                dbRow("campo") = C_Mask1.MaskedTextBox1.Text
                dbRow("batteria") = C_Mask2.MaskedTextBox1.Text + 3
                dbRow("giorno") = giorno_gara
                dbRow("squadra") = numero_finale_in_vista
                dbRow("serie") = "F3"
                dbRow("time") = time_minuti * 60
                dbRow("durata") = vg_durata_batteria_m * 60
                dbRow("squadravera") = numero_finale_in_vista
                dbRow("batteriavera") = C_Mask2.MaskedTextBox1.Text + 3
                dbRow("squadra_F") = vg_code_class_estratta
                ds_odt.Rows.Add(dbRow)
                ds_odt.AcceptChanges()

                estrai_solo_una_squadra(numero_finale_in_vista, 4, 10)

                ' F4 goes on heat+4, the highest heat covered by the check at the start.
                query_odt = "INSERT INTO tab_odt (gara, campo, batteria, giorno, squadra, serie, time, durata, squadravera, batteriavera, squadra_F) values (" & vg_gara_sel & ", " & C_Mask1.MaskedTextBox1.Text & ", " & C_Mask2.MaskedTextBox1.Text + 4 & "," & giorno_gara & ", " & numero_finale_in_vista & ",'" & "F4" & "', " & time_minuti * 60 & ", " & vg_durata_batteria_m * 60 & "," & numero_finale_in_vista & "," & C_Mask2.MaskedTextBox1.Text + 4 & "," & vg_code_class_estratta & ")"
                s.query_operate = query_odt
                operate_db_multi(s)

                dbRow = ds_odt.NewRow
                dbRow("gara") = vg_gara_sel
                dbRow("campo") = C_Mask1.MaskedTextBox1.Text
                dbRow("batteria") = C_Mask2.MaskedTextBox1.Text + 4
                dbRow("giorno") = giorno_gara
                dbRow("squadra") = numero_finale_in_vista
                dbRow("serie") = "F4"
                dbRow("time") = time_minuti * 60
                dbRow("durata") = vg_durata_batteria_m * 60
                dbRow("squadravera") = numero_finale_in_vista
                dbRow("batteriavera") = C_Mask2.MaskedTextBox1.Text + 4
                dbRow("squadra_F") = vg_code_class_estratta
                ds_odt.Rows.Add(dbRow)
                ds_odt.AcceptChanges()

                ' Last call of the discipline 7 sequence, with second argument 5.
                estrai_solo_una_squadra(numero_finale_in_vista, 5, 10)
            End If



        End If

        ' This is reached on every path once the heat row is saved.
        Me.Cursor = Cursors.Arrow

    End Sub

End Class
