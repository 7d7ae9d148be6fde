' Lets the user move a competitor between squad grids with two double-clicks, and is shared by
' four handlers that differ only in their grid, labels and grid code (9 to 12). The first
' double-click on a filled row copies that row into the shared valore_*_da_spostare fields,
' highlights the row and sets flag_griglia_di_partenza to the grid's code. The next double-click,
' on any of these grids, fills the nuova_* destination fields and calls aggiornamento_squadra.
' Both flags then go back to 0. The cursor shows the state: Hand while a pick is pending, Arrow
' once the move is handed over.
Partial Public Class F_G_FormaSquadre_Fitasc
    Inherits System.Windows.Forms.Form

    ' **************************************************************** griglie di partenza e arrivo ***********************************************

    Private Sub DataGridView19_CellMousedoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView19.CellMouseDoubleClick
        ' flag_griglia_di_partenza is the state of the two-click move: 0 means no competitor is
        ' picked yet, and a grid code means a pick is waiting for its destination.
        Select Case flag_griglia_di_partenza
            Case Is = 0 ' l'utente non ha ancora effettuato la selezione del pettorale da spostare 
                ' The column layout depends on vg_flag_vis. For 0, 1, 2, 10, 11 and 12 the name is
                ' in column 2, the pettorale in 3, the team in 4 and the nation in 6. In every
                ' other mode the nation is in 2, the name in 3, the pettorale in 4 and the team in
                ' 5. Column 0 (bib) and column 1 (criterio) are the same in both.
                Select Case vg_flag_vis
                    Case 0, 1, 2, 10, 11, 12
                        ' A row can be picked only if its name cell is neither empty nor the "---"
                        ' placeholder. Otherwise the flag stays 0 and the double-click starts no
                        ' move.
                        If DataGridView19.Item(2, DataGridView19.CurrentRow.Index).Value <> "" And DataGridView19.Item(2, DataGridView19.CurrentRow.Index).Value <> "---" Then
                            ' Setting the flag to 9, this grid's code, makes the next double-click
                            ' fall into the destination branch. The value 9 is within 1 To 16.
                            flag_griglia_di_partenza = 9
                            valore_bib_da_spostare = DataGridView19.Item(0, DataGridView19.CurrentRow.Index).Value
                            valore_criterio_da_spostare = DataGridView19.Item(1, DataGridView19.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView19.Item(2, DataGridView19.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = DataGridView19.Item(3, DataGridView19.CurrentRow.Index).Value
                            valore_team_da_spostare = DataGridView19.Item(4, DataGridView19.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView19.Item(6, DataGridView19.CurrentRow.Index).Value.ToString
                            ' The row index is 0-based, so the pedana is 1-based: a double-click
                            ' on the third row (index 2) stores pedana 3.
                            valore_pedana_da_spostare = DataGridView19.CurrentRow.Index + 1
                            ' Colours the picked row yellow. n_colonne is 2 here, which matches
                            ' the column that holds the name in this layout.
                            colore_su_riga(DataGridView19, New riga_selezionata With {.n_riga = DataGridView19.CurrentRow.Index, .colore = "giallo", .n_colonne = 2}, 1)
                            ' The Hand cursor tells the user that a pick is pending and the next
                            ' double-click chooses the destination.
                            Me.Cursor = Cursors.Hand
                        End If
                    Case Else
                        If DataGridView19.Item(3, DataGridView19.CurrentRow.Index).Value <> "" And DataGridView19.Item(3, DataGridView19.CurrentRow.Index).Value <> "---" Then
                            flag_griglia_di_partenza = 9
                            valore_bib_da_spostare = DataGridView19.Item(0, DataGridView19.CurrentRow.Index).Value
                            valore_criterio_da_spostare = DataGridView19.Item(1, DataGridView19.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView19.Item(2, DataGridView19.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView19.Item(3, DataGridView19.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = DataGridView19.Item(4, DataGridView19.CurrentRow.Index).Value
                            valore_team_da_spostare = DataGridView19.Item(5, DataGridView19.CurrentRow.Index).Value.ToString
                            valore_pedana_da_spostare = DataGridView19.CurrentRow.Index + 1
                            ' n_colonne is 3 here, the name column of the alternative layout,
                            ' where the first layout uses 2.
                            colore_su_riga(DataGridView19, New riga_selezionata With {.n_riga = DataGridView19.CurrentRow.Index, .colore = "giallo", .n_colonne = 3}, 1)
                            Me.Cursor = Cursors.Hand
                        End If
                End Select
                ' The source team and session are recorded even when the row was rejected above.
                ' That is harmless because the flag stays 0, so the next double-click overwrites
                ' them.
                valore_squadra_di_partenza = Label59.Text
                ' Any text other than "AM" counts as session 1. Unlike the destination side, the
                ' source side does not check whether Label22 is visible, so it never produces 99.
                If Label22.Text = "AM" Then
                    valore_AMPM_di_partenza = 0
                Else
                    valore_AMPM_di_partenza = 1
                End If
            ' The destination branch accepts flag 100 and every value from 1 to 16. Since 9 to 12
            ' are in that range, a pick made in one of these four grids can be dropped into any of
            ' them.
            Case 100, 1 To 16 ' qui l'utente ha già effettuato la selezione, per cui sceglie il punto di arrivo
                ' Clears the highlight left by the first double-click before the squad is updated.
                Call elimina_evidenza()
                ' The destination pedana follows the same 1-based rule as the source: row index 0
                ' gives pedana 1.
                nuova_pedana = DataGridView19.CurrentRow.Index + 1
                nuova_squadra = Label59.Text
                ' If Label22 is hidden, the destination session is marked with 99 instead of 0 or
                ' 1.
                If Label22.Visible Then
                    If Label22.Text = "AM" Then
                        nuovo_AMPM = 0
                    Else
                        nuovo_AMPM = 1
                    End If
                Else  ' macchina non attiva
                    nuovo_AMPM = 99
                End If
                ' valore_bib_di_arrivo changes only when the destination row has a bib in column
                ' 0. On an empty row it keeps whatever value it already held.
                If DataGridView19.Item(0, DataGridView19.CurrentRow.Index).Value <> "" Then
                    valore_bib_di_arrivo = DataGridView19.Item(0, DataGridView19.CurrentRow.Index).Value
                End If
                ' flag_griglia_di_arrivo holds this grid's code only while aggiornamento_squadra
                ' runs. It is reset to 0 right after.
                flag_griglia_di_arrivo = 9
                ' By now every source and destination field has been filled, so
                ' aggiornamento_squadra is called only after both double-clicks.
                Call aggiornamento_squadra()
                ' Resetting both flags ends the move, so the next double-click begins a new pick.
                ' This happens whatever aggiornamento_squadra did.
                flag_griglia_di_partenza = 0
                flag_griglia_di_arrivo = 0
                Me.Cursor = Cursors.Arrow
            ' Any other flag value means a state this handler does not serve, so the double-click
            ' is ignored and nothing changes.
            Case Else

        End Select

    End Sub

    ''' <summary>
    ''' Mirrors the DataGridView19 handler for DataGridView20. Its grid code is 10, the team name
    ''' comes from Label60 and the AM/PM marker from Label23.
    ''' </summary>
    Private Sub DataGridView20_CellMousedoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView20.CellMouseDoubleClick
        Select Case flag_griglia_di_partenza
            Case Is = 0 ' l'utente non ha ancora effettuato la selezione del pettorale da spostare 
                Select Case vg_flag_vis
                    Case 0, 1, 2, 10, 11, 12
                        ' Same rule as in the other grids: an empty or "---" name means the row
                        ' cannot be picked.
                        If DataGridView20.Item(2, DataGridView20.CurrentRow.Index).Value <> "" And DataGridView20.Item(2, DataGridView20.CurrentRow.Index).Value <> "---" Then
                            flag_griglia_di_partenza = 10
                            valore_bib_da_spostare = DataGridView20.Item(0, DataGridView20.CurrentRow.Index).Value
                            valore_criterio_da_spostare = DataGridView20.Item(1, DataGridView20.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView20.Item(2, DataGridView20.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = DataGridView20.Item(3, DataGridView20.CurrentRow.Index).Value
                            valore_team_da_spostare = DataGridView20.Item(4, DataGridView20.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView20.Item(6, DataGridView20.CurrentRow.Index).Value.ToString
                            ' The 1-based pedana is kept with the pick, so the move knows both the
                            ' squad and the position it came from.
                            valore_pedana_da_spostare = DataGridView20.CurrentRow.Index + 1
                            colore_su_riga(DataGridView20, New riga_selezionata With {.n_riga = DataGridView20.CurrentRow.Index, .colore = "giallo", .n_colonne = 2}, 1)
                            Me.Cursor = Cursors.Hand
                        End If
                    Case Else
                        ' In this layout the name is in column 3, so the filled-row check reads
                        ' column 3 instead of column 2.
                        If DataGridView20.Item(3, DataGridView20.CurrentRow.Index).Value <> "" And DataGridView20.Item(3, DataGridView20.CurrentRow.Index).Value <> "---" Then
                            flag_griglia_di_partenza = 10
                            valore_bib_da_spostare = DataGridView20.Item(0, DataGridView20.CurrentRow.Index).Value
                            valore_criterio_da_spostare = DataGridView20.Item(1, DataGridView20.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView20.Item(2, DataGridView20.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView20.Item(3, DataGridView20.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = DataGridView20.Item(4, DataGridView20.CurrentRow.Index).Value
                            valore_team_da_spostare = DataGridView20.Item(5, DataGridView20.CurrentRow.Index).Value.ToString
                            valore_pedana_da_spostare = DataGridView20.CurrentRow.Index + 1
                            colore_su_riga(DataGridView20, New riga_selezionata With {.n_riga = DataGridView20.CurrentRow.Index, .colore = "giallo", .n_colonne = 3}, 1)
                            Me.Cursor = Cursors.Hand
                        End If
                End Select
                ' Label60 holds the squad shown in DataGridView20, which becomes the source squad
                ' of the move.
                valore_squadra_di_partenza = Label60.Text
                If Label23.Text = "AM" Then
                    valore_AMPM_di_partenza = 0
                Else
                    valore_AMPM_di_partenza = 1
                End If
            ' The destination branch matches the one in the DataGridView19 handler. A move started
            ' in DataGridView19 (flag 9) can therefore end here, with the source and destination
            ' squads read from different labels.
            Case 100, 1 To 16 ' qui l'utente ha già effettuato la selezione, per cui sceglie il punto di arrivo
                Call elimina_evidenza()
                nuova_pedana = DataGridView20.CurrentRow.Index + 1
                nuova_squadra = Label60.Text
                ' Label23 is hidden when this squad's machine is not active, and that gives
                ' nuovo_AMPM the value 99.
                If Label23.Visible Then
                    If Label23.Text = "AM" Then
                        nuovo_AMPM = 0
                    Else
                        nuovo_AMPM = 1
                    End If
                Else  ' macchina non attiva
                    nuovo_AMPM = 99
                End If
                ' A destination row with an empty bib cell leaves valore_bib_di_arrivo with its
                ' earlier value.
                If DataGridView20.Item(0, DataGridView20.CurrentRow.Index).Value <> "" Then
                    valore_bib_di_arrivo = DataGridView20.Item(0, DataGridView20.CurrentRow.Index).Value
                End If
                ' Code 10 is the destination marker for this grid. Like the other markers, it is
                ' cleared to 0 after aggiornamento_squadra returns.
                flag_griglia_di_arrivo = 10
                Call aggiornamento_squadra()
                flag_griglia_di_partenza = 0
                flag_griglia_di_arrivo = 0
                Me.Cursor = Cursors.Arrow
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Mirrors the DataGridView19 handler for DataGridView21. Its grid code is 11, the team name
    ''' comes from Label61 and the AM/PM marker from Label24.
    ''' </summary>
    Private Sub DataGridView21_CellMousedoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView21.CellMouseDoubleClick
        Select Case flag_griglia_di_partenza
            Case Is = 0 ' l'utente non ha ancora effettuato la selezione del pettorale da spostare 
                Select Case vg_flag_vis
                    Case 0, 1, 2, 10, 11, 12
                        If DataGridView21.Item(2, DataGridView21.CurrentRow.Index).Value <> "" And DataGridView21.Item(2, DataGridView21.CurrentRow.Index).Value <> "---" Then
                            ' Code 11 marks DataGridView21 as the source of the pending pick.
                            flag_griglia_di_partenza = 11
                            valore_bib_da_spostare = DataGridView21.Item(0, DataGridView21.CurrentRow.Index).Value
                            valore_criterio_da_spostare = DataGridView21.Item(1, DataGridView21.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView21.Item(2, DataGridView21.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = DataGridView21.Item(3, DataGridView21.CurrentRow.Index).Value
                            valore_team_da_spostare = DataGridView21.Item(4, DataGridView21.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView21.Item(6, DataGridView21.CurrentRow.Index).Value.ToString
                            valore_pedana_da_spostare = DataGridView21.CurrentRow.Index + 1
                            colore_su_riga(DataGridView21, New riga_selezionata With {.n_riga = DataGridView21.CurrentRow.Index, .colore = "giallo", .n_colonne = 2}, 1)
                            Me.Cursor = Cursors.Hand
                        End If
                    Case Else
                        ' Alternative layout: the filled-row check reads the name in column 3.
                        If DataGridView21.Item(3, DataGridView21.CurrentRow.Index).Value <> "" And DataGridView21.Item(3, DataGridView21.CurrentRow.Index).Value <> "---" Then
                            flag_griglia_di_partenza = 11
                            valore_bib_da_spostare = DataGridView21.Item(0, DataGridView21.CurrentRow.Index).Value
                            valore_criterio_da_spostare = DataGridView21.Item(1, DataGridView21.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView21.Item(2, DataGridView21.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView21.Item(3, DataGridView21.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = DataGridView21.Item(4, DataGridView21.CurrentRow.Index).Value
                            valore_team_da_spostare = DataGridView21.Item(5, DataGridView21.CurrentRow.Index).Value.ToString
                            valore_pedana_da_spostare = DataGridView21.CurrentRow.Index + 1
                            colore_su_riga(DataGridView21, New riga_selezionata With {.n_riga = DataGridView21.CurrentRow.Index, .colore = "giallo", .n_colonne = 3}, 1)
                            Me.Cursor = Cursors.Hand
                        End If
                End Select
                ' The source squad is taken from Label61, the caption of this grid.
                valore_squadra_di_partenza = Label61.Text
                If Label24.Text = "AM" Then
                    valore_AMPM_di_partenza = 0
                Else
                    valore_AMPM_di_partenza = 1
                End If
            ' Reached for any pending pick flagged 100 or 1 to 16. This includes picks started in
            ' DataGridView19, 20 or 22.
            Case 100, 1 To 16 ' qui l'utente ha già effettuato la selezione, per cui sceglie il punto di arrivo
                Call elimina_evidenza()
                nuova_pedana = DataGridView21.CurrentRow.Index + 1
                nuova_squadra = Label61.Text
                If Label24.Visible Then
                    If Label24.Text = "AM" Then
                        nuovo_AMPM = 0
                    Else
                        nuovo_AMPM = 1
                    End If
                Else  ' macchina non attiva
                    ' 99 marks a destination whose AM/PM label is hidden.
                    nuovo_AMPM = 99
                End If
                If DataGridView21.Item(0, DataGridView21.CurrentRow.Index).Value <> "" Then
                    valore_bib_di_arrivo = DataGridView21.Item(0, DataGridView21.CurrentRow.Index).Value
                End If
                ' Code 11 identifies DataGridView21 as the destination while aggiornamento_squadra
                ' runs.
                flag_griglia_di_arrivo = 11
                Call aggiornamento_squadra()
                flag_griglia_di_partenza = 0
                flag_griglia_di_arrivo = 0
                ' Restoring the Arrow cursor shows the user that no pick is pending any more.
                Me.Cursor = Cursors.Arrow
            Case Else

        End Select

    End Sub

    ''' <summary>
    ''' Mirrors the DataGridView19 handler for DataGridView22. Its grid code is 12, the team name
    ''' comes from Label62 and the AM/PM marker from Label25.
    ''' </summary>
    Private Sub DataGridView22_CellMousedoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView22.CellMouseDoubleClick
        Select Case flag_griglia_di_partenza
            Case Is = 0 ' l'utente non ha ancora effettuato la selezione del pettorale da spostare 
                Select Case vg_flag_vis
                    Case 0, 1, 2, 10, 11, 12
                        If DataGridView22.Item(2, DataGridView22.CurrentRow.Index).Value <> "" And DataGridView22.Item(2, DataGridView22.CurrentRow.Index).Value <> "---" Then
                            ' Code 12 marks DataGridView22 as the source of the pending pick.
                            flag_griglia_di_partenza = 12
                            valore_bib_da_spostare = DataGridView22.Item(0, DataGridView22.CurrentRow.Index).Value
                            valore_criterio_da_spostare = DataGridView22.Item(1, DataGridView22.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView22.Item(2, DataGridView22.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = DataGridView22.Item(3, DataGridView22.CurrentRow.Index).Value
                            valore_team_da_spostare = DataGridView22.Item(4, DataGridView22.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView22.Item(6, DataGridView22.CurrentRow.Index).Value.ToString
                            ' Same 1-based pedana as the other grids: row index 5 gives pedana 6.
                            valore_pedana_da_spostare = DataGridView22.CurrentRow.Index + 1
                            colore_su_riga(DataGridView22, New riga_selezionata With {.n_riga = DataGridView22.CurrentRow.Index, .colore = "giallo", .n_colonne = 2}, 1)
                            Me.Cursor = Cursors.Hand
                        End If
                    Case Else
                        ' Alternative layout: the name is in column 3, the nation in 2, the
                        ' pettorale in 4 and the team in 5.
                        If DataGridView22.Item(3, DataGridView22.CurrentRow.Index).Value <> "" And DataGridView22.Item(3, DataGridView22.CurrentRow.Index).Value <> "---" Then
                            flag_griglia_di_partenza = 12
                            valore_bib_da_spostare = DataGridView22.Item(0, DataGridView22.CurrentRow.Index).Value
                            valore_criterio_da_spostare = DataGridView22.Item(1, DataGridView22.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView22.Item(2, DataGridView22.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView22.Item(3, DataGridView22.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = DataGridView22.Item(4, DataGridView22.CurrentRow.Index).Value
                            valore_team_da_spostare = DataGridView22.Item(5, DataGridView22.CurrentRow.Index).Value.ToString
                            valore_pedana_da_spostare = DataGridView22.CurrentRow.Index + 1
                            colore_su_riga(DataGridView22, New riga_selezionata With {.n_riga = DataGridView22.CurrentRow.Index, .colore = "giallo", .n_colonne = 3}, 1)
                            Me.Cursor = Cursors.Hand
                        End If
                End Select
                ' Label62 gives the source squad, and Label25 gives the source session as 0 for
                ' "AM" and 1 for anything else.
                valore_squadra_di_partenza = Label62.Text
                If Label25.Text = "AM" Then
                    valore_AMPM_di_partenza = 0
                Else
                    valore_AMPM_di_partenza = 1
                End If
            ' The second double-click can land here after a pick made in any grid whose code is
            ' 100 or 1 to 16.
            Case 100, 1 To 16 ' qui l'utente ha già effettuato la selezione, per cui sceglie il punto di arrivo
                Call elimina_evidenza()
                nuova_pedana = DataGridView22.CurrentRow.Index + 1
                nuova_squadra = Label62.Text
                ' A hidden Label25 gives nuovo_AMPM the value 99.
                If Label25.Visible Then
                    If Label25.Text = "AM" Then
                        nuovo_AMPM = 0
                    Else
                        nuovo_AMPM = 1
                    End If
                Else  ' macchina non attiva
                    nuovo_AMPM = 99
                End If
                ' valore_bib_di_arrivo is updated only when the destination row has a bib.
                If DataGridView22.Item(0, DataGridView22.CurrentRow.Index).Value <> "" Then
                    valore_bib_di_arrivo = DataGridView22.Item(0, DataGridView22.CurrentRow.Index).Value
                End If
                ' Code 12 is the destination marker for this grid. It is set before the update and
                ' cleared right after.
                flag_griglia_di_arrivo = 12
                Call aggiornamento_squadra()
                flag_griglia_di_partenza = 0
                flag_griglia_di_arrivo = 0
                Me.Cursor = Cursors.Arrow
            ' Flag values outside 0, 100 and 1 to 16 leave this handler with no effect.
            Case Else

        End Select

    End Sub

End Class
