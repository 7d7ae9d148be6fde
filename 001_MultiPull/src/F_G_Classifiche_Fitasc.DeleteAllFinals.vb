' Clears every final-phase record of the selected competition (vg_gara_sel), both in the database
' through U_OpenDB.operate_db_multi and in the form's in-memory tables ds_tiratori, ds_risultati,
' ds_squadre and ds_odt. Shooter rows keep their place but get finale and bib values reset, while
' rows whose serie is one of thirteen final codes (F, F1 to F4, SF, S1 to S4, SS, MB, MG) are
' deleted from results, ep, odt and team data. Fields touched by deleted odt rows are gathered in
' a twelve-flag string, so aggiorno_maschere runs once per field before vedo_finale_no is called.
Imports GrapeCity.ActiveReports

Partial Public Class F_G_Classifiche_Fitasc
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each SQL statement is built by concatenating vg_gara_sel, so it must hold a numeric
    ''' competition id for the WHERE clauses to parse.
    ''' </summary>
    Private Sub cancella_tutte_finali()
        Dim i As Integer
        Dim parametri As New U_OpenDB.parametri_operate_db
        Dim tb_ep_nomi As DataTable
        Dim parametri_cancella As New U_OpenDB.parametri_operate_db

        ' Set to the wait cursor for the whole run and set back to the arrow only at the end of
        ' the method.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' Fifty-character reset value for finale, written both to memory and to tab_tiratori so
        ' the two stay equal.
        Dim finale As String = "00000000000000000000000000000000000000000000000000"

        For i = 0 To ds_tiratori.Rows.Count - 1
            If ds_tiratori.Rows(i)("gara") = vg_gara_sel Then
                ds_tiratori.Rows(i)("finale") = finale
                ds_tiratori.Rows(i)("bib_finale") = 0
                ds_tiratori.Rows(i)("bib_semifinale") = 0
                ds_tiratori.Rows(i)("bib_finale_team") = ""
                ' AcceptChanges commits the edit inside the DataTable so the row is not left
                ' marked as modified; the database is updated separately by the SQL below.
                ds_tiratori.AcceptChanges()
            End If
        Next

        '+++++++++++++++++++++++++++++++++++++++++
        ' cancello i bib e finale nei tiratori
        parametri.query_operate = "UPDATE tab_tiratori SET bib_finale = " & 0 & ", bib_semifinale = " & 0 & ", finale = '" & finale & "' WHERE gara =" & vg_gara_sel
        U_OpenDB.operate_db_multi(parametri)
        ' bib_finale_team is cleared in its own statement, with an empty string rather than 0.
        parametri.query_operate = "UPDATE tab_tiratori SET bib_finale_team ='' WHERE gara =" & vg_gara_sel
        U_OpenDB.operate_db_multi(parametri)
        '++++++++++++++++++++++++++++++++++++++++++
        ' se ci sono anche mix

        parametri.query_operate = "UPDATE tab_tiratori_mix SET bib_finale = " & 0 & ", bib_semifinale = " & 0 & " WHERE gara =" & vg_gara_sel
        ' Mix shooters only have their bibs reset; finale and bib_finale_team are left as they
        ' are.
        U_OpenDB.operate_db_multi(parametri)


        ' +++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '            cancello i risultati di finale
        parametri.query_operate = "DELETE FROM tab_risultati WHERE gara=" & vg_gara_sel & " AND (serie='F' OR serie='F1' OR serie='F2' OR serie='F3' OR serie='F4' OR serie='SF' OR serie='S1' OR serie='S2' OR serie='S3' OR serie='S4' OR serie='SS' OR serie='MB' OR serie='MG')"
        U_OpenDB.operate_db_multi(parametri)

        ' Walks backwards because Delete followed by AcceptChanges removes the row at once; with
        ' rows 0 to 4, removing row 3 moves row 4 down to index 3, which a backward loop has
        ' already checked.
        For i = ds_risultati.Rows.Count - 1 To 0 Step -1
            If (ds_risultati.Rows(i)("serie") = "F" Or ds_risultati.Rows(i)("serie") = "SF" Or ds_risultati.Rows(i)("serie") = "F1" Or ds_risultati.Rows(i)("serie") = "F2" Or ds_risultati.Rows(i)("serie") = "F3" Or ds_risultati.Rows(i)("serie") = "F4" Or ds_risultati.Rows(i)("serie") = "S1" Or ds_risultati.Rows(i)("serie") = "S2" Or ds_risultati.Rows(i)("serie") = "S3" Or ds_risultati.Rows(i)("serie") = "S4" Or ds_risultati.Rows(i)("serie") = "SS" Or ds_risultati.Rows(i)("serie") = "MB" Or ds_risultati.Rows(i)("serie") = "MG") And ds_risultati.Rows(i)("gara") = vg_gara_sel Then
                ds_risultati.Rows(i).Delete()
                ds_risultati.AcceptChanges()
            End If
        Next


        '++++++++++++++++++
        ' cancello i risultati ep
        tb_ep_nomi = U_OpenDB.GetTable("SELECT * FROM tab_ep_nomi WHERE (serie='F' OR serie='SF' OR serie='F1' OR serie='F2' OR serie='F3' OR serie='F4' OR serie='S1' OR serie='S2' OR serie='S3' OR serie='S4' OR serie='SS' OR serie='MB' OR serie='MG') AND gara =" & vg_gara_sel)

        ' The ep names were read before they are deleted, because their n_campo and batteria pairs
        ' are the only keys used to remove the matching tab_ep_risultati rows; an empty result
        ' skips this step.
        If tb_ep_nomi.Rows.Count > 0 Then

            For i = 0 To tb_ep_nomi.Rows.Count - 1
                ' One DELETE per name row, so a pair that occurs twice is simply deleted twice
                ' with no effect.
                parametri_cancella.query_operate = "DELETE FROM tab_ep_risultati WHERE gara =" & vg_gara_sel & " AND n_campo=" & tb_ep_nomi.Rows(i)("n_campo") & " AND batteria=" & tb_ep_nomi.Rows(i)("batteria")
                U_OpenDB.operate_db_multi(parametri_cancella)
            Next i

        End If

        ' cancello tab ep nomi
        parametri_cancella.query_operate = "DELETE FROM tab_ep_nomi WHERE gara =" & vg_gara_sel & " AND (serie='F' OR serie='SF' OR serie='F1' OR serie='F2' OR serie='F3' OR serie='F4' OR serie='S1' OR serie='S2' OR serie='S3' OR serie='S4' OR serie='SS' OR serie='MB' OR serie='MG')"
        U_OpenDB.operate_db_multi(parametri_cancella)


        ' Final-series odt rows go from the database here; the in-memory copies are removed
        ' further down, where their fields are also recorded.
        parametri_cancella.query_operate = "DELETE FROM tab_odt WHERE gara =" & vg_gara_sel & " AND (serie='F' OR serie='SF' OR serie='F1' OR serie='F2' OR serie='F3' OR serie='F4' OR serie='S1' OR serie='S2' OR serie='S3' OR serie='S4' OR serie='SS' OR serie='MB' OR serie='MG')"
        U_OpenDB.operate_db_multi(parametri_cancella)

        ' cancello le squadre 
        parametri_cancella.query_operate = "DELETE FROM tab_squadre WHERE gara =" & vg_gara_sel & " AND (serie='F' OR serie='SF' OR serie='F1' OR serie='F2' OR serie='F3' OR serie='F4' OR serie='S1' OR serie='S2' OR serie='S3' OR serie='S4' OR serie='SS' OR serie='MB' OR serie='MG')"
        U_OpenDB.operate_db_multi(parametri_cancella)

        ' Same backward deletion as for results, so indexes stay valid after each removal.
        For i = ds_squadre.Rows.Count - 1 To 0 Step -1
            If (ds_squadre.Rows(i)("serie") = "F" Or ds_squadre.Rows(i)("serie") = "SF" Or ds_squadre.Rows(i)("serie") = "F1" Or ds_squadre.Rows(i)("serie") = "F2" Or ds_squadre.Rows(i)("serie") = "F3" Or ds_squadre.Rows(i)("serie") = "F4" Or ds_squadre.Rows(i)("serie") = "S1" Or ds_squadre.Rows(i)("serie") = "S2" Or ds_squadre.Rows(i)("serie") = "S3" Or ds_squadre.Rows(i)("serie") = "S4" Or ds_squadre.Rows(i)("serie") = "SS" Or ds_squadre.Rows(i)("serie") = "MB" Or ds_squadre.Rows(i)("serie") = "MG") And ds_squadre.Rows(i)("gara") = vg_gara_sel Then
                ds_squadre.Rows(i).Delete()
                ds_squadre.AcceptChanges()
            End If
        Next

        ' cancello gli odt
        Dim campi As String = "000000000000"

        ' Besides deleting, this loop records which fields (campo) held final odt rows.
        For i = ds_odt.Rows.Count - 1 To 0 Step -1
            If (ds_odt.Rows(i)("serie") = "F" Or ds_odt.Rows(i)("serie") = "SF" Or ds_odt.Rows(i)("serie") = "F1" Or ds_odt.Rows(i)("serie") = "F2" Or ds_odt.Rows(i)("serie") = "F3" Or ds_odt.Rows(i)("serie") = "F4" Or ds_odt.Rows(i)("serie") = "S1" Or ds_odt.Rows(i)("serie") = "S2" Or ds_odt.Rows(i)("serie") = "S3" Or ds_odt.Rows(i)("serie") = "S4" Or ds_odt.Rows(i)("serie") = "SS" Or ds_odt.Rows(i)("serie") = "MB" Or ds_odt.Rows(i)("serie") = "MG") And ds_odt.Rows(i)("gara") = vg_gara_sel Then

                ' The Mid statement overwrites one character at position campo; campo 3 turns
                ' "000000000000" into "001000000000", and a repeated campo just sets the same flag
                ' again.
                Mid(campi, ds_odt.Rows(i)("campo"), 1) = 1
                ds_odt.Rows(i).Delete()
                ds_odt.AcceptChanges()
            End If
        Next

        For i = 1 To 12

            ' Flags are positions 1 to 12, matching the twelve characters of campi.
            If Mid(campi, i, 1) = 1 Then
                ' Called once per flagged field even when several deleted odt rows shared it.
                U_OpenDB.aggiorno_maschere(i, 0)
            End If
        Next


        ' Runs only after the database and every in-memory table have been cleared.
        vedo_finale_no()

        Me.Cursor = System.Windows.Forms.Cursors.Arrow

    End Sub


End Class
