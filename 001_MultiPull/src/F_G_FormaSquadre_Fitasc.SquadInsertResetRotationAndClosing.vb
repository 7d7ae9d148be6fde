' Forms squads for a race. It works out how many stations a squad gets and places a shooter at a
' squad and station, deriving the string, station and bib numbers. It can clear the squads of the
' whole race or only of the orario 1 ("PM") session, and it opens the rotation and help dialogs.
' Every database change made through operate_db_multi is repeated on the in-memory ds_tiratori
' rows and followed by AcceptChanges, so the grids can reload without re-reading. A reset sets
' flag_estrai, and closing the form then runs estrai_tutto_con_verifica before the main menu timer
' is re-enabled.
Partial Public Class F_G_FormaSquadre_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created lazily on the first ExtractNumber call and then reused, so repeated draws continue
    ''' one random sequence instead of each creating a fresh generator.
    ''' </summary>
    Private bb As System.Random


    ''' <summary>
    ''' Returns how many stations the squad at position squa_current - squa_start + 1 uses, counted
    ''' from the first squad of the block. If no case matches, the result stays 0.
    ''' </summary>
    Private Function estraggo_stringa_pedane(ByVal squa_current As Integer, ByVal squa_start As Integer, ByVal n_squadre_6 As Integer, ByVal n_squadre_5 As Integer, ByVal n_squadre_4 As Integer _
                                            , ByVal n_squadre_3 As Integer, ByVal n_squadre_2 As Integer, ByVal n_squadre_1 As Integer, ByVal squadre_x As Integer(), ByVal tot_squa As Integer) As Integer

        Dim string_pedana As Integer


        ' For these two disciplines, the per-squad counts come ready-made in squadre_x, indexed
        ' from 1 by relative position. A position below 1 or above tot_squa matches nothing and
        ' returns 0.
        If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
            For i = 1 To tot_squa
                If squa_current - squa_start + 1 = i Then
                    string_pedana = squadre_x(i)
                    Exit For
                End If
            Next
        Else
            ' Otherwise the squads are banded in order: the first n_squadre_6 get 6 stations, the
            ' next n_squadre_5 get 5, and so on. With n6=2 and n5=1, position 3 falls in 3..3 and
            ' gets 5.
            If squa_current - squa_start + 1 <= n_squadre_6 Then
                string_pedana = 6
            End If
            If squa_current - squa_start + 1 >= n_squadre_6 + 1 And squa_current - squa_start + 1 < n_squadre_6 + n_squadre_5 + 1 Then
                string_pedana = 5
            End If
            If squa_current - squa_start + 1 >= n_squadre_6 + n_squadre_5 + 1 And squa_current - squa_start + 1 < n_squadre_6 + n_squadre_5 + n_squadre_4 + 1 Then
                string_pedana = 4
            End If
            If squa_current - squa_start + 1 >= n_squadre_6 + n_squadre_5 + n_squadre_4 + 1 And squa_current - squa_start + 1 < n_squadre_6 + n_squadre_5 + n_squadre_4 + n_squadre_3 + 1 Then
                string_pedana = 3
            End If
            If squa_current - squa_start + 1 >= n_squadre_6 + n_squadre_5 + n_squadre_4 + n_squadre_3 + 1 And squa_current - squa_start + 1 < n_squadre_6 + n_squadre_5 + n_squadre_4 + n_squadre_3 + n_squadre_2 + 1 Then
                string_pedana = 2
            End If
            ' Every position past the 6..2 bands gets 1, so n_squadre_1 does not limit this band.
            ' With n6=2, n5=1 and the rest 0, position 4 gets 1.
            If squa_current - squa_start + 1 >= n_squadre_6 + n_squadre_5 + n_squadre_4 + n_squadre_3 + n_squadre_2 + 1 Then
                string_pedana = 1
            End If
        End If
        Return string_pedana

    End Function

    ''' <summary>
    ''' Places the shooter held in valore_pettorale_da_spostare into squadra_selezionata at
    ''' pedana_selezionata. It writes the squad row, then the shooter's squadra and bib, both in the
    ''' database and in ds_tiratori.
    ''' </summary>
    Private Sub inserisco_tir_in_squadra(ByVal squadra_selezionata As Integer, ByVal pedana_selezionata As Integer, ByVal ampm As Integer, ByVal squadra_di_partenza As Integer)

        Dim ufp As New U_OpenDB.parametri_operate_db
        Dim ufp_up As New U_OpenDB.parametri_operate_db

        Dim squadra_stringa_bib As Integer
        Dim pedana_stringa_bib As Integer
        Dim bib_assegnato As Integer

        ' Outside the two special disciplines, these stay 1 and insert_squadra gets string 1,
        ' station 1.
        squadra_stringa_bib = 1
        pedana_stringa_bib = 1
        bib_assegnato = 1

        If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
            Dim bib_squadra As Integer = 0
            If ampm = 0 Then
                ' For ampm 0, bib_squadra counts vg_tir_squadra_2013_mattino shooters for every
                ' squad between squadra_di_partenza and the selected one.
                For j = 1 To squadra_selezionata - squadra_di_partenza
                    bib_squadra = bib_squadra + vg_tir_squadra_2013_mattino
                Next

                Dim t_squa As Integer = 0
                Dim t_res As Integer = vg_tir_squadra_2013_mattino
                ' This is a ceiling division by 6, the number of six-station strings one squad
                ' needs. For 8 shooters, one pass leaves 2, which adds a second string, giving 2.
                Do Until t_res < 6
                    t_squa = t_squa + 1
                    t_res = t_res - 6
                Loop
                If t_res > 0 Then
                    t_squa = t_squa + 1
                End If
                ' Each earlier squad uses t_squa strings. With t_squa=2, squad 3 starts at string
                ' 1 + 2*2 = 5.
                squadra_stringa_bib = squadra_stringa_bib + (squadra_selezionata - 1) * t_squa

                t_res = pedana_selezionata
                ' A station above 6 moves onto the next string, one step per 6. Station 8 becomes
                ' station 2 of string 6 in the example above.
                Do Until t_res < 7
                    t_res = t_res - 6
                    squadra_stringa_bib = squadra_stringa_bib + 1
                Loop
                pedana_stringa_bib = t_res

            Else
                ' For other ampm values, the first squadra_di_partenza - 1 squads are counted at
                ' the mattino size and the later ones at the pomeriggio size. With 8 and 6 per
                ' squad, partenza 3 and squad 4, this gives 16 + 6 = 22 before the station is
                ' added.
                bib_squadra = (squadra_di_partenza - 1) * vg_tir_squadra_2013_mattino
                For j = 1 To squadra_selezionata - squadra_di_partenza
                    bib_squadra = bib_squadra + vg_tir_squadra_2013_pomeriggio
                Next

                Dim t_squa_m As Integer = 0
                Dim t_res_m As Integer = vg_tir_squadra_2013_mattino
                Do Until t_res_m < 6
                    t_squa_m = t_squa_m + 1
                    t_res_m = t_res_m - 6
                Loop
                If t_res_m > 0 Then
                    t_squa_m = t_squa_m + 1
                End If

                Dim t_squa_p As Integer = 0
                Dim t_res_p As Integer = vg_tir_squadra_2013_pomeriggio
                Do Until t_res_p < 6
                    t_squa_p = t_squa_p + 1
                    t_res_p = t_res_p - 6
                Loop
                If t_res_p > 0 Then
                    t_squa_p = t_squa_p + 1
                End If

                ' Strings are accumulated the same way: earlier squads use ceil(mattino/6) strings
                ' each, and squads from squadra_di_partenza on use ceil(pomeriggio/6) strings
                ' each.
                squadra_stringa_bib = squadra_stringa_bib + (squadra_di_partenza - 1) * t_squa_m
                squadra_stringa_bib = squadra_stringa_bib + (squadra_selezionata - squadra_di_partenza) * t_squa_p


                Dim t_res As Integer = pedana_selezionata
                Do Until t_res < 7
                    t_res = t_res - 6
                    squadra_stringa_bib = squadra_stringa_bib + 1
                Loop
                pedana_stringa_bib = t_res

            End If

            ' The station number is added last, so squad 4, station 2 in the example above gets
            ' bib 24.
            bib_squadra = bib_squadra + pedana_selezionata

            bib_assegnato = bib_squadra
        End If


        ' Records the squad placement using the string and station values worked out above.
        insert_squadra(vg_gara_sel, 1, squadra_selezionata, pedana_selezionata, valore_pettorale_da_spostare, valore_criterio_da_spostare, valore_naz_da_spostare, valore_team_da_spostare, ampm, squadra_stringa_bib, _
                       pedana_stringa_bib, 0, 0, "", "", 9999, 0, "")

        Dim squa_bib_string As String

        ' The shooter's squad marker is squadra_zero_base with its first character replaced by
        ' that of squadra_uno_base. ComboBox2 and the resets use the first character of
        ' squadra_zero_base to mean not yet placed.
        squa_bib_string = squadra_zero_base
        Mid(squa_bib_string, 1, 1) = Mid(squadra_uno_base, 1, 1)

        Dim bib_assegnato_cmp As Integer

        bib_assegnato_cmp = 0
        ' For vg_flag_vis 10 to 13, the bib comes from the shooter's existing bib_fed, which the
        ' resets leave untouched. If no row is found, it is 0.
        If vg_flag_vis = 13 Or vg_flag_vis = 10 Or vg_flag_vis = 11 Or vg_flag_vis = 12 Then
            Dim rows() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale= " & valore_pettorale_da_spostare)
            If rows.Length > 0 Then
                bib_assegnato_cmp = rows(0).Item("bib_fed")
            End If
        Else
            If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                bib_assegnato_cmp = bib_assegnato
            Else
                ' Here the bib follows the squad and station: station 2 of squad 3 with bib_start
                ' 100 gives 2 + 12 + 100 = 114.
                bib_assegnato_cmp = pedana_selezionata + (squadra_selezionata - 1) * 6 + bib_start
            End If
        End If
        ufp_up.query_operate = "UPDATE tab_tiratori SET squadra = '" & squa_bib_string & "', bib= " & bib_assegnato_cmp & " WHERE gara =" & vg_gara_sel & " AND pettorale= " & valore_pettorale_da_spostare
        operate_db_multi(ufp_up)

        ' Updates the matching ds_tiratori row the same way as the database. AcceptChanges keeps
        ' the edit from showing as a pending change.
        Dim rows_aggiunta() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale= " & valore_pettorale_da_spostare)
        If rows_aggiunta.Length > 0 Then
            rows_aggiunta(0)("squadra") = squa_bib_string
            rows_aggiunta(0)("bib") = bib_assegnato_cmp
            ds_tiratori.AcceptChanges()
        End If
    End Sub

    ''' <summary>
    ''' Clears squad assignments after the user confirms. For vg_tipo_gara 1 with a ComboBox2 index
    ''' other than 0, only the orario 1 squads and shooters are cleared; every other confirmed path
    ''' clears the whole race.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ik As Integer


        If vg_tipo_gara = 1 Then
            If ComboBox2.SelectedIndex = 0 Then
                Dim appo2 As New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 3, Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg26, Resources.Master.Resources.stringhe.epmenu_msgprocedere, _
                     Resources.Master.Resources.stringhe.DC_Squadre_msg5, Resources.Master.Resources.stringhe.DC_Squadre_msg4)
                appo2.ShowDialog()
                Me.Refresh()
                ' The dialog's answer arrives through appo_num, and 1 means do not proceed.
                If appo_num = 1 Then
                    Exit Sub
                End If
            Else
                Dim appo2 As New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 3, Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg27, Resources.Master.Resources.stringhe.epmenu_msgprocedere, _
                     Resources.Master.Resources.stringhe.DC_Squadre_msg5, Resources.Master.Resources.stringhe.DC_Squadre_msg4)
                appo2.ShowDialog()
                Me.Refresh()
                If appo_num = 1 Then
                    Exit Sub
                End If
                Me.Cursor = Cursors.WaitCursor

                Dim ufp As New U_OpenDB.parametri_operate_db
                ' Only orario 1 squads are removed, but tab_odt and tab_gare_giorni_diversi are
                ' cleared for the whole race.
                ufp.query_operate = "DELETE FROM tab_squadre WHERE gara =" & vg_gara_sel & " AND orario=" & 1
                operate_db_multi(ufp)

                delete_ds_squadre(vg_gara_sel, "PM")

                Dim ufp2 As New U_OpenDB.parametri_operate_db
                ' For vg_flag_vis 10 to 13, bib and bib_fed are kept, because
                ' inserisco_tir_in_squadra reads bib_fed back in that mode.
                If vg_flag_vis = 10 Or vg_flag_vis = 11 Or vg_flag_vis = 12 Or vg_flag_vis = 13 Then
                    ufp2.query_operate = "UPDATE tab_tiratori SET squadra ='" & squadra_zero_base & "' WHERE gara =" & vg_gara_sel & " AND orario=" & 1
                Else
                    ufp2.query_operate = "UPDATE tab_tiratori SET squadra ='" & squadra_zero_base & "', bib= " & 0 & ", bib_fed= " & 0 & " WHERE gara =" & vg_gara_sel & " AND orario=" & 1
                End If
                operate_db_multi(ufp2)

                ' The same reset is repeated on the loaded rows for this race and orario, so
                ' carico_da_iscrivere sees them as unplaced.
                If ds_tiratori.Rows.Count > 0 Then
                    For j As Integer = 0 To ds_tiratori.Rows.Count - 1
                        If ds_tiratori.Item(j).Item("gara") = vg_gara_sel And ds_tiratori.Item(j).Item("orario") = 1 Then
                            ds_tiratori.Item(j).Item("squadra") = squadra_zero_base
                            If vg_flag_vis <> 10 And vg_flag_vis <> 11 And vg_flag_vis <> 12 And vg_flag_vis <> 13 Then
                                ds_tiratori.Item(j).Item("bib") = 0
                                ds_tiratori.Item(j).Item("bib_fed") = 0
                            End If

                            ds_tiratori.AcceptChanges()
                        End If
                    Next
                End If
                ufp.query_operate = "DELETE FROM tab_odt WHERE gara =" & vg_gara_sel
                operate_db_multi(ufp)
                delete_ds_odt(vg_gara_sel)

                ufp.query_operate = "DELETE FROM tab_gare_giorni_diversi WHERE gara = " & vg_gara_sel
                operate_db_multi(ufp)
                carico_da_iscrivere()

                n_squadra_su_griglie = 1
                carico_squadre()
                ' Any non-zero flag_estrai makes the FormClosing handler run
                ' estrai_tutto_con_verifica.
                flag_estrai = 1 'FITASC

                Me.Cursor = Cursors.Arrow
                Exit Sub
            End If
        Else
            ' Any vg_tipo_gara other than 1 asks once and then falls through to the full reset
            ' below.
            Dim appo2 As New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 3, Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg25, Resources.Master.Resources.stringhe.epmenu_msgprocedere, _
                                         Resources.Master.Resources.stringhe.DC_Squadre_msg5, Resources.Master.Resources.stringhe.DC_Squadre_msg4)

            appo2.ShowDialog()
            Me.Refresh()
            If appo_num = 1 Then
                Exit Sub
            End If
        End If
        Me.Cursor = Cursors.WaitCursor


        Dim ufp4 As New U_OpenDB.parametri_operate_db
        ' Full reset: every squad, shooter assignment, tab_odt row and tab_gare_giorni_diversi row
        ' of vg_gara_sel is cleared, whatever its orario.
        ufp4.query_operate = "DELETE FROM tab_squadre WHERE gara =" & vg_gara_sel
        operate_db_multi(ufp4)
        delete_ds_squadre(vg_gara_sel, "Tutte")

        Dim ufp5 As New U_OpenDB.parametri_operate_db
        If vg_flag_vis = 10 Or vg_flag_vis = 11 Or vg_flag_vis = 12 Or vg_flag_vis = 13 Then
            ufp5.query_operate = "UPDATE tab_tiratori SET squadra ='" & squadra_zero_base & "' WHERE gara =" & vg_gara_sel
        Else
            ufp5.query_operate = "UPDATE tab_tiratori SET squadra ='" & squadra_zero_base & "', bib= " & 0 & ", bib_fed= " & 0 & " WHERE gara =" & vg_gara_sel
        End If
        operate_db_multi(ufp5)

        If ds_tiratori.Rows.Count > 0 Then
            For ik = 0 To ds_tiratori.Rows.Count - 1
                If ds_tiratori.Item(ik).Item("gara") = vg_gara_sel Then
                    ds_tiratori.Item(ik).Item("squadra") = squadra_zero_base
                    If vg_flag_vis <> 10 And vg_flag_vis <> 11 And vg_flag_vis <> 12 And vg_flag_vis <> 13 Then
                        ds_tiratori.Item(ik).Item("bib") = 0
                        ds_tiratori.Item(ik).Item("bib_fed") = 0
                    End If
                    ds_tiratori.AcceptChanges()
                End If
            Next
        End If

        ufp4.query_operate = "DELETE FROM tab_odt WHERE gara =" & vg_gara_sel
        operate_db_multi(ufp4)
        delete_ds_odt(vg_gara_sel)


        ufp4.query_operate = "DELETE FROM tab_gare_giorni_diversi WHERE gara = " & vg_gara_sel
        operate_db_multi(ufp4)
        ' Moves the selector back to index 0. Its SelectedIndexChanged handler then runs the
        ' index-0 branch and reloads the list to be entered.
        If vg_tipo_gara = 1 Then
            ComboBox2.SelectedIndex = 0
        End If
        carico_da_iscrivere()

        n_squadra_su_griglie = 1
        carico_squadre()

        flag_estrai = 1 'FITASC

        Me.Cursor = Cursors.Arrow


    End Sub

    ''' <summary>
    ''' The item text begins with the race number before the first "-". Choosing the race already
    ''' selected does nothing, so the form is reloaded only on a real change.
    ''' </summary>
    Private Sub ComboBox1_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectionChangeCommitted
        Dim strArr() As String

        strArr = Split(ComboBox1.SelectedItem, "-")
        If strArr(0) = vg_gara_sel Then
            Exit Sub
        Else
            vg_gara_sel = strArr(0)
        End If
        ConfigHelper.setto_gara()

        aggiorno_form_con_gara_sel()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Index 0 sets up the first session; any other index sets up the orario 1 session, whose first
    ''' squad number is shown in C_Mask2.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Dim appo_squa As String


        If ComboBox2.SelectedIndex = 0 Then

            ' The squad-start field is shown only when vg_tipo_gara is not 0, and it starts at
            ' squad 1.
            If vg_tipo_gara = 0 Then
                C_Mask2.Visible = False
                Label12.Visible = False
            Else
                C_Mask2.Visible = True
                Label12.Visible = True
                C_Mask2.MaskedTextBox1.Text = 1
            End If

        Else
            ' A LIKE pattern that matches squad markers beginning with the first character of
            ' squadra_zero_base, which marks unplaced shooters.
            appo_squa = Mid(squadra_zero_base, 1, 1) & "%"

            ' While any orario 0 shooter of this race is still unplaced, the selection is forced
            ' back to 0. That assignment re-enters this handler, which runs the list reload, so
            ' the Exit Sub skips nothing.
            Dim rows() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND squadra LIKE '" & appo_squa & "' AND orario= " & 0, "nome ASC")
            If rows.Length > 0 Then
                ComboBox2.SelectedIndex = 0
                Exit Sub
            End If


            Dim k As New DataSet_mp.tab_squadreDataTable
            ' Counts distinct orario 0 squads in serie 1. With 5 of them, the later session starts
            ' at squad 6.
            Dim sts As String = "SELECT DISTINCT squadra FROM tab_squadre WHERE gara=" & vg_gara_sel & " AND orario=" & 0 & " AND serie = '" & 1 & "'"
            GetTable_dataset(sts, k)

            C_Mask2.MaskedTextBox1.Text = k.Rows.Count + 1
        End If

        carico_da_iscrivere()

    End Sub

    ''' <summary>
    ''' A click on the form background clears the highlight and sets both grid flags to 0, so the
    ''' next grid click starts with no selection.
    ''' </summary>
    Private Sub F_G_FormaSquadre_Fitasc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        elimina_evidenza()
        flag_griglia_di_partenza = 0
        flag_griglia_di_arrivo = 0
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Returns an array of initialDimension + 1 items. Index 0 is left at 0, and indexes
    ''' 1..initialDimension get a random order of 1..initialDimension; offset is then added to every
    ''' item. For 4 and offset 10, a possible result is {10, 13, 11, 14, 12}. For 0, the result is
    ''' {offset}.
    ''' </summary>
    Function ExtractNumber(initialDimension As Integer, offset As Integer) As Integer()
        'This Function creates an array of random numbers
        Dim counter As Integer
        Dim iNum(initialDimension) As Integer
        For y = 0 To initialDimension
            iNum(y) = 0
        Next
        Dim z As Integer
        counter = 0
        Try
            For tentativi = 1 To initialDimension
getnumber:
                If IsNothing(bb) Then bb = New Random()
                ' Draws from 1 to initialDimension inclusive, because the upper bound of
                ' Random.Next is exclusive.
                z = bb.Next(1, initialDimension + 1)
                If tentativi = 1 Then
                    iNum(tentativi) = z
                Else
                    ' A value already placed is redrawn at once. Unfilled items are 0 and never
                    ' match a draw of 1 or more, and a redraw for a duplicate does not raise
                    ' counter.
                    For x As Integer = 1 To initialDimension
                        If iNum(x) = z Then
                            GoTo getnumber
                        End If
                    Next
                    'only random numbers that are not next to each other
                    Dim misCounter As Integer = 0
                    ' The last position is not checked for neighbours. The item at tentativi + 1
                    ' has not been filled yet, so in practice only the previous value is compared.
                    If tentativi < initialDimension Then
                        Select Case z
                            Case 1
                                If iNum(tentativi - 1) = z + 1 Or iNum(tentativi + 1) = z + 1 Then
                                    counter = counter + 1
                                    misCounter = 2
                                End If
                            Case initialDimension
                                If iNum(tentativi - 1) = z - 1 Or iNum(tentativi + 1) = z - 1 Then
                                    counter = counter + 1
                                    misCounter = 2
                                End If
                            Case Else
                                If iNum(tentativi - 1) = z + 1 Or iNum(tentativi + 1) = z + 1 Then
                                    counter = counter + 1
                                    misCounter = 2
                                ElseIf iNum(tentativi - 1) = z - 1 Or iNum(tentativi + 1) = z - 1 Then
                                    counter = counter + 1
                                    misCounter = 2
                                End If
                        End Select
                    End If
                    ' 20 repeats seem enough, then the number is accepted
                    If misCounter = 0 Then
                        iNum(tentativi) = z
                        counter = 0
                    Else
                        ' A value next to its neighbour is redrawn, but once counter reaches 20 it
                        ' is accepted anyway. This ends the search even when no non-adjacent value
                        ' is left.
                        If counter < 20 Then
                            GoTo getnumber
                        Else
                            iNum(tentativi) = z
                            counter = 0
                        End If
                    End If
                End If
            Next
        Catch ex As IndexOutOfRangeException
            MessageBox.Show(ex.Message, "ExtractNumber Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ExtractNumber Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Da aggiungere valore positivo o negativo...
        For lp As Integer = 0 To initialDimension
            iNum(lp) = iNum(lp) + offset
        Next
        Return iNum
    End Function

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click


        ' Opens the rotation dialog that matches the discipline. Only the first group refreshes
        ' the rotation afterwards with aggiorno_rotazione.
        Select Case vg_discipline_atene
            Case Is = nome_disciplina(0), nome_disciplina(1), nome_disciplina(2), nome_disciplina(10), nome_disciplina(11), nome_disciplina(12), nome_disciplina(13), nome_disciplina(14)
                Multi_Pull.F_G_FormaSquadre_Fitasc_Rot.ShowDialog()
                aggiorno_rotazione()
            Case Is = nome_disciplina(9), nome_disciplina(15) ' COMPAK
                ' For these two disciplines, the dialog opens only while no serie 1 squad exists
                ' for the race; otherwise a warning is shown and controllo_serie is skipped.
                Dim rows() As DataRow = ds_squadre.Select("gara =" & vg_gara_sel & " AND serie='" & 1 & "'")
                If rows.Length > 0 Then
                    Dim appo2 As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msgattenzione, 3, Resources.Master.Resources.stringhe.Rotazione_compak2013, "")
                    appo2.ShowDialog()
                    Exit Sub
                Else
                    Multi_Pull.F_G_FormaSquadre_Fitasc_Compak13.ShowDialog()
                End If


            Case Else
                Multi_Pull.F_G_FormaSquadre_ISSF_Rot.ShowDialog()
        End Select
        ' Runs after every dialog path, including the Case Else path.
        controllo_serie()
    End Sub

    ''' <summary>
    ''' Labels 51 to 62 each compact the squad whose number is shown in their text, using parameter
    ''' 10, and then reload the squad grids. Val turns non-numeric text into 0.
    ''' </summary>
    Private Sub Label51_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label51.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        compatto_squadra_aggiorno_bib(Val(Label51.Text), 10)
        carico_squadre()

        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub Label52_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label52.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        compatto_squadra_aggiorno_bib(Val(Label52.Text), 10)
        carico_squadre()
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub Label53_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label53.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        compatto_squadra_aggiorno_bib(Val(Label53.Text), 10)
        carico_squadre()
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' From label 54 on, a single click starts the same compaction that labels 51 to 53 start on a
    ''' double click.
    ''' </summary>
    Private Sub Label54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label54.Click
        Me.Cursor = Cursors.WaitCursor
        compatto_squadra_aggiorno_bib(Val(Label54.Text), 10)
        carico_squadre()
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub Label55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label55.Click
        Me.Cursor = Cursors.WaitCursor
        compatto_squadra_aggiorno_bib(Val(Label55.Text), 10)
        carico_squadre()
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub Label56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label56.Click
        Me.Cursor = Cursors.WaitCursor
        compatto_squadra_aggiorno_bib(Val(Label56.Text), 10)
        carico_squadre()
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub Label57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label57.Click
        Me.Cursor = Cursors.WaitCursor
        compatto_squadra_aggiorno_bib(Val(Label57.Text), 10)
        carico_squadre()
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub Label58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label58.Click
        Me.Cursor = Cursors.WaitCursor
        compatto_squadra_aggiorno_bib(Val(Label58.Text), 10)
        carico_squadre()
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub Label59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label59.Click
        Me.Cursor = Cursors.WaitCursor
        compatto_squadra_aggiorno_bib(Val(Label59.Text), 10)
        carico_squadre()
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub Label60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label60.Click
        Me.Cursor = Cursors.WaitCursor
        compatto_squadra_aggiorno_bib(Val(Label60.Text), 10)
        carico_squadre()
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub Label61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label61.Click
        Me.Cursor = Cursors.WaitCursor
        compatto_squadra_aggiorno_bib(Val(Label61.Text), 10)
        carico_squadre()
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub Label62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label62.Click
        Me.Cursor = Cursors.WaitCursor
        compatto_squadra_aggiorno_bib(Val(Label62.Text), 10)
        carico_squadre()
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        ' vg_lingua 1 opens the Italian help file and any other value opens the English one. In
        ' both cases the file opens at the squad topic, and only if it exists under the Help
        ' folder next to the program.
        If vg_lingua = 1 Then
            If System.IO.File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                Dim topicID As String = CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_SQUADRE_1)
                Help.ShowHelp(Me, System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, topicID)
            End If
        Else
            If IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                Dim topicID As String = CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_SQUADS_1)
                Help.ShowHelp(Me, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, topicID)
            End If
        End If
    End Sub

    Private Sub F_G_FormaSquadre_Fitasc_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' lo aggiungo solo per estrarre quando esce ma sovrascrivo le squadre non in la )squadre iscritte in una volta sola senza aver aperto Compozione Squadra )
        Dim ufp As New U_OpenDB.parametri_operate_db
        Dim ufp_up As New U_OpenDB.parametri_operate_db
        ' A reset done in this form sets flag_estrai. Closing then runs the full extraction with
        ' flag_barra_estrai set to 3 before the form goes away.
        If flag_estrai > 0 Then
            flag_barra_estrai = 3
            Call estrai_tutto_con_verifica()
        End If

        ' Restarts the main menu timer before the form releases its resources.
        epmenu.Timer1.Enabled = True
        Me.Dispose()

    End Sub

End Class
