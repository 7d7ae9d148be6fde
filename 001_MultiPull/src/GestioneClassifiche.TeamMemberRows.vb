' Rebuilds a team ranking table so that each team row from the working table is followed by the
' rows of its own shooters, sorted by score. The single method walks the team rows in their
' existing order and copies each one into a fresh classification table. For each team it looks up
' the matching members in the second table, recomputes their totals, sorts them and appends them.
' When the walk is done, the working table passed in is emptied and refilled from the new table,
' so the caller gets back the same table object holding the interleaved rows. serv_creo_CB_Note is
' called on that table before any row is read.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Export.Excel.Section
Imports GrapeCity.ActiveReports.Export.Pdf.Section
Imports GrapeCity.ActiveReports.Extensibility.Rendering.Components
Imports GrapeCity.ActiveReports.Rendering.Image
Imports Ionic.Zip
Imports SelviRa.MultiPullLiveGatewayService
Imports MultiPullObjectModelSpotLight
Imports MultiPullObjectModelSpotLight.OrderByClause
Imports Newtonsoft.Json

Partial Public Class GestioneClassifiche
    ''' <summary>
    ''' Declared without a return type, so it returns the dt_lavorazione instance as Object. Teams
    ''' keep the incoming row order of dt_lavorazione, and only members are re-sorted here.
    ''' tipo_team decides whether the final score is shown on team rows, and tipo_vis decides how
    ''' members are matched. serie_estratta is stamped on every output row, and cod_class is used
    ''' only by serv_creo_CB_Note.
    ''' </summary>
    Public Shared Function cerco_tiratori_class_team(dt_lavorazione As DataTable, dt_lavorazione_team As DataTable, serie_estratta As String, cod_class As Integer, tipo_team As Integer, tipo_vis As Integer)
        ' dt_cb collects the output rows apart from the source because dt_lavorazione is being
        ' enumerated by the loop and can only be cleared after it ends.
        Dim dt_cb As New DataSet_mp.tab_classificheDataTable
        serv_creo_CB_Note(dt_lavorazione, cod_class)
        ' cont_pos is a running row counter shared by team and member rows, not a rank. A team at
        ' 1 with three members gives them 2, 3 and 4, and the next team gets 5.
        Dim cont_pos As Integer = 1
        For Each dr As DataRow In dt_lavorazione.Rows
            Dim dr1 As DataRow = dt_cb.NewRow
            dr1.Item("gruppo") = dr.Item("gruppo")
            dr1.Item("serie_rif") = serie_estratta
            dr1.Item("specialita") = dr.Item("specialita")
            dr1.Item("gara") = dr.Item("gara")
            dr1.Item("cod_gruppo") = dr.Item("cod_gruppo")
            dr1.Item("posizione") = cont_pos
            dr1.Item("nome") = dr.Item("nome")
            ' Team rows carry no bib or athlete code, so both are zero here, while member rows
            ' take theirs from the member table.
            dr1.Item("pettorale") = 0
            dr1.Item("totale") = dr.Item("totale")
            dr1.Item("serie1") = dr.Item("serie1")
            dr1.Item("serie2") = dr.Item("serie2")
            dr1.Item("serie3") = dr.Item("serie3")
            dr1.Item("serie4") = dr.Item("serie4")
            dr1.Item("serie5") = dr.Item("serie5")
            dr1.Item("serie6") = dr.Item("serie6")
            dr1.Item("serie7") = dr.Item("serie7")
            dr1.Item("serie8") = dr.Item("serie8")
            dr1.Item("n_piattelli") = dr.Item("n_piattelli")
            dr1.Item("tot_qualifica") = 0
            dr1.Item("tot_qualifica_vista") = dr.Item("tot_qualifica_vista")
            dr1.Item("tot_finale") = 0
            dr1.Item("tot_finale_vista") = 0
            ' With tipo_team 1, the final score and its shoot-off are joined as text. tot_finale
            ' 45 with an empty shoot_off_fin gives "45", while 0 with an empty shoot-off gives
            ' "0", which is blanked so a team without a final shows nothing. Other tipo_team
            ' values leave the 0 set above.
            If tipo_team = 1 Then
                dr1.Item("tot_finale_vista") = dr.Item("tot_finale") & dr.Item("shoot_off_fin")
                If Not IsDBNull(dr1.Item("tot_finale_vista")) Then
                    If dr1.Item("tot_finale_vista") = "0" Then dr1.Item("tot_finale_vista") = ""
                End If
            End If
            dr1.Item("record") = ""
            dr1.Item("shoot_off_qua") = ""
            dr1.Item("shoot_off_fin") = ""
            dr1.Item("cod_atleta") = 0
            dr1.Item("premiato") = ""
            dr1.Item("desgara") = dr.Item("desgara")
            dr1.Item("rank") = dr.Item("rank")
            dr1.Item("caratteristica") = dr.Item("caratteristica")
            dr1.Item("criterio") = dr.Item("criterio")
            dr1.Item("naz") = dr.Item("naz")
            dr1.Item("team") = dr.Item("team")
            dr1.Item("shf1") = 0
            dr1.Item("shf2") = 0
            dr1.Item("shf3") = 0
            dr1.Item("shf4") = 0
            dr1.Item("shf5") = 0
            dr1.Item("shq1") = 0
            dr1.Item("shq2") = 0
            dr1.Item("shq3") = 0
            dr1.Item("shq4") = 0
            dr1.Item("shq5") = 0
            dr1.Item("medal") = 0
            dr1.Item("shm") = 0
            dr1.Item("note") = dr.Item("note")
            dr1.Item("tot_MB") = dr.Item("tot_MB")
            dr1.Item("tot_MG") = dr.Item("tot_MG")
            dr1.Item("tot_MB_vista") = dr.Item("tot_MB_vista")
            dr1.Item("tot_MG_vista") = dr.Item("tot_MG_vista")
            dr1.Item("s1") = dr.Item("S1")
            dr1.Item("s2") = dr.Item("S2")
            dr1.Item("sh1") = dr.Item("sh1")
            dr1.Item("sh2") = dr.Item("sh2")
            dr1.Item("tot_semi1_vista") = dr.Item("tot_semi1_vista")
            dr1.Item("tot_semi2_vista") = dr.Item("tot_semi2_vista")
            dt_cb.Rows.Add(dr1)
            dt_cb.AcceptChanges()
            cont_pos = cont_pos + 1

            ' For display types 3 and 13, members are matched by characteristic plus team number,
            ' and a missing n_team counts as team 1. Otherwise members are matched by the
            ' team_speciale value.
            Dim result_team() As DataRow
            If tipo_vis = 3 Or tipo_vis = 13 Then
                Dim c_t As Integer = 1
                If Not IsDBNull(dr.Item("n_team")) Then c_t = dr.Item("n_team")

                ' Single quotes are doubled so that an apostrophe in the value cannot end the
                ' string literal in the Select filter. The & "" turns DBNull into an empty string
                ' before Replace.
                result_team = dt_lavorazione_team.Select("caratteristica='" & Replace(dr.Item("caratteristica") & "", "'", "''") & "' AND n_team=" & c_t)
            Else
                result_team = dt_lavorazione_team.Select("team_speciale='" & Replace(dr.Item("team_speciale") & "", "'", "''") & "'")
            End If
            ' A team with no matching members gets no member rows, and the counter carries on from
            ' the team row.
            If result_team.Length > 0 Then
                ' Working on a copy means the totals recomputed below do not change the rows of
                ' dt_lavorazione_team.
                Dim dt_lavorazione_team_t As DataTable = result_team.CopyToDataTable()
                For Each dr_team As DataRow In dt_lavorazione_team_t.Rows
                    ' totale is rebuilt as the sum of the non-null series, so 23, 24, null, 25
                    ' gives 72. The displayed qualification total is then set to the same value.
                    dr_team.Item("totale") = 0
                    If Not IsDBNull(dr_team.Item("serie1")) Then dr_team.Item("totale") = dr_team.Item("totale") + dr_team.Item("serie1")
                    If Not IsDBNull(dr_team.Item("serie2")) Then dr_team.Item("totale") = dr_team.Item("totale") + dr_team.Item("serie2")
                    If Not IsDBNull(dr_team.Item("serie3")) Then dr_team.Item("totale") = dr_team.Item("totale") + dr_team.Item("serie3")
                    If Not IsDBNull(dr_team.Item("serie4")) Then dr_team.Item("totale") = dr_team.Item("totale") + dr_team.Item("serie4")
                    If Not IsDBNull(dr_team.Item("serie5")) Then dr_team.Item("totale") = dr_team.Item("totale") + dr_team.Item("serie5")
                    If Not IsDBNull(dr_team.Item("serie6")) Then dr_team.Item("totale") = dr_team.Item("totale") + dr_team.Item("serie6")
                    If Not IsDBNull(dr_team.Item("serie7")) Then dr_team.Item("totale") = dr_team.Item("totale") + dr_team.Item("serie7")
                    If Not IsDBNull(dr_team.Item("serie8")) Then dr_team.Item("totale") = dr_team.Item("totale") + dr_team.Item("serie8")
                    dr_team.Item("tot_qualifica_vista") = dr_team.Item("totale")
                Next

                Dim dvTeam As DataView = dt_lavorazione_team_t.DefaultView
                ' Ties on total are broken by the later series first, serie8 down to serie1, then
                ' by CB8 down to CB1, and finally alphabetically by name.
                dvTeam.Sort = "totale DESC, serie8 DESC, serie7 DESC, serie6 DESC, serie5 DESC, serie4 DESC, serie3 DESC, serie2 DESC, serie1 DESC, CB8 DESC, CB7 DESC, CB6 DESC, CB5 DESC, CB4 DESC, CB3 DESC, CB2 DESC, CB1 DESC, nome ASC"
                ' ToTable materialises the sorted view, so indexing s.Rows by fa follows the sort
                ' order.
                Dim s As DataTable = dvTeam.ToTable
                If s.Rows.Count > 0 Then
                    For fa As Integer = 0 To s.Rows.Count - 1
                        Dim dr1_team As DataRow = dt_cb.NewRow
                        dr1_team.Item("gruppo") = dr.Item("gruppo")
                        dr1_team.Item("serie_rif") = serie_estratta
                        dr1_team.Item("specialita") = dr.Item("specialita")
                        dr1_team.Item("gara") = dr.Item("gara")
                        dr1_team.Item("cod_gruppo") = dr.Item("cod_gruppo")
                        dr1_team.Item("posizione") = cont_pos
                        dr1_team.Item("nome") = s.Rows(fa).Item("nome")
                        dr1_team.Item("pettorale") = s.Rows(fa).Item("pettorale")
                        dr1_team.Item("totale") = s.Rows(fa).Item("totale")
                        dr1_team.Item("serie1") = s.Rows(fa).Item("serie1")
                        dr1_team.Item("serie2") = s.Rows(fa).Item("serie2")
                        dr1_team.Item("serie3") = s.Rows(fa).Item("serie3")
                        dr1_team.Item("serie4") = s.Rows(fa).Item("serie4")
                        dr1_team.Item("serie5") = s.Rows(fa).Item("serie5")
                        dr1_team.Item("serie6") = s.Rows(fa).Item("serie6")
                        dr1_team.Item("serie7") = s.Rows(fa).Item("serie7")
                        dr1_team.Item("serie8") = s.Rows(fa).Item("serie8")
                        ' Piece count, group and event description come from the team row, while
                        ' names, scores, bib and athlete codes come from the member row.
                        dr1_team.Item("n_piattelli") = dr.Item("n_piattelli")
                        dr1_team.Item("tot_qualifica") = 0
                        dr1_team.Item("tot_qualifica_vista") = s.Rows(fa).Item("totale")
                        dr1_team.Item("tot_finale") = 0
                        dr1_team.Item("record") = ""
                        dr1_team.Item("shoot_off_qua") = ""
                        dr1_team.Item("shoot_off_fin") = ""
                        dr1_team.Item("cod_atleta") = s.Rows(fa).Item("cod_atleta")
                        dr1_team.Item("premiato") = ""
                        dr1_team.Item("desgara") = dr.Item("desgara")
                        dr1_team.Item("caratteristica") = s.Rows(fa).Item("caratteristica")
                        dr1_team.Item("criterio") = s.Rows(fa).Item("criterio")
                        dr1_team.Item("naz") = s.Rows(fa).Item("naz")
                        ' The team column is left blank on member rows, so only the team row
                        ' carries the team value.
                        dr1_team.Item("team") = ""
                        dr1_team.Item("shf1") = 0
                        dr1_team.Item("shf2") = 0
                        dr1_team.Item("shf3") = 0
                        dr1_team.Item("shf4") = 0
                        dr1_team.Item("shf5") = 0
                        dr1_team.Item("shq1") = 0
                        dr1_team.Item("shq2") = 0
                        dr1_team.Item("shq3") = 0
                        dr1_team.Item("shq4") = 0
                        dr1_team.Item("shq5") = 0
                        dr1_team.Item("medal") = 0
                        dr1_team.Item("shm") = 0
                        dt_cb.Rows.Add(dr1_team)
                        cont_pos = cont_pos + 1
                    Next
                End If
            End If

        Next
        ' Clearing and reimporting keeps the caller's table instance and its schema. ImportRow
        ' brings each built row over, team rows and member rows alike, in the order they were
        ' added.
        dt_lavorazione.Clear()
        For Each dr As DataRow In dt_cb.Rows
            dt_lavorazione.ImportRow(dr)
        Next
        Return dt_lavorazione
    End Function
End Class
