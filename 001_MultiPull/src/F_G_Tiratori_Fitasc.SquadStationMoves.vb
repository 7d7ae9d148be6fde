' Reassigns the pedana of every row of one squadra in series serie_iniziale, and can also
' recompute the members' bib numbers. The squadra's rows are taken from the cached ds_squadre
' table and sorted by current pedana. The number of rows, one to five, selects which block of
' single characters in vg_posizioni_scorrere supplies the new values. Each change is written to
' the database through U_OpenDB.operate_db_multi, and only afterwards copied into ds_squadre or
' ds_tiratori, where the changes are accepted. Bib numbers are rewritten only while vg_flag_vis is
' below 10; they are built from the new pedana character, the squadra number typed in C_Mask8 and
' bib_start.
Imports System.Data.OleDb
Imports System.Data.SqlServerCe

Partial Public Class F_G_Tiratori_Fitasc
    Inherits Form


    ''' <summary>
    ''' Several values must be set before the call: vg_gara_sel, serie_iniziale,
    ''' vg_posizioni_scorrere, bib_start and the C_Mask8 text. ds_squadre and ds_tiratori must
    ''' already hold the rows the database holds, because each cached copy is found by key and
    ''' edited after its database write.
    ''' </summary>
    Private Sub sposto_tiratori()
        ' One parameter object serves every write in the method. Each step overwrites
        ' query_operate just before calling operate_db_multi, so the SQL text must always be
        ' assigned immediately before the call that uses it.
        Dim param As New U_OpenDB.parametri_operate_db

        ' The filter is built by concatenation. serie is quoted as text, but gara and the C_Mask8
        ' text are inserted bare, so the mask text must be something the filter parser reads as a
        ' number.
        Dim l_result_pos() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " And serie='" & serie_iniziale & "' AND squadra=" & C_Mask8.MaskedTextBox1.Text)

        ' When no rows match, neither the database nor the cached tables are touched.
        If l_result_pos.Length > 0 Then


            ' CopyToDataTable throws on an empty array. The Length check above makes sure at least
            ' one row reaches it.
            Dim dt_squ_serie As DataTable = l_result_pos.CopyToDataTable
            Dim dv_result_csv As DataView
            Dim dt_result_ord As DataTable
            dv_result_csv = dt_squ_serie.DefaultView
            ' Sorting by pedana ascending decides which row receives which character. Row 0 is the
            ' member on the lowest current pedana and takes the first character of its block, row
            ' 1 takes the next, and so on.
            dv_result_csv.Sort = "pedana ASC"

            ' ToTable turns the sorted view into a table, so Rows(i) follows pedana order.
            ' Indexing dt_squ_serie directly would follow the order of the original Select
            ' instead.
            dt_result_ord = dv_result_csv.ToTable

            ' The row count picks a block of vg_posizioni_scorrere, using 1-based Mid positions.
            ' One member reads 3; two read 7 and 9; three read 13, 15 and 17; four read 21 to 27;
            ' five read 31 to 39. Each block steps by two characters. There is no Case Else, so a
            ' squadra with six or more rows is left unchanged.
            Select Case dt_result_ord.Rows.Count
                ' A lone member uses only the character at position 3. That character goes
                ' unquoted into the SQL and is later converted with CDbl for the bib, so a single
                ' digit is expected there. Example: if it is 4, the member's pedana becomes 4 in
                ' both tab_squadre and ds_squadre.
                Case 1
                    'scambio solo un atleta
                    param.query_operate = "UPDATE tab_squadre SET pedana=" & Mid(vg_posizioni_scorrere, 3, 1) & " WHERE gara=" & dt_result_ord.Rows(0).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra=" & C_Mask8.MaskedTextBox1.Text & " AND pettorale=" & dt_result_ord.Rows(0).Item("pettorale")
                    ' The WHERE clause pins the row by gara, serie, squadra and pettorale, so only
                    ' this member's row in tab_squadre changes.
                    U_OpenDB.operate_db_multi(param)

                    ' The row is found again in ds_squadre by gara, serie, squadra and pettorale, because
                    ' the sorted copy is detached from it. Only the first match is updated.
                    Dim l_result As DataRow() = ds_squadre.Select("gara=" & dt_result_ord.Rows(0).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra= " & C_Mask8.MaskedTextBox1.Text & " AND pettorale= " & dt_result_ord.Rows(0).Item("pettorale"))

                    If l_result.Length > 0 Then
                        ' The cached pedana receives the same one-character string that was
                        ' written to the database, so tab_squadre and ds_squadre agree afterwards.
                        l_result(0).Item("pedana") = Mid(vg_posizioni_scorrere, 3, 1)
                        ' AcceptChanges on the table commits every pending change in it, not just
                        ' this row. As a result, the edit no longer shows as a modified row to any
                        ' later code that looks for pending changes.
                        ds_squadre.AcceptChanges()
                    End If

                    ' The bib rewrite runs only while vg_flag_vis is below 10. At 10 or above,
                    ' only pedana values change and bib values stay as they were in both
                    ' tab_tiratori and ds_tiratori.
                    If vg_flag_vis < 10 Then


                        ' bib = new pedana + (squadra − 1) × 6 + bib_start, so consecutive squadre
                        ' are spaced six numbers apart. Example: squadra 3, new pedana 2 and
                        ' bib_start 100 give 2 + 2 × 6 + 100 = 114. CInt rounds the Double result
                        ' to an Integer.
                        Dim bib As Integer = CInt(CDbl(Mid(vg_posizioni_scorrere, 3, 1)) + (CDbl(C_Mask8.MaskedTextBox1.Text) - 1) * 6 + bib_start)
                        ' This case takes gara from vg_gara_sel, while the other cases take it
                        ' from the sorted row. Both hold the same value, because the first Select
                        ' already filtered on vg_gara_sel. The WHERE uses only gara and pettorale,
                        ' with no serie, so the member keeps this bib across every series.
                        param.query_operate = "UPDATE tab_tiratori SET bib= " & bib & " WHERE gara =" & vg_gara_sel & " AND pettorale= " & dt_result_ord.Rows(0).Item("pettorale")
                        U_OpenDB.operate_db_multi(param)

                        ' The cached tiratore is found with the same gara and pettorale as the
                        ' UPDATE. If it is missing from ds_tiratori, the database still gets the
                        ' new bib but the cache keeps the old one.
                        Dim l_result_tira1() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale= " & dt_result_ord.Rows(0).Item("pettorale"))
                        If l_result_tira1.Length > 0 Then
                            l_result_tira1(0).Item("bib") = bib
                            ds_tiratori.AcceptChanges()

                        End If
                    End If
                ' With two members, the one on the lower pedana takes position 7 and the other
                ' takes position 9. Example: if position 7 holds 2 and position 9 holds 1, the
                ' members now on pedana 1 and 2 trade places.
                Case 2
                    ' Rows(0) and Rows(1) come from the sorted copy. The pedana each one receives
                    ' therefore depends on the current pedana order, not on pettorale.
                    param.query_operate = "UPDATE tab_squadre SET pedana=" & Mid(vg_posizioni_scorrere, 7, 1) & " WHERE gara=" & dt_result_ord.Rows(0).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra=" & C_Mask8.MaskedTextBox1.Text & " AND pettorale=" & dt_result_ord.Rows(0).Item("pettorale")
                    U_OpenDB.operate_db_multi(param)
                    param.query_operate = "UPDATE tab_squadre SET pedana=" & Mid(vg_posizioni_scorrere, 9, 1) & " WHERE gara=" & dt_result_ord.Rows(1).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra=" & C_Mask8.MaskedTextBox1.Text & " AND pettorale=" & dt_result_ord.Rows(1).Item("pettorale")
                    U_OpenDB.operate_db_multi(param)
                    ' Each cached row is looked up separately with the same keys as its UPDATE. A
                    ' member absent from ds_squadre is skipped in the cache, while its database
                    ' row has already changed.
                    Dim l_result As DataRow() = ds_squadre.Select("gara=" & dt_result_ord.Rows(0).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra= " & C_Mask8.MaskedTextBox1.Text & " AND pettorale= " & dt_result_ord.Rows(0).Item("pettorale"))
                    If l_result.Length > 0 Then
                        l_result(0).Item("pedana") = Mid(vg_posizioni_scorrere, 7, 1)
                        ds_squadre.AcceptChanges()
                    End If
                    Dim l_result1 As DataRow() = ds_squadre.Select("gara=" & dt_result_ord.Rows(1).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra= " & C_Mask8.MaskedTextBox1.Text & " AND pettorale= " & dt_result_ord.Rows(1).Item("pettorale"))
                    If l_result1.Length > 0 Then
                        l_result1(0).Item("pedana") = Mid(vg_posizioni_scorrere, 9, 1)
                        ds_squadre.AcceptChanges()
                    End If

                    ' This is the same bib formula as the single-member case, applied once per
                    ' member with that member's own new pedana character. Example: with squadra 1
                    ' and bib_start 0, the two bibs simply equal the digits at positions 7 and 9.
                    If vg_flag_vis < 10 Then


                        ' Rows(0) takes its bib from position 7, the same character that set its
                        ' pedana above, so pedana and bib stay consistent for this member.
                        Dim bib1 As Integer = CInt(CDbl(Mid(vg_posizioni_scorrere, 7, 1)) + (CDbl(C_Mask8.MaskedTextBox1.Text) - 1) * 6 + bib_start)
                        param.query_operate = "UPDATE tab_tiratori SET bib= " & bib1 & " WHERE gara =" & dt_result_ord.Rows(0).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(0).Item("pettorale")
                        U_OpenDB.operate_db_multi(param)

                        Dim l_result_tira1() As DataRow = ds_tiratori.Select("gara=" & dt_result_ord.Rows(0).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(0).Item("pettorale"))
                        If l_result_tira1.Length > 0 Then
                            l_result_tira1(0).Item("bib") = bib1
                            ds_tiratori.AcceptChanges()

                        End If
                        ' Rows(1) uses position 9, matching the pedana it received, so the second
                        ' member's bib follows its new pedana too.
                        Dim bib2 As Integer = CInt(CDbl(Mid(vg_posizioni_scorrere, 9, 1)) + (CDbl(C_Mask8.MaskedTextBox1.Text) - 1) * 6 + bib_start)
                        param.query_operate = "UPDATE tab_tiratori SET bib= " & bib2 & " WHERE gara =" & dt_result_ord.Rows(1).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(1).Item("pettorale")
                        U_OpenDB.operate_db_multi(param)

                        Dim l_result_tira2() As DataRow = ds_tiratori.Select("gara=" & dt_result_ord.Rows(1).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(1).Item("pettorale"))
                        If l_result_tira2.Length > 0 Then
                            l_result_tira2(0).Item("bib") = bib2
                            ds_tiratori.AcceptChanges()

                        End If
                    End If
                ' Three members use positions 13, 15 and 17, in ascending order of current pedana.
                ' All three tab_squadre updates run first; the three cached rows are edited
                ' afterwards.
                Case 3
                    ' The member on the lowest current pedana receives the character at position
                    ' 13.
                    param.query_operate = "UPDATE tab_squadre SET pedana=" & Mid(vg_posizioni_scorrere, 13, 1) & " WHERE gara=" & dt_result_ord.Rows(0).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra=" & C_Mask8.MaskedTextBox1.Text & " AND pettorale=" & dt_result_ord.Rows(0).Item("pettorale")
                    U_OpenDB.operate_db_multi(param)
                    param.query_operate = "UPDATE tab_squadre SET pedana=" & Mid(vg_posizioni_scorrere, 15, 1) & " WHERE gara=" & dt_result_ord.Rows(1).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra=" & C_Mask8.MaskedTextBox1.Text & " AND pettorale=" & dt_result_ord.Rows(1).Item("pettorale")
                    U_OpenDB.operate_db_multi(param)
                    ' Rows(2) exists here because this branch is entered only when the squadra has
                    ' exactly three rows.
                    param.query_operate = "UPDATE tab_squadre SET pedana=" & Mid(vg_posizioni_scorrere, 17, 1) & " WHERE gara=" & dt_result_ord.Rows(2).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra=" & C_Mask8.MaskedTextBox1.Text & " AND pettorale=" & dt_result_ord.Rows(2).Item("pettorale")
                    U_OpenDB.operate_db_multi(param)
                    Dim l_result As DataRow() = ds_squadre.Select("gara=" & dt_result_ord.Rows(0).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra= " & C_Mask8.MaskedTextBox1.Text & " AND pettorale= " & dt_result_ord.Rows(0).Item("pettorale"))
                    If l_result.Length > 0 Then
                        l_result(0).Item("pedana") = Mid(vg_posizioni_scorrere, 13, 1)
                        ds_squadre.AcceptChanges()
                    End If
                    Dim l_result1 As DataRow() = ds_squadre.Select("gara=" & dt_result_ord.Rows(1).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra= " & C_Mask8.MaskedTextBox1.Text & " AND pettorale= " & dt_result_ord.Rows(1).Item("pettorale"))
                    If l_result1.Length > 0 Then
                        l_result1(0).Item("pedana") = Mid(vg_posizioni_scorrere, 15, 1)
                        ds_squadre.AcceptChanges()
                    End If
                    Dim l_result2 As DataRow() = ds_squadre.Select("gara=" & dt_result_ord.Rows(2).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra= " & C_Mask8.MaskedTextBox1.Text & " AND pettorale= " & dt_result_ord.Rows(2).Item("pettorale"))
                    If l_result2.Length > 0 Then
                        l_result2(0).Item("pedana") = Mid(vg_posizioni_scorrere, 17, 1)
                        ds_squadre.AcceptChanges()
                    End If

                    ' The bib block mirrors the pedana block: each member's bib is built from the
                    ' same character that set its pedana.
                    If vg_flag_vis < 10 Then


                        ' Example: position 13 holds 5, squadra 2 and bib_start 10 give 5 + 1 × 6
                        ' + 10 = 21.
                        Dim bib1 As Integer = CInt(CDbl(Mid(vg_posizioni_scorrere, 13, 1)) + (CDbl(C_Mask8.MaskedTextBox1.Text) - 1) * 6 + bib_start)
                        param.query_operate = "UPDATE tab_tiratori SET bib= " & bib1 & " WHERE gara =" & dt_result_ord.Rows(0).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(0).Item("pettorale")
                        U_OpenDB.operate_db_multi(param)

                        Dim l_result_tira1() As DataRow = ds_tiratori.Select("gara=" & dt_result_ord.Rows(0).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(0).Item("pettorale"))
                        If l_result_tira1.Length > 0 Then
                            l_result_tira1(0).Item("bib") = bib1
                            ds_tiratori.AcceptChanges()

                        End If
                        Dim bib2 As Integer = CInt(CDbl(Mid(vg_posizioni_scorrere, 15, 1)) + (CDbl(C_Mask8.MaskedTextBox1.Text) - 1) * 6 + bib_start)
                        param.query_operate = "UPDATE tab_tiratori SET bib= " & bib2 & " WHERE gara =" & dt_result_ord.Rows(1).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(1).Item("pettorale")
                        U_OpenDB.operate_db_multi(param)

                        Dim l_result_tira2() As DataRow = ds_tiratori.Select("gara=" & dt_result_ord.Rows(1).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(1).Item("pettorale"))
                        If l_result_tira2.Length > 0 Then
                            l_result_tira2(0).Item("bib") = bib2
                            ds_tiratori.AcceptChanges()

                        End If
                        ' The third member, on the highest current pedana, takes its bib from
                        ' position 17.
                        Dim bib3 As Integer = CInt(CDbl(Mid(vg_posizioni_scorrere, 17, 1)) + (CDbl(C_Mask8.MaskedTextBox1.Text) - 1) * 6 + bib_start)
                        param.query_operate = "UPDATE tab_tiratori SET bib= " & bib3 & " WHERE gara =" & dt_result_ord.Rows(2).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(2).Item("pettorale")
                        U_OpenDB.operate_db_multi(param)

                        Dim l_result_tira3() As DataRow = ds_tiratori.Select("gara=" & dt_result_ord.Rows(2).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(2).Item("pettorale"))
                        If l_result_tira3.Length > 0 Then
                            l_result_tira3(0).Item("bib") = bib3
                            ds_tiratori.AcceptChanges()

                        End If

                    End If

                ' Four members use positions 21, 23, 25 and 27, so vg_posizioni_scorrere must be
                ' at least 27 characters long for this case.
                Case 4

                    ' Rows(0) through Rows(3) map, in order, to positions 21, 23, 25 and 27.
                    param.query_operate = "UPDATE tab_squadre SET pedana=" & Mid(vg_posizioni_scorrere, 21, 1) & " WHERE gara=" & dt_result_ord.Rows(0).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra=" & C_Mask8.MaskedTextBox1.Text & " AND pettorale=" & dt_result_ord.Rows(0).Item("pettorale")
                    U_OpenDB.operate_db_multi(param)
                    param.query_operate = "UPDATE tab_squadre SET pedana=" & Mid(vg_posizioni_scorrere, 23, 1) & " WHERE gara=" & dt_result_ord.Rows(1).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra=" & C_Mask8.MaskedTextBox1.Text & " AND pettorale=" & dt_result_ord.Rows(1).Item("pettorale")
                    U_OpenDB.operate_db_multi(param)
                    param.query_operate = "UPDATE tab_squadre SET pedana=" & Mid(vg_posizioni_scorrere, 25, 1) & " WHERE gara=" & dt_result_ord.Rows(2).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra=" & C_Mask8.MaskedTextBox1.Text & " AND pettorale=" & dt_result_ord.Rows(2).Item("pettorale")
                    U_OpenDB.operate_db_multi(param)
                    ' The fourth member, on the highest current pedana, receives the character at
                    ' position 27.
                    param.query_operate = "UPDATE tab_squadre SET pedana=" & Mid(vg_posizioni_scorrere, 27, 1) & " WHERE gara=" & dt_result_ord.Rows(3).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra=" & C_Mask8.MaskedTextBox1.Text & " AND pettorale=" & dt_result_ord.Rows(3).Item("pettorale")
                    U_OpenDB.operate_db_multi(param)
                    Dim l_result As DataRow() = ds_squadre.Select("gara=" & dt_result_ord.Rows(0).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra= " & C_Mask8.MaskedTextBox1.Text & " AND pettorale= " & dt_result_ord.Rows(0).Item("pettorale"))
                    If l_result.Length > 0 Then
                        l_result(0).Item("pedana") = Mid(vg_posizioni_scorrere, 21, 1)
                        ds_squadre.AcceptChanges()
                    End If
                    Dim l_result1 As DataRow() = ds_squadre.Select("gara=" & dt_result_ord.Rows(1).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra= " & C_Mask8.MaskedTextBox1.Text & " AND pettorale= " & dt_result_ord.Rows(1).Item("pettorale"))
                    If l_result1.Length > 0 Then
                        l_result1(0).Item("pedana") = Mid(vg_posizioni_scorrere, 23, 1)
                        ds_squadre.AcceptChanges()
                    End If
                    Dim l_result2 As DataRow() = ds_squadre.Select("gara=" & dt_result_ord.Rows(2).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra= " & C_Mask8.MaskedTextBox1.Text & " AND pettorale= " & dt_result_ord.Rows(2).Item("pettorale"))
                    If l_result2.Length > 0 Then
                        l_result2(0).Item("pedana") = Mid(vg_posizioni_scorrere, 25, 1)
                        ds_squadre.AcceptChanges()
                    End If
                    Dim l_result3 As DataRow() = ds_squadre.Select("gara=" & dt_result_ord.Rows(3).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra= " & C_Mask8.MaskedTextBox1.Text & " AND pettorale= " & dt_result_ord.Rows(3).Item("pettorale"))
                    If l_result3.Length > 0 Then
                        l_result3(0).Item("pedana") = Mid(vg_posizioni_scorrere, 27, 1)
                        ds_squadre.AcceptChanges()
                    End If

                    ' The four bib values are rewritten only while vg_flag_vis is below 10. Each
                    ' one uses the same position as its member's pedana.
                    If vg_flag_vis < 10 Then


                        ' Example: squadra 4, position 21 holding 3 and bib_start 0 give 3 + 3 × 6
                        ' + 0 = 21.
                        Dim bib1 As Integer = CInt(CDbl(Mid(vg_posizioni_scorrere, 21, 1)) + (CDbl(C_Mask8.MaskedTextBox1.Text) - 1) * 6 + bib_start)
                        param.query_operate = "UPDATE tab_tiratori SET bib= " & bib1 & " WHERE gara =" & dt_result_ord.Rows(0).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(0).Item("pettorale")
                        U_OpenDB.operate_db_multi(param)

                        Dim l_result_tira1() As DataRow = ds_tiratori.Select("gara=" & dt_result_ord.Rows(0).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(0).Item("pettorale"))
                        If l_result_tira1.Length > 0 Then
                            l_result_tira1(0).Item("bib") = bib1
                            ds_tiratori.AcceptChanges()

                        End If
                        Dim bib2 As Integer = CInt(CDbl(Mid(vg_posizioni_scorrere, 23, 1)) + (CDbl(C_Mask8.MaskedTextBox1.Text) - 1) * 6 + bib_start)
                        param.query_operate = "UPDATE tab_tiratori SET bib= " & bib2 & " WHERE gara =" & dt_result_ord.Rows(1).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(1).Item("pettorale")
                        U_OpenDB.operate_db_multi(param)

                        Dim l_result_tira2() As DataRow = ds_tiratori.Select("gara=" & dt_result_ord.Rows(1).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(1).Item("pettorale"))
                        If l_result_tira2.Length > 0 Then
                            l_result_tira2(0).Item("bib") = bib2
                            ds_tiratori.AcceptChanges()

                        End If
                        Dim bib3 As Integer = CInt(CDbl(Mid(vg_posizioni_scorrere, 25, 1)) + (CDbl(C_Mask8.MaskedTextBox1.Text) - 1) * 6 + bib_start)
                        param.query_operate = "UPDATE tab_tiratori SET bib= " & bib3 & " WHERE gara =" & dt_result_ord.Rows(2).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(2).Item("pettorale")
                        U_OpenDB.operate_db_multi(param)

                        Dim l_result_tira3() As DataRow = ds_tiratori.Select("gara=" & dt_result_ord.Rows(2).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(2).Item("pettorale"))
                        If l_result_tira3.Length > 0 Then
                            l_result_tira3(0).Item("bib") = bib3
                            ds_tiratori.AcceptChanges()

                        End If
                        ' The last of the four members takes its bib from position 27.
                        Dim bib4 As Integer = CInt(CDbl(Mid(vg_posizioni_scorrere, 27, 1)) + (CDbl(C_Mask8.MaskedTextBox1.Text) - 1) * 6 + bib_start)
                        param.query_operate = "UPDATE tab_tiratori SET bib= " & bib4 & " WHERE gara =" & dt_result_ord.Rows(3).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(3).Item("pettorale")
                        U_OpenDB.operate_db_multi(param)

                        Dim l_result_tira4() As DataRow = ds_tiratori.Select("gara=" & dt_result_ord.Rows(3).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(3).Item("pettorale"))
                        If l_result_tira4.Length > 0 Then
                            l_result_tira4(0).Item("bib") = bib4
                            ds_tiratori.AcceptChanges()

                        End If

                    End If



                ' Five members use positions 31 to 39 in steps of two. vg_posizioni_scorrere must
                ' therefore be at least 39 characters long for this case.
                Case 5


                    ' Rows(0) through Rows(4) receive positions 31, 33, 35, 37 and 39, in
                    ' ascending order of current pedana.
                    param.query_operate = "UPDATE tab_squadre SET pedana=" & Mid(vg_posizioni_scorrere, 31, 1) & " WHERE gara=" & dt_result_ord.Rows(0).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra=" & C_Mask8.MaskedTextBox1.Text & " AND pettorale=" & dt_result_ord.Rows(0).Item("pettorale")
                    U_OpenDB.operate_db_multi(param)
                    param.query_operate = "UPDATE tab_squadre SET pedana=" & Mid(vg_posizioni_scorrere, 33, 1) & " WHERE gara=" & dt_result_ord.Rows(1).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra=" & C_Mask8.MaskedTextBox1.Text & " AND pettorale=" & dt_result_ord.Rows(1).Item("pettorale")
                    U_OpenDB.operate_db_multi(param)
                    param.query_operate = "UPDATE tab_squadre SET pedana=" & Mid(vg_posizioni_scorrere, 35, 1) & " WHERE gara=" & dt_result_ord.Rows(2).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra=" & C_Mask8.MaskedTextBox1.Text & " AND pettorale=" & dt_result_ord.Rows(2).Item("pettorale")
                    U_OpenDB.operate_db_multi(param)
                    param.query_operate = "UPDATE tab_squadre SET pedana=" & Mid(vg_posizioni_scorrere, 37, 1) & " WHERE gara=" & dt_result_ord.Rows(3).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra=" & C_Mask8.MaskedTextBox1.Text & " AND pettorale=" & dt_result_ord.Rows(3).Item("pettorale")
                    U_OpenDB.operate_db_multi(param)
                    ' The member on the highest current pedana receives position 39.
                    param.query_operate = "UPDATE tab_squadre SET pedana=" & Mid(vg_posizioni_scorrere, 39, 1) & " WHERE gara=" & dt_result_ord.Rows(4).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra=" & C_Mask8.MaskedTextBox1.Text & " AND pettorale=" & dt_result_ord.Rows(4).Item("pettorale")
                    U_OpenDB.operate_db_multi(param)
                    Dim l_result As DataRow() = ds_squadre.Select("gara=" & dt_result_ord.Rows(0).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra= " & C_Mask8.MaskedTextBox1.Text & " AND pettorale= " & dt_result_ord.Rows(0).Item("pettorale"))
                    If l_result.Length > 0 Then
                        l_result(0).Item("pedana") = Mid(vg_posizioni_scorrere, 31, 1)
                        ds_squadre.AcceptChanges()
                    End If
                    Dim l_result1 As DataRow() = ds_squadre.Select("gara=" & dt_result_ord.Rows(1).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra= " & C_Mask8.MaskedTextBox1.Text & " AND pettorale= " & dt_result_ord.Rows(1).Item("pettorale"))
                    If l_result1.Length > 0 Then
                        l_result1(0).Item("pedana") = Mid(vg_posizioni_scorrere, 33, 1)
                        ds_squadre.AcceptChanges()
                    End If
                    Dim l_result2 As DataRow() = ds_squadre.Select("gara=" & dt_result_ord.Rows(2).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra= " & C_Mask8.MaskedTextBox1.Text & " AND pettorale= " & dt_result_ord.Rows(2).Item("pettorale"))
                    If l_result2.Length > 0 Then
                        l_result2(0).Item("pedana") = Mid(vg_posizioni_scorrere, 35, 1)
                        ds_squadre.AcceptChanges()
                    End If
                    Dim l_result3 As DataRow() = ds_squadre.Select("gara=" & dt_result_ord.Rows(3).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra= " & C_Mask8.MaskedTextBox1.Text & " AND pettorale= " & dt_result_ord.Rows(3).Item("pettorale"))
                    If l_result3.Length > 0 Then
                        l_result3(0).Item("pedana") = Mid(vg_posizioni_scorrere, 37, 1)
                        ds_squadre.AcceptChanges()
                    End If
                    Dim l_result4 As DataRow() = ds_squadre.Select("gara=" & dt_result_ord.Rows(4).Item("gara") & " AND serie='" & serie_iniziale & "' AND squadra= " & C_Mask8.MaskedTextBox1.Text & " AND pettorale= " & dt_result_ord.Rows(4).Item("pettorale"))
                    If l_result4.Length > 0 Then
                        l_result4(0).Item("pedana") = Mid(vg_posizioni_scorrere, 39, 1)
                        ds_squadre.AcceptChanges()
                    End If

                    ' The five bib rewrites follow the same pattern as the other cases: UPDATE
                    ' tab_tiratori first, then edit the cached row in ds_tiratori and accept the
                    ' change.
                    If vg_flag_vis < 10 Then


                        ' Example: squadra 5, position 31 holding 1 and bib_start 200 give 1 + 4 ×
                        ' 6 + 200 = 225.
                        Dim bib1 As Integer = CInt(CDbl(Mid(vg_posizioni_scorrere, 31, 1)) + (CDbl(C_Mask8.MaskedTextBox1.Text) - 1) * 6 + bib_start)
                        param.query_operate = "UPDATE tab_tiratori SET bib= " & bib1 & " WHERE gara =" & dt_result_ord.Rows(0).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(0).Item("pettorale")
                        U_OpenDB.operate_db_multi(param)

                        Dim l_result_tira1() As DataRow = ds_tiratori.Select("gara=" & dt_result_ord.Rows(0).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(0).Item("pettorale"))
                        If l_result_tira1.Length > 0 Then
                            l_result_tira1(0).Item("bib") = bib1
                            ds_tiratori.AcceptChanges()

                        End If
                        Dim bib2 As Integer = CInt(CDbl(Mid(vg_posizioni_scorrere, 33, 1)) + (CDbl(C_Mask8.MaskedTextBox1.Text) - 1) * 6 + bib_start)
                        param.query_operate = "UPDATE tab_tiratori SET bib= " & bib2 & " WHERE gara =" & dt_result_ord.Rows(1).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(1).Item("pettorale")
                        U_OpenDB.operate_db_multi(param)

                        Dim l_result_tira2() As DataRow = ds_tiratori.Select("gara=" & dt_result_ord.Rows(1).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(1).Item("pettorale"))
                        If l_result_tira2.Length > 0 Then
                            l_result_tira2(0).Item("bib") = bib2
                            ds_tiratori.AcceptChanges()

                        End If
                        Dim bib3 As Integer = CInt(CDbl(Mid(vg_posizioni_scorrere, 35, 1)) + (CDbl(C_Mask8.MaskedTextBox1.Text) - 1) * 6 + bib_start)
                        param.query_operate = "UPDATE tab_tiratori SET bib= " & bib3 & " WHERE gara =" & dt_result_ord.Rows(2).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(2).Item("pettorale")
                        U_OpenDB.operate_db_multi(param)

                        Dim l_result_tira3() As DataRow = ds_tiratori.Select("gara=" & dt_result_ord.Rows(2).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(2).Item("pettorale"))
                        If l_result_tira3.Length > 0 Then
                            l_result_tira3(0).Item("bib") = bib3
                            ds_tiratori.AcceptChanges()

                        End If
                        Dim bib4 As Integer = CInt(CDbl(Mid(vg_posizioni_scorrere, 37, 1)) + (CDbl(C_Mask8.MaskedTextBox1.Text) - 1) * 6 + bib_start)
                        param.query_operate = "UPDATE tab_tiratori SET bib= " & bib4 & " WHERE gara =" & dt_result_ord.Rows(3).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(3).Item("pettorale")
                        U_OpenDB.operate_db_multi(param)

                        Dim l_result_tira4() As DataRow = ds_tiratori.Select("gara=" & dt_result_ord.Rows(3).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(3).Item("pettorale"))
                        If l_result_tira4.Length > 0 Then
                            l_result_tira4(0).Item("bib") = bib4
                            ds_tiratori.AcceptChanges()

                        End If
                        ' Position 39 is the highest character position this method reads.
                        Dim bib5 As Integer = CInt(CDbl(Mid(vg_posizioni_scorrere, 39, 1)) + (CDbl(C_Mask8.MaskedTextBox1.Text) - 1) * 6 + bib_start)
                        param.query_operate = "UPDATE tab_tiratori SET bib= " & bib5 & " WHERE gara =" & dt_result_ord.Rows(4).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(4).Item("pettorale")
                        U_OpenDB.operate_db_multi(param)

                        ' After this step, every member of the squadra has the same pedana and bib
                        ' in the database and in the cache, provided each member was present in
                        ' both ds_squadre and ds_tiratori.
                        Dim l_result_tira5() As DataRow = ds_tiratori.Select("gara=" & dt_result_ord.Rows(4).Item("gara") & " AND pettorale= " & dt_result_ord.Rows(4).Item("pettorale"))
                        If l_result_tira5.Length > 0 Then
                            l_result_tira5(0).Item("bib") = bib5
                            ds_tiratori.AcceptChanges()

                        End If

                    End If


            End Select

        End If

    End Sub

End Class
