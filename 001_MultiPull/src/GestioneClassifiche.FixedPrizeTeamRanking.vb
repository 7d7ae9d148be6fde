' Builds the team rankings for the special teams of one competition group and returns them through
' two ByRef tables: one summary row per team and one row per chosen member. The special teams are
' read from tab_gare_team_speciali, and each team's members come from ds_tiratori, matched on the
' team description. The first tab_gare_classifiche_tipo row decides between two paths. When
' tipo_team is not 1, each team takes its best max_tir shooters by summed serie totals from
' ds_risultati. When tipo_team is 1, members are chosen by category quotas (min then max) over the
' order returned by ordino_tiratori_team_selezionato, and the chosen rows are handed to
' inserisco_tir_su_class_team_finale.
Partial Public Class GestioneClassifiche

  ''' <summary>
  ''' Has no return value; the results come back only through out_classifica and
  ''' out_classifica_team. serie_finale sets how many serie (1 to 8) are read, n_piatt_serie is
  ''' copied into each team row, and tipo_vis picks the member label in the first path.
  ''' </summary>
  Public Shared Function serv_creo_dt_classifica_team_300_fixed_open(ByVal codice_gruppo_estratto As Integer, ByVal nome_gruppo_estratto As String, ByVal gara_sel As Integer, ByVal discipline_atene As String, ByVal serie_finale As Integer, ByVal n_piatt_serie As Integer, ByVal nome_gara As String, ByVal tipo_vis As Integer, ByRef out_classifica As DataTable, ByRef out_classifica_team As DataTable)
    ' These two-slot arrays are only placeholders; each team in the first path replaces them with
    ' ReDim, sized to its member count.
    Dim init_n_risultati_serie(1) As Integer
    Dim init_n_risultati_serie2(1) As Integer
    Dim init_n_risultati_serie3(1) As Integer
    Dim init_n_risultati_serie4(1) As Integer
    Dim init_n_risultati_serie5(1) As Integer
    Dim init_n_risultati_serie6(1) As Integer
    Dim init_n_risultati_serie7(1) As Integer
    Dim init_n_risultati_serie8(1) As Integer
    Dim init_prog(1) As Integer
    Dim init_tot_riga(1) As Integer
    Dim init_cat(1) As Integer
    Dim cur_naz As String
    Dim cur_quat As String
    Dim cur_cate As String
    Dim cur_primoincat As String
    Dim cur_n_init As Integer
    Dim cur_naz_dsc As String
    Dim cur_naz_vis As String
    Dim cur_quat_dsc As String
    Dim cur_cate_dsc As String
    Dim cur_valore_criterio As String
    Dim n_bib_po As Integer
    Dim naz_team_po As String
    Dim ii As Integer
    Dim jj As Integer
    Dim num_tir_full_qua As Integer
    Dim pri_num_tir_full_qua As Integer
    Dim primo_flag_classifica_iniziale As Boolean
    Dim n_classifiche_generali_filtrate As Integer
    Dim init_pos As Integer
    Dim dt_classifica_init As DataSet_mp.tab_classificheDataTable
    Dim dt_classifica_init_save As DataSet_mp.tab_classificheDataTable
    Dim dt_classifica_team_init As DataSet_mp.tab_classificheDataTable
    Dim criterio_primo_posto_team As Integer
    Dim uso_criterio As Integer
    Dim i_class As Integer
    Dim class_trovata As Integer
    Dim cod_class_caratteristica As Integer
    Dim cod_gruppo_classifica_macro As Integer
    Dim nome_gruppo_macro As String
    Dim Qry_class_macro As DataTable
    Dim i As Integer
    Dim count_tiratori_da_estrarre_nel_gruppo As Integer
    Dim cb_team As Integer = 0
    Dim max_tir As Integer = 1
    Dim descr_gruppo As String = ""

    ' Both tables start empty. If the group has no special team, no tab_gare_classifica row or no
    ' matching shooter, they are returned empty.
    dt_classifica_init = New DataSet_mp.tab_classificheDataTable
    dt_classifica_team_init = New DataSet_mp.tab_classificheDataTable

    Dim tabella_team_speciale As DataTable
    Dim dati_gen_gruppo As DataTable
    ' Each distinct description is one team, and the k loops below build one summary row for each
    ' description that has members.
    tabella_team_speciale = U_OpenDB.GetTable("SELECT DISTINCT descrizione FROM tab_gare_team_speciali WHERE gara= " & gara_sel & " AND cod_class=" & codice_gruppo_estratto)
    If tabella_team_speciale.Rows.Count > 0 Then
      ' Used only as a presence check plus the cod_class of its first row, which keys the type
      ' lookup.
      dati_gen_gruppo = U_OpenDB.GetTable("SELECT * FROM tab_gare_classifica WHERE gara= " & gara_sel & " AND cod_class= " & codice_gruppo_estratto)
      If dati_gen_gruppo.Rows.Count > 0 Then
        Dim tabella_classifica_generale_filtrata_team As DataTable
        Dim righe_trovate_gen As DataRow()
        Dim dt_ordinato_gen As DataTable
        Dim tira As DataTable
        Dim j As Integer
        Dim tipo_dett_class As DataTable
        Dim inserisco_tir As DataTable
        Dim k As Integer
        Dim tipo_team As Integer

        ' Only Rows(0) is read here. With no type row, max_tir stays 1, cb_team stays 0 and
        ' tipo_team stays 0, so the first path runs and keeps one shooter per team.
        tipo_dett_class = U_OpenDB.GetTable("SELECT * FROM tab_gare_classifiche_tipo WHERE cod_class= " & dati_gen_gruppo.Rows(0)("cod_class"))
        tipo_team = 0
        If tipo_dett_class.Rows.Count > 0 Then
          max_tir = tipo_dett_class.Rows(0)("n_tiratori")
          descr_gruppo = tipo_dett_class.Rows(0)("gruppo")
          If tipo_dett_class.Rows(0)("tipo_team") = 1 Then tipo_team = 1 '1=team
          cb_team = tipo_dett_class.Rows(0)("cb")
        End If
        ' tipo_team 0 means a plain best-N team; 1 means the category-quota path in the Else
        ' branch.
        If tipo_team = 0 Then
          For k = 0 To tabella_team_speciale.Rows.Count - 1
            ' The members of team k for this competition, taken from ds_tiratori by the exact
            ' team_speciale text.
            righe_trovate_gen = ds_tiratori.Select("gara= " & gara_sel & " AND team_speciale = '" & tabella_team_speciale.Rows(k)("descrizione") & "'")
            If righe_trovate_gen.Length > 0 Then
              'Torno al classificatore in gen
              tabella_classifica_generale_filtrata_team = righe_trovate_gen.CopyToDataTable()
              If tabella_classifica_generale_filtrata_team.Rows.Count > 0 Then
                ' ReDim without Preserve gives fresh zeroed arrays for every team. A shooter with
                ' no flag=1 result, or with no row for a serie, therefore counts 0 there, and no
                ' value is carried over from the previous team.
                ReDim init_n_risultati_serie(tabella_classifica_generale_filtrata_team.Rows.Count - 1)
                ReDim init_n_risultati_serie2(tabella_classifica_generale_filtrata_team.Rows.Count - 1)
                ReDim init_n_risultati_serie3(tabella_classifica_generale_filtrata_team.Rows.Count - 1)
                ReDim init_n_risultati_serie4(tabella_classifica_generale_filtrata_team.Rows.Count - 1)
                ReDim init_n_risultati_serie5(tabella_classifica_generale_filtrata_team.Rows.Count - 1)
                ReDim init_n_risultati_serie6(tabella_classifica_generale_filtrata_team.Rows.Count - 1)
                ReDim init_n_risultati_serie7(tabella_classifica_generale_filtrata_team.Rows.Count - 1)
                ReDim init_n_risultati_serie8(tabella_classifica_generale_filtrata_team.Rows.Count - 1)
                ReDim init_prog(tabella_classifica_generale_filtrata_team.Rows.Count - 1)
                ReDim init_tot_riga(tabella_classifica_generale_filtrata_team.Rows.Count - 1)
                Dim newcls_init As DataSet_mp.tab_classificheRow
                ' The summary row is created once per team, filled on the first pass of the
                ' selection loop, updated by every member, and added to the table only after that
                ' loop.
                newcls_init = dt_classifica_init.NewRow
                For j = 0 To tabella_classifica_generale_filtrata_team.Rows.Count - 1
                  ' init_prog starts as the identity index, so after sorting it tells which
                  ' original member sits at each sorted position.
                  init_prog(j) = j
                  ' Only result rows with flag 1 count. The serie lookups below run only on this
                  ' shooter's rows.
                  righe_trovate_gen = ds_risultati.Select("gara= " & gara_sel & " AND pettorale= " & tabella_classifica_generale_filtrata_team.Rows(j)("pettorale") & " AND flag= " & 1)
                  If righe_trovate_gen.Length > 0 Then
                    Dim dt_uscita As DataTable
                    Dim res As DataRow()
                    dt_uscita = righe_trovate_gen.CopyToDataTable()
                    ' Each serie is read only while serie_finale is above its number minus one.
                    ' With serie_finale 3, only serie 1 to 3 are read and 4 to 8 stay 0. Values
                    ' above 8 still read only 8 serie.
                    res = dt_uscita.Select("serie='" & 1 & "'")
                    If res.Length > 0 Then init_n_risultati_serie(j) = Val(res(0)("totale"))
                    If serie_finale > 1 Then
                      res = dt_uscita.Select("serie='" & 2 & "'")
                      If res.Length > 0 Then init_n_risultati_serie2(j) = Val(res(0)("totale"))
                    End If
                    If serie_finale > 2 Then
                      res = dt_uscita.Select("serie='" & 3 & "'")
                      If res.Length > 0 Then init_n_risultati_serie3(j) = Val(res(0)("totale"))
                    End If
                    If serie_finale > 3 Then
                      res = dt_uscita.Select("serie='" & 4 & "'")
                      If res.Length > 0 Then init_n_risultati_serie4(j) = Val(res(0)("totale"))
                    End If
                    If serie_finale > 4 Then
                      res = dt_uscita.Select("serie='" & 5 & "'")
                      If res.Length > 0 Then init_n_risultati_serie5(j) = Val(res(0)("totale"))
                    End If
                    If serie_finale > 5 Then
                      res = dt_uscita.Select("serie='" & 6 & "'")
                      If res.Length > 0 Then init_n_risultati_serie6(j) = Val(res(0)("totale"))
                    End If
                    If serie_finale > 6 Then
                      res = dt_uscita.Select("serie='" & 7 & "'")
                      If res.Length > 0 Then init_n_risultati_serie7(j) = Val(res(0)("totale"))
                    End If
                    If serie_finale > 7 Then
                      res = dt_uscita.Select("serie='" & 8 & "'")
                      If res.Length > 0 Then init_n_risultati_serie8(j) = Val(res(0)("totale"))
                    End If
                    ' The per-shooter total used as the sort key. It stays 0 when the shooter has
                    ' no flag=1 results.
                    init_tot_riga(j) = init_n_risultati_serie(j) + init_n_risultati_serie2(j) + init_n_risultati_serie3(j) + init_n_risultati_serie4(j) + init_n_risultati_serie5(j) + init_n_risultati_serie6(j) + init_n_risultati_serie7(j) + init_n_risultati_serie8(j)
                  End If
                Next
                'ordino le classifiche generali
                Array.Sort(init_tot_riga, init_prog)

                ' p is the lowest sorted index still kept. With 4 members and max_tir 3, p = 1. A
                ' team smaller than max_tir keeps everyone, because p = 0.
                Dim p As Integer
                If tabella_classifica_generale_filtrata_team.Rows.Count >= max_tir Then
                  p = tabella_classifica_generale_filtrata_team.Rows.Count - max_tir
                Else
                  p = 0
                End If
                ' Walks from the best total down to p. In the example, j = 3, 2, 1 selects
                ' original members 1, 3, 2 (90, 85, 80), and the team total is 255.
                For j = tabella_classifica_generale_filtrata_team.Rows.Count - 1 To p Step -1
                  ' The first pass is always the top index, so the summary row's fixed fields are
                  ' set exactly once per team.
                  If j = tabella_classifica_generale_filtrata_team.Rows.Count - 1 Then
                    newcls_init("gruppo") = nome_gruppo_estratto
                    newcls_init("serie_rif") = "F"
                    newcls_init("specialita") = discipline_atene
                    newcls_init("gara") = gara_sel
                    newcls_init("cod_gruppo") = codice_gruppo_estratto
                    newcls_init("posizione") = 1000
                    ' The team name is upper-cased, and "?" is turned back into an apostrophe.
                    ' Member names get the same replacement below.
                    newcls_init("nome") = Replace(StrConv(tabella_team_speciale.Rows(k)("descrizione"), VbStrConv.Uppercase), "?", "'")
                    newcls_init("pettorale") = 0
                    newcls_init("caratteristica") = "Fixed"
                    newcls_init("criterio") = ""
                    newcls_init("serie1") = 0
                    newcls_init("serie2") = 0
                    newcls_init("serie3") = 0
                    newcls_init("serie4") = 0
                    newcls_init("serie5") = 0
                    newcls_init("serie6") = 0
                    newcls_init("serie7") = 0
                    newcls_init("serie8") = 0
                    newcls_init("n_piattelli") = n_piatt_serie 'numero di piattelli per serie
                    newcls_init("tot_qualifica") = 0
                    newcls_init("tot_qualifica_vista") = ""
                    newcls_init("tot_finale") = 0
                    newcls_init("record") = ""
                    newcls_init("shoot_off_qua") = ""  'shoot-off in qualifica
                    newcls_init("shoot_off_fin") = ""  'shoot-off in finale
                    newcls_init("cod_atleta") = 0
                    newcls_init("premiato") = ""
                    newcls_init("desgara") = nome_gara
                    newcls_init("rank") = 0
                    newcls_init("naz") = ""
                    newcls_init("team") = ""
                    newcls_init("shf1") = 0
                    newcls_init("shf2") = 0
                    newcls_init("shf3") = 0
                    newcls_init("shf4") = 0
                    newcls_init("shf5") = 0
                    newcls_init("shq1") = 0
                    newcls_init("shq2") = 0
                    newcls_init("shq3") = 0
                    newcls_init("shq4") = 0
                    newcls_init("shq5") = 0
                    newcls_init("team_speciale") = tabella_team_speciale.Rows(k)("descrizione")
                  End If
                  Dim newcls_init_team As DataSet_mp.tab_classificheRow
                  newcls_init_team = dt_classifica_team_init.NewRow
                  newcls_init_team("nome") = Replace(tabella_classifica_generale_filtrata_team.Rows(init_prog(j))("nome"), "?", "'")
                  newcls_init_team("pettorale") = tabella_classifica_generale_filtrata_team.Rows(init_prog(j))("pettorale")
                  newcls_init_team("cod_atleta") = tabella_classifica_generale_filtrata_team.Rows(init_prog(j))("bib")
                  newcls_init_team("naz") = tabella_classifica_generale_filtrata_team.Rows(init_prog(j))("naz")
                  newcls_init_team("team_speciale") = tabella_team_speciale.Rows(k)("descrizione")
                  ' tipo_vis picks what labels the member row: category, qualification, both
                  ' joined by "/", or nationality. Any other value leaves caratteristica and
                  ' criterio unset.
                  Select Case tipo_vis
                    Case 0, 10
                      newcls_init_team("caratteristica") = tabella_classifica_generale_filtrata_team.Rows(init_prog(j))("cat")
                      newcls_init_team("criterio") = tabella_classifica_generale_filtrata_team.Rows(init_prog(j))("cat")
                    Case 1, 11
                      newcls_init_team("caratteristica") = tabella_classifica_generale_filtrata_team.Rows(init_prog(j))("qua")
                      newcls_init_team("criterio") = tabella_classifica_generale_filtrata_team.Rows(init_prog(j))("qua")
                    Case 2, 12
                      newcls_init_team("caratteristica") = tabella_classifica_generale_filtrata_team.Rows(init_prog(j))("cat") & "/" & tabella_classifica_generale_filtrata_team.Rows(init_prog(j))("qua")
                      newcls_init_team("criterio") = tabella_classifica_generale_filtrata_team.Rows(init_prog(j))("cat") & "/" & tabella_classifica_generale_filtrata_team.Rows(init_prog(j))("qua")
                    Case 3, 13
                      newcls_init_team("caratteristica") = tabella_classifica_generale_filtrata_team.Rows(init_prog(j))("naz")
                      ' For 3 and 13, the shown label is the nationality, but criterio still holds
                      ' the category.
                      newcls_init_team("criterio") = tabella_classifica_generale_filtrata_team.Rows(init_prog(j))("cat")
                  End Select
                  ' Each chosen member's serie values go into their own row and are also added to
                  ' the team's running serie sums.
                  newcls_init("serie1") = newcls_init("serie1") + init_n_risultati_serie(init_prog(j))
                  newcls_init_team("serie1") = init_n_risultati_serie(init_prog(j))
                  newcls_init("serie2") = newcls_init("serie2") + init_n_risultati_serie2(init_prog(j))
                  newcls_init_team("serie2") = init_n_risultati_serie2(init_prog(j))
                  newcls_init("serie3") = newcls_init("serie3") + init_n_risultati_serie3(init_prog(j))
                  newcls_init_team("serie3") = init_n_risultati_serie3(init_prog(j))
                  newcls_init("serie4") = newcls_init("serie4") + init_n_risultati_serie4(init_prog(j))
                  newcls_init_team("serie4") = init_n_risultati_serie4(init_prog(j))
                  newcls_init("serie5") = newcls_init("serie5") + init_n_risultati_serie5(init_prog(j))
                  newcls_init_team("serie5") = init_n_risultati_serie5(init_prog(j))
                  newcls_init("serie6") = newcls_init("serie6") + init_n_risultati_serie6(init_prog(j))
                  newcls_init_team("serie6") = init_n_risultati_serie6(init_prog(j))
                  newcls_init("serie7") = newcls_init("serie7") + init_n_risultati_serie7(init_prog(j))
                  newcls_init_team("serie7") = init_n_risultati_serie7(init_prog(j))
                  newcls_init("serie8") = newcls_init("serie8") + init_n_risultati_serie8(init_prog(j))
                  newcls_init_team("serie8") = init_n_risultati_serie8(init_prog(j))
                  ' The total is recomputed after every member, so the final value is the sum over
                  ' all kept members. In this path tot_qualifica is left at 0, and the total is
                  ' shown through tot_qualifica_vista.
                  newcls_init("totale") = newcls_init("serie1") + newcls_init("serie2") + newcls_init("serie3") + newcls_init("serie4") + newcls_init("serie5") + newcls_init("serie6") + newcls_init("serie7") + newcls_init("serie8")
                  newcls_init("tot_qualifica_vista") = newcls_init("totale")
                  ' Member rows of all teams accumulate in the one shared team table, told apart
                  ' by team_speciale.
                  dt_classifica_team_init.Rows.Add(newcls_init_team)
                Next
                ' The summary row is added only after all its members. AcceptChanges leaves every
                ' row in the Unchanged state rather than Added.
                dt_classifica_init.Rows.Add(newcls_init)
                dt_classifica_init.AcceptChanges()
              End If
            End If
          Next
        Else

          'Faccio la gestione dei team a numero limitato e con categorie
          For k = 0 To tabella_team_speciale.Rows.Count - 1
            ' Re-read for each team because every row of this type is a quota line. Row order
            ' matters: the passes below try rows in this order, and borrowing only moves from the
            ' row just before.
            tipo_dett_class = U_OpenDB.GetTable("SELECT * FROM tab_gare_classifiche_tipo WHERE cod_class= " & dati_gen_gruppo.Rows(0)("cod_class"))
            Dim conta As Integer
            Dim conta_l As Integer

            conta = 0
            conta_l = 0
            righe_trovate_gen = ds_tiratori.Select("gara= " & gara_sel & " AND team_speciale = '" & tabella_team_speciale.Rows(k)("descrizione") & "'")
            If righe_trovate_gen.Length > 0 Then
              'Torno al classificatore in gen
              tabella_classifica_generale_filtrata_team = righe_trovate_gen.CopyToDataTable()
              If tabella_classifica_generale_filtrata_team.Rows.Count > 0 Then
                ' The quota passes walk tira in exactly the row order this call returns, so that
                ' order decides who gets a slot first when a category has more candidates than
                ' slots.
                tira = ordino_tiratori_team_selezionato(gara_sel, tabella_classifica_generale_filtrata_team, cb_team, serie_finale, tira)
                ' inserisco marks the selection: 0 means not chosen and 1 means chosen. Every row
                ' starts at 0.
                tira.Columns.Add("inserisco", Type.GetType("System.Int32"))
                If tira.Rows.Count > 0 Then
                  For j = 0 To tira.Rows.Count - 1
                    tira.Rows(j)("inserisco") = 0
                    tira.AcceptChanges()
                  Next
                End If
                ' There is one slot per type row. Rows whose tipo_criterio is not "CAT" keep max
                ' and min at 0 and no code, so the minimum pass never picks for them. With no type
                ' rows at all, the arrays are empty and no one is picked.
                Dim max_tra_cat(tipo_dett_class.Rows.Count - 1) As Integer
                Dim min_tra_cat(tipo_dett_class.Rows.Count - 1) As Integer
                Dim cod_tra_cat(tipo_dett_class.Rows.Count - 1) As String
                If tipo_dett_class.Rows.Count > 0 Then
                  For j = 0 To tipo_dett_class.Rows.Count - 1
                    If tipo_dett_class.Rows(j)("tipo_criterio") = "CAT" Then
                      Dim ritorno As DataRow()
                      max_tra_cat(j) = tipo_dett_class.Rows(j)("max")
                      min_tra_cat(j) = tipo_dett_class.Rows(j)("min")
                      cod_tra_cat(j) = tipo_dett_class.Rows(j)("cod_criterio")
                    End If
                  Next
                End If
                ' Minimum pass. In tira order, each shooter goes to the first quota row with the
                ' same cat whose remaining min is above zero, and that min and max count down.
                If tira.Rows.Count > 0 Then
                  For j = 0 To tira.Rows.Count - 1
                    For l = 0 To tipo_dett_class.Rows.Count - 1
                      Dim ritorno2 As DataRow()
                      'verifica idoneità minima
                      ritorno2 = tabella_classifica_generale_filtrata_team.Select("pettorale=" & tira.Rows(j)("pettorale"))
                      If ritorno2.Length > 0 Then
                        ' The minimum pass does not check max_tir, so if the category minimums add
                        ' up to more than max_tir, all of those shooters are still chosen.
                        If ritorno2(0)("cat") = cod_tra_cat(l) And min_tra_cat(l) > 0 Then
                          tira.Rows.Item(j)("inserisco") = 1
                          conta = conta + 1
                          min_tra_cat(l) -= 1
                          max_tra_cat(l) -= 1
                          Exit For
                        End If
                      End If
                    Next
                  Next
                End If

                ' Maximum pass. Shooters flagged in the minimum pass, who already hold a max
                ' slot of their category, are skipped, so they are not counted twice.
                If tira.Rows.Count > 0 Then
                  ' Example: row 0 is cat A (min 1, max 2), row 1 is cat B (min 1, max 1), max_tir
                  ' is 3, and tira order is B1, A1, B2, A2. The minimum pass picks B1 and A1,
                  ' leaving A max 1 and B max 0. Here B2 borrows A's slot and is picked, conta
                  ' reaches 3, and A2 is dropped.
                  For j = 0 To tira.Rows.Count - 1
                    For l = 0 To tipo_dett_class.Rows.Count - 1
                      Dim ritorno2 As DataRow()
                      'verifica idoneità massima
                      ritorno2 = tabella_classifica_generale_filtrata_team.Select("pettorale=" & tira.Rows(j)("pettorale"))
                      If ritorno2.Length > 0 AndAlso tira.Rows.Item(j)("inserisco") = 0 Then
                        If ritorno2(0)("cat") = cod_tra_cat(l) And max_tra_cat(l) = 0 Then
                          ' Borrowing: a shooter whose category row has no max left takes one slot
                          ' from the row just before it, if that row has any left. Row 0 can never
                          ' borrow, and a row two or more places back is never tried.
                          If l > 0 Then
                            If max_tra_cat(l - 1) > 0 Then
                              max_tra_cat(l - 1) -= 1
                              max_tra_cat(l) += 1
                            End If
                          End If
                        End If
                        If ritorno2(0)("cat") = cod_tra_cat(l) And max_tra_cat(l) > 0 Then
                          tira.Rows.Item(j)("inserisco") = 1
                          conta = conta + 1
                          max_tra_cat(l) -= 1
                          Exit For
                        End If
                      End If
                    Next
                    ' conta counts picks from both passes, so the maximum pass stops as soon as
                    ' the team reaches max_tir members. Later tira rows stay unflagged.
                    If conta >= max_tir Then
                      Exit For
                    End If
                  Next
                End If



                If tira.Rows.Count > 0 Then

                  ' Walks backwards because Delete followed by AcceptChanges removes the row from
                  ' Rows, which moves every later row down one index. Going from the end keeps the
                  ' rows not yet visited at their indexes.
                  For j = tira.Rows.Count - 1 To 0 Step -1
                    If tira.Rows.Item(j)("inserisco") = 0 Then
                      tira.Rows.Item(j).Delete()
                      tira.AcceptChanges()
                    End If
                  Next
                  ' Only the chosen rows of tira are passed on. The returned table replaces the
                  ' accumulated member table, so it must carry the rows of earlier teams as well.
                  dt_classifica_team_init = inserisco_tir_su_class_team_finale(gara_sel, tira, tabella_team_speciale.Rows(k)("descrizione"), dt_classifica_team_init)

                End If

                ' One summary row per team is built even when tira is empty; it then has all
                ' totals at 0.
                Dim newcls_init As DataSet_mp.tab_classificheRow

                newcls_init = dt_classifica_init.NewRow

                newcls_init("gruppo") = nome_gruppo_estratto
                newcls_init("serie_rif") = "F"
                newcls_init("specialita") = discipline_atene
                newcls_init("gara") = gara_sel
                newcls_init("cod_gruppo") = codice_gruppo_estratto
                newcls_init("posizione") = 1000
                newcls_init("nome") = StrConv(tabella_team_speciale.Rows(k)("descrizione"), VbStrConv.Uppercase)
                newcls_init("pettorale") = 0
                ' The label is the localized Generic_Open resource string, not the "Fixed" text
                ' used by the other path.
                newcls_init("caratteristica") = Resources.Master.Resources.stringhe.Generic_Open
                newcls_init("criterio") = ""
                newcls_init("serie1") = 0
                newcls_init("serie2") = 0
                newcls_init("serie3") = 0
                newcls_init("serie4") = 0
                newcls_init("serie5") = 0
                newcls_init("serie6") = 0
                newcls_init("serie7") = 0
                newcls_init("serie8") = 0
                ' The CB columns start at 0 here and are summed from the chosen members below. The
                ' first path never sets them.
                newcls_init("CB1") = 0
                newcls_init("CB2") = 0
                newcls_init("CB3") = 0
                newcls_init("CB4") = 0
                newcls_init("CB5") = 0
                newcls_init("CB6") = 0
                newcls_init("CB7") = 0
                newcls_init("CB8") = 0
                newcls_init("n_piattelli") = n_piatt_serie 'numero di piattelli per serie
                newcls_init("tot_qualifica") = 0
                newcls_init("tot_qualifica_vista") = ""
                newcls_init("tot_finale") = 0
                newcls_init("record") = ""
                newcls_init("shoot_off_qua") = ""  'shoot-off in qualifica
                newcls_init("shoot_off_fin") = ""  'shoot-off in finale
                newcls_init("cod_atleta") = 0
                newcls_init("premiato") = ""
                newcls_init("desgara") = nome_gara
                newcls_init("rank") = 0
                newcls_init("naz") = ""
                newcls_init("team") = ""
                newcls_init("shf1") = 0
                newcls_init("shf2") = 0
                newcls_init("shf3") = 0
                newcls_init("shf4") = 0
                newcls_init("shf5") = 0
                newcls_init("shq1") = 0
                newcls_init("shq2") = 0
                newcls_init("shq3") = 0
                newcls_init("shq4") = 0
                newcls_init("shq5") = 0
                newcls_init("team_speciale") = tabella_team_speciale.Rows(k)("descrizione")
                ' After the deletion, every remaining row has inserisco 1, so this loop sums serie
                ' and CB values over exactly the chosen members.
                For j = 0 To tira.Rows.Count - 1
                  If tira.Rows.Item(j)("inserisco") = 1 Then
                    newcls_init("serie1") = newcls_init("serie1") + tira.Rows.Item(j)("serie1")
                    newcls_init("serie2") = newcls_init("serie2") + tira.Rows.Item(j)("serie2")
                    newcls_init("serie3") = newcls_init("serie3") + tira.Rows.Item(j)("serie3")
                    newcls_init("serie4") = newcls_init("serie4") + tira.Rows.Item(j)("serie4")
                    newcls_init("serie5") = newcls_init("serie5") + tira.Rows.Item(j)("serie5")
                    newcls_init("serie6") = newcls_init("serie6") + tira.Rows.Item(j)("serie6")
                    newcls_init("serie7") = newcls_init("serie7") + tira.Rows.Item(j)("serie7")
                    newcls_init("serie8") = newcls_init("serie8") + tira.Rows.Item(j)("serie8")
                    newcls_init("CB1") = newcls_init("CB1") + tira.Rows.Item(j)("CB1")
                    newcls_init("CB2") = newcls_init("CB2") + tira.Rows.Item(j)("CB2")
                    newcls_init("CB3") = newcls_init("CB3") + tira.Rows.Item(j)("CB3")
                    newcls_init("CB4") = newcls_init("CB4") + tira.Rows.Item(j)("CB4")
                    newcls_init("CB5") = newcls_init("CB5") + tira.Rows.Item(j)("CB5")
                    newcls_init("CB6") = newcls_init("CB6") + tira.Rows.Item(j)("CB6")
                    newcls_init("CB7") = newcls_init("CB7") + tira.Rows.Item(j)("CB7")
                    newcls_init("CB8") = newcls_init("CB8") + tira.Rows.Item(j)("CB8")
                  End If
                Next
                ' Unlike the first path, tot_qualifica is also set to the team total here.
                newcls_init("totale") = newcls_init("serie1") + newcls_init("serie2") + newcls_init("serie3") + newcls_init("serie4") + newcls_init("serie5") + newcls_init("serie6") + newcls_init("serie7") + newcls_init("serie8")
                newcls_init("tot_qualifica_vista") = newcls_init("totale")
                newcls_init("tot_qualifica") = newcls_init("totale")

                dt_classifica_init.Rows.Add(newcls_init)
                dt_classifica_init.AcceptChanges()
              End If
            End If
          Next
        End If
      End If
    End If

    ' Both outputs are the tables built above, holding the rows of every team. The member table of
    ' the quota path is the one last returned by inserisco_tir_su_class_team_finale.
    out_classifica = dt_classifica_init
    out_classifica_team = dt_classifica_team_init
  End Function
End Class
