' Toggles the lock on one squad's rotation for the selected competition, keeping the tab_squadre,
' tab_odt and tab_ep_nomi tables and the in-memory ds_squadre and ds_odt tables in step. A squad
' can be locked only when every earlier serie-1 squad is already locked, so locks form an unbroken
' run from squad 1. Locking marks the squad locked in the database and in memory, then rebuilds
' the rotation and reloads the squads and grids. Unlocking acts on the chosen squad and every
' later one. It asks first if any of them already has results, then deletes their tab_odt rows and
' their squad rows outside serie 1, and clears their lock flags.
Partial Public Class F_G_Tiratori_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' picturebox_lucchetto(indice) holds the lock state of the squad shown at indice. A value of 0
    ''' means unlocked, so the call locks squadra_scorrere; any other value unlocks it together with
    ''' every later squad. The wait cursor set below is reset to the arrow on every exit path.
    ''' </summary>
    Private Sub apro_chiudo_lucchetto(ByVal squadra_scorrere As Integer, ByVal indice As Integer)
        Dim parQuery As U_OpenDB.parametri_operate_db
        Dim dr_squadra() As DataRow
        Dim dr_sq() As DataRow
        Dim riga_manif() As DataRow
        Me.Cursor = Cursors.WaitCursor
        If picturebox_lucchetto(indice) = 0 Then
            Dim appo_oktiro As Integer = 1
            If squadra_scorrere <> 1 Then
                ' Squad 1 skips this check. For any other squad, the earlier serie-1 squads must
                ' all exist and be locked before this one can be locked.
                Dim dr_sq_rot() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND " & "serie='" & 1 & "' AND " & "squadra< " & squadra_scorrere)
                If dr_sq_rot.Length > 0 Then
                    Dim TABella0 As DataTable = dr_sq_rot.CopyToDataTable()
                    ' The distinct (squadra, scorrere_chiusa) pairs, sorted by squadra, must read
                    ' 1, 2, 3 and so on with no zero flag. For example, locking squad 4 with
                    ' squads 1–3 locked gives rows 1, 2, 3 and passes. If squad 2 has no rows, row
                    ' 1 holds squad 3 and the check fails. A squad whose rows disagree on the flag
                    ' gives two rows, which shifts the sequence and also fails.
                    Dim TABella0b As DataTable = TABella0.DefaultView.ToTable(True, "squadra", "scorrere_chiusa")
                    Dim TabS As DataView = TABella0b.DefaultView
                    TabS.Sort = "squadra ASC"
                    Dim TABella As DataTable = TabS.ToTable
                    If TABella.Rows.Count > 0 Then
                        For ix = 0 To TABella.Rows.Count - 1
                            If TABella.Rows(ix).Item("squadra") <> ix + 1 Or TABella.Rows(ix).Item("scorrere_chiusa") = 0 Then
                                appo_oktiro = 0
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If
            If appo_oktiro = 0 Then
                Dim epmessage As String = Resources.Master.Resources.stringhe.epmenu_msgattenzione
                Dim tipo_msg As Integer = 3
                Dim messaggio As String = Resources.Master.Resources.stringhe.msg_scorrere
                Dim messaggio1 As String = ""
                Dim msg As New U_MsgBox_ok(epmessage, tipo_msg, messaggio, messaggio1)
                msg.ShowDialog()
                Me.Cursor = Cursors.Arrow
                Exit Sub
            End If
            'Chiedo se mettere ultime squadre
            Dim scelta_mettoult_squadre As Integer = 1
            ' sequenza_unica defaults to 1 when the competition row is missing or null. Only an
            ' explicit 0 opens the rotation dialog before locking.
            Dim srtQuery1 As String = "SELECT sequenza_unica FROM tab_gare WHERE ID=" & vg_gara_sel
            Dim dtSEQ As DataTable = U_OpenDB.GetTable(srtQuery1)
            If dtSEQ.Rows.Count > 0 Then
                If Not IsDBNull(dtSEQ.Rows(0).Item("sequenza_unica")) Then
                    scelta_mettoult_squadre = CInt(dtSEQ.Rows(0).Item("sequenza_unica"))
                End If
            End If
            If scelta_mettoult_squadre = 0 Then
                Dim dlg As New F_G_FormaSquadre_scorrere_rot(squadra_scorrere, giorno_scorrere)
                dlg.ShowDialog()
            End If
            'Fine
            picturebox_lucchetto(indice) = 1
            parQuery = New U_OpenDB.parametri_operate_db
            dr_squadra = ds_squadre.Select("gara=" & vg_gara_sel & " AND " & "serie='" & 1 & "' AND " & "squadra= " & squadra_scorrere)
            ' The database update and the in-memory edit below must agree. AcceptChanges after
            ' each edit leaves the cached rows unmodified rather than pending.
            parQuery.query_operate = "UPDATE tab_squadre SET scorrere_chiusa = " & 1 & " WHERE gara =" & vg_gara_sel & " AND serie='" & 1 & "' AND squadra= " & squadra_scorrere
            U_OpenDB.operate_db_multi(parQuery)
            dr_sq = ds_squadre.Select("gara=" & vg_gara_sel & " AND " & "serie='" & 1 & "' AND " & "squadra= " & squadra_scorrere)
            If dr_sq.Length > 0 Then
                For cont2 = 0 To dr_sq.Length - 1
                    dr_sq(cont2).Item("scorrere_chiusa") = 1
                    ds_squadre.AcceptChanges()
                Next
            End If

            ' The rotation is rebuilt only after the lock flag is stored in both places. The
            ' squads, the single squad and the grids are reloaded after that.
            rotazione_squadre_e_odt(squadra_scorrere, giorno_scorrere, vg_gara_sel)
            carico_squadre()
            U_OpenDB.estrai_solo_una_squadra(squadra_scorrere, 0, vg_n_piatt_ind)
            U_OpenDB.aggiorno_griglie(0)
            trova_squadra_pedana()
        Else
            ' Squads from squadra_scorrere upward are unlocked together, which keeps the locked
            ' squads a run starting at 1. If no serie-1 rows match, nothing changes and the lock
            ' flag stays set.
            Dim dr_sq_togliere() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND " & "serie='" & 1 & "' AND " & "squadra>= " & squadra_scorrere)
            If dr_sq_togliere.Length > 0 Then
                For j = 0 To dr_sq_togliere.Length - 1
                    ' All these rows share vg_gara_sel, so the first row's gara serves for every
                    ' query below.
                    riga_manif = ds_risultati.Select("gara=" & dr_sq_togliere(0).Item("gara") & " AND pettorale=" & dr_sq_togliere(j).Item("pettorale"))
                    If riga_manif.Length > 0 Then
                        Dim epmessage As String = Resources.Master.Resources.stringhe.epmenu_msgrichiesta
                        Dim tipo_msg As Integer = 3
                        Dim messaggio As String = Resources.Master.Resources.stringhe.F_G_Tiratori_msg19
                        Dim messaggio1 As String = Resources.Master.Resources.stringhe.epmenu_msgprocedere
                        Dim str1 As String = Resources.Master.Resources.stringhe.DC_Squadre_msg5
                        Dim str2 As String = Resources.Master.Resources.stringhe.DC_Squadre_msg4
                        ' The prompt appears at most once, for the first squad row found with
                        ' results. If appo_num is 1 after the dialog, the whole unlock is
                        ' abandoned; otherwise the loop stops and deletion goes ahead.
                        Dim msg As New U_MsgBox_sino(epmessage, tipo_msg, messaggio, messaggio1, str1, str2)
                        msg.ShowDialog()
                        Me.Refresh()
                        If appo_num = 1 Then
                            Me.Cursor = Cursors.Arrow
                            Exit Sub
                        End If
                        Exit For
                    End If
                Next
                Dim parQuery1 = New U_OpenDB.parametri_operate_db
                parQuery1.query_operate = "DELETE FROM tab_odt WHERE squadra >= " & squadra_scorrere & " AND gara=" & dr_sq_togliere(0).Item("gara")
                U_OpenDB.operate_db_multi(parQuery1)
                ' The loop walks backwards because Delete followed by AcceptChanges removes the
                ' row, which shifts the indices of later rows.
                For a = ds_odt.Rows.Count - 1 To 0 Step -1
                    If ds_odt.Rows(a).Item("squadra") >= squadra_scorrere And ds_odt.Rows(a).Item("gara") = dr_sq_togliere(0).Item("gara") Then
                        ds_odt.Rows(a).Delete()
                        ds_odt.AcceptChanges()
                    End If
                Next
                ' Only rows of series other than 1 are deleted here. The serie-1 rows stay and are
                ' unlocked below.
                parQuery1.query_operate = "DELETE FROM tab_squadre WHERE squadra >= " & squadra_scorrere & " AND gara=" & dr_sq_togliere(0).Item("gara") & " AND serie<>'" & 1 & "'"
                U_OpenDB.operate_db_multi(parQuery1)
                For ctr1 = ds_squadre.Rows.Count - 1 To 0 Step -1
                    If ds_squadre.Rows(ctr1).Item("squadra") >= squadra_scorrere And ds_squadre.Rows(ctr1).Item("gara") = dr_sq_togliere(0).Item("gara") And ds_squadre.Rows(ctr1).Item("serie") <> "1" Then
                        ds_squadre.Rows(ctr1).Delete()
                        ds_squadre.AcceptChanges()
                    End If
                Next
                picturebox_lucchetto(indice) = 0
                Dim parQuery3 = New U_OpenDB.parametri_operate_db
                parQuery3.query_operate = "UPDATE tab_squadre SET scorrere_chiusa = " & 0 & " WHERE gara =" & dr_sq_togliere(0).Item("gara") & " AND serie='" & 1 & "' AND squadra>= " & squadra_scorrere
                U_OpenDB.operate_db_multi(parQuery3)
                ' This mirrors the reset in ds_squadre so the reload by carico_squadre sees the
                ' squads as unlocked.
                Dim dr_squadre_scorrere() As DataRow = ds_squadre.Select("gara=" & dr_sq_togliere(0).Item("gara") & " AND " & "serie='" & 1 & "' AND " & "squadra>= " & squadra_scorrere)
                If dr_squadre_scorrere.Length > 0 Then
                    For cont1 = 0 To dr_squadre_scorrere.Length - 1
                        dr_squadre_scorrere(cont1).Item("scorrere_chiusa") = 0
                        ds_squadre.AcceptChanges()
                    Next
                End If
                carico_squadre()
                ' tab_ep_nomi is cleared for the same squads, and the grids are refreshed last.
                parQuery1.query_operate = "DELETE FROM tab_ep_nomi WHERE squadra >= " & squadra_scorrere & " AND gara=" & dr_sq_togliere(0).Item("gara")
                U_OpenDB.operate_db_multi(parQuery1)
                U_OpenDB.aggiorno_griglie(0)
            End If
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
