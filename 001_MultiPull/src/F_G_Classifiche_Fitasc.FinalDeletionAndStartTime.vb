' Handles two actions on the ranking form: deleting the final currently on view, and accepting a
' start time typed as mm:ss. The button handler asks for confirmation through U_MsgBox_sino and
' then branches on appo_num, either handing off to cancella_tutte_finali or deleting one final.
' Deleting one final walks its team rows and resets each shooter's final fields according to the
' team type. It then removes results, team rows, ep names, ep results and odt rows from the
' database through operate_db_multi and from the cached DataTables, and refreshes the affected
' field masks. The time handler keeps time_minuti and time_minuti_string in step and restores the
' last accepted text when the input is bad.
Imports System.Math

Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports Newtonsoft.Json

Partial Public Class F_G_Classifiche_Fitasc
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' After confirmation, either clears every final or deletes only final numero_finale_in_vista
    ''' of competition vg_gara_sel. Each deletion is sent to the database and repeated on the cached
    ''' DataTables, so the form needs no reload.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        Dim appo_err_msg8 As String
        Dim appo_err_icona As Integer
        Dim appo_err_msg7 As String
        Dim appo_err_msg6 As String
        Dim appo_err_button1 As String
        Dim appo_err_button2 As String
        appo_err_msg8 = Resources.Master.Resources.stringhe.epmenu_msgrichiesta
        appo_err_icona = 1
        appo_err_msg7 = Resources.Master.Resources.stringhe.cancella_tutte_finali1 + vbCrLf + Resources.Master.Resources.stringhe.cancella_tutte_finali2
        appo_err_msg6 = ""
        appo_err_button1 = Resources.Master.Resources.stringhe.DC_Squadre_msg5
        appo_err_button2 = Resources.Master.Resources.stringhe.DC_Squadre_msg4
        Dim objFormMex As New U_MsgBox_sino(appo_err_msg8, appo_err_icona, appo_err_msg7, appo_err_msg6, appo_err_button1, appo_err_button2)
        objFormMex.ShowDialog()

        ' appo_num is read after the modal dialog has closed. The value 0 routes to
        ' cancella_tutte_finali, and any other value continues with the single-final deletion
        ' below.
        If appo_num = 0 Then
            cancella_tutte_finali()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor


        Dim operate_db As New U_OpenDB.parametri_operate_db
        Dim operate_db1 As New U_OpenDB.parametri_operate_db

        Dim ff1() As DataRow
        Dim tavv999 As String
        ' The series list SF, F, F1 to F4, S1 to S4, SS, MB and MG is repeated in every query and
        ' in-memory filter below. A code added to one place must be added to all of them, or its
        ' rows stay behind in one of the stores.
        ff1 = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & numero_finale_in_vista & " AND (serie='SF' OR serie='F' OR serie='F1' OR serie='F2' OR serie='F3' OR serie='F4' OR serie='S1' OR serie='S2' OR serie='S3' OR serie='S4' OR serie='SS' OR serie='MB' OR serie='MG')")
        If ff1.Length > 0 Then
            ' ff1 holds team rows selected before any deletion. The matching ds_squadre rows are
            ' removed only after this loop, so their pettorale values can still be read here.
            For rg_squadre = 0 To ff1.Length - 1

                ' vg_tipo_team picks which shooter table and columns are reset. Values other than
                ' 0, 1 and 2 reset nothing, but results for the shooter are still deleted below.
                Select Case vg_tipo_team
                    Case 0
                        ' Team type 0 resets finale to a string of 50 zeros, both in memory and in
                        ' the database.
                        tavv999 = "00000000000000000000000000000000000000000000000000" '50 zeri
                        ' The linear scan stops at the first shooter matching both competition and
                        ' bib, so only that one cached row is changed.
                        For rg_sq = 0 To ds_tiratori.Rows.Count - 1
                            If ds_tiratori.Rows(rg_sq)("gara") = vg_gara_sel And ds_tiratori.Rows(rg_sq)("pettorale") = ff1(rg_squadre)("pettorale") Then
                                ds_tiratori.Rows(rg_sq)("finale") = tavv999
                                ds_tiratori.Rows(rg_sq)("bib_finale") = 0
                                ds_tiratori.Rows(rg_sq)("bib_semifinale") = 0
                                ds_tiratori.Rows(rg_sq)("bib_finale_team") = ""
                                ds_tiratori.AcceptChanges()
                                Exit For
                            End If
                        Next
                        ' The database update leaves bib_finale_team alone; it is cleared only in
                        ' the cached row above.
                        operate_db1.query_operate = "UPDATE tab_tiratori SET bib_finale = " & 0 & ", bib_semifinale = " & 0 & ",  finale = '" & tavv999 & "' WHERE gara =" & vg_gara_sel & " AND pettorale=" & ff1(rg_squadre)("pettorale")
                        operate_db_multi(operate_db1)
                    Case 1
                        ' For mixed teams only the database is updated; no cached shooter row is
                        ' changed.
                        operate_db1.query_operate = "UPDATE tab_tiratori_mix SET bib_finale = " & 0 & " , bib_semifinale = " & 0 & " WHERE gara =" & vg_gara_sel & " AND pettorale=" & ff1(rg_squadre)("pettorale")
                        operate_db_multi(operate_db1)

                    Case 2
                        For rg_sq = 0 To ds_tiratori.Rows.Count - 1
                            If ds_tiratori.Rows(rg_sq)("gara") = vg_gara_sel And ds_tiratori.Rows(rg_sq)("pettorale") = ff1(rg_squadre)("pettorale") Then
                                ds_tiratori.Rows(rg_sq)("bib_finale_team") = ""
                                ds_tiratori.AcceptChanges()
                                Exit For
                            End If
                        Next
                        operate_db1.query_operate = "UPDATE tab_tiratori SET bib_finale_team = '' WHERE gara =" & vg_gara_sel & " AND pettorale=" & ff1(rg_squadre)("pettorale")
                        operate_db_multi(operate_db1)
                End Select


                operate_db1.query_operate = "DELETE FROM tab_risultati WHERE gara=" & vg_gara_sel & " AND pettorale=" & ff1(rg_squadre)("pettorale") & " AND (serie='" & "SF" & "' OR serie='" & "F" & "' OR serie='" & "F1" & "' OR serie='" & "F2" & "' OR serie='" & "F3" & "' OR serie='" & "F4" & "' OR serie='" & "S1" & "' OR serie='" & "S2" & "' OR serie='" & "S3" & "' OR serie='" & "S4" & "' OR serie='" & "SS" & "' OR serie='" & "MB" & "' OR serie='" & "MG" & "')"

                operate_db_multi(operate_db1)
                ' The loop runs backwards because Delete followed by AcceptChanges removes the row
                ' at once, which would shift the indices still to be visited.
                For ff01 = ds_risultati.Rows.Count - 1 To 0 Step -1
                    If (ds_risultati.Rows(ff01)("serie") = "F" Or ds_risultati.Rows(ff01)("serie") = "SF" Or ds_risultati.Rows(ff01)("serie") = "F1" Or ds_risultati.Rows(ff01)("serie") = "F2" Or ds_risultati.Rows(ff01)("serie") = "F3" Or ds_risultati.Rows(ff01)("serie") = "F4" Or ds_risultati.Rows(ff01)("serie") = "S1" Or ds_risultati.Rows(ff01)("serie") = "S2" Or ds_risultati.Rows(ff01)("serie") = "S3" Or ds_risultati.Rows(ff01)("serie") = "S4" Or ds_risultati.Rows(ff01)("serie") = "SS" Or ds_risultati.Rows(ff01)("serie") = "MB" Or ds_risultati.Rows(ff01)("serie") = "MG") And ds_risultati.Rows(ff01)("gara") = vg_gara_sel And ds_risultati.Rows(ff01)("pettorale") = ff1(rg_squadre)("pettorale") Then
                        ds_risultati.Rows(ff01).Delete()
                        ds_risultati.AcceptChanges()
                    End If
                Next

            Next
        End If
        operate_db.query_operate = "DELETE FROM tab_squadre WHERE gara =" & vg_gara_sel & " AND squadra=" & numero_finale_in_vista & " AND (serie='" & "SF" & "' OR serie='" & "F" & "' OR serie='" & "F1" & "' OR serie='" & "F2" & "' OR serie='" & "F3" & "' OR serie='" & "F4" & "' OR serie='" & "S1" & "' OR serie='" & "S2" & "' OR serie='" & "S3" & "' OR serie='" & "S4" & "' OR serie='" & "SS" & "' OR serie='" & "MB" & "' OR serie='" & "MG" & "')"
        operate_db_multi(operate_db)

        ' Same backward pattern as for results. Only rows of this competition, this final number
        ' and the listed series are removed.
        For ff01 = ds_squadre.Rows.Count - 1 To 0 Step -1
            If (ds_squadre(ff01)("serie") = "SF" Or ds_squadre(ff01)("serie") = "F" Or ds_squadre(ff01)("serie") = "F1" Or ds_squadre(ff01)("serie") = "F2" Or ds_squadre(ff01)("serie") = "F3" Or ds_squadre(ff01)("serie") = "F4" Or ds_squadre(ff01)("serie") = "S1" Or ds_squadre(ff01)("serie") = "S2" Or ds_squadre(ff01)("serie") = "S3" Or ds_squadre(ff01)("serie") = "S4" Or ds_squadre(ff01)("serie") = "SS" Or ds_squadre(ff01)("serie") = "MB" Or ds_squadre(ff01)("serie") = "MG") And ds_squadre(ff01)("gara") = vg_gara_sel And ds_squadre(ff01)("squadra") = numero_finale_in_vista Then
                ds_squadre.Rows(ff01).Delete()
                ds_squadre.AcceptChanges()
            End If
        Next

        ' These rows are read before tab_ep_nomi is cleared below, because their n_campo and
        ' batteria values identify the tab_ep_risultati rows to remove.
        Dim ds_ep_nomi As DataTable
        ds_ep_nomi = GetTable("SELECT * FROM tab_ep_nomi WHERE (serie='F' OR serie='SF' OR serie='F1' OR serie='F2' OR serie='F3' OR serie='F4' OR serie='S1' OR serie='S2' OR serie='S3' OR serie='S4' OR serie='SS' OR serie='MB' OR serie='MG') AND gara =" & vg_gara_sel & " AND squadra=" & numero_finale_in_vista)
        If ds_ep_nomi.Rows.Count > 0 Then
            For ff2 = 0 To ds_ep_nomi.Rows.Count - 1
                operate_db.query_operate = "DELETE FROM tab_ep_risultati WHERE gara =" & vg_gara_sel & " AND n_campo=" & ds_ep_nomi.Rows(ff2)("n_campo") & " AND batteria=" & ds_ep_nomi.Rows(ff2)("batteria")
                operate_db_multi(operate_db)
            Next
        End If

        operate_db.query_operate = "DELETE FROM tab_ep_nomi WHERE gara =" & vg_gara_sel & " AND squadra=" & numero_finale_in_vista & " AND (serie='SF' OR serie='F' OR serie='F1' OR serie='F2' OR serie='F3' OR serie='F4' OR serie='S1' OR serie='S2' OR serie='S3' OR serie='S4' OR serie='SS' OR serie='MB' OR serie='MG')"
        operate_db_multi(operate_db)
        operate_db.query_operate = "DELETE FROM tab_odt WHERE gara =" & vg_gara_sel & " AND squadra=" & numero_finale_in_vista & " AND (serie='SF' OR serie='F' OR serie='F1' OR serie='F2' OR serie='F3' OR serie='F4' OR serie='S1' OR serie='S2' OR serie='S3' OR serie='S4' OR serie='SS' OR serie='MB' OR serie='MG')"
        operate_db_multi(operate_db)
        ' Twelve-character mask with one position per field. Each deleted odt row sets its campo
        ' position to 1. For example, rows on campo 3 and campo 7 give 001000100000, and
        ' aggiorno_maschere then runs once for field 3 and once for field 7, even when several
        ' rows share a field.
        tavv999 = "000000000000"
        For ff3 = ds_odt.Rows.Count - 1 To 0 Step -1
            If (ds_odt(ff3)("serie") = "SF" Or ds_odt(ff3)("serie") = "F" Or ds_odt(ff3)("serie") = "F1" Or ds_odt(ff3)("serie") = "F2" Or ds_odt(ff3)("serie") = "F3" Or ds_odt(ff3)("serie") = "F4" Or ds_odt(ff3)("serie") = "S1" Or ds_odt(ff3)("serie") = "S2" Or ds_odt(ff3)("serie") = "S3" Or ds_odt(ff3)("serie") = "S4" Or ds_odt(ff3)("serie") = "SS" Or ds_odt(ff3)("serie") = "MB" Or ds_odt(ff3)("serie") = "MG") And ds_odt(ff3)("gara") = vg_gara_sel And ds_odt(ff3)("squadra") = numero_finale_in_vista Then
                Mid(tavv999, ds_odt.Rows(ff3)("campo"), 1) = 1
                ds_odt.Rows(ff3).Delete()
                ds_odt.AcceptChanges()
            End If
        Next
        ' Only fields 1 to 12 are scanned, matching the mask length.
        For ff4 = 1 To 12
            If Mid(tavv999, ff4, 1) = 1 Then
                aggiorno_maschere(ff4, 0)
            End If
        Next
        '===odt
        vedo_finale_no()
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Accepts only the mm:ss shape. Any rejected text is replaced by time_minuti_string, the last
    ''' value that passed.
    ''' </summary>
    Private Sub TextBox1_Leave(sender As Object, e As EventArgs) Handles TextBox1.Leave
        Dim myVal_min As Integer
        Dim myVal_sec As Integer
        ' The length must be exactly 5, so 2:30 without a leading zero is rejected.
        If Len(TextBox1.Text) <> 5 Then
            ' controllo error in TextBox1.Text
            TextBox1.Text = time_minuti_string
            Exit Sub
        End If
        If Mid(TextBox1.Text, 3, 1) <> ":" Then
            TextBox1.Text = time_minuti_string
            Exit Sub
        End If
        ' The parses only test that each part is numeric; the parsed values are not used further.
        Try
            myVal_min = Integer.Parse(Mid(TextBox1.Text, 1, 2))
        Catch ex As Exception
            TextBox1.Text = time_minuti_string
            Exit Sub
        End Try
        Try
            myVal_sec = Integer.Parse(Mid(TextBox1.Text, 4, 2))
        Catch ex As Exception
            TextBox1.Text = time_minuti_string
            Exit Sub
        End Try
        ' Stores the total in seconds: 02:30 gives 2 * 60 + 30 = 150. The seconds part is not
        ' limited to 59, so 01:75 gives 135.
        time_minuti = CInt(CDbl(Mid(TextBox1.Text, 1, 2)) * 60 + CDbl(Mid(TextBox1.Text, 4, 2)))
        ' The text is saved only after every check passes, so it remains the fallback for the next
        ' bad entry.
        time_minuti_string = TextBox1.Text
    End Sub
End Class
