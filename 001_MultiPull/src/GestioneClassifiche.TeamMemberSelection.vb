' Ranks shooters by their flagged results in one competition. For each shooter it builds a row
' with per-series scores, their total and per-series countback values, then sorts the rows: higher
' totals first, then later series, then later countback values. tiro_dentro_tir_crit first narrows
' the shooters by one criterion column and skips those already in a working classification table,
' then keeps only the top n_tir rows. ordino_tiratori_team_selezionato ranks every shooter it is
' given. Both read the shared ds_risultati table and build rows in a
' DataSet_mp.tab_appoggio_openDataTable, so ds_risultati must already hold the result rows.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Export.Excel.Section
Imports MySql.Data.MySqlClient
Imports System.Data.SqlServerCe

Partial Public Class GestioneClassifiche

    ''' <summary>
    ''' Returns up to n_tir ranked rows for shooters in dt_tir_team whose criterion column equals
    ''' cod_criterio, leaving out any pettorale already present in dt_classifica_team_lav.
    ''' </summary>
    Public Shared Function tiro_dentro_tir_crit(ByVal gara As Integer, ByVal dt_tir_team As DataTable, ByVal tipo_criterio As String, ByVal cod_criterio As String, ByVal n_tir As Integer, ByVal serie_finale As Integer, ByVal countback_si_no As Integer, ByVal dt_classifica_team_lav As DataTable)
        Dim drs() As DataRow
        Dim dr As DataRow
        Dim dr_ris() As DataRow
        Dim ds_00 As New DataSet_mp.tab_appoggio_openDataTable
        Dim dt_app As DataTable = New DataTable

        ' tipo_criterio picks which column of dt_tir_team is compared with cod_criterio, e.g.
        ' "NOC" filters on naz. Single quotes in the code are doubled so the value stays one
        ' string literal inside the Select expression.
        Select Case tipo_criterio
            Case "CAT"
                drs = dt_tir_team.Select("cat= '" + Replace(cod_criterio, "'", "''") + "'")
            Case "QUA"
                drs = dt_tir_team.Select("qua= '" + Replace(cod_criterio, "'", "''") + "'")
            Case "NOC"
                drs = dt_tir_team.Select("naz= '" + Replace(cod_criterio, "'", "''") + "'")
            Case "SP1"
                drs = dt_tir_team.Select("sp1= '" + Replace(cod_criterio, "'", "''") + "'")
            Case "SP2"
                drs = dt_tir_team.Select("sp2= '" + Replace(cod_criterio, "'", "''") + "'")
            Case "SP3"
                drs = dt_tir_team.Select("sp3= '" + Replace(cod_criterio, "'", "''") + "'")
            Case "CLU"
                drs = dt_tir_team.Select("clu= '" + Replace(cod_criterio, "'", "''") + "'")
            Case "YER"
                drs = dt_tir_team.Select("yer= '" + Replace(cod_criterio, "'", "''") + "'")
        End Select

        ' With no matching shooters, none of the block runs and the method returns the column-less
        ' DataTable created above, not an empty table with the ranking columns.
        With ds_00
            If drs.Length > 0 Then
                For I As Integer = 0 To drs.Length - 1
                    ' presente stays 1 unless this pettorale already has a row in the working
                    ' classification, so a shooter already placed is not ranked again for this
                    ' criterion.
                    Dim presente As Integer = 1
                    If dt_classifica_team_lav.Rows.Count > 0 Then
                        Dim drs_0 As DataRow() = dt_classifica_team_lav.Select("pettorale=" & drs(I).Item("pettorale"))
                        If drs_0.Length > 0 Then presente = 0
                    End If

                    If presente = 1 Then

                        ' Only result rows with flag 1 for this competition and bib are used; a
                        ' shooter with none gets no row and so never appears in the ranking.
                        dr_ris = ds_risultati.Select("gara= " & gara & " AND pettorale= " & drs(I).Item("pettorale") & " AND flag= " & 1)

                        If dr_ris.Length > 0 Then
                            ' The matches are copied into their own table so each series can be
                            ' looked up with a further Select.
                            Dim dt_x As DataTable = dr_ris.CopyToDataTable

                            ' Every series and countback column is set to 0 before filling, so
                            ' series beyond serie_finale, or missing from the results, add nothing
                            ' to the total and tie equally in the sort.
                            dr = .NewRow
                            dr("pettorale") = drs(I).Item("pettorale")

                            dr("CB1") = 0
                            dr("CB2") = 0
                            dr("CB3") = 0
                            dr("CB4") = 0
                            dr("CB5") = 0
                            dr("CB6") = 0
                            dr("CB7") = 0
                            dr("CB8") = 0

                            dr("serie1") = 0
                            dr("serie2") = 0
                            dr("serie3") = 0
                            dr("serie4") = 0
                            dr("serie5") = 0
                            dr("serie6") = 0
                            dr("serie7") = 0
                            dr("serie8") = 0

                            'S1
                            Dim dr1() As DataRow = dt_x.Select("serie='" & 1 & "'")
                            ' Only the first result row for a series is read, and Val turns its
                            ' totale into a number, giving 0 when the text does not start with
                            ' digits.
                            If dr1.Length > 0 Then
                                dr("serie1") = Val(dr1(0).Item("totale"))
                                ' Countback reads piattelli as a string of hit flags and adds
                                ' 2^(J-1) for each "1" at position J. For "1101", positions 1, 2
                                ' and 4 give 1+2+8 = 11. A hit at a later position outweighs all
                                ' earlier ones together, so between equal scores the shooter who
                                ' hit the later targets gets the larger value.
                                If countback_si_no > 0 Then
                                    For J As Integer = 50 To 1 Step -1
                                        If Mid(dr1(0).Item("piattelli"), J, 1) = 1 Then dr("CB1") += 2 ^ (J - 1)
                                    Next
                                End If
                            End If

                            ' serie_finale sets how many series count: with serie_finale = 3,
                            ' series 1 to 3 are read and series 4 to 8 stay at 0.
                            If serie_finale > 1 Then
                                    'S2
                                    Dim dr2() As DataRow = dt_x.Select("serie='" & 2 & "'")
                                If dr2.Length > 0 Then
                                    dr("serie2") = Val(dr2(0).Item("totale"))
                                    If countback_si_no > 0 Then
                                        For J As Integer = 50 To 1 Step -1
                                            If Mid(dr2(0).Item("piattelli"), J, 1) = 1 Then dr("CB2") += 2 ^ (J - 1)
                                        Next
                                    End If
                                End If
                                End If


                            If serie_finale > 2 Then
                                'S3
                                Dim dr3() As DataRow = dt_x.Select("serie='" & 3 & "'")
                                If dr3.Length > 0 Then
                                    dr("serie3") = Val(dr3(0).Item("totale"))
                                    If countback_si_no > 0 Then
                                        For J As Integer = 50 To 1 Step -1
                                            If Mid(dr3(0).Item("piattelli"), J, 1) = 1 Then dr("CB3") += 2 ^ (J - 1)
                                        Next
                                    End If
                                End If
                            End If

                            If serie_finale > 3 Then
                                'S4
                                Dim dr4() As DataRow = dt_x.Select("serie='" & 4 & "'")
                                If dr4.Length > 0 Then
                                    dr("serie4") = Val(dr4(0).Item("totale"))
                                    If countback_si_no > 0 Then
                                        For J As Integer = 50 To 1 Step -1
                                            If Mid(dr4(0).Item("piattelli"), J, 1) = 1 Then dr("CB4") += 2 ^ (J - 1)
                                        Next
                                    End If
                                End If
                            End If

                            If serie_finale > 4 Then
                                'S5
                                Dim dr5() As DataRow = dt_x.Select("serie='" & 5 & "'")
                                If dr5.Length > 0 Then
                                    dr("serie5") = Val(dr5(0).Item("totale"))
                                    If countback_si_no > 0 Then
                                        For J As Integer = 50 To 1 Step -1
                                            If Mid(dr5(0).Item("piattelli"), J, 1) = 1 Then dr("CB5") += 2 ^ (J - 1)
                                        Next
                                    End If
                                End If
                            End If

                            If serie_finale > 5 Then
                                'S6
                                Dim dr6() As DataRow = dt_x.Select("serie='" & 6 & "'")
                                If dr6.Length > 0 Then
                                    dr("serie6") = Val(dr6(0).Item("totale"))
                                    If countback_si_no > 0 Then
                                        For J As Integer = 50 To 1 Step -1
                                            If Mid(dr6(0).Item("piattelli"), J, 1) = 1 Then dr("CB6") += 2 ^ (J - 1)
                                        Next
                                    End If
                                End If
                            End If

                            If serie_finale > 6 Then
                                'S7
                                Dim dr7() As DataRow = dt_x.Select("serie='" & 7 & "'")
                                If dr7.Length > 0 Then
                                    dr("serie7") = Val(dr7(0).Item("totale"))
                                    If countback_si_no > 0 Then
                                        For J As Integer = 50 To 1 Step -1
                                            If Mid(dr7(0).Item("piattelli"), J, 1) = 1 Then dr("CB7") += 2 ^ (J - 1)
                                        Next
                                    End If
                                End If
                            End If

                            If serie_finale > 7 Then
                                'S8
                                Dim dr8() As DataRow = dt_x.Select("serie='" & 8 & "'")
                                If dr8.Length > 0 Then
                                    dr("serie8") = Val(dr8(0).Item("totale"))
                                    If countback_si_no > 0 Then
                                        For J As Integer = 50 To 1 Step -1
                                            If Mid(dr8(0).Item("piattelli"), J, 1) = 1 Then dr("CB8") += 2 ^ (J - 1)
                                        Next
                                    End If
                                End If
                            End If

                            ' The total is the sum of the eight series columns, and it is the
                            ' first sort key below.
                            dr("totale") = dr("serie1") + dr("serie2") + dr("serie3") + dr("serie4") + dr("serie5") + dr("serie6") + dr("serie7") + dr("serie8")
                            .Rows.Add(dr)
                            ' The new row is committed straight away, so the table never holds
                            ' pending additions when it is sorted and copied.
                            .AcceptChanges()
                        End If
                    End If

                Next

                Dim dv As DataView = ds_00.DefaultView
                ' Ties on totale are broken by the latest series first, down to series 1, and only
                ' then by countback, again from series 8 down to series 1.
                dv.Sort = "totale DESC, serie8 DESC, serie7 DESC, serie6 DESC, serie5 DESC, serie4 DESC, serie3 DESC, serie2 DESC, serie1 DESC, CB8 DESC, CB7 DESC, CB6 DESC, CB5 DESC, CB4 DESC, CB3 DESC, CB2 DESC, CB1 DESC"

                ' ToTable copies the rows in sorted order, so index 0 of dt_app is the best-ranked
                ' shooter.
                dt_app = dv.ToTable

                ' Rows are deleted from the end back to index n_tir, leaving the first n_tir. With
                ' 5 rows and n_tir = 3, rows 4 and 3 go. If n_tir is at least the row count, the
                ' loop does not run and every row is kept.
                For I As Integer = dt_app.Rows.Count - 1 To n_tir Step -1
                    dt_app.Rows(I).Delete()
                    dt_app.AcceptChanges()
                Next
            End If
        End With

        ' The result is the ranked and possibly shortened copy; ds_00 keeps its unsorted rows and
        ' is not returned.
        Return dt_app


    End Function

    ''' <summary>
    ''' Ranks every shooter in dt_tir_team with the same row building and sort order as
    ''' tiro_dentro_tir_crit, but with no criterion filter, no check against an existing
    ''' classification and no row limit.
    ''' </summary>
    Public Shared Function ordino_tiratori_team_selezionato(ByVal gara As Integer, ByVal dt_tir_team As DataTable, ByVal countback_si_no As Integer,
                                                            ByVal serie_finale As Integer, ByRef dt_classifica_team_selezionato As DataTable)
        Dim dr_ris() As DataRow
        Dim ds_00 As New DataSet_mp.tab_appoggio_openDataTable
        Dim dt_app As DataTable = New DataTable

        With ds_00
            ' An empty dt_tir_team skips row building only; the sort and copy below still run, so
            ' the result then has the ranking columns and no rows.
            If dt_tir_team.Rows.Count > 0 Then
                For I As Integer = 0 To dt_tir_team.Rows.Count - 1

                    ' As in the other function, only flagged results for this competition count,
                    ' and shooters without any are left out of the ranking.
                    dr_ris = ds_risultati.Select("gara= " & gara & " AND pettorale= " & dt_tir_team.Rows(I).Item("pettorale") & " AND flag= " & 1)

                    If dr_ris.Length > 0 Then
                        ' The shooter's results go into a separate table so each series can be
                        ' picked out by its serie value.
                        Dim dt_x As DataTable = dr_ris.CopyToDataTable

                        Dim dr As DataRow = .NewRow
                        dr("pettorale") = dt_tir_team.Rows(I).Item("pettorale")

                        ' Zeroed columns make absent or excluded series neutral in both the total
                        ' and the tie-breaking sort.
                        dr("CB1") = 0
                        dr("CB2") = 0
                        dr("CB3") = 0
                        dr("CB4") = 0
                        dr("CB5") = 0
                        dr("CB6") = 0
                        dr("CB7") = 0
                        dr("CB8") = 0

                        dr("serie1") = 0
                        dr("serie2") = 0
                        dr("serie3") = 0
                        dr("serie4") = 0
                        dr("serie5") = 0
                        dr("serie6") = 0
                        dr("serie7") = 0
                        dr("serie8") = 0

                        'S1
                        Dim dr1() As DataRow = dt_x.Select("serie='" & 1 & "'")
                        If dr1.Length > 0 Then
                            ' The first result row for the series supplies the score; Val yields 0
                            ' for text that does not begin with a number.
                            dr("serie1") = Val(dr1(0).Item("totale"))
                            If countback_si_no > 0 Then
                                ' Same countback encoding as above: a "1" at position J adds
                                ' 2^(J-1), so with "0011" positions 3 and 4 give 4+8 = 12.
                                For J As Integer = 50 To 1 Step -1
                                    If Mid(dr1(0).Item("piattelli"), J, 1) = 1 Then dr("CB1") += 2 ^ (J - 1)
                                Next
                            End If
                        End If

                        ' Series 2 and later are read only when serie_finale is above their
                        ' number; the rest stay at 0.
                        If serie_finale > 1 Then
                            'S2
                            Dim dr2() As DataRow = dt_x.Select("serie='" & 2 & "'")
                            If dr2.Length > 0 Then
                                dr("serie2") = Val(dr2(0).Item("totale"))
                                If countback_si_no > 0 Then
                                    For J As Integer = 50 To 1 Step -1
                                        If Mid(dr2(0).Item("piattelli"), J, 1) = 1 Then dr("CB2") += 2 ^ (J - 1)
                                    Next
                                End If
                            End If
                        End If


                        If serie_finale > 2 Then
                            'S3
                            Dim dr3() As DataRow = dt_x.Select("serie='" & 3 & "'")
                            If dr3.Length > 0 Then
                                dr("serie3") = Val(dr3(0).Item("totale"))
                                If countback_si_no > 0 Then
                                    For J As Integer = 50 To 1 Step -1
                                        If Mid(dr3(0).Item("piattelli"), J, 1) = 1 Then dr("CB3") += 2 ^ (J - 1)
                                    Next
                                End If
                            End If
                        End If

                        If serie_finale > 3 Then
                            'S4
                            Dim dr4() As DataRow = dt_x.Select("serie='" & 4 & "'")
                            If dr4.Length > 0 Then
                                dr("serie4") = Val(dr4(0).Item("totale"))
                                If countback_si_no > 0 Then
                                    For J As Integer = 50 To 1 Step -1
                                        If Mid(dr4(0).Item("piattelli"), J, 1) = 1 Then dr("CB4") += 2 ^ (J - 1)
                                    Next
                                End If
                            End If
                        End If

                        If serie_finale > 4 Then
                            'S5
                            Dim dr5() As DataRow = dt_x.Select("serie='" & 5 & "'")
                            If dr5.Length > 0 Then
                                dr("serie5") = Val(dr5(0).Item("totale"))
                                If countback_si_no > 0 Then
                                    For J As Integer = 50 To 1 Step -1
                                        If Mid(dr5(0).Item("piattelli"), J, 1) = 1 Then dr("CB5") += 2 ^ (J - 1)
                                    Next
                                End If
                            End If
                        End If

                        If serie_finale > 5 Then
                            'S6
                            Dim dr6() As DataRow = dt_x.Select("serie='" & 6 & "'")
                            If dr6.Length > 0 Then
                                dr("serie6") = Val(dr6(0).Item("totale"))
                                If countback_si_no > 0 Then
                                    For J As Integer = 50 To 1 Step -1
                                        If Mid(dr6(0).Item("piattelli"), J, 1) = 1 Then dr("CB6") += 2 ^ (J - 1)
                                    Next
                                End If
                            End If
                        End If

                        If serie_finale > 6 Then
                            'S7
                            Dim dr7() As DataRow = dt_x.Select("serie='" & 7 & "'")
                            If dr7.Length > 0 Then
                                dr("serie7") = Val(dr7(0).Item("totale"))
                                If countback_si_no > 0 Then
                                    For J As Integer = 50 To 1 Step -1
                                        If Mid(dr7(0).Item("piattelli"), J, 1) = 1 Then dr("CB7") += 2 ^ (J - 1)
                                    Next
                                End If
                            End If
                        End If

                        If serie_finale > 7 Then
                            'S8
                            Dim dr8() As DataRow = dt_x.Select("serie='" & 8 & "'")
                            If dr8.Length > 0 Then
                                dr("serie8") = Val(dr8(0).Item("totale"))
                                If countback_si_no > 0 Then
                                    For J As Integer = 50 To 1 Step -1
                                        If Mid(dr8(0).Item("piattelli"), J, 1) = 1 Then dr("CB8") += 2 ^ (J - 1)
                                    Next
                                End If
                            End If
                        End If

                        ' The total adds all eight series columns, relying on the zeros set above
                        ' for series that were not read.
                        dr("totale") = dr("serie1") + dr("serie2") + dr("serie3") + dr("serie4") + dr("serie5") + dr("serie6") + dr("serie7") + dr("serie8")
                        .Rows.Add(dr)
                        ' Committing each added row keeps the table free of pending changes before
                        ' the view copies it.
                        .AcceptChanges()
                    End If

                Next

            End If
            ' Unlike tiro_dentro_tir_crit, the sort and copy sit outside the row-count check, so
            ' they run even when no shooter was added.
            Dim dv As DataView = ds_00.DefaultView
            ' Sort keys match the other function: total, then series from 8 down to 1, then
            ' countback from 8 down to 1, all descending.
            dv.Sort = "totale DESC, serie8 DESC, serie7 DESC, serie6 DESC, serie5 DESC, serie4 DESC, serie3 DESC, serie2 DESC, serie1 DESC, CB8 DESC, CB7 DESC, CB6 DESC, CB5 DESC, CB4 DESC, CB3 DESC, CB2 DESC, CB1 DESC"

            ' The sorted copy becomes the result, with the best-ranked shooter first.
            dt_app = dv.ToTable

        End With

        ' Every shooter with flagged results is returned; no rows are cut from the ranking.
        Return dt_app
    End Function


End Class
