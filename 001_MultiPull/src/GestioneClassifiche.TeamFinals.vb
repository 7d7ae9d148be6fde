' Builds the displayed results of a team final from a working table of ranking rows. Each row
' whose pettorale is 0 is matched by nome to a member in tab_tiratori_mix, and that member's
' number is used to read series from the shared ds_risultati. The method runs in a fixed order: it
' first clears the medal totals and appends qualification shoot-off points, then scores the bronze
' match (series MB) and its shoot-off (SS), then the gold match (MG) and its shoot-off (SF). Each
' medal match compares two sides of three target strings round by round, giving 2 points to the
' side with more hits and 1 point to each side on a tie. The same table is edited in place and
' returned.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Deployment.Application
Imports Ionic.Zip
Imports MultiPullOsSpotLight
Imports Newtonsoft.Json
Imports System.Math
Imports MultiPullOsSpotLight.GestioneClassifiche
Imports Multi_Pull.Utility
Imports System.Data.SqlServerCe
Imports System.Drawing.Printing
Imports GrapeCity.ActiveReports.Export.Excel.Section
Partial Public Class GestioneClassifiche
    ''' <summary>
    ''' Expects dt_lavorazione to carry the nome, pettorale, total, shoot-off and display columns
    ''' used below. gara limits every lookup to one competition. codice is compared with the tokens
    ''' of the cod_class_SQ, cod_class_SS and cod_class_SF fields to decide which shoot-off value in
    ''' a result's totale belongs to this ranking.
    ''' </summary>
    Public Shared Function serv_team_risfinali_FINALITEAM(ByVal dt_lavorazione As DataTable, ByVal gara As Integer, ByVal codice As Integer, ByVal cat_team As String)
        '-----------------------------------SHOOT OFF PER IL PRIMO STEP - FINALISSIMA------------------------------------------
        If dt_lavorazione.Rows.Count > 0 Then
            ' Only rows with pettorale 0 are reset and enriched here. Other rows pass through this
            ' block unchanged.
            For i As Integer = 0 To dt_lavorazione.Rows.Count - 1
                If dt_lavorazione.Rows(i).Item("pettorale") = 0 Then
                    ' Clearing the medal totals here means a row that later finds no MB or MG
                    ' result keeps 0 and an empty display string. shf1 must start at 0 because the
                    ' gold shoot-off step appends shf1 whether or not it was assigned.
                    dt_lavorazione.Rows(i).Item("tot_MB") = 0
                    dt_lavorazione.Rows(i).Item("tot_MG") = 0
                    dt_lavorazione.Rows(i).Item("tot_MB_vista") = ""
                    dt_lavorazione.Rows(i).Item("tot_MG_vista") = ""
                    dt_lavorazione.Rows(i).Item("shf1") = 0

                    ' Every row with pettorale 0 is tagged with tipo_finale 22 before any lookup,
                    ' even when no member with this name is found.
                    dt_lavorazione.Rows(i).Item("tipo_finale") = 22

                    ' AcceptChanges after each group of edits leaves the rows in the Unchanged
                    ' state, so anything reading GetChanges or RowState afterwards sees the
                    ' computed values as committed data.
                    dt_lavorazione.AcceptChanges()
                    ' Single quotes in the name are doubled so that the SQL literal stays closed.
                    ' Only the first returned member row (index 0) is used later, so duplicate
                    ' names resolve to whichever row the query returns first.
                    Dim dt_tmp As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & gara & " AND nome='" & Replace(dt_lavorazione.Rows(i).Item("nome").ToString(), "'", "''") & "'")
                    If dt_tmp.Rows.Count > 0 Then
                        ' Takes the member's committed (flag 1) qualification shoot-off results,
                        ' series SQ.
                        Dim elenco_pettorali() As DataRow = ds_risultati.Select("gara=" & gara & " AND pettorale= " & dt_tmp(0).Item("pettorale") & " AND flag= " & 1 & "AND serie='" & "SQ" & "'")
                        If elenco_pettorali.Length > 0 Then
                            For j As Integer = 0 To elenco_pettorali.Length - 1
                                If Not IsDBNull(elenco_pettorali(j).Item("cod_class_SQ")) Then
                                    ' cod_class_SQ is a ";"-separated token list, and totale is a
                                    ' "+"-separated list of scores. Each "A" token moves to the
                                    ' next score slot. Example: cod_class_SQ "5;A;7", totale
                                    ' "24+1+2", codice 7: "5" does not match at slot 1, "A" moves
                                    ' to slot 2, "7" matches, so shq2 becomes 2.
                                    Dim split_percorso() As String = Split(elenco_pettorali(j).Item("cod_class_SQ"), ";")
                                    Dim punti(5) As String
                                    ' The array declared with six slots is replaced by the result
                                    ' of the split, so its length is whatever totale contains.
                                    ' Each case checks punti.Length before it reads an index.
                                    punti = elenco_pettorali(j).Item("totale").Split("+")
                                    Dim indice_valore As Integer = 1
                                    For h As Integer = 0 To split_percorso.Length - 1
                                        ' Tokens that are exactly "A" are separators that move to
                                        ' the next score slot, and they are never compared with
                                        ' codice.
                                        If split_percorso(h) = "A" Then
                                            indice_valore = indice_valore + 1
                                        Else
                                            If split_percorso(h) <> "" Then
                                                ' Val reads the leading number of the token, so a
                                                ' token such as "7b" matches codice 7. Empty tokens
                                                ' from ";;" or a trailing ";" are skipped by the
                                                ' check above.
                                                If Val(split_percorso(h)) = codice Then

                                                    Select Case indice_valore
                                                        ' Slot 1 starts shoot_off_qua fresh with "+" and the
                                                        ' value, while slots 2 to 5 append to it. With the
                                                        ' example above and codice 5, shq1 becomes 1 and
                                                        ' shoot_off_qua becomes "+1".
                                                        Case 1
                                                            ' When totale has too few parts, the shq field keeps
                                                            ' its earlier value, but "+" and that value are
                                                            ' still appended below.
                                                            If punti.Length > 1 Then
                                                                dt_lavorazione.Rows(i).Item("shq1") = Val(punti(1))
                                                            End If
                                                            dt_lavorazione.Rows(i).Item("shoot_off_qua") = "+" & dt_lavorazione.Rows(i).Item("shq1")
                                                            dt_lavorazione.AcceptChanges()
                                                        Case 2
                                                            If punti.Length > 2 Then
                                                                dt_lavorazione.Rows(i).Item("shq2") = Val(punti(2))
                                                            End If
                                                            dt_lavorazione.Rows(i).Item("shoot_off_qua") = dt_lavorazione.Rows(i).Item("shoot_off_qua") & "+" & dt_lavorazione.Rows(i).Item("shq2")
                                                            dt_lavorazione.AcceptChanges()
                                                        Case 3
                                                            If punti.Length > 3 Then
                                                                dt_lavorazione.Rows(i).Item("shq3") = Val(punti(3))
                                                            End If
                                                            dt_lavorazione.Rows(i).Item("shoot_off_qua") = dt_lavorazione.Rows(i).Item("shoot_off_qua") & "+" & dt_lavorazione.Rows(i).Item("shq3")
                                                            dt_lavorazione.AcceptChanges()
                                                        Case 4
                                                            If punti.Length > 4 Then
                                                                dt_lavorazione.Rows(i).Item("shq4") = Val(punti(4))
                                                            End If
                                                            dt_lavorazione.Rows(i).Item("shoot_off_qua") = dt_lavorazione.Rows(i).Item("shoot_off_qua") & "+" & dt_lavorazione.Rows(i).Item("shq4")
                                                            dt_lavorazione.AcceptChanges()
                                                        Case 5
                                                            If punti.Length > 5 Then
                                                                dt_lavorazione.Rows(i).Item("shq5") = Val(punti(5))
                                                            End If
                                                            dt_lavorazione.Rows(i).Item("shoot_off_qua") = dt_lavorazione.Rows(i).Item("shoot_off_qua") & "+" & dt_lavorazione.Rows(i).Item("shq5")
                                                            dt_lavorazione.AcceptChanges()
                                                    End Select
                                                End If
                                            End If
                                        End If
                                    Next
                                End If
                            Next
                            ' Appends the shoot-off text of all the rows once to the displayed
                            ' qualification total, so "24" becomes "24+1".
                            dt_lavorazione.Rows(i).Item("tot_qualifica_vista") = dt_lavorazione.Rows(i).Item("tot_qualifica_vista") & dt_lavorazione.Rows(i).Item("shoot_off_qua")
                            dt_lavorazione.AcceptChanges()
                        End If
                    End If
                End If
            Next
        End If
        '-----------------------------------------------------------MEDAGLIA DI BRONZO------------------------------------------
        'array stringhe x piattelli gara
        Dim piattelli_gara(6) As String
        ' Six strings are used: slots 0 to 2 for side A and slots 3 to 5 for side B. Any slot that
        ' no result fills keeps piattelli_vuota and is scored from that text.
        For i As Integer = 0 To 5
            piattelli_gara(i) = piattelli_vuota
        Next

        ' Holds the member numbers of the first two rows that contributed MB strings. The
        ' write-back below uses them to decide which row gets side A's total and which gets side
        ' B's.
        Dim pettorali_presenti(2) As Integer
        For i As Integer = 0 To 1
            pettorali_presenti(i) = 0
        Next

        ' cont_piattelli is the next free string slot. cont_pettorali counts the rows that
        ' contributed strings. presenti flags whether the current row added any string.
        Dim cont_piattelli As Integer = 0
        Dim cont_pettorali As Integer = 0
        Dim presenti As Integer = 0

        If dt_lavorazione.Rows.Count > 0 Then
            For i As Integer = 0 To dt_lavorazione.Rows.Count - 1
                If dt_lavorazione.Rows(i).Item("pettorale") = 0 Then

                    Dim dt_tmp_MB As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & gara & " AND nome='" & Replace(dt_lavorazione.Rows(i).Item("nome").ToString(), "'", "''") & "'")
                    If dt_tmp_MB.Rows.Count > 0 Then
                        presenti = 0
                        ' Results filed under the member's number, the number plus 500, or the
                        ' number plus 1000 all count for this member. Their strings go into the
                        ' slots in the order that Select returns them.
                        Dim elenco_pettorali() As DataRow = ds_risultati.Select("gara=" & gara & " And flag=" & 1 & " And serie='MB' AND (pettorale=" & dt_tmp_MB(0).Item("pettorale") & " OR pettorale=" & dt_tmp_MB(0).Item("pettorale") + 500 & "OR pettorale=" & dt_tmp_MB(0).Item("pettorale") + 1000 & ")")
                        If elenco_pettorali.Length > 0 Then
                            For j As Integer = 0 To elenco_pettorali.Length - 1
                                ' The cap of six stops slot overflow. Strings from later rows are
                                ' dropped once six are stored, so the first contributing row fills
                                ' side A only if it supplies three strings.
                                If cont_piattelli < 6 Then
                                    piattelli_gara(cont_piattelli) = elenco_pettorali(j).Item("piattelli")
                                    pettorali_presenti(cont_pettorali) = dt_tmp_MB(0).Item("pettorale")
                                    cont_piattelli = cont_piattelli + 1
                                    presenti = 1
                                End If
                            Next
                        End If
                    End If

                End If
                ' cont_pettorali advances once per contributing row, not once per string. So
                ' pettorali_presenti(0) is the first such row and pettorali_presenti(1) is the
                ' second.
                If presenti > 0 Then
                    cont_pettorali = cont_pettorali + 1
                    presenti = 0
                End If
            Next
        End If
        '-------------------------------------ANALIZZO PIATTELLI
        Dim num_piatt As Integer = 5

        ' For discipline 7 of nome_disciplina, each round uses 4 characters per string instead of
        ' 5, which changes the positions read for every round.
        If vg_discipline_atene = nome_disciplina(7) Then
            num_piatt = 4
        End If

        ' Each side's total for the whole match builds up over the rounds.
        Dim tot_MB_A As Integer = 0
        Dim tot_MB_B As Integer = 0

        Dim cont_a1 As Integer = 0
        Dim cont_b1 As Integer = 0
        Dim dati_completi As Integer = 0
        ' termina, uguale_A, uguale_B and the dati_sbarrati_* variables are stop flags, one per
        ' string. They are set outside the round loop, so after a string shows a "2", none of its
        ' later positions are read in any round.
        Dim dati_sbarrati_A As Integer = 0
        Dim dati_sbarrati_B As Integer = 0
        Dim dati_sbarrati_C As Integer = 0
        Dim termina As Integer = 0
        Dim uguale_A As Integer = 0
        Dim uguale_B As Integer = 0

        ' Five rounds are scored. With 5 characters per round, round 0 reads positions 1 to 5 and
        ' round 2 reads positions 11 to 15. With 4 characters, round 2 reads positions 9 to 12.
        ' Mid returns "" past the end of a string, and "" is ignored.
        For z As Integer = 0 To 4 'turni
            cont_a1 = 0
            cont_b1 = 0
            dati_completi = 0
            For k As Integer = 1 + z * num_piatt To num_piatt + z * num_piatt '5 piattelli totali
                If termina = 0 Then 'se ho già dei piattelli sbarrati non faccio più controlli
                    ' In a string, "1" is a hit, "0" is a recorded miss, and "2" ends reading. Any
                    ' other character is ignored.
                    If Mid(piattelli_gara(0), k, 1) = "1" Then
                        cont_a1 = cont_a1 + 1
                    End If
                    ' A round is scored only if at least one of the six strings has a "0" or "1"
                    ' in its positions. Otherwise neither side gets points for it.
                    If Mid(piattelli_gara(0), k, 1) = "1" Or Mid(piattelli_gara(0), k, 1) = "0" Then
                        dati_completi = 1
                    End If
                    ' The stop flag is set after this position's checks, so the "2" itself adds no
                    ' hit and also ends the string for the rest of the match.
                    If Mid(piattelli_gara(0), k, 1) = "2" Then
                        termina = 1
                    End If
                End If
                'ATLETA B
                If uguale_A = 0 Then 'se ho già dei piattelli sbarrati non faccio più controlli
                    If Mid(piattelli_gara(1), k, 1) = "1" Then
                        cont_a1 = cont_a1 + 1
                    End If
                    If Mid(piattelli_gara(1), k, 1) = "1" Or Mid(piattelli_gara(1), k, 1) = "0" Then
                        dati_completi = 1
                    End If
                    If Mid(piattelli_gara(1), k, 1) = "2" Then
                        uguale_A = 1
                    End If
                End If
                If uguale_B = 0 Then 'se ho già dei piattelli sbarrati non faccio più controlli
                    If Mid(piattelli_gara(2), k, 1) = "1" Then
                        cont_a1 = cont_a1 + 1
                    End If
                    If Mid(piattelli_gara(2), k, 1) = "1" Or Mid(piattelli_gara(2), k, 1) = "0" Then
                        dati_completi = 1
                    End If
                    If Mid(piattelli_gara(2), k, 1) = "2" Then
                        uguale_B = 1
                    End If
                End If

                ' Slots 3 to 5 make up side B, and their hits go to cont_b1.
                If dati_sbarrati_A = 0 Then
                    'ATLETA A
                    If Mid(piattelli_gara(3), k, 1) = "1" Then
                        cont_b1 = cont_b1 + 1
                    End If
                    If Mid(piattelli_gara(3), k, 1) = "1" Or Mid(piattelli_gara(3), k, 1) = "0" Then
                        dati_completi = 1
                    End If
                    If Mid(piattelli_gara(3), k, 1) = "2" Then
                        dati_sbarrati_A = 1
                    End If
                    'ATLETA B
                End If
                If dati_sbarrati_B = 0 Then
                    If Mid(piattelli_gara(4), k, 1) = "1" Then
                        cont_b1 = cont_b1 + 1
                    End If
                    If Mid(piattelli_gara(4), k, 1) = "1" Or Mid(piattelli_gara(4), k, 1) = "0" Then
                        dati_completi = 1
                    End If
                    If Mid(piattelli_gara(4), k, 1) = "2" Then
                        dati_sbarrati_B = 1
                    End If
                End If
                If dati_sbarrati_C = 0 Then
                    If Mid(piattelli_gara(5), k, 1) = "1" Then
                        cont_b1 = cont_b1 + 1
                    End If
                    If Mid(piattelli_gara(5), k, 1) = "1" Or Mid(piattelli_gara(5), k, 1) = "0" Then
                        dati_completi = 1
                    End If
                    If Mid(piattelli_gara(5), k, 1) = "2" Then
                        dati_sbarrati_C = 1
                    End If
                End If
            Next
            ' Example: side A hits 2+2+1=5 and side B hits 2+1+1=4 give dif 1, so A gets 2. A tie
            ' in every round gives each side 5.
            If dati_completi > 0 Then
                Dim dif As Integer = (cont_a1) - cont_b1
                Select Case dif
                    Case 0
                        tot_MB_A = tot_MB_A + 1
                        tot_MB_B = tot_MB_B + 1
                    Case Is > 0
                        tot_MB_A = tot_MB_A + 2
                    Case Else
                        tot_MB_B = tot_MB_B + 2
                End Select
            End If
        Next
        ' Writes the bronze match totals back by repeating the name lookup. A row whose member
        ' matches neither stored number keeps the 0 and "" set at the start.
        If dt_lavorazione.Rows.Count > 0 Then
            For i As Integer = 0 To dt_lavorazione.Rows.Count - 1
                If dt_lavorazione.Rows(i).Item("pettorale") = 0 Then
                    Dim dt_tmp_MB As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & gara & " AND nome='" & Replace(dt_lavorazione.Rows(i).Item("nome").ToString(), "'", "''") & "'")
                    If dt_tmp_MB.Rows.Count > 0 Then
                        ' The first contributing member gets side A's total (slots 0 to 2), and
                        ' the display column gets the same number.
                        If pettorali_presenti(0) = dt_tmp_MB(0).Item("pettorale") Then

                            dt_lavorazione.Rows(i).Item("tot_MB") = tot_MB_A
                            dt_lavorazione.Rows(i).Item("tot_MB_vista") = tot_MB_A

                        End If
                        ' Because both checks run, a member equal to both stored numbers ends up
                        ' with side B's total.
                        If pettorali_presenti(1) = dt_tmp_MB(0).Item("pettorale") Then

                            dt_lavorazione.Rows(i).Item("tot_MB") = tot_MB_B
                            dt_lavorazione.Rows(i).Item("tot_MB_vista") = tot_MB_B

                        End If
                    End If
                End If
            Next
        End If

        '-----------------------------------SHOOT OFF PER IL BRONZO------------------------------------------
        If dt_lavorazione.Rows.Count > 0 Then
            ' Adds the bronze shoot-off (series SS) to the bronze display total, using the same
            ' token parsing as the qualification step.
            For i As Integer = 0 To dt_lavorazione.Rows.Count - 1
                If dt_lavorazione.Rows(i).Item("pettorale") = 0 Then
                    Dim dt_tmp As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & gara & " AND nome='" & Replace(dt_lavorazione.Rows(i).Item("nome").ToString(), "'", "''") & "'")
                    If dt_tmp.Rows.Count > 0 Then
                        Dim elenco_pettorali() As DataRow = ds_risultati.Select("gara=" & gara & " AND pettorale= " & dt_tmp(0).Item("pettorale") & " AND flag= " & 1 & "AND serie='" & "SS" & "'")
                        If elenco_pettorali.Length > 0 Then
                            For j As Integer = 0 To elenco_pettorali.Length - 1
                                If Not IsDBNull(elenco_pettorali(j).Item("cod_class_SS")) Then
                                    Dim split_percorso() As String = Split(elenco_pettorali(j).Item("cod_class_SS"), ";")
                                    Dim punti(5) As String
                                    punti = elenco_pettorali(j).Item("totale").Split("+")
                                    Dim indice_valore As Integer = 1
                                    For h As Integer = 0 To split_percorso.Length - 1
                                        If split_percorso(h) = "A" Then
                                            indice_valore = indice_valore + 1
                                        Else
                                            If split_percorso(h) <> "" Then
                                                If Val(split_percorso(h)) = codice Then
                                                    ' Only slot 1 is handled, meaning codice must appear
                                                    ' before any "A" token. A match in a later slot is
                                                    ' parsed but changes nothing.
                                                    Select Case indice_valore
                                                        Case 1
                                                            If punti.Length > 1 Then
                                                                dt_lavorazione.Rows(i).Item("shf2") = Val(punti(1))
                                                            End If
                                                            ' Example: tot_MB_vista "5" and totale "5+1" give
                                                            ' shf2 1 and display "5+1". If totale has no "+",
                                                            ' shf2 is not assigned but "+" and its current value
                                                            ' are still appended.
                                                            dt_lavorazione.Rows(i).Item("tot_MB_vista") = dt_lavorazione.Rows(i).Item("tot_MB_vista") & "+" & dt_lavorazione.Rows(i).Item("shf2")
                                                            dt_lavorazione.AcceptChanges()
                                                    End Select
                                                End If
                                            End If
                                        End If
                                    Next

                                End If
                            Next
                        End If
                    End If
                End If
                ' This runs for every row, not only rows with pettorale 0, so a final total of "0"
                ' shows as blank.
                If Not IsDBNull(dt_lavorazione.Rows(i).Item("tot_finale_vista")) Then
                    If dt_lavorazione.Rows(i).Item("tot_finale_vista") = "0" Then
                        dt_lavorazione.Rows(i).Item("tot_finale_vista") = ""
                    End If
                End If
                dt_lavorazione.AcceptChanges()
            Next
        End If
        '-----------------------------------------------------------MEDAGLIA D'ORO------------------------------------------
        'array stringhe x piattelli gara
        Dim piattelli_gara_oro(6) As String
        ' The gold match repeats the bronze scoring with separate variables, so nothing carries
        ' over from the bronze match: no slots, member numbers or stop flags.
        For i As Integer = 0 To 5
            piattelli_gara_oro(i) = piattelli_vuota
        Next

        Dim pettorali_presenti_oro(2) As Integer
        For i As Integer = 0 To 1
            pettorali_presenti_oro(i) = 0
        Next

        Dim cont_piattelli_oro As Integer = 0
        Dim cont_pettorali_oro As Integer = 0
        Dim presenti_oro As Integer = 0

        If dt_lavorazione.Rows.Count > 0 Then
            For i As Integer = 0 To dt_lavorazione.Rows.Count - 1
                If dt_lavorazione.Rows(i).Item("pettorale") = 0 Then

                    Dim dt_tmp_MG As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & gara & " AND nome='" & Replace(dt_lavorazione.Rows(i).Item("nome").ToString(), "'", "''") & "'")
                    If dt_tmp_MG.Rows.Count > 0 Then
                        presenti_oro = 0
                        ' Results filed under the member's number, the number plus 500, or the
                        ' number plus 1000 all count for series MG. As with bronze, they fill up
                        ' to six slots in the order returned.
                        Dim elenco_pettorali() As DataRow = ds_risultati.Select("gara=" & gara & " And flag=" & 1 & " And serie='MG' AND (pettorale=" & dt_tmp_MG(0).Item("pettorale") & " OR pettorale=" & dt_tmp_MG(0).Item("pettorale") + 500 & "OR pettorale=" & dt_tmp_MG(0).Item("pettorale") + 1000 & ")")
                        If elenco_pettorali.Length > 0 Then
                            For j As Integer = 0 To elenco_pettorali.Length - 1
                                If cont_piattelli_oro < 6 Then
                                    piattelli_gara_oro(cont_piattelli_oro) = elenco_pettorali(j).Item("piattelli")
                                    pettorali_presenti_oro(cont_pettorali_oro) = dt_tmp_MG(0).Item("pettorale")
                                    cont_piattelli_oro = cont_piattelli_oro + 1
                                    presenti_oro = 1
                                End If
                            Next
                        End If
                    End If

                End If
                ' Advances once per contributing row, so the first two rows fill
                ' pettorali_presenti_oro(0) and pettorali_presenti_oro(1).
                If presenti_oro > 0 Then
                    cont_pettorali_oro = cont_pettorali_oro + 1
                    presenti_oro = 0
                End If
            Next
        End If
        '-------------------------------------ANALIZZO PIATTELLI
        Dim num_piatt1 As Integer = 5

        ' As in the bronze match, discipline 7 uses 4 characters per round.
        If vg_discipline_atene = nome_disciplina(7) Then
            num_piatt1 = 4
        End If

        Dim tot_MG_A As Integer = 0
        Dim tot_MG_B As Integer = 0

        Dim cont_a2 As Integer = 0
        Dim cont_b2 As Integer = 0
        Dim dati_completi_oro As Integer = 0
        Dim dati_sbarrati_A_oro As Integer = 0
        Dim dati_sbarrati_B_oro As Integer = 0
        Dim dati_sbarrati_C_oro As Integer = 0
        Dim termina_oro As Integer = 0
        Dim uguale_A_O As Integer = 0
        Dim uguale_B_O As Integer = 0

        ' Five rounds are read with the same positions and stop-flag rules as the bronze match.
        ' Once a string shows a "2", none of its later positions are read.
        For z As Integer = 0 To 4 'turni
            cont_a2 = 0
            cont_b2 = 0
            dati_completi_oro = 0

            For k As Integer = 1 + z * num_piatt1 To num_piatt1 + z * num_piatt1 '5 piattelli totali
                If termina_oro = 0 Then 'se ho già dei piattelli sbarrati non faccio più controlli
                    If Mid(piattelli_gara_oro(0), k, 1) = "1" Then
                        cont_a2 = cont_a2 + 1
                    End If
                    If Mid(piattelli_gara_oro(0), k, 1) = "1" Or Mid(piattelli_gara_oro(0), k, 1) = "0" Then
                        dati_completi_oro = 1
                    End If
                    If Mid(piattelli_gara_oro(0), k, 1) = "2" Then
                        termina_oro = 1
                    End If
                End If

                If uguale_A_O = 0 Then 'se ho già dei piattelli sbarrati non faccio più controlli
                    If Mid(piattelli_gara_oro(1), k, 1) = "1" Then
                        cont_a2 = cont_a2 + 1
                    End If
                    If Mid(piattelli_gara_oro(1), k, 1) = "1" Or Mid(piattelli_gara_oro(1), k, 1) = "0" Then
                        dati_completi_oro = 1
                    End If
                    If Mid(piattelli_gara_oro(1), k, 1) = "2" Then
                        uguale_A_O = 1
                    End If
                End If

                If uguale_B_O = 0 Then 'se ho già dei piattelli sbarrati non faccio più controlli
                    If Mid(piattelli_gara_oro(2), k, 1) = "1" Then
                        cont_a2 = cont_a2 + 1
                    End If
                    If Mid(piattelli_gara_oro(2), k, 1) = "1" Or Mid(piattelli_gara_oro(2), k, 1) = "0" Then
                        dati_completi_oro = 1
                    End If
                    If Mid(piattelli_gara_oro(2), k, 1) = "2" Then
                        uguale_B_O = 1
                    End If
                End If

                If dati_sbarrati_A_oro = 0 Then
                    'ATLETA A
                    If Mid(piattelli_gara_oro(3), k, 1) = "1" Then
                        cont_b2 = cont_b2 + 1
                    End If
                    If Mid(piattelli_gara_oro(3), k, 1) = "1" Or Mid(piattelli_gara_oro(3), k, 1) = "0" Then
                        dati_completi_oro = 1
                    End If
                    If Mid(piattelli_gara_oro(3), k, 1) = "2" Then
                        dati_sbarrati_A_oro = 1
                    End If
                    'ATLETA B
                End If
                If dati_sbarrati_B_oro = 0 Then
                    If Mid(piattelli_gara_oro(4), k, 1) = "1" Then
                        cont_b2 = cont_b2 + 1
                    End If
                    If Mid(piattelli_gara_oro(4), k, 1) = "1" Or Mid(piattelli_gara_oro(4), k, 1) = "0" Then
                        dati_completi_oro = 1
                    End If
                    If Mid(piattelli_gara_oro(4), k, 1) = "2" Then
                        dati_sbarrati_B_oro = 1
                    End If
                End If
                If dati_sbarrati_C_oro = 0 Then
                    If Mid(piattelli_gara_oro(5), k, 1) = "1" Then
                        cont_b2 = cont_b2 + 1
                    End If
                    If Mid(piattelli_gara_oro(5), k, 1) = "1" Or Mid(piattelli_gara_oro(5), k, 1) = "0" Then
                        dati_completi_oro = 1
                    End If
                    If Mid(piattelli_gara_oro(5), k, 1) = "2" Then
                        dati_sbarrati_C_oro = 1
                    End If
                End If

            Next
            ' A round with data gives 2 points to the side with more hits or 1 point to each side
            ' on a tie. A round without any "0" or "1" gives nothing.
            If dati_completi_oro > 0 Then
                Dim dif As Integer = cont_a2 - cont_b2
                Select Case dif
                    Case 0
                        tot_MG_A = tot_MG_A + 1
                        tot_MG_B = tot_MG_B + 1
                    Case Is > 0
                        tot_MG_A = tot_MG_A + 2
                    Case Else
                        tot_MG_B = tot_MG_B + 2
                End Select
            End If
        Next
        ' Writes the gold totals back to the rows whose member matches the first or second stored
        ' number. Unmatched rows keep the 0 and "" from the reset.
        If dt_lavorazione.Rows.Count > 0 Then
            For i As Integer = 0 To dt_lavorazione.Rows.Count - 1
                If dt_lavorazione.Rows(i).Item("pettorale") = 0 Then
                    Dim dt_tmp_MG As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & gara & " AND nome='" & Replace(dt_lavorazione.Rows(i).Item("nome").ToString(), "'", "''") & "'")
                    If dt_tmp_MG.Rows.Count > 0 Then
                        If pettorali_presenti_oro(0) = dt_tmp_MG(0).Item("pettorale") Then
                            dt_lavorazione.Rows(i).Item("tot_MG") = tot_MG_A
                            dt_lavorazione.Rows(i).Item("tot_MG_vista") = tot_MG_A
                        End If
                        If pettorali_presenti_oro(1) = dt_tmp_MG(0).Item("pettorale") Then
                            dt_lavorazione.Rows(i).Item("tot_MG") = tot_MG_B
                            dt_lavorazione.Rows(i).Item("tot_MG_vista") = tot_MG_B
                        End If
                    End If
                End If
            Next
        End If
        '-----------------------------------SHOOT OFF PER IL ORO------------------------------------------
        If dt_lavorazione.Rows.Count > 0 Then
            ' Adds the gold shoot-off (series SF) to the gold display total. Only a codice that
            ' appears before any "A" token takes effect.
            For i As Integer = 0 To dt_lavorazione.Rows.Count - 1
                If dt_lavorazione.Rows(i).Item("pettorale") = 0 Then
                    Dim dt_tmp As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & gara & " AND nome='" & Replace(dt_lavorazione.Rows(i).Item("nome").ToString(), "'", "''") & "'")
                    If dt_tmp.Rows.Count > 0 Then
                        Dim elenco_pettorali() As DataRow = ds_risultati.Select("gara=" & gara & " AND pettorale= " & dt_tmp(0).Item("pettorale") & " AND flag= " & 1 & "AND serie='" & "SF" & "'")
                        If elenco_pettorali.Length > 0 Then
                            For j As Integer = 0 To elenco_pettorali.Length - 1
                                If Not IsDBNull(elenco_pettorali(j).Item("cod_class_SF")) Then
                                    Dim split_percorso() As String = Split(elenco_pettorali(j).Item("cod_class_SF"), ";")
                                    Dim punti(5) As String
                                    punti = elenco_pettorali(j).Item("totale").Split("+")
                                    Dim indice_valore As Integer = 1
                                    For h As Integer = 0 To split_percorso.Length - 1
                                        If split_percorso(h) = "A" Then
                                            indice_valore = indice_valore + 1
                                        Else
                                            If split_percorso(h) <> "" Then
                                                If Val(split_percorso(h)) = codice Then
                                                    Select Case indice_valore
                                                        Case 1
                                                            If punti.Length > 1 Then
                                                                ' shf1 was reset to 0 at the start, so when totale
                                                                ' has no second part, "+0" is appended to
                                                                ' tot_MG_vista.
                                                                dt_lavorazione.Rows(i).Item("shf1") = Val(punti(1))
                                                            End If
                                                            dt_lavorazione.Rows(i).Item("tot_MG_vista") = dt_lavorazione.Rows(i).Item("tot_MG_vista") & "+" & dt_lavorazione.Rows(i).Item("shf1")
                                                            dt_lavorazione.AcceptChanges()
                                                    End Select
                                                End If
                                            End If
                                        End If
                                    Next
                                End If
                            Next
                        End If
                    End If
                End If

                ' Commits each row's edits, including rows with a nonzero pettorale.
                dt_lavorazione.AcceptChanges()
            Next
        End If
        ' The table that was passed in is returned, with all edits already accepted.
        Return dt_lavorazione
    End Function
End Class
