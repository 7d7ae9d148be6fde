' Fills in the score columns of the team rows in a mixed-team results table, edits the DataTable
' it is given in place and returns that same table. Each row with pettorale 0 is matched by nome
' to tab_tiratori_mix for the race. That entry's pettorale then picks flagged rows of ds_risultati
' by serie: MB and MG totals are summed, SS and SF totals are appended as shoot-offs, and SQ and
' SF totals split on "+" fill the per-round shoot-off columns. A shoot-off counts only where
' codice appears in the row's semicolon-separated classification list. The two loops run in order,
' so SF values from the second can replace shf1 and shf2 set by the first.
Partial Public Class GestioneClassifiche

    ''' <summary>
    ''' gara filters every query and select. codice is the classification code a result's cod_class
    ''' list must contain before its shoot-off is copied. With no As clause the return type is
    ''' Object, so callers get back the edited table as Object.
    ''' </summary>
    Public Shared Function serv_team_risfinali_MIX(ByVal dt_lavorazione As DataTable, ByVal gara As Integer, ByVal codice As Integer)

        If dt_lavorazione.Rows.Count > 0 Then
            For i = 0 To dt_lavorazione.Rows.Count - 1
                ' First pass: only rows with pettorale 0 are rebuilt. Every other row keeps its
                ' values until the clean-up in the second loop.
                If dt_lavorazione.Rows(i).Item("pettorale") = 0 Then
                    ' Totals and view strings are reset before they are rebuilt, so a repeat call
                    ' does not add onto earlier sums. The shq and shf columns and shoot_off_qua
                    ' are not touched here and keep what they held.
                    dt_lavorazione.Rows(i).Item("tot_MB") = 0
                    dt_lavorazione.Rows(i).Item("tot_MG") = 0
                    dt_lavorazione.Rows(i).Item("sh1") = ""
                    dt_lavorazione.Rows(i).Item("sh2") = ""
                    dt_lavorazione.Rows(i).Item("tot_MB_vista") = ""
                    dt_lavorazione.Rows(i).Item("tot_MG_vista") = ""
                    dt_lavorazione.Rows(i).Item("tot_finale") = 0
                    dt_lavorazione.Rows(i).Item("tot_fin_vista") = ""
                    ' AcceptChanges commits the edits and puts the rows back to the Unchanged
                    ' state. It follows every group of writes, so the returned table carries no
                    ' pending changes.
                    dt_lavorazione.AcceptChanges()

                    ' The team is found by name within the race. Single quotes are doubled so that
                    ' a name containing an apostrophe stays inside the SQL literal. Only the first
                    ' match, dt_squad(0), is used below.
                    Dim dt_squad As DataTable = GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & gara & " AND nome='" & Replace(dt_lavorazione.Rows(i).Item("nome") & "", "'", "''") & "'")
                    If dt_squad.Rows.Count > 0 Then
                        ' MB results with flag 1 are taken for both bib P and bib P+1000, where P
                        ' is the team's pettorale.
                        Dim drTot_mb As DataRow() = ds_risultati.Select("gara=" & gara & " AND flag=" & 1 & " AND serie='MB' AND (pettorale=" & dt_squad(0).Item("pettorale") & " OR pettorale=" & dt_squad(0).Item("pettorale") + 1000 & ")")
                        If drTot_mb.Length > 0 Then
                            Dim tot As Integer = 0
                            If drTot_mb.Length > 0 Then
                                For y = 0 To drTot_mb.Length - 1
                                    ' Example: P=12 with MB rows of totale 95 for bib 12 and 97
                                    ' for bib 1012 gives tot_MB 192.
                                    tot += drTot_mb(y).Item("totale")
                                Next
                            End If

                            dt_lavorazione.Rows(i).Item("tot_MB") = tot
                            ' The view starts as the plain sum so that the SS total can be
                            ' concatenated after it.
                            dt_lavorazione.Rows(i).Item("tot_MB_vista") = tot
                            dt_lavorazione.AcceptChanges()
                            ' Only the first matching SS row, dr(0), is consulted, whatever the
                            ' count.
                            Dim dr() As DataRow = ds_risultati.Select("gara=" & gara & " AND flag=" & 1 & " AND serie='SS' AND (pettorale=" & dt_squad(0).Item("pettorale") & " OR pettorale=" & dt_squad(0).Item("pettorale") + 1000 & ")")
                            If dr.Length > 0 Then
                                If Not IsDBNull(dr(0).Item("cod_class_SS")) Then
                                    ' Each token is compared with Val, so "3;12" matches codice
                                    ' 12. Val of an empty or non-numeric token is 0, which matches
                                    ' only when codice is 0.
                                    Dim valori() As String = Split(dr(0).Item("cod_class_SS"), ";")
                                    Dim pass As Integer = 0
                                    For ind As Integer = 0 To valori.Length - 1
                                        If Val(valori(ind)) = codice Then
                                            pass = 1
                                            Exit For
                                        End If
                                    Next
                                    If pass = 1 Then
                                        dt_lavorazione.Rows(i).Item("shf2") = dr(0).Item("totale")
                                        ' This is a text join with no separator: a view of "192"
                                        ' and an SS totale of 5 give "1925".
                                        dt_lavorazione.Rows(i).Item("tot_MB_vista") = dt_lavorazione.Rows(i).Item("tot_MB_vista") & dr(0).Item("totale")
                                        dt_lavorazione.AcceptChanges()
                                    End If

                                End If

                            End If
                        End If
                        ' The MG block repeats the MB logic and runs whether or not MB rows were
                        ' found. Here the SF result, not SS, supplies shf1 and extends
                        ' tot_MG_vista.
                        Dim drTot_mg As DataRow() = ds_risultati.Select("gara=" & gara & " AND flag=" & 1 & " AND serie='MG' AND (pettorale=" & dt_squad(0).Item("pettorale") & " OR pettorale=" & dt_squad(0).Item("pettorale") + 1000 & ")")
                        If drTot_mg.Length > 0 Then
                            Dim tot As Integer = 0
                            If drTot_mg.Length > 0 Then
                                For y = 0 To drTot_mg.Length - 1
                                    tot += drTot_mg(y).Item("totale")
                                Next
                            End If

                            dt_lavorazione.Rows(i).Item("tot_MG") = tot
                            dt_lavorazione.Rows(i).Item("tot_MG_vista") = tot
                            dt_lavorazione.AcceptChanges()
                            Dim dr() As DataRow = ds_risultati.Select("gara=" & gara & " AND flag=" & 1 & " AND serie='SF' AND (pettorale=" & dt_squad(0).Item("pettorale") & " OR pettorale=" & dt_squad(0).Item("pettorale") + 1000 & ")")
                            If dr.Length > 0 Then
                                If Not IsDBNull(dr(0).Item("cod_class_SF")) Then
                                    Dim valori() As String = Split(dr(0).Item("cod_class_SF"), ";")
                                    Dim pass As Integer = 0
                                    For ind As Integer = 0 To valori.Length - 1
                                        If Val(valori(ind)) = codice Then
                                            pass = 1
                                            Exit For
                                        End If
                                    Next
                                    If pass = 1 Then
                                        dt_lavorazione.Rows(i).Item("shf1") = dr(0).Item("totale")

                                        dt_lavorazione.Rows(i).Item("tot_MG_vista") = dt_lavorazione.Rows(i).Item("tot_MG_vista") & dr(0).Item("totale")
                                        dt_lavorazione.AcceptChanges()
                                    End If

                                End If

                            End If
                        End If

                        ' SQ rows are selected for bib P only, without P+1000, and each row found
                        ' is processed in turn.
                        Dim drTot_qua As DataRow() = ds_risultati.Select("gara=" & gara & " AND pettorale= " & dt_squad(0).Item("pettorale") & " AND flag= " & 1 & "AND serie='" & "SQ" & "'")
                        If drTot_qua.Length > 0 Then
                            For ind As Integer = 0 To drTot_qua.Length - 1


                                If Not IsDBNull(drTot_qua(ind).Item("cod_class_SQ")) Then
                                    ' The tokens walk the shoot-off rounds. pos starts at round 1
                                    ' and each "A" moves it to the next round. Splitting totale on
                                    ' "+" leaves the base score in arr_tot(0) and round pos in
                                    ' arr_tot(pos); the Split result replaces the six-slot array
                                    ' allocated just above.
                                    Dim valori() As String = Split(drTot_qua(ind).Item("cod_class_SQ"), ";")
                                    Dim arr_tot() As String = New String(5) {}
                                    arr_tot = drTot_qua(ind).Item("totale").Split("+")
                                    Dim pos As Integer = 1
                                    For y = 0 To valori.Length - 1
                                        If valori(y) = "A" Then
                                            pos += 1
                                        Else
                                            If valori(y) <> "" Then
                                                If Val(valori(y)) = codice Then
                                                    ' Example: cod_class_SQ "7;A;7", codice 7, totale
                                                    ' "48+3+2". The first token sets shq1=3 and
                                                    ' shoot_off_qua "+3", "A" moves pos to 2, and the
                                                    ' last token sets shq2=2, giving "+3+2". Rounds past
                                                    ' 5 match no Case and are ignored.
                                                    Select Case pos
                                                        Case 1
                                                            ' If totale has no part for this round, shq keeps
                                                            ' its previous value, but that value is still
                                                            ' written into shoot_off_qua.
                                                            If arr_tot.Length > 1 Then

                                                                dt_lavorazione.Rows(i).Item("shq1") = Val(arr_tot(1))
                                                            End If
                                                            ' Round 1 assigns rather than appends, so it starts
                                                            ' the string afresh. Rounds 2 to 5 append to
                                                            ' whatever shoot_off_qua already holds, including
                                                            ' text from an earlier row or call.
                                                            dt_lavorazione.Rows(i).Item("shoot_off_qua") = "+" & dt_lavorazione.Rows(i).Item("shq1")
                                                            dt_lavorazione.AcceptChanges()
                                                        Case 2
                                                            If arr_tot.Length > 2 Then
                                                                dt_lavorazione.Rows(i).Item("shq2") = Val(arr_tot(2))
                                                            End If
                                                            dt_lavorazione.Rows(i).Item("shoot_off_qua") = dt_lavorazione.Rows(i).Item("shoot_off_qua") & "+" & dt_lavorazione.Rows(i).Item("shq2")
                                                            dt_lavorazione.AcceptChanges()
                                                        Case 3
                                                            If arr_tot.Length > 3 Then
                                                                dt_lavorazione.Rows(i).Item("shq3") = Val(arr_tot(3))
                                                            End If
                                                            dt_lavorazione.Rows(i).Item("shoot_off_qua") = dt_lavorazione.Rows(i).Item("shoot_off_qua") & "+" & dt_lavorazione.Rows(i).Item("shq3")
                                                            dt_lavorazione.AcceptChanges()
                                                        Case 4
                                                            If arr_tot.Length > 4 Then
                                                                dt_lavorazione.Rows(i).Item("shq4") = Val(arr_tot(4))
                                                            End If
                                                            dt_lavorazione.Rows(i).Item("shoot_off_qua") = dt_lavorazione.Rows(i).Item("shoot_off_qua") & "+" & dt_lavorazione.Rows(i).Item("shq4")
                                                            dt_lavorazione.AcceptChanges()
                                                        Case 5
                                                            If arr_tot.Length > 5 Then
                                                                dt_lavorazione.Rows(i).Item("shq5") = Val(arr_tot(5))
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
                            ' The shoot-off text of all the rows is appended once to the
                            ' qualification view as text, e.g. "48" becomes "48+3+2".
                            dt_lavorazione.Rows(i).Item("tot_qualifica_vista") = dt_lavorazione.Rows(i).Item("tot_qualifica_vista") & dt_lavorazione.Rows(i).Item("shoot_off_qua")
                            dt_lavorazione.AcceptChanges()
                        End If

                    End If
                End If

            Next
        End If
        ' Second pass, run only after every team row has its first-pass totals. It visits all
        ' rows: the shoot-off rebuild applies to pettorale 0 rows, while the "0" clean-up below
        ' applies to every row.
        If dt_lavorazione.Rows.Count > 0 Then
            For i = 0 To dt_lavorazione.Rows.Count - 1
                If dt_lavorazione.Rows(i).Item("pettorale") = 0 Then
                    Dim dt_squad As DataTable = GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & gara & " AND nome='" & Replace(dt_lavorazione.Rows(i).Item("nome") & "", "'", "''") & "'")
                    If dt_squad.Rows.Count > 0 Then

                        ' The SF rows for bib P are read again, this time split by round. Matching
                        ' rounds overwrite shf1 to shf5, so shf1 from the MG block can be replaced
                        ' here by the round-1 part alone.
                        Dim drTot_fin As DataRow() = ds_risultati.Select("gara=" & gara & " AND pettorale= " & dt_squad(0).Item("pettorale") & " AND flag= " & 1 & "AND serie='" & "SF" & "'")
                        If drTot_fin.Length > 0 Then
                            For ind As Integer = 0 To drTot_fin.Length - 1


                                If Not IsDBNull(drTot_fin(ind).Item("cod_class_SF")) Then
                                    Dim valori() As String = Split(drTot_fin(ind).Item("cod_class_SF"), ";")
                                    Dim arr_tot() As String = New String(5) {}
                                    ' This uses the same round scheme as SQ. Example: cod_class_SF
                                    ' "A;9", codice 9, totale "50+0+4". "A" moves pos to 2 and "9"
                                    ' sets shf2=4, appending "+4" to shoot_off_fin; any earlier
                                    ' text is kept because round 1 never ran.
                                    arr_tot = drTot_fin(ind).Item("totale").Split("+")
                                    Dim pos As Integer = 1
                                    For y = 0 To valori.Length - 1
                                        If valori(y) = "A" Then
                                            pos += 1
                                        Else
                                            If valori(y) <> "" Then
                                                If Val(valori(y)) = codice Then
                                                    Select Case pos
                                                        Case 1
                                                            If arr_tot.Length > 1 Then

                                                                dt_lavorazione.Rows(i).Item("shf1") = Val(arr_tot(1))
                                                            End If
                                                            ' As in qualification, round 1 resets shoot_off_fin
                                                            ' and later rounds append to it.
                                                            dt_lavorazione.Rows(i).Item("shoot_off_fin") = "+" & dt_lavorazione.Rows(i).Item("shf1")
                                                            dt_lavorazione.AcceptChanges()
                                                        Case 2
                                                            If arr_tot.Length > 2 Then
                                                                dt_lavorazione.Rows(i).Item("shf2") = Val(arr_tot(2))
                                                            End If
                                                            dt_lavorazione.Rows(i).Item("shoot_off_fin") = dt_lavorazione.Rows(i).Item("shoot_off_fin") & "+" & dt_lavorazione.Rows(i).Item("shf2")
                                                            dt_lavorazione.AcceptChanges()
                                                        Case 3
                                                            If arr_tot.Length > 3 Then
                                                                dt_lavorazione.Rows(i).Item("shf3") = Val(arr_tot(3))
                                                            End If
                                                            dt_lavorazione.Rows(i).Item("shoot_off_fin") = dt_lavorazione.Rows(i).Item("shoot_off_fin") & "+" & dt_lavorazione.Rows(i).Item("shf3")
                                                            dt_lavorazione.AcceptChanges()
                                                        Case 4
                                                            If arr_tot.Length > 4 Then
                                                                dt_lavorazione.Rows(i).Item("shf4") = Val(arr_tot(4))
                                                            End If
                                                            dt_lavorazione.Rows(i).Item("shoot_off_fin") = dt_lavorazione.Rows(i).Item("shoot_off_fin") & "+" & dt_lavorazione.Rows(i).Item("shf4")
                                                            dt_lavorazione.AcceptChanges()
                                                        Case 5
                                                            If arr_tot.Length > 5 Then
                                                                dt_lavorazione.Rows(i).Item("shf5") = Val(arr_tot(5))
                                                            End If
                                                            dt_lavorazione.Rows(i).Item("shoot_off_fin") = dt_lavorazione.Rows(i).Item("shoot_off_fin") & "+" & dt_lavorazione.Rows(i).Item("shf5")
                                                            dt_lavorazione.AcceptChanges()
                                                    End Select
                                                End If
                                            End If

                                        End If

                                    Next
                                End If

                            Next
                            ' The shoot-off text of all the SF rows is appended once to the
                            ' final view.
                            dt_lavorazione.Rows(i).Item("tot_finale_vista") = dt_lavorazione.Rows(i).Item("tot_finale_vista") & dt_lavorazione.Rows(i).Item("shoot_off_fin")
                        End If
                    End If
                End If
                ' A final view that is exactly "0" is shown as blank. DBNull values are left as
                ' they are.
                If Not IsDBNull(dt_lavorazione.Rows(i).Item("tot_finale_vista")) Then
                    If dt_lavorazione.Rows(i).Item("tot_finale_vista") = "0" Then
                        dt_lavorazione.Rows(i).Item("tot_finale_vista") = ""
                    End If

                End If
                ' Commits the row whether or not it changed, so even untouched rows end the loop
                ' in the Unchanged state.
                dt_lavorazione.AcceptChanges()
            Next
        End If
        ' The same instance the caller passed in is returned, so the caller's reference already
        ' holds every change.
        Return dt_lavorazione
    End Function

End Class
