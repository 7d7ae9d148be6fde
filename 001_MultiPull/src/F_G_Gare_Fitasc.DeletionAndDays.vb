' Deletes a competition and its rows across many tables, highlights the selected competition in
' the grid, and manages the per-day dates held in dt_giorni. Each row of dt_giorni holds a day
' number in "giorno" and an eight-character "data_num" that is read back as day (chars 1-2), month
' (3-4) and year (5-8). appo_num is the first day of a three-day page; Button3 and Button4 move it
' and presento_giorni redraws the page. aggiorno_giorni resizes dt_giorni to the count in C_Mask3,
' and aggiorno_primo, aggiorno_secondo and aggiorno_terzo write edited dates back. All of them use
' the shared fields giorno, mese and anno, which controllo_data fills with a default date.
Partial Public Class F_G_Gare_Fitasc
    Inherits System.Windows.Forms.Form

    ' 20-11-2018 : giallo su totale
    ' 06-01-2019: modifiche per accesso
    ' 26/05/2020: controllo TextBox1.Leave con upper
    ' 28/05/2020: correggo bug con TextBox1.Leave

    Private Sub DataGridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyUp
        ' The Delete key acts only while a competition is selected (vg_gara_sel above 0). After a
        ' deletion the selection is reset to 0, so further presses do nothing until another
        ' competition is chosen.
        If e.KeyCode = Keys.Delete And vg_gara_sel > 0 Then
            Dim message As String
            Dim myValue As MsgBoxResult

            ' Set prompt.
            message = Resources.Master.Resources.stringhe.F_G_Gare_msg1

            ' vbDefaultButton2 makes No the default button, so pressing Enter on the prompt does
            ' not delete anything.
            myValue = MsgBox(message, vbYesNo + vbCritical + vbDefaultButton2, "Warning ! Competition Delete")
            If myValue = vbYes Then
                Me.Cursor = Cursors.WaitCursor

                ' A single parameter object is reused: each statement is placed in query_operate
                ' and run by operate_db_multi before the next statement replaces it. The
                ' competition ID is concatenated into every statement as a number.
                Dim param_operate As New U_OpenDB.parametri_operate_db
                param_operate.query_operate = "DELETE FROM tab_ep_nomi WHERE gara = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)
                param_operate.query_operate = "DELETE FROM tab_ep_risultati WHERE gara = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)
                ' aggiorno_griglie(0) runs after the name and result rows are removed and before
                ' the ranking rows are removed.
                U_OpenDB.aggiorno_griglie(0)
                param_operate.query_operate = "DELETE FROM tab_classifiche WHERE gara = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)

                ' tab_gare is the only table matched on its ID column; every other table is
                ' matched on its gara column.
                param_operate.query_operate = "DELETE FROM tab_gare WHERE ID = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)
                param_operate.query_operate = "DELETE FROM tab_gare_classifica WHERE gara = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)
                param_operate.query_operate = "DELETE FROM tab_gare_criterio_speciale WHERE gara = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)
                param_operate.query_operate = "DELETE FROM tab_gare_giorni WHERE gara = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)
                param_operate.query_operate = "DELETE FROM tab_gare_giorni_diversi WHERE gara = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)
                param_operate.query_operate = "DELETE FROM tab_gare_online WHERE gara = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)
                param_operate.query_operate = "DELETE FROM tab_gare_schemi WHERE gara = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)
                param_operate.query_operate = "DELETE FROM tab_gare_serie WHERE gara = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)
                param_operate.query_operate = "DELETE FROM tab_gare_team_speciali WHERE gara = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)
                param_operate.query_operate = "DELETE FROM tab_iscriz_team WHERE gara = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)
                param_operate.query_operate = "DELETE FROM tab_monitor WHERE gara = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)
                param_operate.query_operate = "DELETE FROM tab_odt WHERE gara = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)
                param_operate.query_operate = "DELETE FROM tab_odt_scorrere WHERE gara = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)
                param_operate.query_operate = "DELETE FROM tab_parata WHERE gara = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)
                param_operate.query_operate = "DELETE FROM tab_premi_riservati WHERE gara = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)
                param_operate.query_operate = "DELETE FROM tab_risultati WHERE gara = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)
                param_operate.query_operate = "DELETE FROM tab_squadre WHERE gara = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)
                param_operate.query_operate = "DELETE FROM tab_tiratori WHERE gara = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)
                param_operate.query_operate = "DELETE FROM tab_tiratori_mix WHERE gara = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)
                param_operate.query_operate = "DELETE FROM tab_web WHERE gara = " & vg_gara_sel
                U_OpenDB.operate_db_multi(param_operate)

                ' delete dataset

                U_OpenDB.delete_ds_tiratori(vg_gara_sel)
                ' The database rows are removed first, and then the matching in-memory data is
                ' cleared through these U_OpenDB calls; squadre is passed the extra argument
                ' "tutte".
                U_OpenDB.delete_ds_squadre(vg_gara_sel, "tutte")
                U_OpenDB.delete_ds_odt(vg_gara_sel)
                U_OpenDB.delete_ds_risultati(vg_gara_sel)

                ' delete ddg classifica
                If dt_gare_ddg.Rows.Count > 0 Then
                    ' The loop walks backwards because each Delete followed by AcceptChanges
                    ' removes the row at once and shifts the rows after it. For example, with rows
                    ' 0-4, deleting row 3 still leaves rows 2, 1 and 0 at the indices the loop
                    ' will visit next.
                    For ind = dt_gare_ddg.Rows.Count - 1 To 0 Step -1
                        If dt_gare_ddg.Rows(ind).Item("gara") = vg_gara_sel Then

                            dt_gare_ddg(ind).Delete()
                            Call dt_gare_ddg.AcceptChanges()

                        End If

                    Next
                End If

                ' The grid of existing competitions is reloaded before the selection is cleared
                ' and riempimento_form refills the form.
                apro_DGV1_gare_esistenti()

                vg_gara_sel = 0
                Call riempimento_form()
                Me.Cursor = Cursors.Arrow


            End If
        End If
        Return
    End Sub
    ''' <summary>
    ''' Finds the grid row whose first cell equals vg_gara_sel and passes it to colore_su_riga to be
    ''' coloured yellow across four columns. If no row matches, n_riga stays 0 and row 0 is used. An
    ''' index of 1 sets n_riga to an empty string instead, and any other index leaves n_riga at its
    ''' default.
    ''' </summary>
    Private Sub metto_giallo(ByVal index As Integer)

        Dim n_riga As Integer = 0
        For Each rig As DataGridViewRow In DataGridView1.Rows
            If rig.Cells(0).Value = vg_gara_sel Then
                n_riga = rig.Index
                Exit For
            End If
        Next

        Dim riga As New riga_selezionata
        If index = 0 Then
            riga.n_riga = n_riga
        End If
        If index = 1 Then
            riga.n_riga = ""
        End If
        riga.n_colonne = 4
        riga.colore = "giallo"
        Call U_UtilitaGrid.colore_su_riga(DataGridView1, riga, 0)

    End Sub
    ''' <summary>
    ''' Shows days appo_num, appo_num+1 and appo_num+2 in three slots of day/month/year boxes. All
    ''' nine boxes are cleared first, so a day with no row appears blank instead of keeping the
    ''' previous page's date.
    ''' </summary>
    Private Sub presento_giorni()
        C_Mask4.MaskedTextBox1.Text = ""
        C_Mask5.MaskedTextBox1.Text = ""
        C_Mask6.MaskedTextBox1.Text = ""

        C_Mask7.MaskedTextBox1.Text = ""
        C_Mask8.MaskedTextBox1.Text = ""
        C_Mask9.MaskedTextBox1.Text = ""
        C_Mask10.MaskedTextBox1.Text = ""
        C_Mask11.MaskedTextBox1.Text = ""
        C_Mask12.MaskedTextBox1.Text = ""

        Label10.Text = appo_num
        Label11.Text = appo_num + 1
        Label12.Text = appo_num + 2

        ' Any slot past the last day is disabled. With vg_giorni = 5 and appo_num = 4, the labels
        ' read 4, 5 and 6 and only the third slot is disabled; with appo_num = 5, both the second
        ' and the third slots are disabled.
        If appo_num + 1 > vg_giorni Then
            C_Mask7.Enabled = False
            C_Mask8.Enabled = False
            C_Mask9.Enabled = False
            Label11.Enabled = False
        Else
            C_Mask7.Enabled = True
            C_Mask8.Enabled = True
            C_Mask9.Enabled = True
            Label11.Enabled = True
        End If

        If appo_num + 2 > vg_giorni Then
            C_Mask10.Enabled = False
            C_Mask11.Enabled = False
            C_Mask12.Enabled = False
            Label12.Enabled = False
        Else
            C_Mask10.Enabled = True
            C_Mask11.Enabled = True
            C_Mask12.Enabled = True
            Label12.Enabled = True
        End If

        ' Each pass looks for its own day number. If two rows share a giorno, the last one in the
        ' table wins. For example, a data_num of "07032021" splits into "07", "03" and "2021".
        If dt_giorni.Rows.Count > 0 Then
            For ind = 0 To dt_giorni.Rows.Count - 1
                If dt_giorni.Rows(ind).Item("giorno") = appo_num Then
                    C_Mask4.MaskedTextBox1.Text = Mid(dt_giorni.Rows(ind).Item("data_num"), 1, 2)
                    C_Mask5.MaskedTextBox1.Text = Mid(dt_giorni.Rows(ind).Item("data_num"), 3, 2)
                    C_Mask6.MaskedTextBox1.Text = Mid(dt_giorni.Rows(ind).Item("data_num"), 5, 4)

                End If
            Next
            For ind = 0 To dt_giorni.Rows.Count - 1
                If dt_giorni.Rows(ind).Item("giorno") = appo_num + 1 Then
                    C_Mask7.MaskedTextBox1.Text = Mid(dt_giorni.Rows(ind).Item("data_num"), 1, 2)
                    C_Mask8.MaskedTextBox1.Text = Mid(dt_giorni.Rows(ind).Item("data_num"), 3, 2)
                    C_Mask9.MaskedTextBox1.Text = Mid(dt_giorni.Rows(ind).Item("data_num"), 5, 4)

                End If
            Next
            For ind = 0 To dt_giorni.Rows.Count - 1
                If dt_giorni.Rows(ind).Item("giorno") = appo_num + 2 Then
                    C_Mask10.MaskedTextBox1.Text = Mid(dt_giorni.Rows(ind).Item("data_num"), 1, 2)
                    C_Mask11.MaskedTextBox1.Text = Mid(dt_giorni.Rows(ind).Item("data_num"), 3, 2)
                    C_Mask12.MaskedTextBox1.Text = Mid(dt_giorni.Rows(ind).Item("data_num"), 5, 4)

                End If
            Next
        End If

        Call label_help()

    End Sub
    ''' <summary>
    ''' Advances the page by one day, not by three, and stops once appo_num reaches vg_giorni. With
    ''' vg_giorni = 3 and appo_num = 3, the page stays where it is.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If vg_giorni > appo_num Then
            appo_num = appo_num + 1

        End If
        Call presento_giorni()
    End Sub
    ''' <summary>
    ''' Steps the page back by one day and never goes below day 1.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If appo_num > 1 Then
            appo_num = appo_num - 1
        End If
        Call presento_giorni()
    End Sub
    ''' <summary>
    ''' Day n is dated n-1 days after today, so day 1 is today. The result is left in the shared
    ''' fields giorno, mese and anno, and a one-character day or month gets a leading zero. For
    ''' example, day 3 called on 30 January becomes giorno "01", mese "02".
    ''' </summary>
    Private Sub controllo_data(ByVal n_giorno As Integer)
        Dim data_calc As DateTime = DateTime.Now.AddDays(n_giorno - 1)
        giorno = data_calc.Day
        mese = data_calc.Month
        anno = data_calc.Year

        If Len(giorno) < 2 Then
            giorno = "0" & giorno
        End If
        If Len(mese) < 2 Then
            mese = "0" & mese
        End If
    End Sub
    ''' <summary>
    ''' Brings dt_giorni in line with the day count typed in C_Mask3, marks the data for saving when
    ''' the count changed, and returns to page 1. The comparisons between C_Mask3's text and
    ''' vg_giorni depend on Visual Basic's implicit conversion.
    ''' </summary>
    Public Sub aggiorno_giorni()
        Dim flag_gia_eliminato As Integer = 0
        Dim controllo_gia_eliminato As Integer = 0

        Dim index_giorno_esistente As Integer

        ' An empty count is treated as one day.
        If C_Mask3.MaskedTextBox1.Text = "" Then
            C_Mask3.MaskedTextBox1.Text = 1
        End If

        If Not C_Mask3.MaskedTextBox1.Text = vg_giorni Then
            flag_salva = 1
        End If


        ' This branch also handles an unchanged count, where it only adds rows for any missing
        ' days. Going from 3 to 5 days adds rows for days 4 and 5, each dated today plus (day-1),
        ' with serie 1 and rot1-rot6 set to 1-6.
        If C_Mask3.MaskedTextBox1.Text >= vg_giorni Then ' vuol dire che ho aumentato numero di giorni 1-3 5 
            For ind = 1 To CInt(C_Mask3.MaskedTextBox1.Text)
                controllo_gia_eliminato = 0
                If dt_giorni.Rows.Count > 0 Then
                    For index_giorno_esistente = 0 To dt_giorni.Rows.Count - 1
                        ' Val lets giorno match even when it is stored as text.
                        If Val(dt_giorni.Rows(index_giorno_esistente).Item("giorno")) = ind Then
                            controllo_gia_eliminato = 1
                            Exit For
                        End If
                    Next
                End If
                If controllo_gia_eliminato = 0 Then
                    Dim nuova_riga As DataRow = dt_giorni.NewRow
                    nuova_riga("giorno") = ind
                    Call controllo_data(ind)
                    nuova_riga("data_num") = giorno & mese & anno
                    nuova_riga("serie") = 1
                    nuova_riga("rot1") = 1
                    nuova_riga("rot2") = 2
                    nuova_riga("rot3") = 3
                    nuova_riga("rot4") = 4
                    nuova_riga("rot5") = 5
                    nuova_riga("rot6") = 6
                    dt_giorni.Rows.Add(nuova_riga)
                    Call dt_giorni.AcceptChanges()
                End If
            Next
            ' vg_giorni is updated only after the rows are added, because the branch test above
            ' compares against the old count.
            vg_giorni = C_Mask3.MaskedTextBox1.Text
            appo_num = 1
            Call presento_giorni()

            Exit Sub

        End If

        ' Going from 5 to 3 days visits days 1 to 5 and deletes the rows for days 4 and 5.
        ' flag_giorni_cambiati is set to 2 only on a reduction.
        If C_Mask3.MaskedTextBox1.Text < vg_giorni Then 'da 5 passo a ^ 4 3
            flag_giorni_cambiati = 2
            For ind = 1 To vg_giorni
                controllo_gia_eliminato = 0
                If dt_giorni.Rows.Count > 0 Then
                    For index_giorno_esistente = 0 To dt_giorni.Rows.Count - 1
                        If Val(dt_giorni.Rows(index_giorno_esistente).Item("giorno")) = ind Then
                            If ind > C_Mask3.MaskedTextBox1.Text Then
                                controllo_gia_eliminato = 1
                            End If
                            ' Exit For leaves index_giorno_esistente on the matching row. The
                            ' Delete below depends on this, because the flag is set only inside
                            ' that match.
                            Exit For


                        End If
                    Next
                End If
                If controllo_gia_eliminato = 1 Then
                    dt_giorni.Rows(index_giorno_esistente).Delete()
                    Call dt_giorni.AcceptChanges()
                End If

            Next

            vg_giorni = C_Mask3.MaskedTextBox1.Text
            appo_num = 1
            Call presento_giorni()

            Exit Sub
        End If

        Exit Sub

    End Sub
    ''' <summary>
    ''' Writes the first slot's date into the row whose giorno equals Label10. Any box still showing
    ''' "00" or "0000" is first replaced with the computed default for that day. If the table has
    ''' rows but none match, nothing is written, but flag_salva is still set.
    ''' </summary>
    Public Sub aggiorno_primo()

        If dt_giorni.Rows.Count > 0 Then
            For ind = 0 To dt_giorni.Rows.Count - 1
                If dt_giorni.Rows(ind).Item("giorno") = Label10.Text Then
                    Call controllo_data(Label10.Text)
                    If C_Mask4.MaskedTextBox1.Text = "00" Then
                        C_Mask4.MaskedTextBox1.Text = giorno
                    End If
                    If C_Mask5.MaskedTextBox1.Text = "00" Then
                        C_Mask5.MaskedTextBox1.Text = mese
                    End If
                    If C_Mask6.MaskedTextBox1.Text = "0000" Then
                        C_Mask6.MaskedTextBox1.Text = anno
                    End If
                    dt_giorni.Rows(ind).Item("data_num") = C_Mask4.MaskedTextBox1.Text & C_Mask5.MaskedTextBox1.Text & C_Mask6.MaskedTextBox1.Text
                    Exit For
                End If
            Next
        Else
            ' When dt_giorni is empty, a new row is built for this day with the same serie and rot
            ' defaults that aggiorno_giorni uses.
            Dim nuova_riga As DataRow = dt_giorni.NewRow
            nuova_riga("giorno") = Label10.Text
            Call controllo_data(Label10.Text)
            If C_Mask4.MaskedTextBox1.Text = "00" Then
                C_Mask4.MaskedTextBox1.Text = giorno
            End If
            If C_Mask5.MaskedTextBox1.Text = "00" Then
                C_Mask5.MaskedTextBox1.Text = mese
            End If
            If C_Mask6.MaskedTextBox1.Text = "0000" Then
                C_Mask6.MaskedTextBox1.Text = anno
            End If
            nuova_riga("data_num") = C_Mask4.MaskedTextBox1.Text & C_Mask5.MaskedTextBox1.Text & C_Mask6.MaskedTextBox1.Text
            nuova_riga("serie") = 1
            nuova_riga("rot1") = 1
            nuova_riga("rot2") = 2
            nuova_riga("rot3") = 3
            nuova_riga("rot4") = 4
            nuova_riga("rot5") = 5
            nuova_riga("rot6") = 6
            dt_giorni.Rows.Add(nuova_riga)

        End If
        flag_salva = 1
        Call label_help()

    End Sub
    ''' <summary>
    ''' Same procedure as aggiorno_primo for the second slot: Label11 and boxes C_Mask7 to C_Mask9.
    ''' </summary>
    Public Sub aggiorno_secondo()

        If dt_giorni.Rows.Count > 0 Then
            For ind = 0 To dt_giorni.Rows.Count - 1
                If dt_giorni.Rows(ind).Item("giorno") = Label11.Text Then
                    Call controllo_data(Label11.Text)
                    If C_Mask7.MaskedTextBox1.Text = "00" Then
                        C_Mask7.MaskedTextBox1.Text = giorno
                    End If
                    If C_Mask8.MaskedTextBox1.Text = "00" Then
                        C_Mask8.MaskedTextBox1.Text = mese
                    End If
                    If C_Mask9.MaskedTextBox1.Text = "0000" Then
                        C_Mask9.MaskedTextBox1.Text = anno
                    End If
                    dt_giorni.Rows(ind).Item("data_num") = C_Mask7.MaskedTextBox1.Text & C_Mask8.MaskedTextBox1.Text & C_Mask9.MaskedTextBox1.Text
                    Exit For
                End If
            Next
        Else
            Dim nuova_riga As DataRow = dt_giorni.NewRow
            nuova_riga("giorno") = Label11.Text
            Call controllo_data(Label11.Text)
            If C_Mask7.MaskedTextBox1.Text = "00" Then
                C_Mask7.MaskedTextBox1.Text = giorno
            End If
            If C_Mask8.MaskedTextBox1.Text = "00" Then
                C_Mask8.MaskedTextBox1.Text = mese
            End If
            If C_Mask9.MaskedTextBox1.Text = "0000" Then
                C_Mask9.MaskedTextBox1.Text = anno
            End If
            nuova_riga("data_num") = C_Mask7.MaskedTextBox1.Text & C_Mask8.MaskedTextBox1.Text & C_Mask9.MaskedTextBox1.Text
            nuova_riga("serie") = 1
            nuova_riga("rot1") = 1
            nuova_riga("rot2") = 2
            nuova_riga("rot3") = 3
            nuova_riga("rot4") = 4
            nuova_riga("rot5") = 5
            nuova_riga("rot6") = 6
            dt_giorni.Rows.Add(nuova_riga)

        End If
        flag_salva = 1
        Call label_help()

    End Sub
    ''' <summary>
    ''' Same procedure as aggiorno_primo for the third slot: Label12 and boxes C_Mask10 to C_Mask12.
    ''' </summary>
    Public Sub aggiorno_terzo()

        If dt_giorni.Rows.Count > 0 Then
            For ind = 0 To dt_giorni.Rows.Count - 1
                If dt_giorni.Rows(ind).Item("giorno") = Label12.Text Then
                    Call controllo_data(Label12.Text)
                    If C_Mask10.MaskedTextBox1.Text = "00" Then
                        C_Mask10.MaskedTextBox1.Text = giorno
                    End If
                    If C_Mask11.MaskedTextBox1.Text = "00" Then
                        C_Mask11.MaskedTextBox1.Text = mese
                    End If
                    If C_Mask12.MaskedTextBox1.Text = "0000" Then
                        C_Mask12.MaskedTextBox1.Text = anno
                    End If
                    dt_giorni.Rows(ind).Item("data_num") = C_Mask10.MaskedTextBox1.Text & C_Mask11.MaskedTextBox1.Text & C_Mask12.MaskedTextBox1.Text
                    Exit For
                End If
            Next
        Else
            Dim nuova_riga As DataRow = dt_giorni.NewRow
            nuova_riga("giorno") = Label12.Text
            Call controllo_data(Label12.Text)
            If C_Mask10.MaskedTextBox1.Text = "00" Then
                C_Mask10.MaskedTextBox1.Text = giorno
            End If
            If C_Mask11.MaskedTextBox1.Text = "00" Then
                C_Mask11.MaskedTextBox1.Text = mese
            End If
            If C_Mask12.MaskedTextBox1.Text = "0000" Then
                C_Mask12.MaskedTextBox1.Text = anno
            End If
            nuova_riga("data_num") = C_Mask10.MaskedTextBox1.Text & C_Mask11.MaskedTextBox1.Text & C_Mask12.MaskedTextBox1.Text
            nuova_riga("serie") = 1
            nuova_riga("rot1") = 1
            nuova_riga("rot2") = 2
            nuova_riga("rot3") = 3
            nuova_riga("rot4") = 4
            nuova_riga("rot5") = 5
            nuova_riga("rot6") = 6
            dt_giorni.Rows.Add(nuova_riga)

        End If
        flag_salva = 1
        Call label_help()

    End Sub
    ''' <summary>
    ''' An empty name leaves everything unchanged. Otherwise the name is uppercased and apostrophes
    ''' become spaces, so "A'B" becomes "A B"; the rewritten name is then stored in vg_desgara
    ''' before salvo_gara is called.
    ''' </summary>
    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        If TextBox1.Text = "" Then
            Exit Sub
        Else
            TextBox1.Text = StrConv(TextBox1.Text, VbStrConv.Uppercase)
            TextBox1.Text = Replace(TextBox1.Text, "'", " ")
        End If


        vg_desgara = TextBox1.Text


        Call ConfigHelper.salvo_gara(ConfigHelper.HT_salva_gara)
        ' The grid is reloaded after salvo_gara, so the ID lookup below reads dt_gare_esistenti as
        ' it stands after that call.
        Call apro_DGV1_gare_esistenti()
        ' For a new competition, the ID is taken from the first row whose desgara equals the
        ' rewritten name exactly. If no row matches, id_scelto stays 0 and the competition stays
        ' unselected, but the day controls are still enabled.
        If vg_gara_sel = 0 Then ' vuol dire che la devo inserire 

            Dim id_scelto As Integer
            For ind = 0 To dt_gare_esistenti.Rows.Count - 1
                If dt_gare_esistenti.Rows(ind).Item("desgara") = TextBox1.Text Then
                    id_scelto = dt_gare_esistenti.Rows(ind).Item("ID")
                    Exit For

                End If
            Next

            vg_gara_sel = id_scelto
            Label4.Enabled = True
            Label5.Enabled = True
            C_Mask2.Enabled = True
            C_Mask3.Enabled = True
            C_Mask4.Enabled = True
            C_Mask5.Enabled = True
            C_Mask6.Enabled = True


        End If

        ' The highlight is applied after vg_gara_sel may have changed, so it follows the newly
        ' found competition.
        Call metto_giallo(0)
        Call label_help()
    End Sub
End Class
