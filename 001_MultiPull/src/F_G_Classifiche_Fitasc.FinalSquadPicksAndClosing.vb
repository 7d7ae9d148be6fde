' Lets the operator swap the pedana assignment of two rows in the finals grid DataGridView3 with
' two double-clicks. Each change is written both to the database through operate_db_multi and to
' the in-memory tables ds_squadre and ds_tiratori. The first double-click marks a source row and
' sets flag_griglia_di_partenza to 1, and the second picks the target, clears the highlight and
' performs the swap. elimina_evidenza_fin, a click on the form or closing the form cancels a
' pending selection. Closing also rebuilds the six monitor-enabled flags from tab_monitor and
' re-enables the menu timer, and a button opens the help file for the current language.
Imports System.IO
Imports Newtonsoft.Json
Imports Multi_Pull.RankingModelUWP


Partial Public Class F_G_Classifiche_Fitasc
    Inherits System.Windows.Forms.Form




    ''' <summary>
    ''' Two-phase handler driven by flag_griglia_di_partenza: phase 0 records the source row and
    ''' phase 1 swaps the source with the clicked row. Pedana values are 1-based row numbers, so
    ''' grid row index 0 stands for pedana 1.
    ''' </summary>
    Private Sub DataGridView3_CellMousedoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView3.CellMouseDoubleClick

        Select Case flag_griglia_di_partenza

            Case 0
                ' Rows whose column 1 is empty or "---" can't be chosen as source, so the
                ' double-click is ignored and the phase stays 0.
                If (DataGridView3.Item(1, DataGridView3.CurrentRow.Index).Value = "") Or (DataGridView3.Item(1, DataGridView3.CurrentRow.Index).Value = "---") Then
                    Exit Sub
                End If
                ' Kept in a shared field because the swap happens on a later call; for example,
                ' double-clicking grid row index 2 stores pedana 3.
                valore_pedana_da_spostare = DataGridView3.CurrentRow.Index + 1

                flag_griglia_di_partenza = 1
                Dim riga As New riga_selezionata
                riga.n_riga = CStr(DataGridView3.CurrentRow.Index)
                riga.colore = "giallo"
                ' The highlight covers 4 columns when vg_flag_vis is 3 or 13, otherwise 3.
                If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                    riga.n_colonne = 4
                Else
                    riga.n_colonne = 3
                End If
                colore_su_riga(DataGridView3, riga, 1)
                Me.Cursor = Cursors.Hand

            Case 1
                ' Clears the highlight and resets the phase to 0 before the swap starts; it
                ' recolours the row that is current now, which is the target row.
                elimina_evidenza_fin()
                Dim valore_pedana_da_muovere As Integer = DataGridView3.CurrentRow.Index + 1
                Dim setting As New U_OpenDB.parametri_operate_db
                Dim setting2 As New U_OpenDB.parametri_operate_db

                Dim pettorale_appoggio1 As Integer = 0
                Dim pettorale_appoggio2 As Integer = 0
                ' The swap runs in three steps, using pedana 9 as a holding value so source and
                ' target rows are never mixed mid-swap: source to 9, target to source, 9 to
                ' target. For example, source 2 and target 5 give rows at 2 to 9, rows at 5 to 2,
                ' then rows at 9 to 5. A vg_tipo_team below 2 limits every step to series F
                ' through F4, otherwise to Q1 through Q4, always within the same gara, squadra and
                ' squadra_F.
                If vg_tipo_team < 2 Then
                    setting.query_operate = "UPDATE tab_squadre SET pedana = " & 9 & " WHERE gara =" & vg_gara_sel & " AND squadra= " & numero_finale_in_vista & " AND squadra_F=" & vg_code_class_estratta & " AND pedana=" & valore_pedana_da_spostare & " AND (serie='F' OR serie='F1' OR serie='F2' OR serie='F3' OR serie='F4')"
                    operate_db_multi(setting)

                    ' The same filter is applied to ds_squadre so the in-memory table matches the
                    ' database without reloading; AcceptChanges marks the edited rows as
                    ' unchanged.
                    Dim riga_stato_atleta() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra= " & numero_finale_in_vista & " AND squadra_F=" & vg_code_class_estratta & " AND (serie='F' OR serie='F1' OR serie='F2' OR serie='F3' OR serie='F4') AND pedana=" & valore_pedana_da_spostare)
                    If riga_stato_atleta.Length > 0 Then
                        ' Pettorale of the first source row; it is replaced in the next step
                        ' whenever the target pedana has rows.
                        pettorale_appoggio1 = CInt(riga_stato_atleta(0).Item("pettorale"))
                        For q = 0 To riga_stato_atleta.Length - 1
                            riga_stato_atleta(q).Item("pedana") = 9
                            ds_squadre.AcceptChanges()
                        Next
                    End If
                Else
                    setting.query_operate = "UPDATE tab_squadre SET pedana = " & 9 & " WHERE gara =" & vg_gara_sel & " AND squadra= " & numero_finale_in_vista & " AND squadra_F=" & vg_code_class_estratta & " AND pedana=" & valore_pedana_da_spostare & " AND (serie='Q1' OR serie='Q2' OR serie='Q3' OR serie='Q4')"
                    operate_db_multi(setting)

                    Dim riga_stato_atleta() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra= " & numero_finale_in_vista & " AND squadra_F=" & vg_code_class_estratta & " AND (serie='Q1' OR serie='Q2' OR serie='Q3' OR serie='Q4') AND pedana=" & valore_pedana_da_spostare)
                    If riga_stato_atleta.Length > 0 Then
                        pettorale_appoggio1 = CInt(riga_stato_atleta(0).Item("pettorale"))
                        For q = 0 To riga_stato_atleta.Length - 1
                            riga_stato_atleta(q).Item("pedana") = 9
                            ds_squadre.AcceptChanges()
                        Next
                    End If

                End If


                If vg_tipo_team < 2 Then
                    ' Step 2: target rows take the source pedana, and the source rows are not
                    ' matched because they now sit at 9.
                    setting.query_operate = "UPDATE tab_squadre SET pedana = " & valore_pedana_da_spostare & " WHERE gara =" & vg_gara_sel & " AND squadra= " & numero_finale_in_vista & " AND squadra_F=" & vg_code_class_estratta & " AND (serie='F' OR serie='F1' OR serie='F2' OR serie='F3' OR serie='F4') AND pedana=" & valore_pedana_da_muovere
                    operate_db_multi(setting)

                    Dim riga_stato_atleta() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra= " & numero_finale_in_vista & " AND squadra_F=" & vg_code_class_estratta & " AND (serie='F' OR serie='F1' OR serie='F2' OR serie='F3' OR serie='F4') AND pedana=" & valore_pedana_da_muovere)
                    If riga_stato_atleta.Length > 0 Then
                        ' After this step pettorale_appoggio1 holds the athlete now standing on
                        ' the source pedana.
                        pettorale_appoggio1 = CInt(riga_stato_atleta(0).Item("pettorale"))
                        For q = 0 To riga_stato_atleta.Length - 1
                            riga_stato_atleta(q).Item("pedana") = valore_pedana_da_spostare
                            ds_squadre.AcceptChanges()
                        Next
                    End If

                Else
                    setting.query_operate = "UPDATE tab_squadre SET pedana = " & valore_pedana_da_spostare & " WHERE gara =" & vg_gara_sel & " AND squadra= " & numero_finale_in_vista & " AND squadra_F=" & vg_code_class_estratta & " AND (serie='Q1' OR serie='Q2' OR serie='Q3' OR serie='Q4') AND pedana=" & valore_pedana_da_muovere
                    operate_db_multi(setting)

                    Dim riga_stato_atleta() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra= " & numero_finale_in_vista & " AND squadra_F=" & vg_code_class_estratta & " AND (serie='Q1' OR serie='Q2' OR serie='Q3' OR serie='Q4') AND pedana=" & valore_pedana_da_muovere)
                    If riga_stato_atleta.Length > 0 Then
                        pettorale_appoggio1 = CInt(riga_stato_atleta(0).Item("pettorale"))
                        For q = 0 To riga_stato_atleta.Length - 1
                            riga_stato_atleta(q).Item("pedana") = valore_pedana_da_spostare
                            ds_squadre.AcceptChanges()
                        Next
                    End If

                End If

                ' Step 3: the rows parked at 9, which are the original source rows, move to the
                ' target pedana.
                If vg_tipo_team < 2 Then
                    setting.query_operate = "UPDATE tab_squadre SET pedana = " & valore_pedana_da_muovere & " WHERE gara =" & vg_gara_sel & " AND squadra= " & numero_finale_in_vista & " AND squadra_F=" & vg_code_class_estratta & " AND (serie='F' OR serie='F1' OR serie='F2' OR serie='F3' OR serie='F4') AND pedana=" & 9
                    operate_db_multi(setting)

                    Dim riga_stato_atleta() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra= " & numero_finale_in_vista & " AND squadra_F=" & vg_code_class_estratta & " AND (serie='F' OR serie='F1' OR serie='F2' OR serie='F3' OR serie='F4') AND pedana=" & 9)
                    If riga_stato_atleta.Length > 0 Then
                        ' pettorale_appoggio2 holds the athlete now on the target pedana. If
                        ' source and target are the same row, step 2 finds nothing and step 3 puts
                        ' the rows back, so the pedane end up unchanged.
                        pettorale_appoggio2 = CInt(riga_stato_atleta(0).Item("pettorale"))
                        For q = 0 To riga_stato_atleta.Length - 1
                            riga_stato_atleta(q).Item("pedana") = valore_pedana_da_muovere
                            ds_squadre.AcceptChanges()
                        Next
                    End If
                Else
                    setting.query_operate = "UPDATE tab_squadre SET pedana = " & valore_pedana_da_muovere & " WHERE gara =" & vg_gara_sel & " AND squadra= " & numero_finale_in_vista & " AND squadra_F=" & vg_code_class_estratta & " AND (serie='Q1' OR serie='Q2' OR serie='Q3' OR serie='Q4') AND pedana=" & 9
                    operate_db_multi(setting)

                    Dim riga_stato_atleta() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra= " & numero_finale_in_vista & " AND squadra_F=" & vg_code_class_estratta & " AND (serie='Q1' OR serie='Q2' OR serie='Q3' OR serie='Q4') AND pedana=" & 9)
                    If riga_stato_atleta.Length > 0 Then
                        pettorale_appoggio2 = CInt(riga_stato_atleta(0).Item("pettorale"))
                        For q = 0 To riga_stato_atleta.Length - 1
                            riga_stato_atleta(q).Item("pedana") = valore_pedana_da_muovere
                            ds_squadre.AcceptChanges()
                        Next
                    End If


                End If


                'se vg_code_class_estratta>200 allora la classifica di partenza è una classifica di sq FITAsc
                If vg_code_class_estratta < 200 Then
                    ' non ho squadre FITasc ma ho il  vg_code_class_estratta riconducibile allo squadre ds_squadre

                    For i = 0 To ds_tiratori.Rows.Count - 1
                        ' bib_finale follows the swap: the athlete in pettorale_appoggio1 gets the
                        ' source pedana and the one in pettorale_appoggio2 gets the target pedana.
                        ' Only the first matching row in ds_tiratori is changed.
                        If ds_tiratori.Rows(i).Item("pettorale") = pettorale_appoggio1 And ds_tiratori.Rows(i).Item("gara") = vg_gara_sel Then
                            ds_tiratori.Rows(i).Item("bib_finale") = valore_pedana_da_spostare
                            ds_tiratori.AcceptChanges()
                            Exit For
                        End If
                    Next
                    ' The database update runs even when no in-memory row matched; if no row was
                    ' found in the swap, the pettorale used here is still 0.
                    setting.query_operate = "UPDATE tab_tiratori SET bib_finale = " & valore_pedana_da_spostare & " WHERE gara =" & vg_gara_sel & " AND pettorale= " & pettorale_appoggio1
                    operate_db_multi(setting)

                    For i = 0 To ds_tiratori.Rows.Count - 1
                        If ds_tiratori.Rows(i).Item("pettorale") = pettorale_appoggio2 And ds_tiratori.Rows(i).Item("gara") = vg_gara_sel Then
                            ds_tiratori.Rows(i).Item("bib_finale") = valore_pedana_da_muovere
                            ds_tiratori.AcceptChanges()
                            Exit For
                        End If
                    Next
                    setting.query_operate = "UPDATE tab_tiratori SET bib_finale = " & valore_pedana_da_muovere & " WHERE gara =" & vg_gara_sel & " AND pettorale= " & pettorale_appoggio2
                    operate_db_multi(setting)
                Else

                    ' A code of 200 or more updates only tab_tiratori_mix in the database, and
                    ' ds_tiratori is not touched in this branch.
                    setting.query_operate = "UPDATE tab_tiratori_mix SET bib_finale = " & valore_pedana_da_muovere & " WHERE gara =" & vg_gara_sel & " AND pettorale= " & pettorale_appoggio2
                    operate_db_multi(setting)

                    setting.query_operate = "UPDATE tab_tiratori_mix SET bib_finale = " & valore_pedana_da_spostare & " WHERE gara =" & vg_gara_sel & " AND pettorale= " & pettorale_appoggio1
                    operate_db_multi(setting)

                End If

                ' Called only after the database and the in-memory tables both reflect the swap.
                vedo_finale_si()

        End Select


    End Sub

    ''' <summary>
    ''' Ends a pending selection: it restores the normal colour on the current row and resets the
    ''' phase to 0 and the cursor to the arrow. The column count is 3 for vg_flag_vis 0, 1, 2, 10,
    ''' 11 or 12 and 4 for any other value.
    ''' </summary>
    Private Sub elimina_evidenza_fin()
        Dim riga As New riga_selezionata
        riga.colore = "normale"
        '27/07/2015

        Select Case vg_flag_vis
            Case 0, 1, 2, 10, 11, 12
                riga.n_colonne = 3

            Case Else
                riga.n_colonne = 4

        End Select


        flag_griglia_di_partenza = 0
        Me.Cursor = Cursors.Arrow
        riga.n_riga = CStr(DataGridView3.CurrentRow.Index)
        colore_su_riga(DataGridView3, riga, 0)

    End Sub

    ''' <summary>
    ''' Every monitor flag starts at 1 and is set to 0 for each monitor number that has a row in
    ''' tab_monitor for the selected gara; numbers outside 1 to 6 are ignored.
    ''' </summary>
    Private Sub F_G_Classifiche_Fitasc_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        monitor1_abilitato = 1
        monitor2_abilitato = 1
        monitor3_abilitato = 1
        monitor4_abilitato = 1
        monitor5_abilitato = 1
        monitor6_abilitato = 1

        Dim table_monitor_gen As DataTable = GetTable("SELECT * FROM tab_monitor WHERE gara= " & vg_gara_sel)

        If table_monitor_gen.Rows.Count > 0 Then
            For g = 0 To table_monitor_gen.Rows.Count - 1
                If table_monitor_gen.Rows(g).Item("monitor") = 1 Then monitor1_abilitato = 0
                If table_monitor_gen.Rows(g).Item("monitor") = 2 Then monitor2_abilitato = 0
                If table_monitor_gen.Rows(g).Item("monitor") = 3 Then monitor3_abilitato = 0
                If table_monitor_gen.Rows(g).Item("monitor") = 4 Then monitor4_abilitato = 0
                If table_monitor_gen.Rows(g).Item("monitor") = 5 Then monitor5_abilitato = 0
                If table_monitor_gen.Rows(g).Item("monitor") = 6 Then monitor6_abilitato = 0
            Next
        End If
        ' A source row still highlighted is reset before the form goes away.
        If flag_griglia_di_partenza > 0 Then
            elimina_evidenza_fin()
        End If

        ' The timer on epmenu is re-enabled on every close, then the form disposes itself.
        epmenu.Timer1.Enabled = True
        Me.Dispose()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click

        ' A vg_lingua of 1 opens the Italian help file and any other value the English one, each
        ' at a fixed topic id. If the file is missing from the application's Help folder, nothing
        ' happens.
        If vg_lingua = 1 Then

            If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) = True Then
                Dim HELP_KEY As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_CLASSIFICHE_2
                Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, HELP_KEY)
            End If
        Else

            If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) = True Then
                Dim HELP_KEY As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_MENU_BAR___WIZARD
                Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, HELP_KEY)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Clicking the form background cancels a pending source selection.
    ''' </summary>
    Private Sub F_G_Classifiche_Fitasc_Click(sender As Object, e As EventArgs) Handles Me.Click
        If flag_griglia_di_partenza > 0 Then
            elimina_evidenza_fin()
            flag_griglia_di_partenza = 0
            Me.Cursor = Cursors.Arrow
        End If
    End Sub
End Class
