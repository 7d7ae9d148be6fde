' Moves a shooter from one squad position to another in two double-clicks on five grids,
' DataGridView14 to DataGridView18. Each grid is paired with a squad label (Label54 to Label58)
' and an AM/PM label (Label17 to Label21). The first double-click, made while
' flag_griglia_di_partenza is 0, copies the row's shooter fields into the valore_*_da_spostare
' fields, records the source squad and session, highlights the row and sets the flag to the grid's
' number, 4 to 8. The second double-click, while the flag holds 100 or a value from 1 to 16,
' records the target position, squad and session, sets flag_griglia_di_arrivo and calls
' aggiornamento_squadra. Both flags then return to 0, so each move needs a pick before its drop.
Imports System.Data.SqlServerCe

Partial Public Class F_G_FormaSquadre_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles both steps for the grid numbered 4. The value of flag_griglia_di_partenza on entry
    ''' chooses the step. Any value other than 0, 100 or 1 to 16 makes the double-click do nothing.
    ''' </summary>
    Private Sub DataGridView14_CellMousedoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView14.CellMouseDoubleClick
        Select Case flag_griglia_di_partenza

            Case Is = 0
                Select Case vg_flag_vis

                    ' The column layout depends on vg_flag_vis. For these values the name is in
                    ' column 2, the bib number in 3, the team in 4 and the nationality in 6.
                    Case Is = 0, 1, 2, 10, 11, 12
                        ' Only a row whose name cell is neither empty nor the placeholder "---"
                        ' can be picked. Double-clicking an empty position leaves the flag at 0,
                        ' so no move starts.
                        If DataGridView14.Item(2, DataGridView14.CurrentRow.Index).Value <> "" And DataGridView14.Item(2, DataGridView14.CurrentRow.Index).Value <> "---" Then
                            ' Storing 4 marks a pick pending from this grid. The drop branch below
                            ' accepts it because 4 lies within 1 to 16.
                            flag_griglia_di_partenza = 4

                            valore_bib_da_spostare = DataGridView14.Item(0, DataGridView14.CurrentRow.Index).Value
                            valore_criterio_da_spostare = DataGridView14.Item(1, DataGridView14.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView14.Item(2, DataGridView14.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = DataGridView14.Item(3, DataGridView14.CurrentRow.Index).Value
                            valore_team_da_spostare = DataGridView14.Item(4, DataGridView14.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView14.Item(6, DataGridView14.CurrentRow.Index).Value.ToString
                            ' The position is the 1-based row number: the third row, index 2,
                            ' gives position 3.
                            valore_pedana_da_spostare = DataGridView14.CurrentRow.Index + 1

                            Dim riga As New riga_selezionata
                            riga.n_riga = DataGridView14.CurrentRow.Index
                            riga.colore = "giallo"
                            ' n_colonne is 2 here, the same index as the name column in this
                            ' layout; the other layout uses 3.
                            riga.n_colonne = 2
                            colore_su_riga(DataGridView14, riga, 1)

                            ' The hand cursor stays on while a pick waits for its drop.
                            Me.Cursor = Cursors.Hand
                        End If
                    ' Layout for every other vg_flag_vis value, for example 3. Nationality is in
                    ' column 2, the name in 3, the bib number in 4 and the team in 5, so the
                    ' emptiness test checks column 3.
                    Case Else
                        If DataGridView14.Item(3, DataGridView14.CurrentRow.Index).Value <> "" And DataGridView14.Item(3, DataGridView14.CurrentRow.Index).Value <> "---" Then
                            flag_griglia_di_partenza = 4

                            valore_bib_da_spostare = DataGridView14.Item(0, DataGridView14.CurrentRow.Index).Value
                            valore_criterio_da_spostare = DataGridView14.Item(1, DataGridView14.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView14.Item(2, DataGridView14.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView14.Item(3, DataGridView14.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = DataGridView14.Item(4, DataGridView14.CurrentRow.Index).Value
                            valore_team_da_spostare = DataGridView14.Item(5, DataGridView14.CurrentRow.Index).Value.ToString
                            valore_pedana_da_spostare = DataGridView14.CurrentRow.Index + 1

                            Dim riga As New riga_selezionata
                            riga.n_riga = DataGridView14.CurrentRow.Index
                            riga.colore = "giallo"
                            riga.n_colonne = 3
                            colore_su_riga(DataGridView14, riga, 1)

                            Me.Cursor = Cursors.Hand
                        End If
                End Select
                ' The source squad and session are set whenever the flag was 0, even when the row
                ' failed the test above and no pick began. The next successful pick overwrites
                ' them.
                valore_squadra_di_partenza = Label54.Text
                ' The source session comes from the label text alone, without the Visible check
                ' that the drop branch makes. Any text other than "AM" gives 1.
                If Label17.Text = "AM" Then
                    valore_AMPM_di_partenza = 0
                Else
                    valore_AMPM_di_partenza = 1
                End If

            ' Drop step. It runs when a pick is pending from any grid numbered 1 to 16, this one
            ' included, or when the flag is 100.
            Case Is = 100, 1 To 16
                ' The highlight of the picked row is cleared before the update, whichever grid
                ' that row is in.
                elimina_evidenza()
                ' The target position is the 1-based index of the double-clicked row, so the first
                ' row is position 1.
                nuova_pedana = DataGridView14.CurrentRow.Index + 1
                nuova_squadra = Label54.Text
                ' When the session label is hidden, the session is stored as 99 instead of 0 or 1.
                If Label17.Visible = True Then
                    If Label17.Text = "AM" Then
                        nuovo_AMPM = 0
                    Else
                        nuovo_AMPM = 1
                    End If
                Else
                    nuovo_AMPM = 99
                End If

                ' valore_bib_di_arrivo is set only if the target row's first cell is not empty.
                ' For an empty position it keeps whatever value it held from an earlier move.
                If DataGridView14.Item(0, DataGridView14.CurrentRow.Index).Value <> "" Then
                    valore_bib_di_arrivo = DataGridView14.Item(0, DataGridView14.CurrentRow.Index).Value
                End If

                ' The target grid number is set before the call so that it is in place when
                ' aggiornamento_squadra runs, together with the other fields filled above.
                flag_griglia_di_arrivo = 4
                aggiornamento_squadra()


                ' Resetting both flags ends the move, so the next double-click on any of these
                ' grids starts a new pick.
                flag_griglia_di_partenza = 0
                flag_griglia_di_arrivo = 0
                Me.Cursor = Cursors.Arrow

        End Select
    End Sub


    ''' <summary>
    ''' Same two-step logic for the grid numbered 5, paired with Label55 for the squad and Label18
    ''' for the session.
    ''' </summary>
    Private Sub DataGridView15_CellMousedoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView15.CellMouseDoubleClick
        Select Case flag_griglia_di_partenza

            Case Is = 0
                Select Case vg_flag_vis

                    ' Same column layout as the grid numbered 4. The name is in column 2 and the
                    ' nationality is read last, from column 6.
                    Case Is = 0, 1, 2, 10, 11, 12
                        ' An empty name or "---" leaves the flag at 0, so no pick starts from this
                        ' row.
                        If DataGridView15.Item(2, DataGridView15.CurrentRow.Index).Value <> "" And DataGridView15.Item(2, DataGridView15.CurrentRow.Index).Value <> "---" Then
                            ' Storing 5 marks a pick pending from this grid. A later double-click
                            ' on any of the five grids treats it as a drop.
                            flag_griglia_di_partenza = 5

                            valore_bib_da_spostare = DataGridView15.Item(0, DataGridView15.CurrentRow.Index).Value
                            valore_criterio_da_spostare = DataGridView15.Item(1, DataGridView15.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView15.Item(2, DataGridView15.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = DataGridView15.Item(3, DataGridView15.CurrentRow.Index).Value
                            valore_team_da_spostare = DataGridView15.Item(4, DataGridView15.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView15.Item(6, DataGridView15.CurrentRow.Index).Value.ToString
                            ' The row index plus one becomes the source position, for example
                            ' index 0 gives 1.
                            valore_pedana_da_spostare = DataGridView15.CurrentRow.Index + 1

                            Dim riga As New riga_selezionata
                            riga.n_riga = DataGridView15.CurrentRow.Index
                            riga.colore = "giallo"
                            riga.n_colonne = 2
                            colore_su_riga(DataGridView15, riga, 1)

                            Me.Cursor = Cursors.Hand
                        End If
                    Case Else
                        ' In the other layout the name is in column 3, so emptiness is tested
                        ' there.
                        If DataGridView15.Item(3, DataGridView15.CurrentRow.Index).Value <> "" And DataGridView15.Item(3, DataGridView15.CurrentRow.Index).Value <> "---" Then
                            flag_griglia_di_partenza = 5

                            valore_bib_da_spostare = DataGridView15.Item(0, DataGridView15.CurrentRow.Index).Value
                            valore_criterio_da_spostare = DataGridView15.Item(1, DataGridView15.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView15.Item(2, DataGridView15.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView15.Item(3, DataGridView15.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = DataGridView15.Item(4, DataGridView15.CurrentRow.Index).Value
                            valore_team_da_spostare = DataGridView15.Item(5, DataGridView15.CurrentRow.Index).Value.ToString
                            valore_pedana_da_spostare = DataGridView15.CurrentRow.Index + 1

                            Dim riga As New riga_selezionata
                            riga.n_riga = DataGridView15.CurrentRow.Index
                            riga.colore = "giallo"
                            riga.n_colonne = 3
                            colore_su_riga(DataGridView15, riga, 1)

                            Me.Cursor = Cursors.Hand
                        End If
                End Select
                ' The source squad and session are set even when no pick began. The session is 1
                ' for any Label18 text other than "AM".
                valore_squadra_di_partenza = Label55.Text
                If Label18.Text = "AM" Then
                    valore_AMPM_di_partenza = 0
                Else
                    valore_AMPM_di_partenza = 1
                End If

            ' Drop into this grid; the pick may have come from this grid or from another one.
            Case Is = 100, 1 To 16
                elimina_evidenza()
                nuova_pedana = DataGridView15.CurrentRow.Index + 1
                nuova_squadra = Label55.Text

                ' A hidden Label18 gives session 99, unlike the pick step, which reads only the
                ' label text.
                If Label18.Visible = True Then
                    If Label18.Text = "AM" Then
                        nuovo_AMPM = 0
                    Else
                        nuovo_AMPM = 1
                    End If
                Else
                    nuovo_AMPM = 99
                End If

                ' An empty first cell leaves valore_bib_di_arrivo as it was before this drop.
                If DataGridView15.Item(0, DataGridView15.CurrentRow.Index).Value <> "" Then
                    valore_bib_di_arrivo = DataGridView15.Item(0, DataGridView15.CurrentRow.Index).Value
                End If

                ' The target grid number 5 is set before aggiornamento_squadra runs.
                flag_griglia_di_arrivo = 5
                aggiornamento_squadra()


                ' Both flags go back to 0 and the cursor returns to the arrow, closing the move.
                flag_griglia_di_partenza = 0
                flag_griglia_di_arrivo = 0
                Me.Cursor = Cursors.Arrow

        End Select
    End Sub

    ''' <summary>
    ''' Same two-step logic for the grid numbered 6, paired with Label56 for the squad and Label19
    ''' for the session.
    ''' </summary>
    Private Sub DataGridView16_CellMousedoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView16.CellMouseDoubleClick
        Select Case flag_griglia_di_partenza

            Case Is = 0
                Select Case vg_flag_vis

                    Case Is = 0, 1, 2, 10, 11, 12
                        ' The pick needs a real name in column 2: not empty and not "---".
                        If DataGridView16.Item(2, DataGridView16.CurrentRow.Index).Value <> "" And DataGridView16.Item(2, DataGridView16.CurrentRow.Index).Value <> "---" Then
                            ' 6 marks a pick pending from this grid.
                            flag_griglia_di_partenza = 6

                            valore_bib_da_spostare = DataGridView16.Item(0, DataGridView16.CurrentRow.Index).Value
                            valore_criterio_da_spostare = DataGridView16.Item(1, DataGridView16.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView16.Item(2, DataGridView16.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = DataGridView16.Item(3, DataGridView16.CurrentRow.Index).Value
                            valore_team_da_spostare = DataGridView16.Item(4, DataGridView16.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView16.Item(6, DataGridView16.CurrentRow.Index).Value.ToString
                            ' Source position: 1-based row, so row index 4 gives position 5.
                            valore_pedana_da_spostare = DataGridView16.CurrentRow.Index + 1

                            Dim riga As New riga_selezionata
                            riga.n_riga = DataGridView16.CurrentRow.Index
                            riga.colore = "giallo"
                            riga.n_colonne = 2
                            colore_su_riga(DataGridView16, riga, 1)

                            Me.Cursor = Cursors.Hand
                        End If
                    Case Else
                        ' The other layout checks the name in column 3 and reads the nationality
                        ' from column 2.
                        If DataGridView16.Item(3, DataGridView16.CurrentRow.Index).Value <> "" And DataGridView16.Item(3, DataGridView16.CurrentRow.Index).Value <> "---" Then
                            flag_griglia_di_partenza = 6

                            valore_bib_da_spostare = DataGridView16.Item(0, DataGridView16.CurrentRow.Index).Value
                            valore_criterio_da_spostare = DataGridView16.Item(1, DataGridView16.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView16.Item(2, DataGridView16.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView16.Item(3, DataGridView16.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = DataGridView16.Item(4, DataGridView16.CurrentRow.Index).Value
                            valore_team_da_spostare = DataGridView16.Item(5, DataGridView16.CurrentRow.Index).Value.ToString
                            valore_pedana_da_spostare = DataGridView16.CurrentRow.Index + 1

                            Dim riga As New riga_selezionata
                            riga.n_riga = DataGridView16.CurrentRow.Index
                            riga.colore = "giallo"
                            riga.n_colonne = 3
                            colore_su_riga(DataGridView16, riga, 1)

                            Me.Cursor = Cursors.Hand
                        End If
                End Select
                ' Set whenever the flag was 0, picked or not. Any Label19 text other than "AM"
                ' gives 1.
                valore_squadra_di_partenza = Label56.Text
                If Label19.Text = "AM" Then
                    valore_AMPM_di_partenza = 0
                Else
                    valore_AMPM_di_partenza = 1
                End If

            ' Drop step for this grid. It accepts any pending pick flagged 1 to 16 or 100.
            Case Is = 100, 1 To 16
                elimina_evidenza()
                nuova_pedana = DataGridView16.CurrentRow.Index + 1
                nuova_squadra = Label56.Text

                ' A hidden session label gives 99, so aggiornamento_squadra receives 99 instead of
                ' 0 or 1.
                If Label19.Visible = True Then
                    If Label19.Text = "AM" Then
                        nuovo_AMPM = 0
                    Else
                        nuovo_AMPM = 1
                    End If
                Else
                    nuovo_AMPM = 99
                End If

                ' Only a non-empty first cell replaces valore_bib_di_arrivo.
                If DataGridView16.Item(0, DataGridView16.CurrentRow.Index).Value <> "" Then
                    valore_bib_di_arrivo = DataGridView16.Item(0, DataGridView16.CurrentRow.Index).Value
                End If

                ' The grid number 6 is set as the target before the update call.
                flag_griglia_di_arrivo = 6
                aggiornamento_squadra()


                ' Both flags are reset after the update, so a failed pick or a drop cannot leave a
                ' move half open.
                flag_griglia_di_partenza = 0
                flag_griglia_di_arrivo = 0
                Me.Cursor = Cursors.Arrow

        End Select
    End Sub

    ''' <summary>
    ''' Same two-step logic for the grid numbered 7, paired with Label57 for the squad and Label20
    ''' for the session.
    ''' </summary>
    Private Sub DataGridView17_CellMousedoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView17.CellMouseDoubleClick
        Select Case flag_griglia_di_partenza

            Case Is = 0
                Select Case vg_flag_vis

                    Case Is = 0, 1, 2, 10, 11, 12
                        ' Rows with an empty name or the "---" placeholder in column 2 are not
                        ' picked.
                        If DataGridView17.Item(2, DataGridView17.CurrentRow.Index).Value <> "" And DataGridView17.Item(2, DataGridView17.CurrentRow.Index).Value <> "---" Then
                            ' 7 marks a pick pending from this grid.
                            flag_griglia_di_partenza = 7

                            valore_bib_da_spostare = DataGridView17.Item(0, DataGridView17.CurrentRow.Index).Value
                            valore_criterio_da_spostare = DataGridView17.Item(1, DataGridView17.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView17.Item(2, DataGridView17.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = DataGridView17.Item(3, DataGridView17.CurrentRow.Index).Value
                            valore_team_da_spostare = DataGridView17.Item(4, DataGridView17.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView17.Item(6, DataGridView17.CurrentRow.Index).Value.ToString
                            valore_pedana_da_spostare = DataGridView17.CurrentRow.Index + 1

                            Dim riga As New riga_selezionata
                            riga.n_riga = DataGridView17.CurrentRow.Index
                            riga.colore = "giallo"
                            riga.n_colonne = 2
                            colore_su_riga(DataGridView17, riga, 1)


                            Me.Cursor = Cursors.Hand
                        End If
                    Case Else
                        ' In the other layout the name in column 3 decides whether the row can be
                        ' picked.
                        If DataGridView17.Item(3, DataGridView17.CurrentRow.Index).Value <> "" And DataGridView17.Item(3, DataGridView17.CurrentRow.Index).Value <> "---" Then
                            flag_griglia_di_partenza = 7

                            valore_bib_da_spostare = DataGridView17.Item(0, DataGridView17.CurrentRow.Index).Value
                            valore_criterio_da_spostare = DataGridView17.Item(1, DataGridView17.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView17.Item(2, DataGridView17.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView17.Item(3, DataGridView17.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = DataGridView17.Item(4, DataGridView17.CurrentRow.Index).Value
                            valore_team_da_spostare = DataGridView17.Item(5, DataGridView17.CurrentRow.Index).Value.ToString
                            valore_pedana_da_spostare = DataGridView17.CurrentRow.Index + 1

                            Dim riga As New riga_selezionata
                            riga.n_riga = DataGridView17.CurrentRow.Index
                            riga.colore = "giallo"
                            riga.n_colonne = 3
                            colore_su_riga(DataGridView17, riga, 1)


                            Me.Cursor = Cursors.Hand
                        End If
                End Select
                ' Source squad and session: "AM" gives 0 and any other text gives 1, read even
                ' when Label20 is hidden.
                valore_squadra_di_partenza = Label57.Text
                If Label20.Text = "AM" Then
                    valore_AMPM_di_partenza = 0
                Else
                    valore_AMPM_di_partenza = 1
                End If

            ' Drop step for this grid, run for a pending pick flagged 1 to 16 or 100.
            Case Is = 100, 1 To 16
                elimina_evidenza()
                nuova_pedana = DataGridView17.CurrentRow.Index + 1
                nuova_squadra = Label57.Text

                ' A hidden Label20 gives 99; otherwise "AM" gives 0 and anything else gives 1.
                If Label20.Visible = True Then
                    If Label20.Text = "AM" Then
                        nuovo_AMPM = 0
                    Else
                        nuovo_AMPM = 1
                    End If
                Else
                    nuovo_AMPM = 99
                End If

                ' valore_bib_di_arrivo keeps its earlier value when the target row's first cell is
                ' empty.
                If DataGridView17.Item(0, DataGridView17.CurrentRow.Index).Value <> "" Then
                    valore_bib_di_arrivo = DataGridView17.Item(0, DataGridView17.CurrentRow.Index).Value
                End If

                ' The target grid number is 7, set before aggiornamento_squadra runs.
                flag_griglia_di_arrivo = 7
                aggiornamento_squadra()


                ' Reset to 0 so that the next double-click starts a new pick.
                flag_griglia_di_partenza = 0
                flag_griglia_di_arrivo = 0
                Me.Cursor = Cursors.Arrow

        End Select
    End Sub

    ''' <summary>
    ''' Same two-step logic for the grid numbered 8, paired with Label58 for the squad and Label21
    ''' for the session.
    ''' </summary>
    Private Sub DataGridView18_CellMousedoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView18.CellMouseDoubleClick
        Select Case flag_griglia_di_partenza

            Case Is = 0
                Select Case vg_flag_vis

                    Case Is = 0, 1, 2, 10, 11, 12
                        ' Picking needs a name in column 2 that is neither empty nor "---".
                        If DataGridView18.Item(2, DataGridView18.CurrentRow.Index).Value <> "" And DataGridView18.Item(2, DataGridView18.CurrentRow.Index).Value <> "---" Then
                            ' 8 marks a pick pending from this grid, inside the 1 to 16 range that
                            ' the drop branches accept.
                            flag_griglia_di_partenza = 8

                            valore_bib_da_spostare = DataGridView18.Item(0, DataGridView18.CurrentRow.Index).Value
                            valore_criterio_da_spostare = DataGridView18.Item(1, DataGridView18.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView18.Item(2, DataGridView18.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = DataGridView18.Item(3, DataGridView18.CurrentRow.Index).Value
                            valore_team_da_spostare = DataGridView18.Item(4, DataGridView18.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView18.Item(6, DataGridView18.CurrentRow.Index).Value.ToString
                            valore_pedana_da_spostare = DataGridView18.CurrentRow.Index + 1

                            Dim riga As New riga_selezionata
                            riga.n_riga = DataGridView18.CurrentRow.Index
                            riga.colore = "giallo"
                            riga.n_colonne = 2
                            colore_su_riga(DataGridView18, riga, 1)

                            Me.Cursor = Cursors.Hand
                        End If
                    Case Else
                        ' For the other vg_flag_vis values the name is in column 3 and the
                        ' nationality in column 2.
                        If DataGridView18.Item(3, DataGridView18.CurrentRow.Index).Value <> "" And DataGridView18.Item(3, DataGridView18.CurrentRow.Index).Value <> "---" Then
                            flag_griglia_di_partenza = 8

                            valore_bib_da_spostare = DataGridView18.Item(0, DataGridView18.CurrentRow.Index).Value
                            valore_criterio_da_spostare = DataGridView18.Item(1, DataGridView18.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView18.Item(2, DataGridView18.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView18.Item(3, DataGridView18.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = DataGridView18.Item(4, DataGridView18.CurrentRow.Index).Value
                            valore_team_da_spostare = DataGridView18.Item(5, DataGridView18.CurrentRow.Index).Value.ToString
                            valore_pedana_da_spostare = DataGridView18.CurrentRow.Index + 1

                            Dim riga As New riga_selezionata
                            riga.n_riga = DataGridView18.CurrentRow.Index
                            riga.colore = "giallo"
                            riga.n_colonne = 3
                            colore_su_riga(DataGridView18, riga, 1)

                            Me.Cursor = Cursors.Hand
                        End If
                End Select
                ' The squad from Label58 and the session from Label21's text are stored whether or
                ' not a pick began.
                valore_squadra_di_partenza = Label58.Text
                If Label21.Text = "AM" Then
                    valore_AMPM_di_partenza = 0
                Else
                    valore_AMPM_di_partenza = 1
                End If

            ' Drop step for this grid, which may also be the grid the pick came from.
            Case Is = 100, 1 To 16
                elimina_evidenza()
                nuova_pedana = DataGridView18.CurrentRow.Index + 1
                nuova_squadra = Label58.Text

                ' Session 99 when Label21 is hidden; otherwise 0 for "AM" and 1 for any other
                ' text.
                If Label21.Visible = True Then
                    If Label21.Text = "AM" Then
                        nuovo_AMPM = 0
                    Else
                        nuovo_AMPM = 1
                    End If
                Else
                    nuovo_AMPM = 99
                End If

                ' An empty first cell leaves valore_bib_di_arrivo unchanged from before.
                If DataGridView18.Item(0, DataGridView18.CurrentRow.Index).Value <> "" Then
                    valore_bib_di_arrivo = DataGridView18.Item(0, DataGridView18.CurrentRow.Index).Value
                End If

                ' Target grid number 8, set before the update reads the shared fields.
                flag_griglia_di_arrivo = 8
                aggiornamento_squadra()


                ' Clearing both flags and restoring the arrow cursor ends the move.
                flag_griglia_di_partenza = 0
                flag_griglia_di_arrivo = 0
                Me.Cursor = Cursors.Arrow

        End Select
    End Sub

End Class
