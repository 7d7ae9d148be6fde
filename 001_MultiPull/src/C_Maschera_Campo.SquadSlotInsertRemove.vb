Partial Public Class C_Maschera_Campo
    Inherits UserControl


    ''' <summary>
    ''' Inserts or removes a squad slot on the field in Label158 at the squad in Label159. When
    ''' dt_estrai_nomi has rows and its first row has allegara above 0, a slot is inserted. When
    ''' dt_estrai_nomi is empty, the slot is removed and later squads move down. When it has rows
    ''' but allegara is 0 or less, no table changes, but the views are still refreshed at the end.
    ''' </summary>
    Private Sub Label170_DoubleClick(sender As Object, e As EventArgs) Handles Label170.DoubleClick
        ' flag_oncomm stays 1 until the end of the method, where it is set back to 0.
        Cursor = Cursors.WaitCursor
        ' The flag is set before any table is touched. The matching reset is the method's last
        ' statement, after the views are refreshed, so any code reading flag_oncomm sees 1 for the
        ' whole of the table work and the view update.
        flag_oncomm = 1
        ' The bar restarts from 0 on every run, since an earlier run stops each phase short of its
        ' top. It stays visible until aggiorno_maschere has returned.
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True

        ' parametri_op3 carries the deletes and parametri_op the updates. Each one is reused, with
        ' query_operate overwritten before every call.
        Dim parametri_op As New U_OpenDB.parametri_operate_db
        ' Every DELETE on tab_risultati goes through this object, and every UPDATE on tab_ep_nomi,
        ' tab_odt and tab_ep_risultati goes through parametri_op. The two are never used for the
        ' same statement.
        Dim parametri_op3 As New U_OpenDB.parametri_operate_db
        ' dt_estrai_nomi is not queried again here. It holds what the last aggiorna_griglia loaded
        ' for Label158 and Label159, so the choice between insertion and removal follows the grid
        ' as last shown, not the table at this moment.
        If dt_estrai_nomi.Rows.Count > 0 Then
            ' The Else further down belongs to the row-count test, not to this one. So with rows
            ' present and allegara at 0 or less, neither branch runs and control goes straight to
            ' the refresh and cleanup at the end.
            If dt_estrai_nomi.Rows(0).Item("allegara") > 0 Then
                If dt_estrai_nomi.Rows.Count > 0 Then

                    ' Clearing results, moving production entries and registering results happen
                    ' only when vg_gestigare is 0. In this branch, renumbering and the shooter
                    ' update run for any value.
                    If vg_gestigare = 0 Then

                        ' Shooters in the selected squad and every later one are about to change
                        ' squad. Their stored results for the competition and series are removed
                        ' first, while the name rows still show who sits in each position.
                        Dim dt2 As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" + Label158.Text + " and batteria >= " + Label159.Text + " ORDER BY batteria ASC")
                        ' With no name rows from the selected squad upwards, nothing is cleared.
                        ' The bar then stays at 0 until the renumbering phase moves it.
                        If dt2.Rows.Count > 0 Then
                            ' Each dt2 row is one squad. Its six pettorale columns are the
                            ' shooters cleared below, and its gara and serie apply to all six of
                            ' them.
                            For i As Integer = 0 To dt2.Rows.Count - 1
                                ' A number of zero or less marks an empty position and is skipped.
                                If dt2.Rows(i).Item("pettorale1") > 0 Then
                                    ' The database row and the cached ds_risultati row are both
                                    ' removed, so the cache stays in step with the table.
                                    ' testo_letterale doubles single quotes in the series, which
                                    ' both the SQL literal and the DataTable filter expression
                                    ' require.
                                    parametri_op3.query_operate = "DELETE FROM tab_risultati WHERE gara =" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale1") & " AND serie ='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'"
                                    ' gara and the shooter number are written into the statement
                                    ' without quotes, so they go in as numeric literals. Only
                                    ' serie is quoted. The delete runs once for each position with
                                    ' a positive number.
                                    U_OpenDB.operate_db_multi(parametri_op3)
                                    ' The filter lets the full scan below be skipped when the
                                    ' cache holds nothing for this shooter, competition and
                                    ' series.
                                    If ds_risultati.Select("gara=" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale1") & " AND serie='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'").Length > 0 Then

                                        ' The cache is scanned backwards because AcceptChanges
                                        ' right after Delete removes the row from Rows, which
                                        ' shifts the indexes of the rows after it. Walking down
                                        ' keeps the indexes still to be visited valid.
                                        For j As Integer = ds_risultati.Rows.Count - 1 To 0 Step -1
                                            ' The three values the filter used are checked again
                                            ' in code, row by row. VB's And evaluates all three
                                            ' comparisons, and a cached row is deleted only when
                                            ' shooter, series and competition all equal those of
                                            ' the name row.
                                            If ds_risultati.Rows(j).Item("pettorale") = dt2.Rows(i).Item("pettorale1") And ds_risultati.Rows(j).Item("serie") = dt2.Rows(i).Item("serie") And ds_risultati.Rows(j).Item("gara") = dt2.Rows(i).Item("gara") Then
                                                ds_risultati.Rows(j).Delete()
                                                ' AcceptChanges applies to the whole of
                                                ' ds_risultati. It commits any other pending change
                                                ' in that table too, not only this deletion.
                                                ds_risultati.AcceptChanges()
                                            End If
                                        Next
                                    End If
                                End If

                                ' The same removal is repeated for each of the other five
                                ' positions of the squad.
                                If dt2.Rows(i).Item("pettorale2") > 0 Then
                                    parametri_op3.query_operate = "DELETE FROM tab_risultati WHERE gara =" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale2") & " AND serie ='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'"
                                    U_OpenDB.operate_db_multi(parametri_op3)
                                    ' Select returns the matching rows as an array, and only its
                                    ' length is used. The deletion itself is done by the index
                                    ' scan below, not through the returned rows.
                                    If ds_risultati.Select("gara=" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale2") & " AND serie='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'").Length > 0 Then
                                        For j As Integer = ds_risultati.Rows.Count - 1 To 0 Step -1
                                            If ds_risultati.Rows(j).Item("pettorale") = dt2.Rows(i).Item("pettorale2") And ds_risultati.Rows(j).Item("serie") = dt2.Rows(i).Item("serie") And ds_risultati.Rows(j).Item("gara") = dt2.Rows(i).Item("gara") Then
                                                ds_risultati.Rows(j).Delete()
                                                ds_risultati.AcceptChanges()
                                            End If
                                        Next
                                    End If
                                End If


                                If dt2.Rows(i).Item("pettorale3") > 0 Then
                                    parametri_op3.query_operate = "DELETE FROM tab_risultati WHERE gara =" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale3") & " AND serie ='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'"
                                    U_OpenDB.operate_db_multi(parametri_op3)
                                    ' The filter string takes the same shape as the DELETE: gara
                                    ' and pettorale as unquoted literals and serie between single
                                    ' quotes. The cache check and the database delete therefore
                                    ' test the same three values.
                                    If ds_risultati.Select("gara=" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale3") & " AND serie='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'").Length > 0 Then


                                        For j As Integer = ds_risultati.Rows.Count - 1 To 0 Step -1
                                            If ds_risultati.Rows(j).Item("pettorale") = dt2.Rows(i).Item("pettorale3") And ds_risultati.Rows(j).Item("serie") = dt2.Rows(i).Item("serie") And ds_risultati.Rows(j).Item("gara") = dt2.Rows(i).Item("gara") Then
                                                ds_risultati.Rows(j).Delete()
                                                ds_risultati.AcceptChanges()
                                            End If
                                        Next

                                    End If
                                End If

                                If dt2.Rows(i).Item("pettorale4") > 0 Then
                                    parametri_op3.query_operate = "DELETE FROM tab_risultati WHERE gara =" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale4") & " AND serie ='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'"
                                    U_OpenDB.operate_db_multi(parametri_op3)
                                    If ds_risultati.Select("gara=" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale4") & " AND serie='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'").Length > 0 Then
                                        For j As Integer = ds_risultati.Rows.Count - 1 To 0 Step -1
                                            If ds_risultati.Rows(j).Item("pettorale") = dt2.Rows(i).Item("pettorale4") And ds_risultati.Rows(j).Item("serie") = dt2.Rows(i).Item("serie") And ds_risultati.Rows(j).Item("gara") = dt2.Rows(i).Item("gara") Then
                                                ds_risultati.Rows(j).Delete()
                                                ds_risultati.AcceptChanges()
                                            End If
                                        Next

                                    End If
                                End If

                                If dt2.Rows(i).Item("pettorale5") > 0 Then
                                    parametri_op3.query_operate = "DELETE FROM tab_risultati WHERE gara =" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale5") & " AND serie ='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'"
                                    U_OpenDB.operate_db_multi(parametri_op3)
                                    If ds_risultati.Select("gara=" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale5") & " AND serie='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'").Length > 0 Then
                                        For j As Integer = ds_risultati.Rows.Count - 1 To 0 Step -1
                                            If ds_risultati.Rows(j).Item("pettorale") = dt2.Rows(i).Item("pettorale5") And ds_risultati.Rows(j).Item("serie") = dt2.Rows(i).Item("serie") And ds_risultati.Rows(j).Item("gara") = dt2.Rows(i).Item("gara") Then
                                                ds_risultati.Rows(j).Delete()
                                                ds_risultati.AcceptChanges()
                                            End If
                                        Next

                                    End If
                                End If

                                ' Position 6 is the last one for this squad row. After it, the bar
                                ' advances once for the row, however many of the six positions
                                ' were empty.
                                If dt2.Rows(i).Item("pettorale6") > 0 Then
                                    parametri_op3.query_operate = "DELETE FROM tab_risultati WHERE gara =" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale6") & " AND serie ='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'"
                                    U_OpenDB.operate_db_multi(parametri_op3)
                                    If ds_risultati.Select("gara=" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale6") & " AND serie='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'").Length > 0 Then

                                        For j As Integer = ds_risultati.Rows.Count - 1 To 0 Step -1
                                            If ds_risultati.Rows(j).Item("pettorale") = dt2.Rows(i).Item("pettorale6") And ds_risultati.Rows(j).Item("serie") = dt2.Rows(i).Item("serie") And ds_risultati.Rows(j).Item("gara") = dt2.Rows(i).Item("gara") Then
                                                ds_risultati.Rows(j).Delete()
                                                ds_risultati.AcceptChanges()
                                            End If
                                        Next

                                    End If
                                End If

                                ' The three phases share the bar: 0 to 30 for clearing results, 30
                                ' to 60 for renumbering, and 60 to 100 for reassigning. Because i
                                ' runs only to Count minus 1, each phase stops short of its top.
                                ' With 4 rows this one reaches 0, 7.5, 15 and 22.5 before
                                ' rounding.
                                ProgressBar1.Value = (i / dt2.Rows.Count) * 30


                            Next
                        End If
                    End If

                    ' Squads are shifted up one in descending order so that each row moves into a
                    ' number that has already been vacated. With squads 3, 4 and 5 and an
                    ' insertion at 3, squad 5 becomes 6, then 4 becomes 5, then 3 becomes 4, which
                    ' leaves 3 free. In ascending order, 3 would become 4 first, and the next
                    ' statement, which matches batteria=4, would then move both rows together.
                    Dim dt_nomi_scorr As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & dt_estrai_nomi.Rows(0).Item("n_campo") & " AND batteria >= " & dt_estrai_nomi.Rows(0).Item("batteria") & " ORDER BY batteria DESC")
                    ' If no name rows exist from the selected squad up, nothing is renumbered. The
                    ' bar then goes straight from the clearing phase to the result phase.
                    If dt_nomi_scorr.Rows.Count > 0 Then
                        ' Because the rows come in descending order, i = 0 is the highest squad,
                        ' and the bar formula gives its smallest value there.
                        For i As Integer = 0 To dt_nomi_scorr.Rows.Count - 1
                            ' The new number is computed from the row as it was read, before any
                            ' update. For squad 7 this gives SET batteria = 8 WHERE ... AND
                            ' batteria=7. n_campo comes from dt_estrai_nomi, which
                            ' aggiorna_griglia loaded with the Label158 filter, so it names the
                            ' same field unless the label has changed since.
                            parametri_op.query_operate = "UPDATE tab_ep_nomi SET batteria = " & (dt_nomi_scorr.Rows(i).Item("batteria") + 1) & " WHERE n_campo=" & dt_estrai_nomi.Rows(0).Item("n_campo") & " AND batteria=" & dt_nomi_scorr.Rows(i).Item("batteria")
                            U_OpenDB.operate_db_multi(parametri_op)

                            'spostamento produzione []
                            If vg_gestigare = 0 Then
                                ' Production entries follow their squad. Entries matching the
                                ' field, old squad number, competition and day of the name row get
                                ' the same new number as the names.
                                parametri_op.query_operate = "UPDATE tab_odt SET batteria = " & (dt_nomi_scorr.Rows(i).Item("batteria") + 1) & " WHERE campo=" & dt_nomi_scorr.Rows(i).Item("n_campo") & " AND batteria = " & dt_nomi_scorr.Rows(i).Item("batteria") & " AND gara=" & dt_nomi_scorr.Rows(i).Item("gara") & " AND giorno=" & dt_nomi_scorr.Rows(i).Item("giorno")
                                ' In tab_odt the field column is campo, not n_campo. gara and
                                ' giorno are written without quotes, as literals built from the
                                ' name row, and the statement uses the squad number from before
                                ' the shift.
                                U_OpenDB.operate_db_multi(parametri_op)

                                ' The cache scan runs only when ds_odt holds rows. The database
                                ' update above has already run either way.
                                If ds_odt.Rows.Count > 0 Then
                                    ' Cached production rows are matched on the squad number
                                    ' before the change. The outer loop runs from the highest
                                    ' squad down, so a row already moved to n+1 is not matched
                                    ' again when squad n is handled.
                                    For k As Integer = ds_odt.Rows.Count - 1 To 0 Step -1
                                        ' All four values must match for a cached entry to move.
                                        ' Entries for another competition or day on the same field
                                        ' and squad keep their number.
                                        If ds_odt.Rows(k).Item("campo") = dt_nomi_scorr.Rows(i).Item("n_campo") And ds_odt.Rows(k).Item("batteria") = dt_nomi_scorr.Rows(i).Item("batteria") And ds_odt.Rows(k).Item("gara") = dt_nomi_scorr.Rows(i).Item("gara") And ds_odt.Rows(k).Item("giorno") = dt_nomi_scorr.Rows(i).Item("giorno") Then
                                            ' The new cached value is the old one plus 1, the same
                                            ' number just written to tab_odt, so cache and table
                                            ' agree after each squad.
                                            ds_odt.Rows(k).Item("batteria") += 1
                                            ' AcceptChanges marks the edited row as unchanged. The
                                            ' table was already updated by the statement above, so
                                            ' the cache holds no pending edit.
                                            ds_odt.AcceptChanges()
                                        End If
                                    Next
                                End If

                            End If
                            'spostamento produzione []


                            ProgressBar1.Value = 30 + ((i / dt_nomi_scorr.Rows.Count) * 30)
                        Next

                    End If

                    ' The result rows of the selected squad keep their number and become the
                    ' inserted empty slot, so their shooter is set to 0 and flag to 1. The
                    ' statement matches every row of the squad, so each pass writes the same
                    ' values.
                    Dim dt_ep_risultati As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" + Label158.Text + " and batteria = " + Label159.Text)
                    ' If the selected squad has no result rows, nothing is reset. The reassignment
                    ' of later squads below still runs.
                    If dt_ep_risultati.Rows.Count > 0 Then
                        For i As Integer = 0 To dt_ep_risultati.Rows.Count - 1
                            parametri_op.query_operate = "UPDATE tab_ep_risultati SET pettorale = " & 0 & ", flag=" & 1 & " WHERE n_campo=" & Label158.Text & " AND batteria=" & Label159.Text
                            U_OpenDB.operate_db_multi(parametri_op)
                        Next
                    End If

                    ' tab_ep_risultati is not renumbered, so its rows keep their squad numbers
                    ' while the names have moved up one. Each later result row therefore takes the
                    ' shooter that now holds its squad number in tab_ep_nomi, which is the shooter
                    ' that was one squad lower.
                    Dim dt_ep_risultati_succ As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" + Label158.Text + " and batteria > " + Label159.Text + " ORDER BY batteria ASC")
                    ' Only result rows strictly above the selected squad are taken, in ascending
                    ' order. If there are none, the bar keeps the last value of the renumbering
                    ' phase until it is hidden.
                    If dt_ep_risultati_succ.Rows.Count > 0 Then
                        ' A name lookup is made for each result row, so result rows sharing a
                        ' squad number each read the same name row again.
                        For i As Integer = 0 To dt_ep_risultati_succ.Rows.Count - 1
                            ' When no name row exists for this squad number, the result row is
                            ' left as it is.
                            Dim dt_ep_nomi_corr As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & dt_ep_risultati_succ.Rows(i).Item("n_campo") & " AND batteria = " & dt_ep_risultati_succ.Rows(i).Item("batteria"))

                            ' The position of the result row selects which of the six shooter
                            ' columns of the name row is copied in. Positions outside 1 to 6 are
                            ' left unchanged.
                            Select Case dt_ep_risultati_succ.Rows(i).Item("posizione")
                                ' Position 1 reads pettorale1 from the name row. The later cases
                                ' differ only in the position number and the column suffix.
                                Case 1
                                    If dt_ep_nomi_corr.Rows.Count > 0 Then
                                        ' Unlike the clearing loop, there is no test for a
                                        ' positive number here. An empty position copies its
                                        ' stored value, 0 or less, into the result row. The flag
                                        ' is set to 1 in every case.
                                        parametri_op.query_operate = "UPDATE tab_ep_risultati SET pettorale = " & dt_ep_nomi_corr.Rows(0).Item("pettorale1") & ", flag=" & 1 & " WHERE n_campo=" & dt_ep_risultati_succ.Rows(i).Item("n_campo") & " AND batteria=" & dt_ep_risultati_succ.Rows(i).Item("batteria") & " AND posizione=" & 1
                                        U_OpenDB.operate_db_multi(parametri_op)

                                        ' In any other mode the result row only gets its new
                                        ' shooter and flag, and nothing is registered.
                                        If vg_gestigare = 0 Then
                                            ' The result row is read again after the update so the
                                            ' registration gets this position's competition,
                                            ' targets, machines, delay, rt1, rt2 and discipline.
                                            ' The filter uses Label158, which is the field these
                                            ' rows were selected from.
                                            Dim dt_e1 As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & Label158.Text & " AND batteria = " & dt_ep_risultati_succ.Rows(i).Item("batteria") & " AND posizione=" & 1)
                                            ' If the re-read finds no row, this position's
                                            ' registration is skipped, but the update above has
                                            ' already been applied.
                                            If dt_e1.Rows.Count > 0 Then
                                                ' The shooter number, series and squadra_F come from
                                                ' the name row, and the remaining settings come from
                                                ' the result row. The other arguments are fixed and
                                                ' are the same for every position.
                                                GenericRisultati.getF_G_Risultati_Fitasc().inserisci_risultati(dt_e1.Rows(0).Item("gara"), dt_ep_nomi_corr.Rows(0).Item("pettorale1"), dt_ep_nomi_corr.Rows(0).Item("serie"), dt_e1.Rows(0).Item("piattelli"), dt_e1.Rows(0).Item("macchine"), dt_e1.Rows(0).Item("delay"), dt_e1.Rows(0).Item("rt1"), dt_e1.Rows(0).Item("rt2"), dt_e1.Rows(0).Item("disciplina"), 0, 0, "normale", 0, 0, "", dt_ep_nomi_corr.Rows(0).Item("squadra_F"))
                                            End If

                                        End If

                                    End If


                                ' Position 2 uses pettorale2. The update, the re-read and the
                                ' registration follow the same steps as position 1.
                                Case 2
                                    If dt_ep_nomi_corr.Rows.Count > 0 Then
                                        parametri_op.query_operate = "UPDATE tab_ep_risultati SET pettorale = " & dt_ep_nomi_corr.Rows(0).Item("pettorale2") & ", flag=" & 1 & " WHERE n_campo=" & dt_ep_risultati_succ.Rows(i).Item("n_campo") & " AND batteria=" & dt_ep_risultati_succ.Rows(i).Item("batteria") & " AND posizione=" & 2
                                        U_OpenDB.operate_db_multi(parametri_op)

                                        If vg_gestigare = 0 Then
                                            Dim dt_e2 As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & Label158.Text & " AND batteria = " & dt_ep_risultati_succ.Rows(i).Item("batteria") & " AND posizione=" & 2)
                                            If dt_e2.Rows.Count > 0 Then
                                                ' gara, targets, machines, delay, rt1, rt2 and
                                                ' discipline come from the result row just re-read.
                                                ' The shooter, series and squadra_F come from the
                                                ' name row that now holds this squad number.
                                                GenericRisultati.getF_G_Risultati_Fitasc().inserisci_risultati(dt_e2.Rows(0).Item("gara"), dt_ep_nomi_corr.Rows(0).Item("pettorale2"), dt_ep_nomi_corr.Rows(0).Item("serie"), dt_e2.Rows(0).Item("piattelli"), dt_e2.Rows(0).Item("macchine"), dt_e2.Rows(0).Item("delay"), dt_e2.Rows(0).Item("rt1"), dt_e2.Rows(0).Item("rt2"), dt_e2.Rows(0).Item("disciplina"), 0, 0, "normale", 0, 0, "", dt_ep_nomi_corr.Rows(0).Item("squadra_F"))
                                            End If

                                        End If
                                    End If

                                ' Position 3 uses pettorale3, with the same steps as position 1.
                                Case 3
                                    If dt_ep_nomi_corr.Rows.Count > 0 Then
                                        parametri_op.query_operate = "UPDATE tab_ep_risultati SET pettorale = " & dt_ep_nomi_corr.Rows(0).Item("pettorale3") & ", flag=" & 1 & " WHERE n_campo=" & dt_ep_risultati_succ.Rows(i).Item("n_campo") & " AND batteria=" & dt_ep_risultati_succ.Rows(i).Item("batteria") & " AND posizione=" & 3
                                        U_OpenDB.operate_db_multi(parametri_op)

                                        If vg_gestigare = 0 Then
                                            Dim dt_e3 As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & Label158.Text & " AND batteria = " & dt_ep_risultati_succ.Rows(i).Item("batteria") & " AND posizione=" & 3)
                                            If dt_e3.Rows.Count > 0 Then
                                                GenericRisultati.getF_G_Risultati_Fitasc().inserisci_risultati(dt_e3.Rows(0).Item("gara"), dt_ep_nomi_corr.Rows(0).Item("pettorale3"), dt_ep_nomi_corr.Rows(0).Item("serie"), dt_e3.Rows(0).Item("piattelli"), dt_e3.Rows(0).Item("macchine"), dt_e3.Rows(0).Item("delay"), dt_e3.Rows(0).Item("rt1"), dt_e3.Rows(0).Item("rt2"), dt_e3.Rows(0).Item("disciplina"), 0, 0, "normale", 0, 0, "", dt_ep_nomi_corr.Rows(0).Item("squadra_F"))
                                            End If

                                        End If


                                    End If

                                ' Position 4 uses pettorale4, with the same steps as position 1.
                                Case 4
                                    If dt_ep_nomi_corr.Rows.Count > 0 Then
                                        parametri_op.query_operate = "UPDATE tab_ep_risultati SET pettorale = " & dt_ep_nomi_corr.Rows(0).Item("pettorale4") & ", flag=" & 1 & " WHERE n_campo=" & dt_ep_risultati_succ.Rows(i).Item("n_campo") & " AND batteria=" & dt_ep_risultati_succ.Rows(i).Item("batteria") & " AND posizione=" & 4
                                        U_OpenDB.operate_db_multi(parametri_op)

                                        If vg_gestigare = 0 Then
                                            Dim dt_e4 As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & Label158.Text & " AND batteria = " & dt_ep_risultati_succ.Rows(i).Item("batteria") & " AND posizione=" & 4)
                                            If dt_e4.Rows.Count > 0 Then
                                                GenericRisultati.getF_G_Risultati_Fitasc().inserisci_risultati(dt_e4.Rows(0).Item("gara"), dt_ep_nomi_corr.Rows(0).Item("pettorale4"), dt_ep_nomi_corr.Rows(0).Item("serie"), dt_e4.Rows(0).Item("piattelli"), dt_e4.Rows(0).Item("macchine"), dt_e4.Rows(0).Item("delay"), dt_e4.Rows(0).Item("rt1"), dt_e4.Rows(0).Item("rt2"), dt_e4.Rows(0).Item("disciplina"), 0, 0, "normale", 0, 0, "", dt_ep_nomi_corr.Rows(0).Item("squadra_F"))
                                            End If

                                        End If
                                    End If

                                ' Position 5 uses pettorale5, with the same steps as position 1.
                                Case 5
                                    If dt_ep_nomi_corr.Rows.Count > 0 Then
                                        parametri_op.query_operate = "UPDATE tab_ep_risultati SET pettorale = " & dt_ep_nomi_corr.Rows(0).Item("pettorale5") & ", flag=" & 1 & " WHERE n_campo=" & dt_ep_risultati_succ.Rows(i).Item("n_campo") & " AND batteria=" & dt_ep_risultati_succ.Rows(i).Item("batteria") & " AND posizione=" & 5
                                        U_OpenDB.operate_db_multi(parametri_op)

                                        If vg_gestigare = 0 Then
                                            Dim dt_e5 As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & Label158.Text & " AND batteria = " & dt_ep_risultati_succ.Rows(i).Item("batteria") & " AND posizione=" & 5)
                                            If dt_e5.Rows.Count > 0 Then
                                                GenericRisultati.getF_G_Risultati_Fitasc().inserisci_risultati(dt_e5.Rows(0).Item("gara"), dt_ep_nomi_corr.Rows(0).Item("pettorale5"), dt_ep_nomi_corr.Rows(0).Item("serie"), dt_e5.Rows(0).Item("piattelli"), dt_e5.Rows(0).Item("macchine"), dt_e5.Rows(0).Item("delay"), dt_e5.Rows(0).Item("rt1"), dt_e5.Rows(0).Item("rt2"), dt_e5.Rows(0).Item("disciplina"), 0, 0, "normale", 0, 0, "", dt_ep_nomi_corr.Rows(0).Item("squadra_F"))
                                            End If

                                        End If
                                    End If

                                ' Position 6 uses pettorale6. After this case the bar advances
                                ' once for the current result row.
                                Case 6
                                    If dt_ep_nomi_corr.Rows.Count > 0 Then
                                        parametri_op.query_operate = "UPDATE tab_ep_risultati SET pettorale = " & dt_ep_nomi_corr.Rows(0).Item("pettorale6") & ", flag=" & 1 & " WHERE n_campo=" & dt_ep_risultati_succ.Rows(i).Item("n_campo") & " AND batteria=" & dt_ep_risultati_succ.Rows(i).Item("batteria") & " AND posizione=" & 6
                                        U_OpenDB.operate_db_multi(parametri_op)

                                        If vg_gestigare = 0 Then
                                            Dim dt_e6 As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & Label158.Text & " AND batteria = " & dt_ep_risultati_succ.Rows(i).Item("batteria") & " AND posizione=" & 6)
                                            If dt_e6.Rows.Count > 0 Then
                                                GenericRisultati.getF_G_Risultati_Fitasc().inserisci_risultati(dt_e6.Rows(0).Item("gara"), dt_ep_nomi_corr.Rows(0).Item("pettorale6"), dt_ep_nomi_corr.Rows(0).Item("serie"), dt_e6.Rows(0).Item("piattelli"), dt_e6.Rows(0).Item("macchine"), dt_e6.Rows(0).Item("delay"), dt_e6.Rows(0).Item("rt1"), dt_e6.Rows(0).Item("rt2"), dt_e6.Rows(0).Item("disciplina"), 0, 0, "normale", 0, 0, "", dt_ep_nomi_corr.Rows(0).Item("squadra_F"))
                                            End If

                                        End If

                                    End If

                            End Select
                            ' This covers the last phase, from 60 towards 100, one step per later
                            ' result row.
                            ProgressBar1.Value = 60 + ((i / dt_ep_risultati_succ.Rows.Count) * 40)

                        Next
                    End If
                End If
            End If
        Else

            ' This is the same clearing as in the insertion branch, for the selected squad and
            ' every later one.
            If vg_gestigare = 0 Then
                ' This is read with Label158 and Label159 before any renumbering in this branch,
                ' so the rows still show the squads under their old numbers. Their results are
                ' removed before those numbers change.
                Dim dt2 As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" + Label158.Text + " and batteria >= " + Label159.Text + " ORDER BY batteria ASC")
                ' With no name rows at or above the selected squad, no results are cleared, and
                ' the bar stays at 0 until renumbering.
                If dt2.Rows.Count > 0 Then
                    For i As Integer = 0 To dt2.Rows.Count - 1


                        If dt2.Rows(i).Item("pettorale1") > 0 Then
                            ' This is the same statement as in the insertion branch. serie goes
                            ' through testo_letterale so that a quote inside a series name stays
                            ' within the literal.
                            parametri_op3.query_operate = "DELETE FROM tab_risultati WHERE gara =" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale1") & " AND serie ='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'"
                            U_OpenDB.operate_db_multi(parametri_op3)
                            If ds_risultati.Select("gara=" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale1") & " AND serie='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'").Length > 0 Then

                                For j As Integer = ds_risultati.Rows.Count - 1 To 0 Step -1
                                    If ds_risultati.Rows(j).Item("pettorale") = dt2.Rows(i).Item("pettorale1") And ds_risultati.Rows(j).Item("serie") = dt2.Rows(i).Item("serie") And ds_risultati.Rows(j).Item("gara") = dt2.Rows(i).Item("gara") Then
                                        ds_risultati.Rows(j).Delete()
                                        ds_risultati.AcceptChanges()
                                    End If
                                Next

                            End If
                        End If

                        If dt2.Rows(i).Item("pettorale2") > 0 Then
                            parametri_op3.query_operate = "DELETE FROM tab_risultati WHERE gara =" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale2") & " AND serie ='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'"
                            U_OpenDB.operate_db_multi(parametri_op3)
                            If ds_risultati.Select("gara=" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale2") & " AND serie='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'").Length > 0 Then
                                For j As Integer = ds_risultati.Rows.Count - 1 To 0 Step -1
                                    If ds_risultati.Rows(j).Item("pettorale") = dt2.Rows(i).Item("pettorale2") And ds_risultati.Rows(j).Item("serie") = dt2.Rows(i).Item("serie") And ds_risultati.Rows(j).Item("gara") = dt2.Rows(i).Item("gara") Then
                                        ds_risultati.Rows(j).Delete()
                                        ds_risultati.AcceptChanges()
                                    End If
                                Next

                            End If
                        End If


                        If dt2.Rows(i).Item("pettorale3") > 0 Then
                            parametri_op3.query_operate = "DELETE FROM tab_risultati WHERE gara =" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale3") & " AND serie ='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'"
                            U_OpenDB.operate_db_multi(parametri_op3)
                            If ds_risultati.Select("gara=" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale3") & " AND serie='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'").Length > 0 Then
                                For j As Integer = ds_risultati.Rows.Count - 1 To 0 Step -1
                                    If ds_risultati.Rows(j).Item("pettorale") = dt2.Rows(i).Item("pettorale3") And ds_risultati.Rows(j).Item("serie") = dt2.Rows(i).Item("serie") And ds_risultati.Rows(j).Item("gara") = dt2.Rows(i).Item("gara") Then
                                        ds_risultati.Rows(j).Delete()
                                        ds_risultati.AcceptChanges()
                                    End If
                                Next

                            End If
                        End If

                        If dt2.Rows(i).Item("pettorale4") > 0 Then
                            parametri_op3.query_operate = "DELETE FROM tab_risultati WHERE gara =" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale4") & " AND serie ='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'"
                            U_OpenDB.operate_db_multi(parametri_op3)
                            If ds_risultati.Select("gara=" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale4") & " AND serie='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'").Length > 0 Then
                                For j As Integer = ds_risultati.Rows.Count - 1 To 0 Step -1
                                    If ds_risultati.Rows(j).Item("pettorale") = dt2.Rows(i).Item("pettorale4") And ds_risultati.Rows(j).Item("serie") = dt2.Rows(i).Item("serie") And ds_risultati.Rows(j).Item("gara") = dt2.Rows(i).Item("gara") Then
                                        ds_risultati.Rows(j).Delete()
                                        ds_risultati.AcceptChanges()
                                    End If
                                Next

                            End If
                        End If

                        If dt2.Rows(i).Item("pettorale5") > 0 Then
                            parametri_op3.query_operate = "DELETE FROM tab_risultati WHERE gara =" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale5") & " AND serie ='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'"
                            U_OpenDB.operate_db_multi(parametri_op3)
                            If ds_risultati.Select("gara=" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale5") & " AND serie='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'").Length > 0 Then
                                For j As Integer = ds_risultati.Rows.Count - 1 To 0 Step -1
                                    If ds_risultati.Rows(j).Item("pettorale") = dt2.Rows(i).Item("pettorale5") And ds_risultati.Rows(j).Item("serie") = dt2.Rows(i).Item("serie") And ds_risultati.Rows(j).Item("gara") = dt2.Rows(i).Item("gara") Then
                                        ds_risultati.Rows(j).Delete()
                                        ds_risultati.AcceptChanges()
                                    End If
                                Next

                            End If
                        End If

                        ' This is the last of the six positions for this squad row, and the bar
                        ' step below follows it.
                        If dt2.Rows(i).Item("pettorale6") > 0 Then
                            parametri_op3.query_operate = "DELETE FROM tab_risultati WHERE gara =" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale6") & " AND serie ='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'"
                            U_OpenDB.operate_db_multi(parametri_op3)
                            If ds_risultati.Select("gara=" & dt2.Rows(i).Item("gara") & " AND pettorale = " & dt2.Rows(i).Item("pettorale6") & " AND serie='" & testo_letterale(dt2.Rows(i).Item("serie")) & "'").Length > 0 Then
                                For j As Integer = ds_risultati.Rows.Count - 1 To 0 Step -1
                                    If ds_risultati.Rows(j).Item("pettorale") = dt2.Rows(i).Item("pettorale6") And ds_risultati.Rows(j).Item("serie") = dt2.Rows(i).Item("serie") And ds_risultati.Rows(j).Item("gara") = dt2.Rows(i).Item("gara") Then
                                        ds_risultati.Rows(j).Delete()
                                        ds_risultati.AcceptChanges()
                                    End If
                                Next

                            End If
                        End If

                        ' The first-phase range is the same as in the insertion branch. With 3
                        ' rows it gives 0, 10 and 20, and the bar reaches 30 only when renumbering
                        ' starts.
                        ProgressBar1.Value = (i / dt2.Rows.Count) * 30


                    Next
                End If
            End If
            ' Squads are shifted down one in ascending order, the mirror of the insertion branch.
            ' With squads 4 and 5 and nothing at 3, squad 4 becomes 3 and then 5 becomes 4.
            ' Descending order would move 5 onto 4 while the old 4 is still there, and the next
            ' statement would then move both rows.
            Dim dt_nomi_scorr As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" + Label158.Text + " AND batteria >= " + Label159.Text + " ORDER BY batteria ASC")
            ' If nothing lies at or above the selected squad, no name row moves, and tab_odt and
            ' its cache are left as they are.
            If dt_nomi_scorr.Rows.Count > 0 Then
                ' i = 0 is the lowest squad found at or above Label159, so it is the first to move
                ' down one number.
                For i As Integer = 0 To dt_nomi_scorr.Rows.Count - 1
                    ' For squad 5 the statement is SET batteria = 4 WHERE ... AND batteria=5. The
                    ' field comes from Label158 here, while the tab_odt statement below uses the
                    ' name row's n_campo. Both come from the same filter, so they name the same
                    ' field.
                    parametri_op.query_operate = "UPDATE tab_ep_nomi SET batteria = " & (dt_nomi_scorr.Rows(i).Item("batteria") - 1) & " WHERE n_campo=" & Label158.Text & " AND batteria=" & dt_nomi_scorr.Rows(i).Item("batteria")
                    U_OpenDB.operate_db_multi(parametri_op)

                    'spostamento produzione []
                    If vg_gestigare = 0 Then
                        ' Production entries move down with their squad, matched on the name row's
                        ' field, old squad number, competition and day.
                        parametri_op.query_operate = "UPDATE tab_odt SET batteria = " & (dt_nomi_scorr.Rows(i).Item("batteria") - 1) & " WHERE campo=" & dt_nomi_scorr.Rows(i).Item("n_campo") & " AND batteria = " & dt_nomi_scorr.Rows(i).Item("batteria") & " AND gara=" & dt_nomi_scorr.Rows(i).Item("gara") & " AND giorno=" & dt_nomi_scorr.Rows(i).Item("giorno")
                        ' The matching is the same as in the insertion branch, except the number
                        ' goes down by 1 instead of up.
                        U_OpenDB.operate_db_multi(parametri_op)

                        If ds_odt.Rows.Count > 0 Then
                            ' Here the outer loop runs from the lowest squad up and rows move
                            ' down, so a row already moved to n-1 is not matched again when squad
                            ' n is handled. No row is removed, so the forward scan keeps its
                            ' indexes.
                            For k As Integer = 0 To ds_odt.Rows.Count - 1
                                If ds_odt.Rows(k).Item("campo") = dt_nomi_scorr.Rows(i).Item("n_campo") And ds_odt.Rows(k).Item("batteria") = dt_nomi_scorr.Rows(i).Item("batteria") And ds_odt.Rows(k).Item("gara") = dt_nomi_scorr.Rows(i).Item("gara") And ds_odt.Rows(k).Item("giorno") = dt_nomi_scorr.Rows(i).Item("giorno") Then
                                    ' The cached entry gets the same lowered number just written
                                    ' to tab_odt.
                                    ds_odt.Rows(k).Item("batteria") -= 1
                                    ds_odt.AcceptChanges()
                                End If
                            Next
                        End If

                    End If
                    'spostamento produzione []
                    ProgressBar1.Value = 30 + ((i / dt_nomi_scorr.Rows.Count) * 30)
                Next

            End If

            ' Unlike the insertion branch, the selected squad itself is included here. After the
            ' shift down it holds the names that came from the squad above.
            Dim dt_ep_risultati As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" + Label158.Text + " and batteria >= " + Label159.Text + " ORDER BY batteria ASC")
            ' If no result rows exist from the selected squad up, no shooter is reassigned and the
            ' last bar phase does not run.
            If dt_ep_risultati.Rows.Count > 0 Then
                For i As Integer = 0 To dt_ep_risultati.Rows.Count - 1
                    ' After the shift down, the highest old squad number no longer has a name row.
                    ' Result rows at that number find nothing and keep their shooters.
                    Dim dt_ep_nomi_corr As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & dt_ep_risultati.Rows(i).Item("n_campo") & " AND batteria = " & dt_ep_risultati.Rows(i).Item("batteria"))
                    ' A position outside 1 to 6 matches no case, and its result row is left
                    ' unchanged.
                    Select Case dt_ep_risultati.Rows(i).Item("posizione")
                        Case 1
                            If dt_ep_nomi_corr.Rows.Count > 0 Then

                                ' In this branch the shooter update itself sits inside the mode
                                ' check. With vg_gestigare at 1, the result rows keep their
                                ' shooters and only tab_ep_nomi is renumbered.
                                If vg_gestigare = 0 Then
                                    parametri_op.query_operate = "UPDATE tab_ep_risultati SET pettorale = " & dt_ep_nomi_corr.Rows(0).Item("pettorale1") & ", flag=" & 1 & " WHERE n_campo=" & dt_ep_risultati.Rows(i).Item("n_campo") & " AND batteria=" & dt_ep_risultati.Rows(i).Item("batteria") & " AND posizione=" & 1
                                    U_OpenDB.operate_db_multi(parametri_op)
                                    Dim dt_e1 As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & Label158.Text & " AND batteria = " & dt_ep_risultati.Rows(i).Item("batteria") & " AND posizione=" & 1)
                                    If dt_e1.Rows.Count > 0 Then
                                        ' The registration arguments are the same as in the
                                        ' insertion branch. The name row supplies the shooter,
                                        ' series and squadra_F, and the result row supplies the
                                        ' rest.
                                        GenericRisultati.getF_G_Risultati_Fitasc().inserisci_risultati(dt_e1.Rows(0).Item("gara"), dt_ep_nomi_corr.Rows(0).Item("pettorale1"), dt_ep_nomi_corr.Rows(0).Item("serie"), dt_e1.Rows(0).Item("piattelli"), dt_e1.Rows(0).Item("macchine"), dt_e1.Rows(0).Item("delay"), dt_e1.Rows(0).Item("rt1"), dt_e1.Rows(0).Item("rt2"), dt_e1.Rows(0).Item("disciplina"), 0, 0, "normale", 0, 0, "", dt_ep_nomi_corr.Rows(0).Item("squadra_F"))
                                    End If

                                End If
                                ' With vg_gestigare at 2, the shooter comes from the bib columns
                                ' instead, and no result is registered.
                                If vg_gestigare = 2 Then
                                    ' bib1 takes the place of pettorale1 as the shooter number,
                                    ' and flag is set to 1 as in mode 0. bib1 is written without
                                    ' quotes.
                                    parametri_op.query_operate = "UPDATE tab_ep_risultati SET pettorale = " & dt_ep_nomi_corr.Rows(0).Item("bib1") & ", flag=" & 1 & " WHERE n_campo=" & dt_ep_risultati.Rows(i).Item("n_campo") & " AND batteria=" & dt_ep_risultati.Rows(i).Item("batteria") & " AND posizione=" & 1
                                    U_OpenDB.operate_db_multi(parametri_op)
                                End If
                            End If


                        ' Position 2 takes pettorale2 in mode 0 and bib2 in mode 2. In mode 0 it
                        ' is also registered.
                        Case 2
                            If dt_ep_nomi_corr.Rows.Count > 0 Then
                                If vg_gestigare = 0 Then
                                    parametri_op.query_operate = "UPDATE tab_ep_risultati SET pettorale = " & dt_ep_nomi_corr.Rows(0).Item("pettorale2") & ", flag=" & 1 & " WHERE n_campo=" & dt_ep_risultati.Rows(i).Item("n_campo") & " AND batteria=" & dt_ep_risultati.Rows(i).Item("batteria") & " AND posizione=" & 2
                                    U_OpenDB.operate_db_multi(parametri_op)
                                    Dim dt_e2 As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & Label158.Text & " AND batteria = " & dt_ep_risultati.Rows(i).Item("batteria") & " AND posizione=" & 2)
                                    If dt_e2.Rows.Count > 0 Then
                                        GenericRisultati.getF_G_Risultati_Fitasc().inserisci_risultati(dt_e2.Rows(0).Item("gara"), dt_ep_nomi_corr.Rows(0).Item("pettorale2"), dt_ep_nomi_corr.Rows(0).Item("serie"), dt_e2.Rows(0).Item("piattelli"), dt_e2.Rows(0).Item("macchine"), dt_e2.Rows(0).Item("delay"), dt_e2.Rows(0).Item("rt1"), dt_e2.Rows(0).Item("rt2"), dt_e2.Rows(0).Item("disciplina"), 0, 0, "normale", 0, 0, "", dt_ep_nomi_corr.Rows(0).Item("squadra_F"))
                                    End If

                                End If
                                If vg_gestigare = 2 Then
                                    parametri_op.query_operate = "UPDATE tab_ep_risultati SET pettorale = " & dt_ep_nomi_corr.Rows(0).Item("bib2") & ", flag=" & 1 & " WHERE n_campo=" & dt_ep_risultati.Rows(i).Item("n_campo") & " AND batteria=" & dt_ep_risultati.Rows(i).Item("batteria") & " AND posizione=" & 2
                                    U_OpenDB.operate_db_multi(parametri_op)
                                End If
                            End If

                        ' Position 3 takes pettorale3 in mode 0 and bib3 in mode 2.
                        Case 3
                            If dt_ep_nomi_corr.Rows.Count > 0 Then
                                If vg_gestigare = 0 Then
                                    parametri_op.query_operate = "UPDATE tab_ep_risultati SET pettorale = " & dt_ep_nomi_corr.Rows(0).Item("pettorale3") & ", flag=" & 1 & " WHERE n_campo=" & dt_ep_risultati.Rows(i).Item("n_campo") & " AND batteria=" & dt_ep_risultati.Rows(i).Item("batteria") & " AND posizione=" & 3
                                    U_OpenDB.operate_db_multi(parametri_op)
                                    Dim dt_e3 As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & Label158.Text & " AND batteria = " & dt_ep_risultati.Rows(i).Item("batteria") & " AND posizione=" & 3)
                                    If dt_e3.Rows.Count > 0 Then
                                        GenericRisultati.getF_G_Risultati_Fitasc().inserisci_risultati(dt_e3.Rows(0).Item("gara"), dt_ep_nomi_corr.Rows(0).Item("pettorale3"), dt_ep_nomi_corr.Rows(0).Item("serie"), dt_e3.Rows(0).Item("piattelli"), dt_e3.Rows(0).Item("macchine"), dt_e3.Rows(0).Item("delay"), dt_e3.Rows(0).Item("rt1"), dt_e3.Rows(0).Item("rt2"), dt_e3.Rows(0).Item("disciplina"), 0, 0, "normale", 0, 0, "", dt_ep_nomi_corr.Rows(0).Item("squadra_F"))
                                    End If

                                End If
                                If vg_gestigare = 2 Then
                                    parametri_op.query_operate = "UPDATE tab_ep_risultati SET pettorale = " & dt_ep_nomi_corr.Rows(0).Item("bib3") & ", flag=" & 1 & " WHERE n_campo=" & dt_ep_risultati.Rows(i).Item("n_campo") & " AND batteria=" & dt_ep_risultati.Rows(i).Item("batteria") & " AND posizione=" & 3
                                    U_OpenDB.operate_db_multi(parametri_op)
                                End If
                            End If

                        ' Position 4 takes pettorale4 in mode 0 and bib4 in mode 2.
                        Case 4
                            If dt_ep_nomi_corr.Rows.Count > 0 Then
                                If vg_gestigare = 0 Then
                                    parametri_op.query_operate = "UPDATE tab_ep_risultati SET pettorale = " & dt_ep_nomi_corr.Rows(0).Item("pettorale4") & ", flag=" & 1 & " WHERE n_campo=" & dt_ep_risultati.Rows(i).Item("n_campo") & " AND batteria=" & dt_ep_risultati.Rows(i).Item("batteria") & " AND posizione=" & 4
                                    U_OpenDB.operate_db_multi(parametri_op)
                                    Dim dt_e4 As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & Label158.Text & " AND batteria = " & dt_ep_risultati.Rows(i).Item("batteria") & " AND posizione=" & 4)
                                    If dt_e4.Rows.Count > 0 Then
                                        GenericRisultati.getF_G_Risultati_Fitasc().inserisci_risultati(dt_e4.Rows(0).Item("gara"), dt_ep_nomi_corr.Rows(0).Item("pettorale4"), dt_ep_nomi_corr.Rows(0).Item("serie"), dt_e4.Rows(0).Item("piattelli"), dt_e4.Rows(0).Item("macchine"), dt_e4.Rows(0).Item("delay"), dt_e4.Rows(0).Item("rt1"), dt_e4.Rows(0).Item("rt2"), dt_e4.Rows(0).Item("disciplina"), 0, 0, "normale", 0, 0, "", dt_ep_nomi_corr.Rows(0).Item("squadra_F"))
                                    End If

                                End If
                                If vg_gestigare = 2 Then
                                    parametri_op.query_operate = "UPDATE tab_ep_risultati SET pettorale = " & dt_ep_nomi_corr.Rows(0).Item("bib4") & ", flag=" & 1 & " WHERE n_campo=" & dt_ep_risultati.Rows(i).Item("n_campo") & " AND batteria=" & dt_ep_risultati.Rows(i).Item("batteria") & " AND posizione=" & 4
                                    U_OpenDB.operate_db_multi(parametri_op)
                                End If
                            End If

                        ' Position 5 takes pettorale5 in mode 0 and bib5 in mode 2.
                        Case 5
                            If dt_ep_nomi_corr.Rows.Count > 0 Then
                                If vg_gestigare = 0 Then
                                    parametri_op.query_operate = "UPDATE tab_ep_risultati SET pettorale = " & dt_ep_nomi_corr.Rows(0).Item("pettorale5") & ", flag=" & 1 & " WHERE n_campo=" & dt_ep_risultati.Rows(i).Item("n_campo") & " AND batteria=" & dt_ep_risultati.Rows(i).Item("batteria") & " AND posizione=" & 5
                                    U_OpenDB.operate_db_multi(parametri_op)
                                    Dim dt_e5 As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & Label158.Text & " AND batteria = " & dt_ep_risultati.Rows(i).Item("batteria") & " AND posizione=" & 5)
                                    If dt_e5.Rows.Count > 0 Then
                                        GenericRisultati.getF_G_Risultati_Fitasc().inserisci_risultati(dt_e5.Rows(0).Item("gara"), dt_ep_nomi_corr.Rows(0).Item("pettorale5"), dt_ep_nomi_corr.Rows(0).Item("serie"), dt_e5.Rows(0).Item("piattelli"), dt_e5.Rows(0).Item("macchine"), dt_e5.Rows(0).Item("delay"), dt_e5.Rows(0).Item("rt1"), dt_e5.Rows(0).Item("rt2"), dt_e5.Rows(0).Item("disciplina"), 0, 0, "normale", 0, 0, "", dt_ep_nomi_corr.Rows(0).Item("squadra_F"))
                                    End If

                                End If
                                If vg_gestigare = 2 Then
                                    parametri_op.query_operate = "UPDATE tab_ep_risultati SET pettorale = " & dt_ep_nomi_corr.Rows(0).Item("bib5") & ", flag=" & 1 & " WHERE n_campo=" & dt_ep_risultati.Rows(i).Item("n_campo") & " AND batteria=" & dt_ep_risultati.Rows(i).Item("batteria") & " AND posizione=" & 5
                                    U_OpenDB.operate_db_multi(parametri_op)
                                End If
                            End If

                        ' Position 6 takes pettorale6 in mode 0 and bib6 in mode 2.
                        Case 6
                            If dt_ep_nomi_corr.Rows.Count > 0 Then
                                If vg_gestigare = 0 Then
                                    parametri_op.query_operate = "UPDATE tab_ep_risultati SET pettorale = " & dt_ep_nomi_corr.Rows(0).Item("pettorale6") & ", flag=" & 1 & " WHERE n_campo=" & dt_ep_risultati.Rows(i).Item("n_campo") & " AND batteria=" & dt_ep_risultati.Rows(i).Item("batteria") & " AND posizione=" & 6
                                    U_OpenDB.operate_db_multi(parametri_op)
                                    Dim dt_e6 As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & Label158.Text & " AND batteria = " & dt_ep_risultati.Rows(i).Item("batteria") & " AND posizione=" & 6)
                                    If dt_e6.Rows.Count > 0 Then
                                        GenericRisultati.getF_G_Risultati_Fitasc().inserisci_risultati(dt_e6.Rows(0).Item("gara"), dt_ep_nomi_corr.Rows(0).Item("pettorale6"), dt_ep_nomi_corr.Rows(0).Item("serie"), dt_e6.Rows(0).Item("piattelli"), dt_e6.Rows(0).Item("macchine"), dt_e6.Rows(0).Item("delay"), dt_e6.Rows(0).Item("rt1"), dt_e6.Rows(0).Item("rt2"), dt_e6.Rows(0).Item("disciplina"), 0, 0, "normale", 0, 0, "", dt_ep_nomi_corr.Rows(0).Item("squadra_F"))
                                    End If

                                End If
                                If vg_gestigare = 2 Then
                                    parametri_op.query_operate = "UPDATE tab_ep_risultati SET pettorale = " & dt_ep_nomi_corr.Rows(0).Item("bib6") & ", flag=" & 1 & " WHERE n_campo=" & dt_ep_risultati.Rows(i).Item("n_campo") & " AND batteria=" & dt_ep_risultati.Rows(i).Item("batteria") & " AND posizione=" & 6
                                    U_OpenDB.operate_db_multi(parametri_op)
                                End If
                            End If
                    End Select

                    ' This covers the last phase, from 60 towards 100, one step per result row
                    ' from the selected squad on.
                    ProgressBar1.Value = 60 + ((i / dt_ep_risultati.Rows.Count) * 40)
                Next
            End If

        End If

        ' The views are refreshed only after every table change above, so they show the final
        ' numbering, including when nothing was changed.
        U_OpenDB.aggiorno_maschere(Label158.Text, 0)
        ' The bar is hidden only after aggiorno_maschere has returned, so it stays on screen
        ' through the refresh.
        ProgressBar1.Visible = False
        ' The cursor is set to Arrow directly. It does not go back to whatever cursor was showing
        ' before the wait cursor.
        Cursor = Cursors.Arrow
        ' This is cleared last, after the refresh and the cursor reset, so flag_oncomm covers
        ' every step of the operation.
        flag_oncomm = 0
    End Sub

    ' Rende un valore utilizzabile all'interno di un letterale stringa tra apici singoli.
    Private Function testo_letterale(valore As Object) As String
        ' Convert.ToString turns DBNull into an empty string and any other value into its text.
        ' Every single quote is then doubled, so a'b becomes a''b, which both an SQL literal and a
        ' DataTable filter read back as a'b.
        Return Convert.ToString(valore).Replace("'", "''")
    End Function

End Class
