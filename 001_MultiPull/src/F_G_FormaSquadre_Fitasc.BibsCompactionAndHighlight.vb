' Assigns shooters their bib numbers, keeps a squad's station numbers consecutive, and clears the
' row highlight in the form's grids. compatto_squadra_aggiorno_bib renumbers the stations of a
' squad's series-1 rows from 1 upward. It may then call aggiorno_bib_tir for each shooter it
' moved, which recomputes that shooter's bib and writes it back. Each change goes to the database
' through operate_db_multi and is copied into the in-memory ds_squadre or ds_tiratori row.
' AcceptChanges is then called so the cached tables stay marked as unchanged.
Option Strict Off
Imports MultiPullObjectModelSpotLight

Partial Public Class F_G_FormaSquadre_Fitasc
    Inherits System.Windows.Forms.Form


#Region "Routine standard"


    ''' <summary>
    ''' Works out the bib for the shooter with pettorale_1, standing on station pedana_1 of squad
    ''' squadra_1, and stores it with an updated squad string. The stored federation bib wins over
    ''' the computed one. A computed bib that clashes with another shooter's bib is moved past the
    ''' highest bib in use.
    ''' </summary>
    Private Sub aggiorno_bib_tir(ByVal squadra_1 As Integer, ByVal pedana_1 As Integer, ByVal pettorale_1 As Integer)
        Dim par_db As New U_OpenDB.parametri_operate_db
        Dim bib_calcolato As Integer
        Dim row() As DataRow
        Dim row1() As DataRow
        'F_Squadre_aggiorno_bib n'est pas bon

        'gere le cas JS: squadre par équipe
        If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
            ' For the two disciplines nome_disciplina(9) and (15), each earlier squad with a
            ' non-null orario in series 1 adds its morning or afternoon shooter count plus
            ' bib_start. Earlier squads with no series-1 row or a null orario add nothing.
            For i As Integer = 1 To squadra_1 - 1
                Dim rowSquad() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie = '" & 1 & "' AND squadra= " & i)
                If rowSquad.Length > 0 Then
                    If Not IsDBNull(rowSquad(0)("orario")) Then
                        If rowSquad(0)("orario") = 0 Then
                            'matin
                            bib_calcolato += vg_tir_squadra_2013_mattino + bib_start
                        Else
                            'après midi
                            bib_calcolato += vg_tir_squadra_2013_pomeriggio + bib_start
                        End If
                    End If
                End If
            Next
            bib_calcolato += pedana_1 + bib_start
        Else
            ' Six bibs are reserved per squad. For example, squad 3, station 2 and bib_start 0
            ' give 2 + 2*6 + 0 = 14.
            bib_calcolato = pedana_1 + (squadra_1 - 1) * 6 + bib_start
        End If

        'Verifica se esiste già un tiratore con lo stesso pettorale
        'Se esiste prendo il bib dalla query
        'Se non esiste attribuisco quello calcolato
        row = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & pettorale_1)
        If row.Length > 0 Then
            ' A non-null, non-zero bib_fed is always kept as it is, so the clash check below is
            ' skipped for that shooter.
            If Not IsDBNull(row(0)("bib_fed")) AndAlso row(0)("bib_fed") <> 0 Then
                bib_calcolato = CInt(row(0)("bib_fed"))
            Else
            'Cerca il bib maggiore e lo incrementa di 1
            'se coincide con il bibcalcolato
            Dim row_t() As DataRow
            Dim sorted As DataView
            Dim sortedTable As DataTable
            ' The clash check only runs when the shooter exists and has no usable bib_fed. It
            ' compares against every other shooter of the same gara.
            row_t = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale<>" & pettorale_1)
            If row_t.Length > 0 Then
                Dim rowCopiedTable As DataTable = row_t.CopyToDataTable()
                sorted = rowCopiedTable.DefaultView
                ' The sort is ascending, so the last row of sortedTable holds the highest bib
                ' among the other shooters.
                sorted.Sort = "bib"
                sortedTable = sorted.ToTable
                If sortedTable.Rows.Count > 0 Then
                    For a As Integer = 0 To sortedTable.Rows.Count - 1
                        If bib_calcolato = sortedTable.Rows(a).Item("bib") Then
                            MsgBox(Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg29)
                            ' On the first match the user is warned and the bib becomes highest
                            ' bib + 1 + bib_start. For example, with other bibs 3, 7 and 12 and
                            ' bib_start 0, a computed 7 becomes 13.
                            bib_calcolato = sortedTable.Rows(sortedTable.Rows.Count - 1).Item("bib") + 1 + bib_start
                            Exit For
                        End If
                    Next
                End If
            End If

            End If
        End If

        ' The shooter row is read again. If no row matches pettorale_1, nothing is written and the
        ' computed bib is dropped.
        row1 = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & pettorale_1)

        If row1.Length > 0 Then
            Dim squadra_pettorale As String = row1(0)("squadra")

            ' The Mid statement overwrites the first numero_di_serie characters in place with
            ' those of squadra_uno_base. The string keeps its length, and characters past
            ' numero_di_serie are kept.
            For i = 1 To numero_di_serie
                Mid(squadra_pettorale, i, 1) = Mid(squadra_uno_base, i, 1)
            Next
            ' Single quotes are doubled so the squad string stays a valid SQL literal. The numeric
            ' values are joined into the query as they are.
            par_db.query_operate = "UPDATE tab_tiratori SET squadra = '" & Replace(squadra_pettorale, "'", "''") & "', bib=" & bib_calcolato & " WHERE gara =" & vg_gara_sel & " AND pettorale=" & pettorale_1
            operate_db_multi(par_db)
            ' The cached row is set to the values just written, and AcceptChanges stops it from
            ' showing as a pending change.
            row1(0)("squadra") = squadra_pettorale
            row1(0)("bib") = bib_calcolato
            ds_tiratori.AcceptChanges()

        End If
    End Sub

    ''' <summary>
    ''' Closes the gaps in the station numbers of squad squadra_1 in series 1 and updates
    ''' tab_squadre and ds_squadre to match. When bib_cambiato_1 ends up as 1, it also recalculates
    ''' the bibs of moved shooters.
    ''' </summary>
    Private Sub compatto_squadra_aggiorno_bib(ByVal squadra_1 As Integer, ByVal bib_cambiato As Integer)
        'Riprende la compattazione della funzione F_Squadre_compatta
        'Trasforma le pedane se non sono consecutive e
        'aggiorna il campo pedana in tab_squadre ed il bib dei tiratori

        'GERE CAS JS: l'équipe se compact automatiquement en début et fin de tir


        Dim par_db As New U_OpenDB.parametri_operate_db
        Dim row() As DataRow
        Dim bib_cambiato_1 As Integer = 0

        'F_Squadre_aggiorno_bib non è corretta

        'GERE CAS JS: on ne compact pas automatiquement l'équipe

        If bib_cambiato = 10 Then
            Dim stringa_msg_0 As String = Resources.Master.Resources.stringhe.epmenu_msgrichiesta
            Dim tipo_msg_0 As Integer = 1
            Dim stringa_msg_1 As String = Resources.Master.Resources.stringhe.F_Squadre_compatta
            Dim stringa_msg_2 As String = Resources.Master.Resources.stringhe.epmenu_msgprocedere
            Dim stringa_msg_3 As String = Resources.Master.Resources.stringhe.DC_Squadre_msg5
            Dim stringa_msg_4 As String = Resources.Master.Resources.stringhe.DC_Squadre_msg4

            ' The value 10 means the user is asked first. The bib recalculation is enabled only if
            ' appo_num is 0 after the dialog closes.
            Dim msgbox_sino As New U_MsgBox_sino(stringa_msg_0, tipo_msg_0, stringa_msg_1, stringa_msg_2, stringa_msg_3, stringa_msg_4)
            msgbox_sino.ShowDialog()
            Me.Refresh()
            If appo_num = 0 Then
                bib_cambiato_1 = 1
            End If
        Else
            ' Any other value is passed through, so only 1 turns on the bib recalculation.
            bib_cambiato_1 = bib_cambiato
        End If

        row = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie = '" & 1 & "' AND squadra= " & squadra_1)
        If row.Length > 0 Then
            Dim UnionTable = row.CopyToDataTable()
            Dim sorted As DataView = UnionTable.DefaultView
            ' Sorting a copy by station gives the target order. The new station of each row is its
            ' position in that order plus 1.
            sorted.Sort = "pedana ASC"

            Dim sortedTable = sorted.ToTable
            For j As Integer = 0 To sortedTable.Rows.Count - 1
                ' Only rows whose station differs from their position are rewritten. For example,
                ' stations 1, 3 and 5 become 1, 2 and 3, so only the second and third rows are
                ' updated.
                If sortedTable.Rows(j).Item("pedana") <> j + 1 Then
                    par_db.query_operate = "UPDATE tab_squadre SET pedana = " & j + 1 & " WHERE gara =" & vg_gara_sel & " AND squadra=" & squadra_1 & _
                                         " AND pettorale=" & sortedTable.Rows(j).Item("pettorale") & " AND serie = '" & 1 & "'"
                    operate_db_multi(par_db)
                    ' The cached ds_squadre row is updated to match the database, so later Select
                    ' calls see the new station.
                    Dim row_sq() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra_1 & _
                                                                 " AND pettorale=" & sortedTable.Rows(j).Item("pettorale") & " AND serie = '" & 1 & "'")
                    If row_sq.Length > 0 Then
                        row_sq(0)("pedana") = j + 1
                        ds_squadre.AcceptChanges()
                    End If


                    ' Bibs are recalculated only for shooters whose station changed, using their
                    ' new station number.
                    If bib_cambiato_1 = 1 Then
                        aggiorno_bib_tir(squadra_1, j + 1, sortedTable.Rows(j).Item("pettorale"))
                    End If
                End If
            Next
            'Cancella le altre serie
            cancello_serie_successive(squadra_1)
            ' The removal of later series and this call run only when the squad has series-1 rows.
            ' A squad without them is left unchanged.
            rotazione_squadra_a_tutte_le_serie(squadra_1, 0, 0, 0, 0, 0)

        End If

    End Sub


    ''' <summary>
    ''' Puts the current row of the active grid back to the normal colour. flag_griglia_di_partenza
    ''' picks the grid, and vg_flag_vis sets how many columns are recoloured.
    ''' </summary>
    Private Sub elimina_evidenza()
        Dim attr_grid As New riga_selezionata


        attr_grid.colore = "normale"

        ' The display modes 0, 1, 2, 10, 11 and 12 colour three columns, and every other mode
        ' colours four.
        Select Case vg_flag_vis
            Case 0, 1, 2, 10, 11, 12
                attr_grid.n_colonne = 3
            Case Else
                attr_grid.n_colonne = 4
        End Select

        Select Case flag_griglia_di_partenza
            ' The main grid DataGridView1 colours one column fewer than the others in each display
            ' mode.
            Case 100
                attr_grid.n_riga = DataGridView1.CurrentRow.Index
                Select Case vg_flag_vis
                    Case 0, 1, 2, 10, 11, 12
                        attr_grid.n_colonne = 2
                    Case Else
                        attr_grid.n_colonne = 3
                End Select
                colore_su_riga(DataGridView1, attr_grid, 0)
            ' Values 1 to 12 map to DataGridView11 through DataGridView22. Any other value leaves
            ' every grid unchanged.
            Case 1
                attr_grid.n_riga = DataGridView11.CurrentRow.Index
                colore_su_riga(DataGridView11, attr_grid, 0)
            Case 2
                attr_grid.n_riga = DataGridView12.CurrentRow.Index
                colore_su_riga(DataGridView12, attr_grid, 0)
            Case 3
                attr_grid.n_riga = DataGridView13.CurrentRow.Index
                colore_su_riga(DataGridView13, attr_grid, 0)
            Case 4
                attr_grid.n_riga = DataGridView14.CurrentRow.Index
                colore_su_riga(DataGridView14, attr_grid, 0)
            Case 5
                attr_grid.n_riga = DataGridView15.CurrentRow.Index
                colore_su_riga(DataGridView15, attr_grid, 0)
            Case 6
                attr_grid.n_riga = DataGridView16.CurrentRow.Index
                colore_su_riga(DataGridView16, attr_grid, 0)
            Case 7
                attr_grid.n_riga = DataGridView17.CurrentRow.Index
                colore_su_riga(DataGridView17, attr_grid, 0)
            Case 8
                attr_grid.n_riga = DataGridView18.CurrentRow.Index
                colore_su_riga(DataGridView18, attr_grid, 0)
            Case 9
                attr_grid.n_riga = DataGridView19.CurrentRow.Index
                colore_su_riga(DataGridView19, attr_grid, 0)
            Case 10
                attr_grid.n_riga = DataGridView20.CurrentRow.Index
                colore_su_riga(DataGridView20, attr_grid, 0)
            Case 11
                attr_grid.n_riga = DataGridView21.CurrentRow.Index
                colore_su_riga(DataGridView21, attr_grid, 0)
            Case 12
                attr_grid.n_riga = DataGridView22.CurrentRow.Index
                colore_su_riga(DataGridView22, attr_grid, 0)
        End Select

    End Sub
#End Region


End Class
