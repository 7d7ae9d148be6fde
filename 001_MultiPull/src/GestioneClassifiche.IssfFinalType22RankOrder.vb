' Ranks the rows of a results DataTable in place and returns that same table, filling rank,
' posizione and the display column tot_semi1_vista. The path depends on whether the first row's
' tot_finale is 0 and on the shared value vg_tipo_team (1 or 0). When tot_finale is 0, rows that
' shot only one of the two series s1/s2 are marked as the first n_primi of that series. Those rows
' are then sorted and the marks cleared. Otherwise rows are sorted on final results, and with
' vg_tipo_team 1 tot_MG points are assigned first. Each branch sorts a DataView, clears the
' original, imports the sorted copy, then walks it comparing each row's semicolon-joined tie-break
' key with the previous row's so equal rows share a rank.
Partial Public Class GestioneClassifiche


    ''' <summary>
    ''' Works on dt_lavorazione itself: its rows are cleared and reimported and several columns are
    ''' overwritten, so the caller's table changes and the returned object is that same instance.
    ''' n_primi caps how many rows per series get a leader mark in the branches where tot_finale is
    ''' 0. No return type is declared, so the result is typed Object.
    ''' </summary>
    Private Shared Function ordino_rank_pos_ISSF_indiv_tipofinale22(ByVal dt_lavorazione As DataTable, ByVal n_primi As Integer)

        ' i holds the rank given to the last row whose key differed from its predecessor; rows
        ' tied with the previous one reuse it.
        Dim i As Integer

        i = 1

        ' shst is the current row's tie-break key and shst_precedente the previous row's;
        ' shst_precedente is first read at i_pos 1, after row 0 has set it.
        Dim shst, shst_precedente As String

        ' An empty table skips every branch and goes straight to the final sort, returning with no
        ' rows.
        If dt_lavorazione.Rows.Count > 0 Then
            ' Only the first row's tot_finale is read, and it selects the branch for the whole
            ' table.
            If dt_lavorazione.Rows(0).Item("tot_finale") = 0 Then
                Select Case vg_tipo_team
                    Case 1

                        Dim numero_primi_s1 As Integer = 0
                        Dim numero_primi_s2 As Integer = 0

                        ' These count down, so the first marked row of each series gets 2 and the
                        ' next gets 1. With n_primi = 2 and rows A (s1 95, s2 0), B (s1 0, s2 96),
                        ' C (s1 93, s2 0), A and B get 2 and C gets 1. After the move of B's score
                        ' into s1, the sort below gives B, A, C.
                        Dim tot_s1 As Integer = 2
                        Dim tot_s2 As Integer = 2

                        ' A row with a null s1 or s2 is skipped entirely: it is neither marked nor
                        ' moved.
                        For riga_attuale As Integer = 0 To dt_lavorazione.Rows.Count - 1
                            'Se esistono tutte e due le serie
                            If Not IsDBNull(dt_lavorazione.Rows(riga_attuale).Item("s1")) And Not IsDBNull(dt_lavorazione.Rows(riga_attuale).Item("s2")) Then
                                ' A row counts for series 1 only when s1 is positive and s2 is 0;
                                ' rows with both series positive get no mark.
                                If dt_lavorazione.Rows(riga_attuale).Item("s1") > 0 And dt_lavorazione.Rows(riga_attuale).Item("s2") = 0 Then

                                    ' Past the cap, a row keeps its current tot_finale and only
                                    ' the count stops.
                                    If numero_primi_s1 < n_primi Then
                                        numero_primi_s1 = numero_primi_s1 + 1
                                        dt_lavorazione.Rows(riga_attuale).Item("tot_finale") = tot_s1
                                        tot_s1 = tot_s1 - 1
                                    End If

                                End If
                                ' A row that shot only series 2 is marked against its own cap. Its
                                ' score and shoot-off then move into s1/sh1, so both series are
                                ' sorted and compared through one column.
                                If dt_lavorazione.Rows(riga_attuale).Item("s2") > 0 And dt_lavorazione.Rows(riga_attuale).Item("s1") = 0 Then

                                    If numero_primi_s2 < n_primi Then
                                        numero_primi_s2 = numero_primi_s2 + 1
                                        dt_lavorazione.Rows(riga_attuale).Item("tot_finale") = tot_s2
                                        tot_s2 = tot_s2 - 1
                                    End If

                                    ' The move happens whether or not the row was marked, so every
                                    ' series-2-only row ends up with s2 = 0.
                                    dt_lavorazione.Rows(riga_attuale).Item("s1") = dt_lavorazione.Rows(riga_attuale).Item("s2")
                                    dt_lavorazione.Rows(riga_attuale).Item("s2") = 0
                                    dt_lavorazione.Rows(riga_attuale).Item("sh1") = dt_lavorazione.Rows(riga_attuale).Item("sh2")
                                    dt_lavorazione.Rows(riga_attuale).Item("sh2") = ""
                                End If

                                ' The first row with both series at 0 ends the scan, and later
                                ' rows are neither marked nor moved. Moved rows now have s1 > 0,
                                ' so they do not stop the scan.
                                If dt_lavorazione.Rows(riga_attuale).Item("s2") = 0 And dt_lavorazione.Rows(riga_attuale).Item("s1") = 0 Then
                                    Exit For
                                End If
                            End If
                        Next

                        ' Marked rows come first, then series score, then the qualification total
                        ' and its tie-breaks. nome last makes the order of full ties stable.
                        Dim dv_lavorazione As DataView = dt_lavorazione.DefaultView
                        dv_lavorazione.Sort = "tot_finale DESC, S1 DESC,  tot_qualifica DESC, shq1 DESC, shq2 DESC, shq3 DESC, shq4 DESC, shq5 DESC, serie5 DESC, serie4 DESC, serie3 DESC, serie2 DESC, serie1 DESC, CB5 DESC, CB4 DESC, CB3 DESC, CB2 DESC, CB1 DESC, nome ASC"
                        ' ToTable makes a sorted copy. Clearing and importing back keeps the
                        ' caller's table instance and schema while giving it the new row order.
                        Dim dt_ordinato As DataTable = dv_lavorazione.ToTable
                        dt_lavorazione.Clear()
                        If dt_ordinato.Rows.Count > 0 Then
                            For h As Integer = 0 To dt_ordinato.Rows.Count - 1
                                dt_lavorazione.ImportRow(dt_ordinato.Rows(h))
                            Next
                        End If
                        dt_ordinato.Dispose()
                        dt_ordinato = Nothing

                        For i_pos = 0 To dt_lavorazione.Rows.Count - 1
                            ' The marks were needed only for the sort, so tot_finale is reset to 0
                            ' for every row.
                            dt_lavorazione.Rows(i_pos).Item("tot_finale") = 0
                            ' Joins score and shoot-off text for display, e.g. s1 15 and sh1 "+1"
                            ' give "15+1".
                            dt_lavorazione.Rows(i_pos).Item("tot_semi1_vista") = dt_lavorazione.Rows(i_pos).Item("s1") & dt_lavorazione.Rows(i_pos).Item("sh1")
                            If Not IsDBNull(dt_lavorazione.Rows(i_pos).Item("tot_semi1_vista")) Then
                                ' A row with score 0 and no shoot-off would show "0", so it is
                                ' blanked.
                                If dt_lavorazione.Rows(i_pos).Item("tot_semi1_vista") = "0" Then
                                    dt_lavorazione.Rows(i_pos).Item("tot_semi1_vista") = ""
                                End If
                            End If

                            ' The key has 18 fields and leaves out tot_finale and nome. Two rows
                            ' that differ only in those still tie for rank.
                            shst = dt_lavorazione.Rows(i_pos).Item("s1") & ";" & dt_lavorazione.Rows(i_pos).Item("sh1") & ";" & dt_lavorazione.Rows(i_pos).Item("tot_qualifica") & ";" & dt_lavorazione.Rows(i_pos).Item("shq1") & ";" & dt_lavorazione.Rows(i_pos).Item("shq2") & ";" & dt_lavorazione.Rows(i_pos).Item("shq3") & ";" & dt_lavorazione.Rows(i_pos).Item("shq4") & ";" & dt_lavorazione.Rows(i_pos).Item("shq5") & ";" & dt_lavorazione.Rows(i_pos).Item("serie5") & ";" & dt_lavorazione.Rows(i_pos).Item("serie4") & ";" & dt_lavorazione.Rows(i_pos).Item("serie3") & ";" & dt_lavorazione.Rows(i_pos).Item("serie2") & ";" & dt_lavorazione.Rows(i_pos).Item("serie1") & ";" & dt_lavorazione.Rows(i_pos).Item("CB5") & ";" & dt_lavorazione.Rows(i_pos).Item("CB4") & ";" & dt_lavorazione.Rows(i_pos).Item("CB3") & ";" & dt_lavorazione.Rows(i_pos).Item("CB2") & ";" & dt_lavorazione.Rows(i_pos).Item("CB1")

                            ' The first row after the sort always gets rank 1.
                            If i_pos = 0 Then
                                dt_lavorazione.Rows(i_pos).Item("rank") = i
                            Else
                                Dim d1(18) As String
                                Dim d2(18) As String

                                ' Split yields the 18 key fields, and the loop below compares
                                ' indices 0 to 17 and stops at the first difference.
                                d1 = shst_precedente.Split(";")
                                d2 = shst.Split(";")

                                Dim inde As Integer = 0
                                Dim i2 As Integer = 0

                                Do
                                    ' Val compares numerically, so "" and "0" count as equal, as
                                    ' do "10" and "10.0".
                                    If Not Val(d1(i2)) = Val(d2(i2)) Then
                                        inde = 1
                                        Exit Do
                                    End If
                                    i2 = i2 + 1
                                Loop While i2 <= 17

                                ' A differing row gets its own position as rank, and later ties
                                ' copy it. Keys A, A, B, C give ranks 1, 1, 3, 4.
                                If inde = 1 Then
                                    dt_lavorazione.Rows(i_pos).Item("rank") = i_pos + 1
                                    i = i_pos + 1
                                Else
                                    dt_lavorazione.Rows(i_pos).Item("rank") = i
                                End If
                            End If

                            shst_precedente = shst

                            ' posizione is the 1-based row index after sorting, and the final sort
                            ' at the end orders by it.
                            dt_lavorazione.Rows(i_pos).Item("posizione") = i_pos + 1

                        Next

                    ' This branch marks every leader with 1 instead of counting down, and sorts on
                    ' a numeric shoot-off column added here.
                    Case 0

                        Dim numero_primi_s1 As Integer = 0
                        Dim numero_primi_s2 As Integer = 0

                        ' Columns.Add throws if a column named sh_semi already exists, so the
                        ' table must arrive without it. The column stays in the returned table.
                        dt_lavorazione.Columns.Add("sh_semi", Type.GetType("System.Int32"))

                        'inseriti gli shoothoff semi cannot in parte numerica
                        'prima mettevo 1 invece se per caso vincono in due anzichè solo un atleta

                        For scorro_semi = 0 To dt_lavorazione.Rows.Count - 1
                            ' sh_semi takes the numeric value of sh1, and sh2 overwrites it when
                            ' both are non-empty. A row with neither keeps DBNull.
                            If Not IsDBNull(dt_lavorazione.Rows(scorro_semi).Item("sh1")) Then
                                If dt_lavorazione.Rows(scorro_semi).Item("sh1") <> "" Then
                                    dt_lavorazione.Rows(scorro_semi).Item("sh_semi") = Val(dt_lavorazione.Rows(scorro_semi).Item("sh1"))
                                End If
                            End If
                            If Not IsDBNull(dt_lavorazione.Rows(scorro_semi).Item("sh2")) Then
                                If dt_lavorazione.Rows(scorro_semi).Item("sh2") <> "" Then
                                    dt_lavorazione.Rows(scorro_semi).Item("sh_semi") = Val(dt_lavorazione.Rows(scorro_semi).Item("sh2"))
                                End If
                            End If
                        Next

                        For riga_attuale As Integer = 0 To dt_lavorazione.Rows.Count - 1
                            'Se esistono tutte e due le serie
                            If Not IsDBNull(dt_lavorazione.Rows(riga_attuale).Item("s1")) And Not IsDBNull(dt_lavorazione.Rows(riga_attuale).Item("s2")) Then
                                If dt_lavorazione.Rows(riga_attuale).Item("s1") > 0 And dt_lavorazione.Rows(riga_attuale).Item("s2") = 0 Then

                                    ' Marking works as in the branch above, but every marked row
                                    ' gets the same value 1. Marked rows therefore tie on
                                    ' tot_finale and are ordered by S1, then sh_semi.
                                    If numero_primi_s1 < n_primi Then
                                        numero_primi_s1 = numero_primi_s1 + 1
                                        dt_lavorazione.Rows(riga_attuale).Item("tot_finale") = 1
                                    End If

                                End If
                                ' Series-2-only rows are marked the same way, and their score and
                                ' shoot-off then move into s1/sh1.
                                If dt_lavorazione.Rows(riga_attuale).Item("s2") > 0 And dt_lavorazione.Rows(riga_attuale).Item("s1") = 0 Then

                                    If numero_primi_s2 < n_primi Then
                                        numero_primi_s2 = numero_primi_s2 + 1
                                        dt_lavorazione.Rows(riga_attuale).Item("tot_finale") = 1
                                    End If

                                    dt_lavorazione.Rows(riga_attuale).Item("s1") = dt_lavorazione.Rows(riga_attuale).Item("s2")
                                    dt_lavorazione.Rows(riga_attuale).Item("s2") = 0
                                    dt_lavorazione.Rows(riga_attuale).Item("sh1") = dt_lavorazione.Rows(riga_attuale).Item("sh2")
                                    dt_lavorazione.Rows(riga_attuale).Item("sh2") = ""
                                End If

                                ' As above, a row with both series at 0 stops the scan.
                                If dt_lavorazione.Rows(riga_attuale).Item("s2") = 0 And dt_lavorazione.Rows(riga_attuale).Item("s1") = 0 Then
                                    Exit For
                                End If
                            End If
                        Next
                        Dim dv_lavorazione As DataView = dt_lavorazione.DefaultView
                        ' sh_semi ranks the shoot-off between S1 and the qualification fields. The
                        ' rank key below uses sh1 at that place, read through Val.
                        dv_lavorazione.Sort = "tot_finale DESC, S1 DESC, sh_semi DESC,tot_qualifica DESC, shq1 DESC, shq2 DESC, shq3 DESC, shq4 DESC, shq5 DESC, serie5 DESC, serie4 DESC, serie3 DESC, serie2 DESC, serie1 DESC, CB5 DESC, CB4 DESC, CB3 DESC, CB2 DESC, CB1 DESC, nome ASC"
                        Dim dt_ordinato As DataTable = dv_lavorazione.ToTable
                        dt_lavorazione.Clear()
                        If dt_ordinato.Rows.Count > 0 Then
                            For h As Integer = 0 To dt_ordinato.Rows.Count - 1
                                dt_lavorazione.ImportRow(dt_ordinato.Rows(h))
                            Next
                        End If
                        dt_ordinato.Dispose()
                        dt_ordinato = Nothing

                        For i_pos = 0 To dt_lavorazione.Rows.Count - 1
                            ' Marks are cleared after sorting, and the display text and key are
                            ' built as in the branch above.
                            dt_lavorazione.Rows(i_pos).Item("tot_finale") = 0
                            dt_lavorazione.Rows(i_pos).Item("tot_semi1_vista") = dt_lavorazione.Rows(i_pos).Item("s1") & dt_lavorazione.Rows(i_pos).Item("sh1")
                            If Not IsDBNull(dt_lavorazione.Rows(i_pos).Item("tot_semi1_vista")) Then
                                If dt_lavorazione.Rows(i_pos).Item("tot_semi1_vista") = "0" Then
                                    dt_lavorazione.Rows(i_pos).Item("tot_semi1_vista") = ""
                                End If
                            End If
                            ' The key fields are the same 18 as in the branch above, so the loop
                            ' again compares indices 0 to 17.
                            shst = dt_lavorazione.Rows(i_pos).Item("s1") & ";" & dt_lavorazione.Rows(i_pos).Item("sh1") & ";" & dt_lavorazione.Rows(i_pos).Item("tot_qualifica") & ";" & dt_lavorazione.Rows(i_pos).Item("shq1") & ";" & dt_lavorazione.Rows(i_pos).Item("shq2") & ";" & dt_lavorazione.Rows(i_pos).Item("shq3") & ";" & dt_lavorazione.Rows(i_pos).Item("shq4") & ";" & dt_lavorazione.Rows(i_pos).Item("shq5") & ";" & dt_lavorazione.Rows(i_pos).Item("serie5") & ";" & dt_lavorazione.Rows(i_pos).Item("serie4") & ";" & dt_lavorazione.Rows(i_pos).Item("serie3") & ";" & dt_lavorazione.Rows(i_pos).Item("serie2") & ";" & dt_lavorazione.Rows(i_pos).Item("serie1") & ";" & dt_lavorazione.Rows(i_pos).Item("CB5") & ";" & dt_lavorazione.Rows(i_pos).Item("CB4") & ";" & dt_lavorazione.Rows(i_pos).Item("CB3") & ";" & dt_lavorazione.Rows(i_pos).Item("CB2") & ";" & dt_lavorazione.Rows(i_pos).Item("CB1")

                            If i_pos = 0 Then
                                dt_lavorazione.Rows(i_pos).Item("rank") = i
                            Else
                                Dim d1(18) As String
                                Dim d2(18) As String

                                d1 = shst_precedente.Split(";")
                                d2 = shst.Split(";")

                                Dim inde As Integer = 0
                                Dim i2 As Integer = 0

                                Do
                                    If Not Val(d1(i2)) = Val(d2(i2)) Then
                                        inde = 1
                                        Exit Do
                                    End If
                                    i2 = i2 + 1
                                Loop While i2 <= 17

                                ' As above, a new key takes the row's position as rank and ties
                                ' reuse the last one.
                                If inde = 1 Then
                                    dt_lavorazione.Rows(i_pos).Item("rank") = i_pos + 1
                                    i = i_pos + 1
                                Else
                                    dt_lavorazione.Rows(i_pos).Item("rank") = i
                                End If
                            End If

                            shst_precedente = shst

                            dt_lavorazione.Rows(i_pos).Item("posizione") = i_pos + 1

                        Next

                End Select
            Else
                ' Final results exist here, so tot_finale and its shoot-off shf1 lead the
                ' ordering.
                Select Case vg_tipo_team
                    Case 1

                        Dim dv_mg As DataView
                        dv_mg = dt_lavorazione.DefaultView
                        ' This order picks the two rows that get the 10 and 9 tot_MG points.
                        dv_mg.Sort = "tot_finale DESC, shf1 DESC, nome ASC"
                        Dim dt_mg As DataTable = dv_mg.ToTable()

                        ' With fewer than two rows, no tot_MG is set here.
                        If dt_mg.Rows.Count < 2 Then
                        Else
                            dt_mg.Rows(0).Item("tot_MG") = 10
                            dt_mg.Rows(1).Item("tot_MG") = 9
                        End If

                        Dim dv_joint_medals As DataView
                        dv_joint_medals = dt_mg.DefaultView
                        ' The rows are reordered by series results. Rows 1 and 4 of this order are
                        ' the pair compared for the 8 and 7 points, on a copy separate from dt_mg.
                        dv_joint_medals.Sort = "S1 DESC, sh1 DESC, S2 DESC, sh2 DESC, nome ASC"
                        Dim dt_joint_medals As DataTable = dv_joint_medals.ToTable()

                        ' The 8/7 step needs at least five rows; otherwise tot_MG keeps what it
                        ' has.
                        If dt_joint_medals.Rows.Count < 5 Then
                        Else

                            ' Row 1's first-series score is compared with row 4's second-series
                            ' score, and the higher gets 8. S1 98 against S2 97 gives row 1 8 and
                            ' row 4 7.
                            If dt_joint_medals.Rows(1).Item("S1") > dt_joint_medals.Rows(4).Item("S2") Then
                                dt_joint_medals.Rows(1).Item("tot_MG") = 8
                                dt_joint_medals.Rows(4).Item("tot_MG") = 7
                            End If
                            If dt_joint_medals.Rows(1).Item("S1") < dt_joint_medals.Rows(4).Item("S2") Then
                                dt_joint_medals.Rows(1).Item("tot_MG") = 7
                                dt_joint_medals.Rows(4).Item("tot_MG") = 8
                            End If

                            ' On equal scores, the shoot-offs sh1 and sh2 decide, and row 1 keeps
                            ' 8 when they are also equal.
                            If dt_joint_medals.Rows(1).Item("S1") = dt_joint_medals.Rows(4).Item("S2") Then
                                If dt_joint_medals.Rows(1).Item("sh1") >= dt_joint_medals.Rows(4).Item("sh2") Then
                                    dt_joint_medals.Rows(1).Item("tot_MG") = 8
                                    dt_joint_medals.Rows(4).Item("tot_MG") = 7
                                End If
                                If dt_joint_medals.Rows(1).Item("sh1") < dt_joint_medals.Rows(4).Item("sh2") Then
                                    dt_joint_medals.Rows(1).Item("tot_MG") = 7
                                    dt_joint_medals.Rows(4).Item("tot_MG") = 8
                                End If
                            End If

                        End If

                        'per togliere le serie non disputate per eccedenza di turno di 1 o 2
                        For riga_attuale As Integer = 0 To dt_joint_medals.Rows.Count - 1
                            ' The s2-to-s1 move runs only after the 8/7 comparison, so that
                            ' comparison reads the original S2. Unlike the other branches this
                            ' loop has no early exit and visits every row.
                            If Not IsDBNull(dt_joint_medals.Rows(riga_attuale).Item("s1")) And Not IsDBNull(dt_joint_medals.Rows(riga_attuale).Item("s2")) Then
                                If dt_joint_medals.Rows(riga_attuale).Item("s2") > 0 And dt_joint_medals.Rows(riga_attuale).Item("s1") = 0 Then
                                    dt_joint_medals.Rows(riga_attuale).Item("s1") = dt_joint_medals.Rows(riga_attuale).Item("s2")
                                    dt_joint_medals.Rows(riga_attuale).Item("s2") = 0
                                    dt_joint_medals.Rows(riga_attuale).Item("sh1") = dt_joint_medals.Rows(riga_attuale).Item("sh2")
                                    dt_joint_medals.Rows(riga_attuale).Item("sh2") = ""
                                End If
                            End If
                        Next

                        Dim dv_lavorazione As DataView = dt_joint_medals.DefaultView
                        ' tot_MG leads the sort, so rows given 10, 9, 8 and 7 come first whatever
                        ' their other results.
                        dv_lavorazione.Sort = "tot_MG DESC, tot_finale DESC, shf1 DESC, S1 DESC, sh1 DESC, tot_qualifica DESC, shq1 DESC, shq2 DESC, shq3 DESC, shq4 DESC, shq5 DESC, serie5 DESC, serie4 DESC, serie3 DESC, serie2 DESC, serie1 DESC, CB5 DESC, CB4 DESC, CB3 DESC, CB2 DESC, CB1 DESC, nome ASC"
                        Dim dt_ordinato As DataTable = dv_lavorazione.ToTable
                        dt_lavorazione.Clear()
                        If dt_ordinato.Rows.Count > 0 Then
                            For h As Integer = 0 To dt_ordinato.Rows.Count - 1
                                dt_lavorazione.ImportRow(dt_ordinato.Rows(h))
                            Next
                        End If
                        dt_ordinato.Dispose()
                        dt_ordinato = Nothing


                        ' The intermediate tables are disposed only after their rows have been
                        ' imported into dt_lavorazione.
                        dt_joint_medals.Dispose()
                        dt_joint_medals = Nothing

                        dt_mg.Dispose()
                        dt_mg = Nothing


                        For i_pos = 0 To dt_lavorazione.Rows.Count - 1
                            dt_lavorazione.Rows(i_pos).Item("tot_semi1_vista") = dt_lavorazione.Rows(i_pos).Item("s1") & dt_lavorazione.Rows(i_pos).Item("sh1")
                            If Not IsDBNull(dt_lavorazione.Rows(i_pos).Item("tot_semi1_vista")) Then
                                If dt_lavorazione.Rows(i_pos).Item("tot_semi1_vista") = "0" Then
                                    dt_lavorazione.Rows(i_pos).Item("tot_semi1_vista") = ""
                                End If
                            End If
                            ' The key has 20 fields, starting with tot_finale and shf1, and leaves
                            ' out tot_MG. Rows that differ only in tot_MG share a rank.
                            shst = dt_lavorazione.Rows(i_pos).Item("tot_finale") & ";" & dt_lavorazione.Rows(i_pos).Item("shf1") & ";" & dt_lavorazione.Rows(i_pos).Item("s1") & ";" & dt_lavorazione.Rows(i_pos).Item("sh1") & ";" & dt_lavorazione.Rows(i_pos).Item("tot_qualifica") & ";" & dt_lavorazione.Rows(i_pos).Item("shq1") & ";" & dt_lavorazione.Rows(i_pos).Item("shq2") & ";" & dt_lavorazione.Rows(i_pos).Item("shq3") & ";" & dt_lavorazione.Rows(i_pos).Item("shq4") & ";" & dt_lavorazione.Rows(i_pos).Item("shq5") & ";" & dt_lavorazione.Rows(i_pos).Item("serie5") & ";" & dt_lavorazione.Rows(i_pos).Item("serie4") & ";" & dt_lavorazione.Rows(i_pos).Item("serie3") & ";" & dt_lavorazione.Rows(i_pos).Item("serie2") & ";" & dt_lavorazione.Rows(i_pos).Item("serie1") & ";" & dt_lavorazione.Rows(i_pos).Item("CB5") & ";" & dt_lavorazione.Rows(i_pos).Item("CB4") & ";" & dt_lavorazione.Rows(i_pos).Item("CB3") & ";" & dt_lavorazione.Rows(i_pos).Item("CB2") & ";" & dt_lavorazione.Rows(i_pos).Item("CB1")
                            If i_pos = 0 Then
                                dt_lavorazione.Rows(i_pos).Item("rank") = i
                            Else
                                Dim d1(20) As String
                                Dim d2(20) As String

                                d1 = shst_precedente.Split(";")
                                d2 = shst.Split(";")

                                Dim inde As Integer = 0
                                Dim i2 As Integer = 0

                                ' The loop compares indices 0 to 19, matching the 20 key fields.
                                Do
                                    If Not Val(d1(i2)) = Val(d2(i2)) Then
                                        inde = 1
                                        Exit Do
                                    End If
                                    i2 = i2 + 1
                                Loop While i2 <= 19

                                ' A new key gives the row its own position as rank, and tied rows
                                ' copy the last one.
                                If inde = 1 Then
                                    dt_lavorazione.Rows(i_pos).Item("rank") = i_pos + 1
                                    i = i_pos + 1
                                Else
                                    dt_lavorazione.Rows(i_pos).Item("rank") = i
                                End If
                            End If

                            shst_precedente = shst

                            dt_lavorazione.Rows(i_pos).Item("posizione") = i_pos + 1

                        Next

                    ' There are no tot_MG points here. The only preparation before sorting is the
                    ' s2-to-s1 move.
                    Case 0

                        Dim numero_primi_s1 As Integer = 0
                        Dim numero_primi_s2 As Integer = 0

                        For riga_attuale As Integer = 0 To dt_lavorazione.Rows.Count - 1
                            'Se esistono tutte e due le serie
                            If Not IsDBNull(dt_lavorazione.Rows(riga_attuale).Item("s1")) And Not IsDBNull(dt_lavorazione.Rows(riga_attuale).Item("s2")) Then
                                If dt_lavorazione.Rows(riga_attuale).Item("s2") > 0 And dt_lavorazione.Rows(riga_attuale).Item("s1") = 0 Then
                                    dt_lavorazione.Rows(riga_attuale).Item("s1") = dt_lavorazione.Rows(riga_attuale).Item("s2")
                                    dt_lavorazione.Rows(riga_attuale).Item("s2") = 0
                                    dt_lavorazione.Rows(riga_attuale).Item("sh1") = dt_lavorazione.Rows(riga_attuale).Item("sh2")
                                    dt_lavorazione.Rows(riga_attuale).Item("sh2") = ""
                                End If

                                ' The first row with both series at 0 stops the move pass, and
                                ' later rows keep their s2.
                                If dt_lavorazione.Rows(riga_attuale).Item("s2") = 0 And dt_lavorazione.Rows(riga_attuale).Item("s1") = 0 Then
                                    Exit For
                                End If
                            End If
                        Next

                        Dim dv_lavorazione As DataView = dt_lavorazione.DefaultView
                        ' The order uses final total and shoot-off, then series score and
                        ' shoot-off, then the qualification tie-breaks.
                        dv_lavorazione.Sort = "tot_finale DESC, shf1 DESC, S1 DESC,  sh1 DESC,tot_qualifica DESC, shq1 DESC, shq2 DESC, shq3 DESC, shq4 DESC, shq5 DESC, serie5 DESC, serie4 DESC, serie3 DESC, serie2 DESC, serie1 DESC, CB5 DESC, CB4 DESC, CB3 DESC, CB2 DESC, CB1 DESC, nome ASC"

                        Dim dt_ordinato As DataTable = dv_lavorazione.ToTable

                        dt_lavorazione.Clear()
                        If dt_ordinato.Rows.Count > 0 Then
                            For h As Integer = 0 To dt_ordinato.Rows.Count - 1
                                dt_lavorazione.ImportRow(dt_ordinato.Rows(h))
                            Next
                        End If
                        dt_ordinato.Dispose()
                        dt_ordinato = Nothing

                        For i_pos = 0 To dt_lavorazione.Rows.Count - 1
                            dt_lavorazione.Rows(i_pos).Item("tot_semi1_vista") = dt_lavorazione.Rows(i_pos).Item("s1") & dt_lavorazione.Rows(i_pos).Item("sh1")
                            If Not IsDBNull(dt_lavorazione.Rows(i_pos).Item("tot_semi1_vista")) Then
                                If dt_lavorazione.Rows(i_pos).Item("tot_semi1_vista") = "0" Then
                                    dt_lavorazione.Rows(i_pos).Item("tot_semi1_vista") = ""
                                End If
                            End If
                            ' This is the same 20-field key as the branch above, compared over
                            ' indices 0 to 19.
                            shst = dt_lavorazione.Rows(i_pos).Item("tot_finale") & ";" & dt_lavorazione.Rows(i_pos).Item("shf1") & ";" & dt_lavorazione.Rows(i_pos).Item("s1") & ";" & dt_lavorazione.Rows(i_pos).Item("sh1") & ";" & dt_lavorazione.Rows(i_pos).Item("tot_qualifica") & ";" & dt_lavorazione.Rows(i_pos).Item("shq1") & ";" & dt_lavorazione.Rows(i_pos).Item("shq2") & ";" & dt_lavorazione.Rows(i_pos).Item("shq3") & ";" & dt_lavorazione.Rows(i_pos).Item("shq4") & ";" & dt_lavorazione.Rows(i_pos).Item("shq5") & ";" & dt_lavorazione.Rows(i_pos).Item("serie5") & ";" & dt_lavorazione.Rows(i_pos).Item("serie4") & ";" & dt_lavorazione.Rows(i_pos).Item("serie3") & ";" & dt_lavorazione.Rows(i_pos).Item("serie2") & ";" & dt_lavorazione.Rows(i_pos).Item("serie1") & ";" & dt_lavorazione.Rows(i_pos).Item("CB5") & ";" & dt_lavorazione.Rows(i_pos).Item("CB4") & ";" & dt_lavorazione.Rows(i_pos).Item("CB3") & ";" & dt_lavorazione.Rows(i_pos).Item("CB2") & ";" & dt_lavorazione.Rows(i_pos).Item("CB1")
                            If i_pos = 0 Then
                                dt_lavorazione.Rows(i_pos).Item("rank") = i
                            Else
                                Dim d1(20) As String
                                Dim d2(20) As String

                                d1 = shst_precedente.Split(";")
                                d2 = shst.Split(";")

                                Dim inde As Integer = 0
                                Dim i2 As Integer = 0

                                Do
                                    If Not Val(d1(i2)) = Val(d2(i2)) Then
                                        inde = 1
                                        Exit Do
                                    End If
                                    i2 = i2 + 1
                                Loop While i2 <= 19

                                ' The rank rule is the same: a new key takes its position and ties
                                ' reuse the last rank.
                                If inde = 1 Then
                                    dt_lavorazione.Rows(i_pos).Item("rank") = i_pos + 1
                                    i = i_pos + 1
                                Else
                                    dt_lavorazione.Rows(i_pos).Item("rank") = i
                                End If
                            End If

                            shst_precedente = shst

                            dt_lavorazione.Rows(i_pos).Item("posizione") = i_pos + 1

                        Next

                End Select
            End If
        End If

        ' Branches that reorder set posizione in row order, so this pass keeps their order. When
        ' no Case matches vg_tipo_team, the rows are ordered by the posizione they arrived with.
        Dim dv_ordinato As DataView = dt_lavorazione.DefaultView
        dv_ordinato.Sort = "posizione"
        Dim dt_ordinato2 As DataTable = dv_ordinato.ToTable

        dt_lavorazione.Clear()
        If dt_ordinato2.Rows.Count > 0 Then
            For h As Integer = 0 To dt_ordinato2.Rows.Count - 1
                dt_lavorazione.ImportRow(dt_ordinato2.Rows(h))
            Next
        End If
        dt_ordinato2.Dispose()
        dt_ordinato2 = Nothing
        ' The caller receives the same table that was passed in, now reordered.
        Return dt_lavorazione

    End Function

End Class
