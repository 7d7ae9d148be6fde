' Saves a competition's full setup and handles the menus that set its bib numbering, discipline
' and classification dialogs. salvo_gara_completa turns the form's checkboxes into type codes,
' saves them through ConfigHelper, writes bib_start, replaces the stored day rows with those in
' dt_giorni, and re-runs extraction when flag_giorni_cambiati says the days changed. The numbering
' menus set vg_flag_vis and bib_start, and salvo_gara_completa and the team menu handlers read
' those values later. Most handlers do nothing while vg_gara_sel is 0. nuova_gara sets vg_gara_sel
' to 0, which disables those handlers until a competition is selected again.
Imports Resources.Master.Resources

Partial Public Class F_G_Gare_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the selected competition in a fixed order. It derives the type codes, saves the
    ''' general settings, and then reads the old per-day flag before deleting the day rows. It then
    ''' re-inserts every day from dt_giorni and re-extracts if the days changed. Callers check
    ''' vg_gara_sel &gt; 0 before calling it.
    ''' </summary>
    Private Sub salvo_gara_completa()

        ' CheckBox2 takes priority: when it is checked, vg_tipo_gara is 2 whatever CheckBox1 says.
        ' Otherwise CheckBox1 alone chooses 1 or 0.
        If CheckBox2.Checked = False Then
            If CheckBox1.Checked = False Then
                vg_tipo_gara = 0
            Else
                vg_tipo_gara = 1
            End If
        Else
            vg_tipo_gara = 2
        End If

        If CheckBox3.Checked = False Then
            vg_tipo_team = 0
        Else
            ' Only one radio button checked gives a team type: RadioButton1 gives 1 and
            ' RadioButton2 gives 2. Both checked or neither checked gives 0, the same as when
            ' CheckBox3 is off.
            If RadioButton1.Checked = True And RadioButton2.Checked = False Then vg_tipo_team = 1
            If RadioButton1.Checked = False And RadioButton2.Checked = True Then vg_tipo_team = 2
            If RadioButton1.Checked = False And RadioButton2.Checked = False Then vg_tipo_team = 0
            If RadioButton1.Checked = True And RadioButton2.Checked = True Then vg_tipo_team = 0
        End If

        ' The general settings, including the vg_tipo_gara and vg_tipo_team values set above, are
        ' passed to ConfigHelper before the day rows are touched.
        ConfigHelper.salvo_gara(ConfigHelper.HT_salva_gara())
        Dim PARAMETRI As New parametri_operate_db
        ' bib_start comes from the numbering menus as 0, 10, 100 or 1000. For example, the menu
        ' labelled "da 11" stores 10, so numbering is the stored offset plus one.
        PARAMETRI.query_operate = "UPDATE tab_gare SET bib_start = " & bib_start & " WHERE ID =" & vg_gara_sel
        operate_db_multi(PARAMETRI)


        ' Reads the flag from the first stored day, ordered by giorno ascending. This must happen
        ' before the DELETE below removes those rows. Any positive value becomes 1, and NULL, zero
        ' or no rows give 0. The result is then written into every re-inserted day.
        Dim flag_serie_g_diversi As Integer = 0
        Dim dt_serie_g_div As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_gare_giorni WHERE gara=" & vg_gara_sel & " ORDER BY giorno ASC")
        If dt_serie_g_div.Rows.Count > 0 Then
            If IsDBNull(dt_serie_g_div.Rows(0)("serie_giorno_diversi")) = False Then
                If dt_serie_g_div.Rows(0)("serie_giorno_diversi") > 0 Then flag_serie_g_diversi = 1
            End If
        End If


        ' Only checked when the days are not already marked as changed. Each stored day is matched
        ' to the dt_giorni row with the same giorno. The first differing data_num sets the flag to
        ' 1 and stops the loop. A stored day with no match in dt_giorni is skipped, so removing a
        ' day never sets the flag here.
        If flag_giorni_cambiati = 0 Then
            Dim dtg_salvato As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_gare_giorni WHERE gara= " & vg_gara_sel)
            If dtg_salvato.Rows.Count > 0 Then
                For i = 0 To dtg_salvato.Rows.Count - 1
                    ' DataTable.Select filters the in-memory day table, not the database. The
                    ' giorno value is concatenated directly into the filter expression.
                    Dim riga() As DataRow = dt_giorni.Select("giorno = " & dtg_salvato.Rows(i)("giorno"))
                    If riga.Length > 0 Then
                        If riga(0)("data_num") <> dtg_salvato.Rows(i)("data_num") Then
                            flag_giorni_cambiati = 1
                            Exit For
                        End If
                    End If
                Next
            End If
        End If

        Dim parametri_operate_db As New parametri_operate_db

        ' The days are replaced by delete-then-insert rather than update, so tab_gare_giorni ends
        ' up matching dt_giorni exactly. An empty dt_giorni leaves the competition with no stored
        ' days.
        parametri_operate_db.query_operate = "DELETE FROM tab_gare_giorni WHERE gara = " & vg_gara_sel
        operate_db_multi(parametri_operate_db)

        For Each dt As DataRow In dt_giorni.Rows
            Dim parametri_operate_db_giorno As New parametri_operate_db

            ' data_num is written as a quoted string, while giorno, serie and the six rot columns
            ' are concatenated unquoted as numbers. serie_giorno_diversi takes the 0/1 flag
            ' computed above, not a value from dt_giorni.
            parametri_operate_db_giorno.query_operate = "INSERT INTO tab_gare_giorni (gara, giorno, data_num, serie, rot1, rot2, rot3, rot4, rot5, rot6, serie_giorno_diversi) " & _
            "values (" & vg_gara_sel & ", " & dt("giorno") & ", '" & dt("data_num") & "', " & dt("serie") & "," & dt("rot1") & "," & dt("rot2") & "," & dt("rot3") & "," & dt("rot4") & "," & dt("rot5") & "," & dt("rot6") & "," & flag_serie_g_diversi & ")"

            operate_db_multi(parametri_operate_db_giorno)
        Next

        ' Value 1 (dates changed) re-extracts directly. Value 2 first trims data beyond the
        ' current day count. Any other value, including 0, ends the save with nothing
        ' re-extracted.
        Select Case flag_giorni_cambiati
            Case 1
                ' Runs only after the day rows have been rewritten, so it follows the new day set.
                estrai_tutto_con_verifica()

            Case 2
                ' With vg_giorni at 0 nothing is trimmed or re-extracted. The filter "giorno > 0"
                ' would otherwise remove every day.
                If vg_giorni > 0 Then
                    ' Reuses the command object from the earlier DELETE with new SQL. Rows in
                    ' tab_odt for days past vg_giorni are removed. For example, with vg_giorni =
                    ' 2, days 3 and 4 go.
                    parametri_operate_db.query_operate = "DELETE FROM tab_odt WHERE gara =" & vg_gara_sel & " AND giorno > " & vg_giorni
                    operate_db_multi(parametri_operate_db)

                    ' Checks the in-memory copy first, so the row-by-row scan runs only when it
                    ' holds at least one row to remove.
                    If ds_odt.Select("gara = " & vg_gara_sel & " AND giorno > " & vg_giorni).Length > 0 Then
                        ' The loop runs backwards because AcceptChanges after each Delete removes
                        ' the row and shifts the rows above it down. Counting down keeps the
                        ' indices still to be visited valid.
                        For ii = ds_odt.Rows.Count - 1 To 0 Step -1
                            If ds_odt.Rows(ii)("giorno") > vg_giorni And ds_odt.Rows(ii)("gara") = vg_gara_sel Then
                                ds_odt.Rows(ii).Delete()
                                ds_odt.AcceptChanges()
                            End If
                        Next
                    End If

                    estrai_tutto_con_verifica()
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Saves the current competition only if one is selected, then always clears the form for a new
    ''' one.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If vg_gara_sel > 0 Then
            salvo_gara_completa()
        End If
        nuova_gara()
        label_help()
    End Sub

    ''' <summary>
    ''' Setting vg_gara_sel to 0 makes every handler gated on vg_gara_sel &gt; 0 do nothing until a
    ''' competition is chosen again. The mask is cleared and the twelve C_Mask fields and two labels
    ''' are disabled.
    ''' </summary>
    Private Sub nuova_gara()
        vg_gara_sel = 0

        cancella_maschera()
        Label4.Enabled = False
        Label5.Enabled = False
        C_Mask1.Enabled = False
        C_Mask2.Enabled = False
        C_Mask3.Enabled = False
        C_Mask4.Enabled = False
        C_Mask5.Enabled = False
        C_Mask6.Enabled = False
        C_Mask7.Enabled = False
        C_Mask8.Enabled = False
        C_Mask9.Enabled = False
        C_Mask10.Enabled = False
        C_Mask11.Enabled = False
        C_Mask12.Enabled = False

        ' CanSelect is checked first, so Select is only called when TextBox1 can take focus.
        If TextBox1.CanSelect = True Then TextBox1.Select()
    End Sub

    ''' <summary>
    ''' International numbering uses vg_flag_vis 3. Every numbered variant sets flag_salva and only
    ''' stores the offset. Nothing is written until salvo_gara_completa runs.
    ''' </summary>
    Private Sub da1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Da1ToolStripMenuItem.Click
        If vg_gara_sel > 0 Then
            ' The label shows the first number, bib_start + 1, so "1" here matches bib_start 0
            ' below.
            Label15.Text = stringhe.Generic_Internazionale & " - " & stringhe.F_G_Gare_load1 & " " & stringhe.Generic_da & " 1"
            vg_flag_vis = 3
            flag_salva = 1

            label_help()
            bib_start = 0
        End If
    End Sub
    Private Sub da10ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Da10ToolStripMenuItem.Click
        If vg_gara_sel > 0 Then
            Label15.Text = stringhe.Generic_Internazionale & " - " & stringhe.F_G_Gare_load1 & " " & stringhe.Generic_da & " 11"
            vg_flag_vis = 3
            flag_salva = 1

            label_help()
            bib_start = 10
        End If
    End Sub
    Private Sub da100ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Da100ToolStripMenuItem.Click
        If vg_gara_sel > 0 Then
            Label15.Text = stringhe.Generic_Internazionale & " - " & stringhe.F_G_Gare_load1 & " " & stringhe.Generic_da & " 101"
            vg_flag_vis = 3
            flag_salva = 1

            label_help()
            bib_start = 100
        End If
    End Sub
    Private Sub da1000ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Da1000ToolStripMenuItem.Click
        If vg_gara_sel > 0 Then
            Label15.Text = stringhe.Generic_Internazionale & " - " & stringhe.F_G_Gare_load1 & " " & stringhe.Generic_da & " 1001"
            vg_flag_vis = 3
            flag_salva = 1

            label_help()
            bib_start = 1000
        End If
    End Sub
    ''' <summary>
    ''' Federation-assigned bibs use code 13 and leave bib_start as it was. The team menu handlers
    ''' below treat 13 like 3.
    ''' </summary>
    Private Sub DorsaleDaFederazioneToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DorsaleDaFederazioneToolStripMenuItem.Click
        If vg_gara_sel > 0 Then
            Label15.Text = stringhe.Generic_Internazionale & " - " & stringhe.F_G_Gare_load2
            vg_flag_vis = 13
            flag_salva = 1

            label_help()
        End If
    End Sub

    '***********************************NUMERICA*********************************************
    Private Sub da1ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles Da1ToolStripMenuItem1.Click
        ' National by category uses vg_flag_vis 0. Its federation variant below uses 10, so each
        ' federation code is the numbered code plus 10.
        If vg_gara_sel > 0 Then
            Label15.Text = stringhe.Generic_Nazionale & " - " & stringhe.Generic_Categoria & " - " & stringhe.F_G_Gare_load1 & " " & stringhe.Generic_da & " 1"
            vg_flag_vis = 0
            flag_salva = 1

            label_help()
            bib_start = 0
        End If
    End Sub
    Private Sub da10ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles Da10ToolStripMenuItem1.Click
        If vg_gara_sel > 0 Then
            Label15.Text = stringhe.Generic_Nazionale & " - " & stringhe.Generic_Categoria & " - " & stringhe.F_G_Gare_load1 & " " & stringhe.Generic_da & " 11"
            vg_flag_vis = 0
            flag_salva = 1

            label_help()
            bib_start = 10
        End If
    End Sub
    Private Sub da100ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles Da100ToolStripMenuItem1.Click
        If vg_gara_sel > 0 Then
            Label15.Text = stringhe.Generic_Nazionale & " - " & stringhe.Generic_Categoria & " - " & stringhe.F_G_Gare_load1 & " " & stringhe.Generic_da & " 101"
            vg_flag_vis = 0
            flag_salva = 1

            label_help()
            bib_start = 100
        End If
    End Sub
    Private Sub da1000ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles Da1000ToolStripMenuItem1.Click
        If vg_gara_sel > 0 Then
            Label15.Text = stringhe.Generic_Nazionale & " - " & stringhe.Generic_Categoria & " - " & stringhe.F_G_Gare_load1 & " " & stringhe.Generic_da & " 1001"
            vg_flag_vis = 0
            flag_salva = 1

            label_help()
            bib_start = 1000
        End If
    End Sub
    ''' <summary>
    ''' Federation variant of the category group, code 10. bib_start is left as it was.
    ''' </summary>
    Private Sub DorsaleDaFederazioneToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles DorsaleDaFederazioneToolStripMenuItem2.Click
        If vg_gara_sel > 0 Then
            Label15.Text = stringhe.Generic_Nazionale & " - " & stringhe.Generic_Categoria & " - " & stringhe.F_G_Gare_load2
            vg_flag_vis = 10
            flag_salva = 1

            label_help()
        End If
    End Sub

    '**************************************QUALIFICA**********************************************************
    Private Sub da1ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles Da1ToolStripMenuItem2.Click
        ' National by qualification uses vg_flag_vis 1 (federation 11). The offsets are the same
        ' 0, 10, 100 and 1000 as the other groups.
        If vg_gara_sel > 0 Then
            Label15.Text = stringhe.Generic_Nazionale & " - " & stringhe.Generic_Qualifica & " - " & stringhe.F_G_Gare_load1 & " " & stringhe.Generic_da & " 1"
            vg_flag_vis = 1
            flag_salva = 1

            label_help()
            bib_start = 0
        End If
    End Sub
    Private Sub da10ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles Da10ToolStripMenuItem2.Click
        If vg_gara_sel > 0 Then
            Label15.Text = stringhe.Generic_Nazionale & " - " & stringhe.Generic_Qualifica & " - " & stringhe.F_G_Gare_load1 & " " & stringhe.Generic_da & " 11"
            vg_flag_vis = 1
            flag_salva = 1

            label_help()
            bib_start = 10
        End If
    End Sub
    Private Sub da100ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles Da100ToolStripMenuItem2.Click
        If vg_gara_sel > 0 Then
            Label15.Text = stringhe.Generic_Nazionale & " - " & stringhe.Generic_Qualifica & " - " & stringhe.F_G_Gare_load1 & " " & stringhe.Generic_da & " 101"
            vg_flag_vis = 1
            flag_salva = 1

            label_help()
            bib_start = 100
        End If
    End Sub
    Private Sub da1000ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles Da1000ToolStripMenuItem2.Click
        If vg_gara_sel > 0 Then
            Label15.Text = stringhe.Generic_Nazionale & " - " & stringhe.Generic_Qualifica & " - " & stringhe.F_G_Gare_load1 & " " & stringhe.Generic_da & " 1001"
            vg_flag_vis = 1
            flag_salva = 1

            label_help()
            bib_start = 1000
        End If
    End Sub
    ''' <summary>
    ''' Federation variant of the qualification group, code 11. bib_start is left as it was.
    ''' </summary>
    Private Sub DorsaleDaFederazioneToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles DorsaleDaFederazioneToolStripMenuItem3.Click
        If vg_gara_sel > 0 Then
            Label15.Text = stringhe.Generic_Nazionale & " - " & stringhe.Generic_Qualifica & " - " & stringhe.F_G_Gare_load2
            vg_flag_vis = 11
            flag_salva = 1

            label_help()
        End If
    End Sub

    '***********************************************CQ**************************************************
    Private Sub da1ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles Da1ToolStripMenuItem3.Click
        ' The CQ group uses vg_flag_vis 2. Its label uses the intest_cq string instead of category
        ' or qualification.
        If vg_gara_sel > 0 Then
            Label15.Text = stringhe.Generic_Nazionale & " - " & stringhe.intest_cq & " - " & stringhe.F_G_Gare_load1 & " " & stringhe.Generic_da & " 1"
            vg_flag_vis = 2
            flag_salva = 1

            label_help()
            bib_start = 0
        End If
    End Sub
    Private Sub da10ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles Da10ToolStripMenuItem3.Click
        If vg_gara_sel > 0 Then
            Label15.Text = stringhe.Generic_Nazionale & " - " & stringhe.intest_cq & " - " & stringhe.F_G_Gare_load1 & " " & stringhe.Generic_da & " 11"
            vg_flag_vis = 2
            flag_salva = 1

            label_help()
            bib_start = 10
        End If
    End Sub
    Private Sub da100ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles Da100ToolStripMenuItem3.Click
        If vg_gara_sel > 0 Then
            Label15.Text = stringhe.Generic_Nazionale & " - " & stringhe.intest_cq & " - " & stringhe.F_G_Gare_load1 & " " & stringhe.Generic_da & " 101"
            vg_flag_vis = 2
            flag_salva = 1

            label_help()
            bib_start = 100
        End If
    End Sub
    Private Sub da1000ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles Da1000ToolStripMenuItem3.Click
        If vg_gara_sel > 0 Then
            Label15.Text = stringhe.Generic_Nazionale & " - " & stringhe.intest_cq & " - " & stringhe.F_G_Gare_load1 & " " & stringhe.Generic_da & " 1001"
            vg_flag_vis = 2
            flag_salva = 1

            label_help()
            bib_start = 1000
        End If
    End Sub
    ''' <summary>
    ''' Federation variant for the CQ group, code 12. Its label joins category and qualification
    ''' with a slash instead of using intest_cq.
    ''' </summary>
    Private Sub DorsaleDaFederazioneToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles DorsaleDaFederazioneToolStripMenuItem4.Click
        If vg_gara_sel > 0 Then
            Label15.Text = stringhe.Generic_Nazionale & " - " & stringhe.Generic_Categoria & "/" & stringhe.Generic_Qualifica & " - " & stringhe.F_G_Gare_load2
            vg_flag_vis = 12
            flag_salva = 1

            label_help()
        End If
    End Sub

    ''' <summary>
    ''' Opens the ranges dialog only when a competition is selected.
    ''' </summary>
    Private Sub RangesToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RangesToolStripMenuItem1.Click
        If vg_gara_sel > 0 Then F_G_Gare_ranges.ShowDialog()
    End Sub

    ''' <summary>
    ''' Without the wizard, the economical dialog opens directly. With flag_wizard set, the W_1
    ''' wizard runs first and aggiorna_wizard refreshes state from it. The dialog then opens only if
    ''' vg_eco_iscrizione is above 0 afterwards.
    ''' </summary>
    Private Sub EconomicalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EconomicalToolStripMenuItem.Click
        If vg_gara_sel > 0 Then
            If flag_wizard = 0 Then
                F_G_Gare_eco.ShowDialog()
            Else
                Dim Wizard1 = New W_1("Economical")
                Wizard1.ShowDialog()
                aggiorna_wizard()

                If vg_eco_iscrizione > 0 Then
                    F_G_Gare_eco.ShowDialog()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each discipline handler follows the same steps. It shows nome_disciplina(index) in Label6,
    ''' raises flag_salva only when that name differs from the stored vg_discipline_atene, and then
    ''' stores the name. It then sets the target count in vg_n_piatt_ind and C_Mask1.
    ''' </summary>
    Private Sub CompakToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CompakToolStripMenuItem.Click
        If vg_gara_sel > 0 Then
            ' The comparison has to come before the assignment on the next line. If the order were
            ' swapped, the two values would always be equal and flag_salva would never be set.
            Label6.Text = nome_disciplina(0) : If vg_discipline_atene <> Label6.Text Then flag_salva = 1
            vg_discipline_atene = Label6.Text
            vg_n_piatt_ind = 25
            ' Assigning an Integer to Text relies on implicit conversion, so the field shows "25",
            ' matching vg_n_piatt_ind.
            C_Mask1.MaskedTextBox1.Text = 25

            ' CheckBox1 is enabled for disciplines 0, 9, 1, 2, 15 and 12. When CheckBox2 is
            ' unchecked, salvo_gara_completa turns CheckBox1 into vg_tipo_gara 1.
            CheckBox1.Enabled = True

            label_help()
        End If
    End Sub
    Private Sub CompakSporting2013ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CompakSporting2013ToolStripMenuItem.Click
        If vg_gara_sel > 0 Then
            Label6.Text = nome_disciplina(9) : If vg_discipline_atene <> Label6.Text Then flag_salva = 1
            vg_discipline_atene = Label6.Text
            vg_n_piatt_ind = 25
            C_Mask1.MaskedTextBox1.Text = 25

            CheckBox1.Enabled = True

            label_help()
        End If
    End Sub
    Private Sub SportingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SportingToolStripMenuItem.Click
        If vg_gara_sel > 0 Then
            Label6.Text = nome_disciplina(1) : If vg_discipline_atene <> Label6.Text Then flag_salva = 1
            vg_discipline_atene = Label6.Text
            vg_n_piatt_ind = 25
            C_Mask1.MaskedTextBox1.Text = 25

            CheckBox1.Enabled = True

            label_help()
        End If
    End Sub
    Private Sub UTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UTToolStripMenuItem.Click
        If vg_gara_sel > 0 Then
            Label6.Text = nome_disciplina(2) : If vg_discipline_atene <> Label6.Text Then flag_salva = 1
            vg_discipline_atene = Label6.Text
            vg_n_piatt_ind = 25
            C_Mask1.MaskedTextBox1.Text = 25

            CheckBox1.Enabled = True

            label_help()
        End If
    End Sub
    Private Sub HeliceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HeliceToolStripMenuItem.Click
        If vg_gara_sel > 0 Then
            Label6.Text = nome_disciplina(15) : If vg_discipline_atene <> Label6.Text Then flag_salva = 1

            vg_discipline_atene = Label6.Text
            vg_n_piatt_ind = 25
            C_Mask1.MaskedTextBox1.Text = 25

            CheckBox1.Enabled = True

            label_help()
        End If
    End Sub
    ''' <summary>
    ''' Disciplines 3, 6, 7 and 10 disable CheckBox1. Disabling does not change its Checked state,
    ''' and salvo_gara_completa reads Checked, not Enabled.
    ''' </summary>
    Private Sub TrapMenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TrapMenToolStripMenuItem.Click
        If vg_gara_sel > 0 Then
            Label6.Text = nome_disciplina(3) : If vg_discipline_atene <> Label6.Text Then flag_salva = 1
            vg_discipline_atene = Label6.Text : vg_n_piatt_ind = 25
            C_Mask1.MaskedTextBox1.Text = 25
            CheckBox1.Enabled = False

            label_help()
        End If
    End Sub
    ''' <summary>
    ''' The target count here is 30, the only discipline in this file that uses 30.
    ''' </summary>
    Private Sub DTrapNewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DTrapNewToolStripMenuItem.Click
        If vg_gara_sel > 0 Then
            Label6.Text = nome_disciplina(6) : If vg_discipline_atene <> Label6.Text Then flag_salva = 1
            vg_discipline_atene = Label6.Text : vg_n_piatt_ind = 30
            C_Mask1.MaskedTextBox1.Text = 30
            CheckBox1.Enabled = False

            label_help()
        End If
    End Sub
    Private Sub SkeetMenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SkeetMenToolStripMenuItem.Click
        If vg_gara_sel > 0 Then
            Label6.Text = nome_disciplina(7) : If vg_discipline_atene <> Label6.Text Then flag_salva = 1
            vg_discipline_atene = Label6.Text : vg_n_piatt_ind = 25
            C_Mask1.MaskedTextBox1.Text = 25
            CheckBox1.Enabled = False

            label_help()
        End If
    End Sub
    ''' <summary>
    ''' The target count here is 50, the largest in this file. CheckBox1 is disabled.
    ''' </summary>
    Private Sub Trap3ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Trap3ToolStripMenuItem.Click
        If vg_gara_sel > 0 Then
            Label6.Text = nome_disciplina(10) : If vg_discipline_atene <> Label6.Text Then flag_salva = 1
            vg_discipline_atene = Label6.Text : vg_n_piatt_ind = 50
            C_Mask1.MaskedTextBox1.Text = 50
            CheckBox1.Enabled = False

            label_help()
        End If
    End Sub
    ''' <summary>
    ''' The target count is 25 and CheckBox1 stays enabled, unlike discipline 3.
    ''' </summary>
    Private Sub Trap5ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Trap5ToolStripMenuItem.Click
        If vg_gara_sel > 0 Then
            Label6.Text = nome_disciplina(12) : If vg_discipline_atene <> Label6.Text Then flag_salva = 1
            vg_discipline_atene = Label6.Text : vg_n_piatt_ind = 25
            C_Mask1.MaskedTextBox1.Text = 25
            CheckBox1.Enabled = True

            label_help()
        End If
    End Sub

    ''' <summary>
    ''' The eight list items all open the same modal dialog. They differ only in appo_num, from 1
    ''' here to 8, which is set just before ShowDialog. Unlike most handlers, these are not gated on
    ''' vg_gara_sel.
    ''' </summary>
    Private Sub CategoriesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CategoriesToolStripMenuItem.Click
        appo_num = 1
        F_G_Gare_catqua.ShowDialog()
    End Sub
    Private Sub QualificationToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles QualificationToolStripMenuItem1.Click
        appo_num = 2
        F_G_Gare_catqua.ShowDialog()
    End Sub
    Private Sub NationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NationToolStripMenuItem.Click
        appo_num = 3
        F_G_Gare_catqua.ShowDialog()
    End Sub
    Private Sub SpecialToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SpecialToolStripMenuItem1.Click
        appo_num = 4
        F_G_Gare_catqua.ShowDialog()
    End Sub
    Private Sub TownToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles TownToolStripMenuItem1.Click
        appo_num = 5
        F_G_Gare_catqua.ShowDialog()
    End Sub
    Private Sub RegionToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RegionToolStripMenuItem1.Click
        appo_num = 6
        F_G_Gare_catqua.ShowDialog()
    End Sub
    Private Sub ClubToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ClubToolStripMenuItem1.Click
        appo_num = 7
        F_G_Gare_catqua.ShowDialog()
    End Sub
    Private Sub YearToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles YearToolStripMenuItem1.Click
        appo_num = 8
        F_G_Gare_catqua.ShowDialog()
    End Sub

    ''' <summary>
    ''' The two individual classification dialogs open only when a competition is selected.
    ''' </summary>
    Private Sub StandardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StandardToolStripMenuItem.Click
        If vg_gara_sel > 0 Then
            F_G_Gare_Class_Ind.ShowDialog()
        End If
    End Sub
    Private Sub ClassaltreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClassaltreToolStripMenuItem.Click
        If vg_gara_sel > 0 Then
            F_G_Gare_Class_Ind_Speciali.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Not gated on vg_gara_sel, so it opens even with no competition selected.
    ''' </summary>
    Private Sub ReservedPricesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReservedPricesToolStripMenuItem.Click
        F_G_Gare_Class_PremiRiservati.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs on hover, before the dropdown shows. The national team items are hidden for
    ''' international numbering (3 or 13) or team type 1, and shown otherwise. With no competition
    ''' selected, visibility is left unchanged.
    ''' </summary>
    Private Sub TeamToolStripMenuItem_MouseEnter(sender As Object, e As EventArgs) Handles TeamToolStripMenuItem.MouseEnter
        If vg_gara_sel > 0 Then
            If vg_flag_vis = 3 Or vg_flag_vis = 13 Or vg_tipo_team = 1 Then
                StandardToolStripMenuItem1.Visible = False
                SpecialiToolStripMenuItem.Visible = False
            Else
                StandardToolStripMenuItem1.Visible = True
                SpecialiToolStripMenuItem.Visible = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Team type 1 opens the mixed team dialog, whatever the numbering. Otherwise only
    ''' international numbering (3 or 13) opens a dialog here. Other cases use the national items
    ''' shown by the MouseEnter handler.
    ''' </summary>
    Private Sub TeamToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TeamToolStripMenuItem.Click
        If vg_gara_sel > 0 Then
            If vg_tipo_team = 1 Then
                F_G_Gare_Class_MixTeam.ShowDialog()
            Else
                If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                    F_G_Gare_Class_Team_Intern.ShowDialog()
                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Not gated on vg_gara_sel. It is reached through the submenu item whose visibility
    ''' TeamToolStripMenuItem_MouseEnter controls.
    ''' </summary>
    Private Sub StandardToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles StandardToolStripMenuItem1.Click
        F_G_Gare_Class_Team_Naz.ShowDialog()
    End Sub
    Private Sub SpecialiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpecialiToolStripMenuItem.Click
        F_G_Gare_Class_Team_Naz_Speciali.ShowDialog()
    End Sub

    ''' <summary>
    ''' Passes the discipline name currently shown in Label6, which the discipline handlers set, so
    ''' the evaluation follows the last discipline chosen.
    ''' </summary>
    Private Sub EvaluationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EvaluationToolStripMenuItem.Click
        apri_evaluation(Label6.Text)
    End Sub

End Class
