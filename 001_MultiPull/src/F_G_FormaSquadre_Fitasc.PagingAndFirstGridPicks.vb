' Team-formation form handlers for two jobs: moving the window of team grids through the team
' numbers, and a two-click move of a competitor between the entry list (DataGridView1) and team
' grids DataGridView11 to DataGridView13. Paging only changes n_squadra_su_griglie or the series
' in Label3 and then reloads through carico_squadre (and carico_da_iscrivere for the series). A
' move uses shared form state: the first double-click stores the picked row in the
' valore_*_da_spostare fields and sets flag_griglia_di_partenza (100 for the list, 1 to 3 for a
' grid). The second double-click fills the arrival fields, sets flag_griglia_di_arrivo, calls
' aggiornamento_squadra, and resets both flags to 0.
Imports System.Data.OleDb
Imports System.Math
Imports System.Data.SqlClient
Partial Public Class F_G_FormaSquadre_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Steps the first shown team back by one page of a teams, where a is 3, or 1 for the two
    ''' disciplines tested below.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button7.Click
        Dim a As Integer = 3
        ' For disciplines nome_disciplina(9) and nome_disciplina(15) the step is smaller than for
        ' the others: 1 here, and 3 instead of 12 in the larger jumps.
        If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
            a = 1
        End If
        'NUMERO SQUADRA
        If n_squadra_su_griglie > a Then
            n_squadra_su_griglie = n_squadra_su_griglie - a
            carico_squadre()
        End If
    End Sub
    ''' <summary>
    ''' Steps forward by the same a with no upper limit, so the window can pass the highest team
    ''' number.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button8.Click
        Dim a As Integer = 3
        If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
            a = 1
        End If
        n_squadra_su_griglie = n_squadra_su_griglie + a
        carico_squadre()
    End Sub
    ''' <summary>
    ''' Jumps back 12 teams (3 for the two special disciplines), again only while
    ''' n_squadra_su_griglie is above the step.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button6.Click
        'NUMERO SQUADRA
        Dim a As Integer = 12
        If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
            a = 3
        End If
        If n_squadra_su_griglie > a Then
            n_squadra_su_griglie = n_squadra_su_griglie - a
            carico_squadre()
        End If

    End Sub

    ''' <summary>
    ''' Jumps forward 12 teams (3 for the special disciplines) with no upper bound.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button5.Click
        Dim a As Integer = 12
        If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
            a = 3
        End If
        n_squadra_su_griglie = n_squadra_su_griglie + a
        carico_squadre()
    End Sub

    ''' <summary>
    ''' Returns the grids to team 1.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button9.Click
        n_squadra_su_griglie = 1
        carico_squadre()
    End Sub

    ''' <summary>
    ''' Moves to the last page, so the highest team number of the selected competition is the last
    ''' one shown.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button10.Click
        Dim a As Integer
        Dim f_d As DataRow()


        ' Only teams of the competition vg_gara_sel count. With no rows nothing changes and no
        ' reload happens.
        f_d = ds_squadre.Select("gara=" & vg_gara_sel)
        If f_d.Length > 0 Then
            Dim dt As DataTable
            dt = f_d.CopyToDataTable

            Dim num_max_casella As DataTable
            ' Keeps one row per distinct squadra value.
            num_max_casella = dt.DefaultView.ToTable(True, "squadra")


            Dim dv As DataView = num_max_casella.DefaultView
            ' Sorting descending puts the highest team number in row 0.
            dv.Sort = "squadra DESC"
            Dim dt_max As DataTable = dv.ToTable()

            a = 12
            If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                a = 3
            End If

            ' Example with a = 12: if the highest team is 20, the start is 20 - 11 = 9, so teams 9
            ' to 20 are shown. If the highest team is 12 or less, the start is 1.
            If dt_max.Rows(0).Item("squadra") > a Then
                n_squadra_su_griglie = dt_max.Rows(0).Item("squadra") - (a - 1)
            Else
                n_squadra_su_griglie = 1
            End If
            carico_squadre()

        End If

    End Sub

    ''' <summary>
    ''' Moves to the previous series shown in Label3, never below 1.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        If CDbl(Label3.Text) > 1 Then
            ' A pick still waiting for its target is cancelled before the lists reload, so the
            ' stored values cannot be applied to rows of another series.
            If flag_griglia_di_partenza > 0 Then
                elimina_evidenza()
                flag_griglia_di_partenza = 0
                flag_griglia_di_arrivo = 0
                Me.Cursor = Cursors.Arrow
            End If
            ' Label3 holds the series number as text: it is read with CDbl and written back as a
            ' number.
            Label3.Text = CDbl(Label3.Text) - 1
            ' The entry list is reloaded before the team grids, both for the new series.
            carico_da_iscrivere()
            carico_squadre()
        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.Click

        ' Moves to the next series, never above numero_di_serie, with the same cancelling of a
        ' pending pick.
        If CDbl(Label3.Text) < numero_di_serie Then
            If flag_griglia_di_partenza > 0 Then
                elimina_evidenza()
                flag_griglia_di_partenza = 0
                flag_griglia_di_arrivo = 0
                Me.Cursor = Cursors.Arrow
            End If


            Label3.Text = CDbl(Label3.Text) + 1
            carico_da_iscrivere()
            carico_squadre()
        End If


    End Sub

    ''' <summary>
    ''' Double-click on the entry list either picks a competitor to move (state 0), cancels its own
    ''' pick (state 100), or receives a competitor picked earlier from team grid 1 to 16.
    ''' </summary>
    Private Sub DataGridView1_doubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles DataGridView1.DoubleClick



        Select Case flag_griglia_di_partenza
            Case 0
                ' An empty list has no row to pick, so the click is ignored.
                If dt_da_associare.Rows.Count > 0 Then


                    valore_nome_da_spostare = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value.ToString
                    valore_criterio_da_spostare = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value.ToString
                    ' Column order depends on vg_flag_vis. For views 0, 1, 2, 10, 11 and 12 the
                    ' nationality is in column 5. In the other views it moves to column 2 and bib,
                    ' team and AM/PM shift one column right.
                    Select Case vg_flag_vis
                        Case 0, 1, 2, 10, 11, 12
                            valore_pettorale_da_spostare = CInt(DataGridView1.Item(2, DataGridView1.CurrentRow.Index).Value)
                            valore_team_da_spostare = DataGridView1.Item(3, DataGridView1.CurrentRow.Index).Value.ToString
                            valore_AMPM_di_partenza = CInt(DataGridView1.Item(4, DataGridView1.CurrentRow.Index).Value)
                            valore_naz_da_spostare = DataGridView1.Item(5, DataGridView1.CurrentRow.Index).Value.ToString



                        Case Else
                            valore_naz_da_spostare = DataGridView1.Item(2, DataGridView1.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = CInt(DataGridView1.Item(3, DataGridView1.CurrentRow.Index).Value)
                            valore_team_da_spostare = DataGridView1.Item(4, DataGridView1.CurrentRow.Index).Value.ToString
                            valore_AMPM_di_partenza = CInt(DataGridView1.Item(5, DataGridView1.CurrentRow.Index).Value)
                    End Select
                    ' 100 marks the entry list as the source, so the next double-click on a team
                    ' grid is treated as the target.
                    flag_griglia_di_partenza = 100


                    Dim r As New riga_selezionata
                    r.n_riga = DataGridView1.CurrentRow.Index
                    r.colore = "giallo"
                    r.n_colonne = 2
                    ' The row is shown in yellow until elimina_evidenza clears it. The last
                    ' argument is 0 here and 1 for the team grids.
                    colore_su_riga(DataGridView1, r, 0)

                    ' The hand cursor shows that a target is awaited. Every path that ends the
                    ' pick restores the arrow.
                    Me.Cursor = Cursors.Hand
                End If

            ' A second double-click on the list while a list pick is pending cancels it without
            ' any update.
            Case 100
                elimina_evidenza()
                flag_griglia_di_partenza = 0
                flag_griglia_di_arrivo = 0
                Me.Cursor = Cursors.Arrow

            ' A competitor picked from a team grid is dropped back onto the list. Arrival 100
            ' tells aggiornamento_squadra that the target is the entry list, and no target row
            ' data is collected.
            Case 1 To 16
                elimina_evidenza()

                flag_griglia_di_arrivo = 100
                aggiornamento_squadra()
                flag_griglia_di_partenza = 0
                flag_griglia_di_arrivo = 0
                Me.Cursor = Cursors.Arrow
        End Select

    End Sub

    ''' <summary>
    ''' Pick or drop on the first team grid. As a source it sets state 1; as a target it sets
    ''' arrival 1.
    ''' </summary>
    Private Sub DataGridView11_CellMousedoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles DataGridView11.CellMouseDoubleClick


        Select Case flag_griglia_di_partenza
            Case 0
                Select Case vg_flag_vis
                    Case 0, 1, 2, 10, 11, 12
                        ' Only an occupied slot can be picked. An empty cell or the "---"
                        ' placeholder in the name column leaves the state at 0.
                        If DataGridView11.Item(2, DataGridView11.CurrentRow.Index).Value <> "" And DataGridView11.Item(2, DataGridView11.CurrentRow.Index).Value <> "---" Then
                            flag_griglia_di_partenza = 1
                            valore_bib_da_spostare = CInt(DataGridView11.Item(0, DataGridView11.CurrentRow.Index).Value)
                            valore_criterio_da_spostare = DataGridView11.Item(1, DataGridView11.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView11.Item(2, DataGridView11.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = CInt(DataGridView11.Item(3, DataGridView11.CurrentRow.Index).Value)
                            valore_team_da_spostare = DataGridView11.Item(4, DataGridView11.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView11.Item(6, DataGridView11.CurrentRow.Index).Value.ToString
                            ' The slot position (pedana) is the grid row index plus 1, so the
                            ' first row is position 1.
                            valore_pedana_da_spostare = DataGridView11.CurrentRow.Index + 1
                            Dim r As New riga_selezionata
                            r.n_riga = DataGridView11.CurrentRow.Index
                            r.colore = "giallo"
                            r.n_colonne = 2
                            colore_su_riga(DataGridView11, r, 1)

                            Me.Cursor = Cursors.Hand

                        End If
                    Case Else
                        ' In the other views the name is in column 3, after the nationality in
                        ' column 2, so the occupied-slot test uses column 3.
                        If DataGridView11.Item(3, DataGridView11.CurrentRow.Index).Value <> "" And DataGridView11.Item(3, DataGridView11.CurrentRow.Index).Value <> "---" Then
                            flag_griglia_di_partenza = 1
                            valore_bib_da_spostare = CInt(DataGridView11.Item(0, DataGridView11.CurrentRow.Index).Value)
                            valore_criterio_da_spostare = DataGridView11.Item(1, DataGridView11.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView11.Item(2, DataGridView11.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView11.Item(3, DataGridView11.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = CInt(DataGridView11.Item(4, DataGridView11.CurrentRow.Index).Value)
                            valore_team_da_spostare = DataGridView11.Item(5, DataGridView11.CurrentRow.Index).Value.ToString

                            valore_pedana_da_spostare = DataGridView11.CurrentRow.Index + 1
                            Dim r As New riga_selezionata
                            r.n_riga = DataGridView11.CurrentRow.Index
                            r.colore = "giallo"
                            ' In this layout n_colonne is 3 instead of 2.
                            r.n_colonne = 3
                            colore_su_riga(DataGridView11, r, 1)

                            Me.Cursor = Cursors.Hand


                        End If


                End Select
                ' The team number and AM/PM come from the labels over this grid. They are written
                ' even when no slot was picked, but they are only used once the flag is non-zero.
                valore_squadra_di_partenza = CInt(Label51.Text)

                ' Any label text other than "AM" counts as PM (1).
                If Label14.Text = "AM" Then
                    valore_AMPM_di_partenza = 0
                Else
                    valore_AMPM_di_partenza = 1
                End If

            ' A pending pick from the list (100) or from any team grid, including this same one,
            ' makes this row the target.
            Case 100, 1 To 16
                elimina_evidenza()
                ' The target position uses the same 1-based row numbering as the source position.
                nuova_pedana = DataGridView11.CurrentRow.Index + 1
                nuova_squadra = CInt(Label51.Text)

                ' A hidden AM/PM label gives 99 as the AM/PM value instead of 0 or 1.
                If Label14.Visible = True Then
                    If Label14.Text = "AM" Then
                        nuovo_AMPM = 0
                    Else
                        nuovo_AMPM = 1
                    End If
                Else
                    nuovo_AMPM = 99
                End If
                ' The target bib is read only from a non-empty cell, so valore_bib_di_arrivo is
                ' left unchanged when the target slot has no bib.
                If DataGridView11.Item(0, DataGridView11.CurrentRow.Index).Value <> "" Then
                    valore_bib_di_arrivo = CInt(DataGridView11.Item(0, DataGridView11.CurrentRow.Index).Value)
                End If
                ' The arrival grid number must be set before aggiornamento_squadra, which gets
                ' source and target only from these shared fields.
                flag_griglia_di_arrivo = 1

                aggiornamento_squadra()
                ' Both flags go back to 0 after the update, so the next double-click starts a new
                ' pick.
                flag_griglia_di_partenza = 0
                flag_griglia_di_arrivo = 0
                Me.Cursor = Cursors.Arrow
        End Select
    End Sub

    ''' <summary>
    ''' Same pick and drop logic for the second team grid, using Label52 for the team number and
    ''' Label15 for AM/PM, with state and arrival value 2.
    ''' </summary>
    Private Sub DataGridView12_CellMousedoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles DataGridView12.CellMouseDoubleClick


        Select Case flag_griglia_di_partenza
            Case 0
                Select Case vg_flag_vis
                    Case 0, 1, 2, 10, 11, 12
                        If DataGridView12.Item(2, DataGridView12.CurrentRow.Index).Value <> "" And DataGridView12.Item(2, DataGridView12.CurrentRow.Index).Value <> "---" Then
                            ' State 2 records the second grid as the source.
                            flag_griglia_di_partenza = 2
                            valore_bib_da_spostare = CInt(DataGridView12.Item(0, DataGridView12.CurrentRow.Index).Value)
                            valore_criterio_da_spostare = DataGridView12.Item(1, DataGridView12.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView12.Item(2, DataGridView12.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = CInt(DataGridView12.Item(3, DataGridView12.CurrentRow.Index).Value)
                            valore_team_da_spostare = DataGridView12.Item(4, DataGridView12.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView12.Item(6, DataGridView12.CurrentRow.Index).Value.ToString

                            valore_pedana_da_spostare = DataGridView12.CurrentRow.Index + 1
                            Dim r As New riga_selezionata
                            r.n_riga = DataGridView12.CurrentRow.Index
                            r.colore = "giallo"
                            r.n_colonne = 2
                            colore_su_riga(DataGridView12, r, 1)

                            Me.Cursor = Cursors.Hand

                        End If
                    Case Else
                        If DataGridView12.Item(3, DataGridView12.CurrentRow.Index).Value <> "" And DataGridView12.Item(3, DataGridView12.CurrentRow.Index).Value <> "---" Then
                            flag_griglia_di_partenza = 2
                            valore_bib_da_spostare = CInt(DataGridView12.Item(0, DataGridView12.CurrentRow.Index).Value)
                            valore_criterio_da_spostare = DataGridView12.Item(1, DataGridView12.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView12.Item(2, DataGridView12.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView12.Item(3, DataGridView12.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = CInt(DataGridView12.Item(4, DataGridView12.CurrentRow.Index).Value)
                            valore_team_da_spostare = DataGridView12.Item(5, DataGridView12.CurrentRow.Index).Value.ToString

                            valore_pedana_da_spostare = DataGridView12.CurrentRow.Index + 1
                            Dim r As New riga_selezionata
                            r.n_riga = DataGridView12.CurrentRow.Index
                            r.colore = "giallo"
                            r.n_colonne = 3
                            colore_su_riga(DataGridView12, r, 1)

                            Me.Cursor = Cursors.Hand

                        End If

                End Select
                valore_squadra_di_partenza = CInt(Label52.Text)
                If Label15.Text = "AM" Then
                    valore_AMPM_di_partenza = 0
                Else
                    valore_AMPM_di_partenza = 1
                End If
            ' Drop onto the second grid from the list or from any team grid.
            Case 100, 1 To 16
                elimina_evidenza()
                nuova_pedana = DataGridView12.CurrentRow.Index + 1
                nuova_squadra = CInt(Label52.Text)
                If Label15.Visible = True Then
                    If Label15.Text = "AM" Then
                        nuovo_AMPM = 0
                    Else
                        nuovo_AMPM = 1
                    End If
                Else
                    nuovo_AMPM = 99
                End If
                If DataGridView12.Item(0, DataGridView12.CurrentRow.Index).Value <> "" Then
                    valore_bib_di_arrivo = CInt(DataGridView12.Item(0, DataGridView12.CurrentRow.Index).Value)
                End If
                ' Arrival 2 names the second grid as the target.
                flag_griglia_di_arrivo = 2


                aggiornamento_squadra()
                flag_griglia_di_partenza = 0
                flag_griglia_di_arrivo = 0
                Me.Cursor = Cursors.Arrow
        End Select
    End Sub

    ''' <summary>
    ''' Same pick and drop logic for the third team grid, using Label53 for the team number and
    ''' Label16 for AM/PM, with state and arrival value 3.
    ''' </summary>
    Private Sub DataGridView13_CellMousedoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles DataGridView13.CellMouseDoubleClick

        Select Case flag_griglia_di_partenza
            Case 0
                Select Case vg_flag_vis
                    Case 0, 1, 2, 10, 11, 12
                        If DataGridView13.Item(2, DataGridView13.CurrentRow.Index).Value <> "" And DataGridView13.Item(2, DataGridView13.CurrentRow.Index).Value <> "---" Then
                            ' State 3 records the third grid as the source.
                            flag_griglia_di_partenza = 3
                            valore_bib_da_spostare = CInt(DataGridView13.Item(0, DataGridView13.CurrentRow.Index).Value)
                            valore_criterio_da_spostare = DataGridView13.Item(1, DataGridView13.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView13.Item(2, DataGridView13.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = CInt(DataGridView13.Item(3, DataGridView13.CurrentRow.Index).Value)
                            valore_team_da_spostare = DataGridView13.Item(4, DataGridView13.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView13.Item(6, DataGridView13.CurrentRow.Index).Value.ToString

                            valore_pedana_da_spostare = DataGridView13.CurrentRow.Index + 1
                            Dim r As New riga_selezionata
                            r.n_riga = DataGridView13.CurrentRow.Index
                            r.colore = "giallo"
                            r.n_colonne = 2
                            colore_su_riga(DataGridView13, r, 1)

                            Me.Cursor = Cursors.Hand

                        End If
                    Case Else
                        If DataGridView13.Item(3, DataGridView13.CurrentRow.Index).Value <> "" And DataGridView13.Item(3, DataGridView13.CurrentRow.Index).Value <> "---" Then
                            flag_griglia_di_partenza = 3
                            valore_bib_da_spostare = CInt(DataGridView13.Item(0, DataGridView13.CurrentRow.Index).Value)
                            valore_criterio_da_spostare = DataGridView13.Item(1, DataGridView13.CurrentRow.Index).Value.ToString
                            valore_naz_da_spostare = DataGridView13.Item(2, DataGridView13.CurrentRow.Index).Value.ToString
                            valore_nome_da_spostare = DataGridView13.Item(3, DataGridView13.CurrentRow.Index).Value.ToString
                            valore_pettorale_da_spostare = CInt(DataGridView13.Item(4, DataGridView13.CurrentRow.Index).Value)
                            valore_team_da_spostare = DataGridView13.Item(5, DataGridView13.CurrentRow.Index).Value.ToString

                            valore_pedana_da_spostare = DataGridView13.CurrentRow.Index + 1
                            Dim r As New riga_selezionata
                            r.n_riga = DataGridView13.CurrentRow.Index
                            r.colore = "giallo"
                            r.n_colonne = 3
                            colore_su_riga(DataGridView13, r, 1)

                            Me.Cursor = Cursors.Hand

                        End If


                End Select
                valore_squadra_di_partenza = CInt(Label53.Text)
                If Label16.Text = "AM" Then
                    valore_AMPM_di_partenza = 0
                Else
                    valore_AMPM_di_partenza = 1
                End If

            ' Drop onto the third grid from the list or from any team grid.
            Case 100, 1 To 16
                elimina_evidenza()
                nuova_pedana = DataGridView13.CurrentRow.Index + 1
                nuova_squadra = CInt(Label53.Text)
                If Label16.Visible = True Then
                    If Label16.Text = "AM" Then
                        nuovo_AMPM = 0
                    Else
                        nuovo_AMPM = 1
                    End If
                Else
                    nuovo_AMPM = 99
                End If
                If DataGridView13.Item(0, DataGridView13.CurrentRow.Index).Value <> "" Then
                    valore_bib_di_arrivo = DataGridView13.Item(0, DataGridView13.CurrentRow.Index).Value
                End If
                ' Arrival 3 names the third grid as the target before the update runs.
                flag_griglia_di_arrivo = 3


                aggiornamento_squadra()
                flag_griglia_di_partenza = 0
                flag_griglia_di_arrivo = 0
                Me.Cursor = Cursors.Arrow
        End Select
    End Sub
End Class
