' Keeps the six shooter slots of the selected race's tab_ep_nomi rows in step with one shooter's
' edited data, then redraws the field screens on the main menu form. aggiorna_solo_una_squadra
' escapes its text arguments and probes each slot column bib1 to bib6 for the given bib. Where a
' row is found, it sends an UPDATE through operate_db_multi. It then calls aggiorno_griglie with 0
' and, when live output is on, passes the same bib to epmenu.live_nomi. aggiorno_griglie and
' aggiorno_maschere both drive the C_Maschera_Campo controls on epmenu: the first for every field
' the configured field count allows, the second for a single field. Shared state comes from vg_
' globals such as vg_gara_sel, vg_flag_vis and vg_n_campi.
Imports System.Data.OleDb
Imports log4net
Imports MySql.Data.MySqlClient

Partial Public Class U_OpenDB

    ''' <summary>
    ''' The same bib may sit in several slots, or in several rows of the race, and every matching
    ''' slot is rewritten, so one call can issue up to six UPDATE statements. vg_flag_vis picks the
    ''' label stored in the nazN column: 0 or 10 stores cat, 1 or 11 stores qua, 2 or 12 stores
    ''' cat/qua, and 3 or 13 stores naz/cat. Any other value leaves every slot unchanged, but the
    ''' grids are still refreshed and the live call still runs.
    ''' </summary>
    Public Shared Sub aggiorna_solo_una_squadra(ByVal nominativo As String, ByVal pettorale As Integer, ByVal cat As String, ByVal qua As String, ByVal naz As String, ByVal bib As Integer)

        ' One parameter object is reused for every update, and query_operate is overwritten before
        ' each operate_db_multi call, so the calls must stay one after another.
        Dim parametri As New parametri_operate_db
        Dim tabella_ep_nomi As New DataTable

        ' Text values are escaped because they are concatenated into quoted literals; for example
        ' a'b becomes a''b. pettorale and bib are Integers and go into the SQL unquoted, so they
        ' need no escaping.
        nominativo = testo_sql_sicuro(nominativo)
        cat = testo_sql_sicuro(cat)
        qua = testo_sql_sicuro(qua)
        naz = testo_sql_sicuro(naz)

        ' This SELECT only decides whether slot 1 holds this bib in the selected race. Its rows
        ' are counted but never read, and its WHERE matches the one on the UPDATE that follows.
        tabella_ep_nomi = GetTable("SELECT * FROM tab_ep_nomi WHERE gara = " & vg_gara_sel & " AND bib1=" & bib)

        If tabella_ep_nomi.Rows.Count > 0 Then
            Select Case vg_flag_vis
                Case 0, 10
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome1 = '" & nominativo & "', pettorale1= " & pettorale & ", naz1= '" & cat & "' WHERE bib1 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
                Case 1, 11
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome1 = '" & nominativo & "', pettorale1= " & pettorale & ", naz1= '" & qua & "' WHERE bib1 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
                Case 2, 12
                    ' Worked example: with cat M and qua A, the slot label is stored as M/A.
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome1 = '" & nominativo & "', pettorale1= " & pettorale & ", naz1= '" & cat & "/" & qua & "' WHERE bib1 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
                Case 3, 13
                    ' Unlike the other cases, naz comes first here: naz ITA and cat M give ITA/M.
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome1 = '" & nominativo & "', pettorale1= " & pettorale & ", naz1= '" & naz & "/" & cat & "' WHERE bib1 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
            End Select

        End If

        ' Slots 2 to 6 repeat the slot 1 pattern, each with its own bibN, nomeN, pettoraleN and
        ' nazN columns. A change to the label rules has to be made in all six blocks to keep the
        ' slots consistent.
        Dim tabella_ep_nomi_2 As New DataTable
        tabella_ep_nomi_2 = GetTable("SELECT * FROM tab_ep_nomi WHERE gara = " & vg_gara_sel & " AND bib2=" & bib)

        If tabella_ep_nomi_2.Rows.Count > 0 Then
            Select Case vg_flag_vis
                Case 0, 10
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome2 = '" & nominativo & "', pettorale2= " & pettorale & ", naz2= '" & cat & "' WHERE bib2 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
                Case 1, 11
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome2 = '" & nominativo & "', pettorale2= " & pettorale & ", naz2= '" & qua & "' WHERE bib2 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
                Case 2, 12
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome2 = '" & nominativo & "', pettorale2= " & pettorale & ", naz2= '" & cat & "/" & qua & "' WHERE bib2 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
                Case 3, 13
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome2 = '" & nominativo & "', pettorale2= " & pettorale & ", naz2= '" & naz & "/" & cat & "' WHERE bib2 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
            End Select
        End If

        Dim tabella_ep_nomi_3 As New DataTable
        tabella_ep_nomi_3 = GetTable("SELECT * FROM tab_ep_nomi WHERE gara = " & vg_gara_sel & " AND bib3=" & bib)

        If tabella_ep_nomi_3.Rows.Count > 0 Then
            Select Case vg_flag_vis
                Case 0, 10
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome3 = '" & nominativo & "', pettorale3= " & pettorale & ", naz3= '" & cat & "' WHERE bib3 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
                Case 1, 11
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome3 = '" & nominativo & "', pettorale3= " & pettorale & ", naz3= '" & qua & "' WHERE bib3 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
                Case 2, 12
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome3 = '" & nominativo & "', pettorale3= " & pettorale & ", naz3= '" & cat & "/" & qua & "' WHERE bib3 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
                Case 3, 13
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome3 = '" & nominativo & "', pettorale3= " & pettorale & ", naz3= '" & naz & "/" & cat & "' WHERE bib3 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
            End Select
        End If

        Dim tabella_ep_nomi_4 As New DataTable
        tabella_ep_nomi_4 = GetTable("SELECT * FROM tab_ep_nomi WHERE gara = " & vg_gara_sel & " AND bib4=" & bib)

        If tabella_ep_nomi_4.Rows.Count > 0 Then
            Select Case vg_flag_vis
                Case 0, 10
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome4 = '" & nominativo & "', pettorale4= " & pettorale & ", naz4= '" & cat & "' WHERE bib4 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
                Case 1, 11
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome4 = '" & nominativo & "', pettorale4= " & pettorale & ", naz4= '" & qua & "' WHERE bib4 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
                Case 2, 12
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome4 = '" & nominativo & "', pettorale4= " & pettorale & ", naz4= '" & cat & "/" & qua & "' WHERE bib4 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
                Case 3, 13
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome4 = '" & nominativo & "', pettorale4= " & pettorale & ", naz4= '" & naz & "/" & cat & "' WHERE bib4 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
            End Select
        End If

        Dim tabella_ep_nomi_5 As New DataTable
        tabella_ep_nomi_5 = GetTable("SELECT * FROM tab_ep_nomi WHERE gara = " & vg_gara_sel & " AND bib5=" & bib)

        If tabella_ep_nomi_5.Rows.Count > 0 Then
            Select Case vg_flag_vis
                Case 0, 10
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome5 = '" & nominativo & "', pettorale5= " & pettorale & ", naz5= '" & cat & "' WHERE bib5 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
                Case 1, 11
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome5 = '" & nominativo & "', pettorale5= " & pettorale & ", naz5= '" & qua & "' WHERE bib5 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
                Case 2, 12
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome5 = '" & nominativo & "', pettorale5= " & pettorale & ", naz5= '" & cat & "/" & qua & "' WHERE bib5 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
                Case 3, 13
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome5 = '" & nominativo & "', pettorale5= " & pettorale & ", naz5= '" & naz & "/" & cat & "' WHERE bib5 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
            End Select
        End If

        Dim tabella_ep_nomi_6 As New DataTable
        tabella_ep_nomi_6 = GetTable("SELECT * FROM tab_ep_nomi WHERE gara = " & vg_gara_sel & " AND bib6=" & bib)

        If tabella_ep_nomi_6.Rows.Count > 0 Then
            Select Case vg_flag_vis
                Case 0, 10
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome6 = '" & nominativo & "', pettorale6= " & pettorale & ", naz6= '" & cat & "' WHERE bib6 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
                Case 1, 11
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome6 = '" & nominativo & "', pettorale6= " & pettorale & ", naz6= '" & qua & "' WHERE bib6 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
                Case 2, 12
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome6 = '" & nominativo & "', pettorale6= " & pettorale & ", naz6= '" & cat & "/" & qua & "' WHERE bib6 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
                Case 3, 13
                    parametri.query_operate = "UPDATE tab_ep_nomi SET nome6 = '" & nominativo & "', pettorale6= " & pettorale & ", naz6= '" & naz & "/" & cat & "' WHERE bib6 =" & bib & " AND gara= " & vg_gara_sel
                    operate_db_multi(parametri)
            End Select
        End If

        ' Passing 0 refreshes every enabled grid with code 0 and leaves the current battery values
        ' untouched; see aggiorno_griglie.
        aggiorno_griglie(0)

        ' The live push runs after all slot updates and the grid refresh. It is skipped when
        ' vg_live_on_off is zero or negative, and it is keyed by the selected race and the bib.
        If vg_live_on_off > 0 Then epmenu.live_nomi("UPSERT", vg_gara_sel, 0, 0, bib)

        Exit Sub

    End Sub

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal. Nothing is
    ''' returned unchanged, and when concatenated with &amp; it contributes an empty string.
    ''' </summary>
    Private Shared Function testo_sql_sicuro(ByVal testo As String) As String
        If testo Is Nothing Then Return testo
        Return testo.Replace("'", "''")
    End Function

    ''' <summary>
    ''' With batt_corr_si = 1, each field first receives its vg_batteria_correnteN value and is then
    ''' reloaded with its own number as the code, so field 7 gets 7. With 0, every field gets code 0
    ''' and no batteries are copied. Any other value skips the copy but still multiplies: 2 gives
    ''' field 3 the code 6.
    ''' </summary>
    Public Shared Sub aggiorno_griglie(ByVal batt_corr_si As Integer)

        If batt_corr_si = 1 Then
            epmenu.C_Maschera_Campo1.BatteriaCorrente = vg_batteria_corrente1
            epmenu.C_Maschera_Campo2.BatteriaCorrente = vg_batteria_corrente2
            epmenu.C_Maschera_Campo3.BatteriaCorrente = vg_batteria_corrente3
            epmenu.C_Maschera_Campo4.BatteriaCorrente = vg_batteria_corrente4
            epmenu.C_Maschera_Campo5.BatteriaCorrente = vg_batteria_corrente5
            epmenu.C_Maschera_Campo6.BatteriaCorrente = vg_batteria_corrente6
            epmenu.C_Maschera_Campo7.BatteriaCorrente = vg_batteria_corrente7
            epmenu.C_Maschera_Campo8.BatteriaCorrente = vg_batteria_corrente8
            epmenu.C_Maschera_Campo9.BatteriaCorrente = vg_batteria_corrente9
            epmenu.C_Maschera_Campo10.BatteriaCorrente = vg_batteria_corrente10
            epmenu.C_Maschera_Campo11.BatteriaCorrente = vg_batteria_corrente11
            epmenu.C_Maschera_Campo12.BatteriaCorrente = vg_batteria_corrente12
        End If

        ' Each pair is reloaded with aggiorna_griglia first and repainted with Refresh afterwards.
        ' Fields 1 and 2 are handled whatever vg_n_campi holds.
        epmenu.C_Maschera_Campo1.aggiorna_griglia(1 * batt_corr_si)
        epmenu.C_Maschera_Campo2.aggiorna_griglia(2 * batt_corr_si)
        epmenu.C_Maschera_Campo1.Refresh()
        epmenu.C_Maschera_Campo2.Refresh()

        ' Later pairs are enabled by vg_n_campi thresholds: above 0 adds fields 3 and 4, above 1
        ' adds 5 and 6, above 3 adds 7 and 8, and above 4 adds 9 to 12. So vg_n_campi of 2 or 3
        ' both stop at field 6, while 5 refreshes all twelve.
        If vg_n_campi > 0 Then
            epmenu.C_Maschera_Campo3.aggiorna_griglia(3 * batt_corr_si)
            epmenu.C_Maschera_Campo4.aggiorna_griglia(4 * batt_corr_si)
            epmenu.C_Maschera_Campo3.Refresh()
            epmenu.C_Maschera_Campo4.Refresh()
        End If

        If vg_n_campi > 1 Then
            epmenu.C_Maschera_Campo5.aggiorna_griglia(5 * batt_corr_si)
            epmenu.C_Maschera_Campo6.aggiorna_griglia(6 * batt_corr_si)
            epmenu.C_Maschera_Campo5.Refresh()
            epmenu.C_Maschera_Campo6.Refresh()
        End If

        ' The test is above 3, not above 2, so a vg_n_campi of 3 does not reach fields 7 and 8.
        If vg_n_campi > 3 Then
            epmenu.C_Maschera_Campo7.aggiorna_griglia(7 * batt_corr_si)
            epmenu.C_Maschera_Campo8.aggiorna_griglia(8 * batt_corr_si)
            epmenu.C_Maschera_Campo7.Refresh()
            epmenu.C_Maschera_Campo8.Refresh()
        End If

        ' This last block handles four fields at once rather than a pair, so any vg_n_campi of 5
        ' or more refreshes fields 9 to 12 together.
        If vg_n_campi > 4 Then
            epmenu.C_Maschera_Campo9.aggiorna_griglia(9 * batt_corr_si)
            epmenu.C_Maschera_Campo10.aggiorna_griglia(10 * batt_corr_si)
            epmenu.C_Maschera_Campo11.aggiorna_griglia(11 * batt_corr_si)
            epmenu.C_Maschera_Campo12.aggiorna_griglia(12 * batt_corr_si)
            epmenu.C_Maschera_Campo9.Refresh()
            epmenu.C_Maschera_Campo10.Refresh()
            epmenu.C_Maschera_Campo11.Refresh()
            epmenu.C_Maschera_Campo12.Refresh()
        End If


    End Sub

    ''' <summary>
    ''' Reloads one field's grid and passes codice through unchanged. It neither repaints nor copies
    ''' battery values. A campo outside 1 to 12 matches no case, so nothing happens.
    ''' </summary>
    Public Shared Sub aggiorno_maschere(ByVal campo As Integer, ByVal codice As Integer)

        Select Case campo
            Case 1
                epmenu.C_Maschera_Campo1.aggiorna_griglia(codice)
            Case 2
                epmenu.C_Maschera_Campo2.aggiorna_griglia(codice)
            Case 3
                epmenu.C_Maschera_Campo3.aggiorna_griglia(codice)
            Case 4
                epmenu.C_Maschera_Campo4.aggiorna_griglia(codice)
            Case 5
                epmenu.C_Maschera_Campo5.aggiorna_griglia(codice)
            Case 6
                epmenu.C_Maschera_Campo6.aggiorna_griglia(codice)
            Case 7
                epmenu.C_Maschera_Campo7.aggiorna_griglia(codice)
            Case 8
                epmenu.C_Maschera_Campo8.aggiorna_griglia(codice)
            Case 9
                epmenu.C_Maschera_Campo9.aggiorna_griglia(codice)
            Case 10
                epmenu.C_Maschera_Campo10.aggiorna_griglia(codice)
            Case 11
                epmenu.C_Maschera_Campo11.aggiorna_griglia(codice)
            Case 12
                epmenu.C_Maschera_Campo12.aggiorna_griglia(codice)
        End Select


    End Sub

End Class
