' Handles picking, clearing and displaying a competition on this form, keeping most of its state
' in shared vg_ globals and form-level tables. Double-clicking a row of the existing-competitions
' grid saves the current competition and stores the new ID in vg_gara_sel. It then refreshes
' configuration and calls riempimento_form, which clears the mask with cancella_maschera and then
' fills it through scelgo_gara. scelgo_gara fills the labels and checkboxes and calls the
' refreshers for fields, teams, fees and rankings. When the form is activated again, flag_activate
' picks one of those refreshers to re-run.
Imports log4net
Imports MediaControl
Imports Resources.Master.Resources

Partial Public Class F_G_Gare_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The mixed-team setting (vg_tipo_team = 1) takes priority; otherwise display modes 3 and 13,
    ''' which scelgo_gara labels as international, choose the international team caption and all
    ''' other modes the national one.
    ''' </summary>
    Private Sub ClassificationToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ClassificationToolStripMenuItem1.Click
        If vg_tipo_team = 1 Then
            TeamToolStripMenuItem.Text = "Mix Team"
        Else
            If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                TeamToolStripMenuItem.Text = stringhe.Generic_Team_Internaz
            Else
                TeamToolStripMenuItem.Text = stringhe.Generic_Team_Naz
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does nothing unless flag_activate is non-zero. After a refresh it resets the flag, so later
    ''' activations do not reload until something sets it again, and it sets flag_salva to 1.
    ''' </summary>
    Private Sub F_G_Gare_Fitasc_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If flag_activate = 0 Then
            Exit Sub
        End If
        aggiornamento_form()

        flag_activate = 0

        flag_salva = 1

    End Sub


    ''' <summary>
    ''' Resets every control to its defaults: 25 targets, 1 day, the date taken from giorno, mese
    ''' and anno, and empty grids.
    ''' </summary>
    Private Sub cancella_maschera()

        TextBox1.Text = ""
        C_Mask1.MaskedTextBox1.Text = "25"
        C_Mask2.MaskedTextBox1.Text = "25"

        Label15.Text = "---"
        Label6.Text = "---"

        C_Mask3.MaskedTextBox1.Text = "1"

        ' controllo_data(1) runs before the date fields copy giorno, mese and anno, so those
        ' variables must already hold their values by this point.
        controllo_data(1)

        C_Mask4.MaskedTextBox1.Text = giorno
        C_Mask5.MaskedTextBox1.Text = mese
        C_Mask6.MaskedTextBox1.Text = anno
        C_Mask7.MaskedTextBox1.Text = ""
        C_Mask8.MaskedTextBox1.Text = ""
        C_Mask9.MaskedTextBox1.Text = ""
        C_Mask10.MaskedTextBox1.Text = ""
        C_Mask11.MaskedTextBox1.Text = ""
        C_Mask12.MaskedTextBox1.Text = ""

        Label2.Text = "---"

        CheckBox1.Checked = False
        CheckBox1.Enabled = False

        CheckBox2.Checked = False

        RadioButton1.Enabled = False
        RadioButton2.Enabled = False

        ' The shared competition globals are reset only when no competition is selected. A
        ' selected competition keeps its vg_ values so that scelgo_gara can show them right after
        ' this clear.
        If vg_gara_sel = 0 Then
            vg_desgara = ""
            vg_eco_iscrizione = 0
            vg_cod_team = 0
            vg_discipline = ""
            vg_discipline_atene = ""
            vg_tipo_forma_squadre = 0
            vg_tipo_odt = 0
            vg_tipo_gara = 0
            vg_campo_odt_usato1 = 0
            vg_campo_odt_usato2 = 0
            vg_campo_odt_usato3 = 0
            vg_campo_odt_usato4 = 0
            vg_campo_odt_usato5 = 0
            vg_campo_odt_usato6 = 0
            vg_campo_odt_usato7 = 0
            vg_campo_odt_usato8 = 0
            vg_campo_odt_usato9 = 0
            vg_campo_odt_usato10 = 0
            vg_campo_odt_usato11 = 0
            vg_campo_odt_usato12 = 0
            vg_campo_rif = 0
            vg_flag_vis = 0
            vg_giorni = 1
            vg_n_piatt_ind = 25
            vg_n_piatt_serie = 25

            ' The day table is cleared only when it has rows, and aggiorno_giorni is then called
            ' with it empty.
            If dt_giorni.Rows.Count > 0 Then
                dt_giorni.Clear()
            End If

            aggiorno_giorni()

        End If

        ' The grids are rebound after each Clear so they show the emptied tables.
        dt_economico.Clear()
        DataGridView2.DataSource = dt_economico

        dt_tutte_classifiche.Clear()

        data_table_ind.Clear()
        DataGridView3.DataSource = data_table_ind

        data_table_team.Clear()
        DataGridView4.DataSource = data_table_team

        metto_giallo(1)

        flag_giorni_cambiati = 0

    End Sub

    ''' <summary>
    ''' Returns the bib_start of the selected competition, or 0 when the row is missing or the value
    ''' is NULL. The function has no declared type, so it returns Object. For example, bib_start 100
    ''' makes scelgo_gara show numbering starting at 101.
    ''' </summary>
    Function offset_bib()
        Dim offset_bib_tmp As Integer = 0
        Dim dt_offset_bib As DataTable = U_OpenDB.GetTable("SELECT bib_start FROM tab_gare WHERE ID= " & vg_gara_sel)
        If dt_offset_bib.Rows.Count > 0 Then
            If Not IsDBNull(dt_offset_bib.Rows(0).Item("bib_start")) Then
                offset_bib_tmp = dt_offset_bib.Rows(0).Item("bib_start")
            Else
                offset_bib_tmp = 0
            End If
        Else
            offset_bib_tmp = 0
        End If

        Return offset_bib_tmp
    End Function

    Private Sub scelgo_gara()
        ' disable_flag_salva stays at 1 while the controls are filled from the globals and goes
        ' back to 0 only at the end of this method.
        disable_flag_salva = 1

        TextBox1.Text = vg_desgara
        C_Mask1.MaskedTextBox1.Text = vg_n_piatt_ind
        C_Mask2.MaskedTextBox1.Text = vg_n_piatt_serie

        Label6.Text = vg_discipline_atene

        bib_start = offset_bib()

        ' The ones digit of vg_flag_vis picks the scope: 0 category, 1 qualification, 2 both, 3
        ' international. Values 0 to 3 add load1 plus the first bib number (bib_start + 1), and
        ' values 10 to 13 use load2 with no number. Any other value leaves the "---" that
        ' cancella_maschera set.
        Select Case vg_flag_vis

            Case 0
                Label15.Text = stringhe.Generic_Nazionale & " - " & stringhe.Generic_Categoria & " - " & stringhe.F_G_Gare_load1 & " " & stringhe.Generic_da & " " & (bib_start + 1)

            Case 10
                Label15.Text = stringhe.Generic_Nazionale & " - " & stringhe.Generic_Categoria & " - " & stringhe.F_G_Gare_load2

            Case 1
                Label15.Text = stringhe.Generic_Nazionale & " - " & stringhe.Generic_Qualifica & " - " & stringhe.F_G_Gare_load1 & " " & stringhe.Generic_da & " " & (bib_start + 1)

            Case 11
                Label15.Text = stringhe.Generic_Nazionale & " - " & stringhe.Generic_Qualifica & " - " & stringhe.F_G_Gare_load2

            Case 2
                Label15.Text = stringhe.Generic_Nazionale & " - " & stringhe.Generic_Categoria & "/" & stringhe.Generic_Qualifica & " - " & stringhe.F_G_Gare_load1 & " " & stringhe.Generic_da & " " & (bib_start + 1)

            Case 12
                Label15.Text = stringhe.Generic_Nazionale & " - " & stringhe.Generic_Categoria & "/" & stringhe.Generic_Qualifica & " - " & stringhe.F_G_Gare_load2

            Case 3
                Label15.Text = stringhe.Generic_Internazionale & " - " & stringhe.F_G_Gare_load1 & " " & stringhe.Generic_da & " " & (bib_start + 1)

            Case 13
                Label15.Text = stringhe.Generic_Internazionale & " - " & stringhe.F_G_Gare_load2

        End Select

        C_Mask3.MaskedTextBox1.Text = vg_giorni

        aggiornamento_campi()

        ' CheckBox1 can be used only for the disciplines at indices 0, 1, 2, 9 and 15 of
        ' nome_disciplina; for any other discipline it is disabled and unchecked.
        If vg_discipline_atene = nome_disciplina(0) Or _
            vg_discipline_atene = nome_disciplina(1) Or _
            vg_discipline_atene = nome_disciplina(2) Or _
            vg_discipline_atene = nome_disciplina(9) Or _
            vg_discipline_atene = nome_disciplina(15) Then

            CheckBox1.Enabled = True

        Else
            CheckBox1.Enabled = False
            CheckBox1.Checked = False
        End If

        ' The competition type then overrides this: type 1 checks CheckBox1 only if the discipline
        ' enabled it, and type 2 checks CheckBox2 and disables CheckBox1 even for an allowed
        ' discipline.
        Select Case vg_tipo_gara

            Case 0
                CheckBox1.Checked = False
                CheckBox2.Checked = False

            Case 1
                If CheckBox1.Enabled = True Then
                    CheckBox1.Checked = True
                End If

                CheckBox2.Checked = False

            Case 2
                CheckBox1.Enabled = False
                CheckBox1.Checked = False
                CheckBox2.Checked = True

        End Select

        ' Team type 0 disables both radio buttons. Type 1 selects RadioButton1 and type 2 selects
        ' RadioButton2, with CheckBox3 checked in both cases.
        Select Case vg_tipo_team

            Case 0
                CheckBox3.Checked = False
                RadioButton1.Enabled = False
                RadioButton2.Enabled = False

            Case 1
                CheckBox3.Checked = True
                RadioButton1.Enabled = True
                RadioButton2.Enabled = True
                RadioButton1.Checked = True
                RadioButton2.Checked = False

            Case 2
                CheckBox3.Checked = True
                RadioButton1.Enabled = True
                RadioButton2.Enabled = True
                RadioButton1.Checked = False
                RadioButton2.Checked = True

        End Select

        If vg_mostra_premi_class = 0 Then
            CheckBox4.Checked = False
        Else
            CheckBox4.Checked = True
        End If

        aggiornamento_team()

        ' The days are reloaded from tab_gare_giorni for this competition, replacing the table
        ' emptied by cancella_maschera, and appo_num is set to 1 before presento_giorni runs.
        dt_giorni = U_OpenDB.GetTable("SELECT * FROM tab_gare_giorni WHERE gara= " & vg_gara_sel)

        appo_num = 1

        presento_giorni()

        aggiornamento_economico()
        aggiornamento_classifiche()

        metto_giallo(0)

        flag_giorni_cambiati = 0

        disable_flag_salva = 0

    End Sub

    ''' <summary>
    ''' Re-runs exactly one refresher, chosen by flag_activate: 1 fields, 2 team, 3 fees, 4
    ''' rankings. Any other value refreshes none of them, but label_help always runs.
    ''' </summary>
    Private Sub aggiornamento_form()

        Select Case flag_activate

            Case 1
                aggiornamento_campi()

            Case 2
                aggiornamento_team()

            Case 3
                aggiornamento_economico()

            Case 4
                aggiornamento_classifiche()
        End Select

        label_help()

    End Sub

    ''' <summary>
    ''' Builds the Label2 list from the twelve used-field globals, skipping any that are 0 or less.
    ''' It shows numbers when vg_lett_num is 0 and letters otherwise, and stores the first positive
    ''' field in vg_campo_iniziale_scorrere. With only fields 3 and 5 set and letters on, campi
    ''' becomes "--- - C - E", which is then trimmed to "C - E". With none set, it stays "---".
    ''' </summary>
    Private Sub aggiornamento_campi()

        Dim campi As String = "---"
        Dim campo_tmp As String

        vg_campo_iniziale_scorrere = 0

        If vg_campo_odt_usato1 > 0 Then
            vg_campo_iniziale_scorrere = vg_campo_odt_usato1
            If vg_lett_num = 0 Then
                campi = vg_campo_odt_usato1
            Else
                campo_tmp = lett_num_campo(vg_campo_odt_usato1)
                campi = campo_tmp
            End If
        End If

        If vg_campo_odt_usato2 > 0 Then
            If vg_campo_iniziale_scorrere = 0 Then
                vg_campo_iniziale_scorrere = vg_campo_odt_usato2
            End If
            If vg_lett_num = 0 Then
                campi = campi & " - " & vg_campo_odt_usato2
            Else
                campo_tmp = lett_num_campo(vg_campo_odt_usato2)
                campi = campi & " - " & campo_tmp
            End If
        End If

        If vg_campo_odt_usato3 > 0 Then
            If vg_campo_iniziale_scorrere = 0 Then
                vg_campo_iniziale_scorrere = vg_campo_odt_usato3
            End If
            If vg_lett_num = 0 Then
                campi = campi & " - " & vg_campo_odt_usato3
            Else
                campo_tmp = lett_num_campo(vg_campo_odt_usato3)
                campi = campi & " - " & campo_tmp
            End If
        End If

        If vg_campo_odt_usato4 > 0 Then
            If vg_campo_iniziale_scorrere = 0 Then
                vg_campo_iniziale_scorrere = vg_campo_odt_usato4
            End If
            If vg_lett_num = 0 Then
                campi = campi & " - " & vg_campo_odt_usato4
            Else
                campo_tmp = lett_num_campo(vg_campo_odt_usato4)
                campi = campi & " - " & campo_tmp
            End If
        End If

        If vg_campo_odt_usato5 > 0 Then
            If vg_campo_iniziale_scorrere = 0 Then
                vg_campo_iniziale_scorrere = vg_campo_odt_usato5
            End If
            If vg_lett_num = 0 Then
                campi = campi & " - " & vg_campo_odt_usato5
            Else
                campo_tmp = lett_num_campo(vg_campo_odt_usato5)
                campi = campi & " - " & campo_tmp
            End If
        End If

        If vg_campo_odt_usato6 > 0 Then
            If vg_campo_iniziale_scorrere = 0 Then
                vg_campo_iniziale_scorrere = vg_campo_odt_usato6
            End If
            If vg_lett_num = 0 Then
                campi = campi & " - " & vg_campo_odt_usato6
            Else
                campo_tmp = lett_num_campo(vg_campo_odt_usato6)
                campi = campi & " - " & campo_tmp
            End If
        End If

        If vg_campo_odt_usato7 > 0 Then
            If vg_campo_iniziale_scorrere = 0 Then
                vg_campo_iniziale_scorrere = vg_campo_odt_usato7
            End If
            If vg_lett_num = 0 Then
                campi = campi & " - " & vg_campo_odt_usato7
            Else
                campo_tmp = lett_num_campo(vg_campo_odt_usato7)
                campi = campi & " - " & campo_tmp
            End If
        End If

        If vg_campo_odt_usato8 > 0 Then
            If vg_campo_iniziale_scorrere = 0 Then
                vg_campo_iniziale_scorrere = vg_campo_odt_usato8
            End If
            If vg_lett_num = 0 Then
                campi = campi & " - " & vg_campo_odt_usato8
            Else
                campo_tmp = lett_num_campo(vg_campo_odt_usato8)
                campi = campi & " - " & campo_tmp
            End If
        End If

        If vg_campo_odt_usato9 > 0 Then
            If vg_campo_iniziale_scorrere = 0 Then
                vg_campo_iniziale_scorrere = vg_campo_odt_usato9
            End If
            If vg_lett_num = 0 Then
                campi = campi & " - " & vg_campo_odt_usato9
            Else
                campo_tmp = lett_num_campo(vg_campo_odt_usato9)
                campi = campi & " - " & campo_tmp
            End If
        End If

        If vg_campo_odt_usato10 > 0 Then
            If vg_campo_iniziale_scorrere = 0 Then
                vg_campo_iniziale_scorrere = vg_campo_odt_usato10
            End If
            If vg_lett_num = 0 Then
                campi = campi & " - " & vg_campo_odt_usato10
            Else
                campo_tmp = lett_num_campo(vg_campo_odt_usato10)
                campi = campi & " - " & campo_tmp
            End If
        End If

        If vg_campo_odt_usato11 > 0 Then
            If vg_campo_iniziale_scorrere = 0 Then
                vg_campo_iniziale_scorrere = vg_campo_odt_usato11
            End If
            If vg_lett_num = 0 Then
                campi = campi & " - " & vg_campo_odt_usato11
            Else
                campo_tmp = lett_num_campo(vg_campo_odt_usato11)
                campi = campi & " - " & campo_tmp
            End If
        End If

        If vg_campo_odt_usato12 > 0 Then
            If vg_campo_iniziale_scorrere = 0 Then
                vg_campo_iniziale_scorrere = vg_campo_odt_usato12
            End If
            If vg_lett_num = 0 Then
                campi = campi & " - " & vg_campo_odt_usato12
            Else
                campo_tmp = lett_num_campo(vg_campo_odt_usato12)
                campi = campi & " - " & campo_tmp
            End If
        End If

        ' When field 1 is unused, the list starts with the placeholder plus the separator. These 6
        ' characters are cut off; when no field is used, the bare "---" stays.
        If campi.StartsWith("--- - ") Then
            campi = campi.Substring(6)
        End If

        Label2.Text = campi

    End Sub

    Private Function lett_num_campo(campo_usato As Integer)

        Dim campo_tmp As String

        Select Case campo_usato

            Case 1
                campo_tmp = "A"
            Case 2
                campo_tmp = "B"
            Case 3
                campo_tmp = "C"
            Case 4
                campo_tmp = "D"
            Case 5
                campo_tmp = "E"
            Case 6
                campo_tmp = "F"
            Case 7
                campo_tmp = "G"
            Case 8
                campo_tmp = "H"
            Case 9
                campo_tmp = "I"
            Case 10
                campo_tmp = "L"
            Case 11
                campo_tmp = "M"
            Case 12
                campo_tmp = "N"

        End Select

        Return campo_tmp

    End Function

    ''' <summary>
    ''' Acts only in the international modes 3 and 13. It replaces the team grid rows with a single
    ''' "gruppo" row that holds the tipologia of vg_cod_team from tab_gare_team. Clear removes rows
    ''' but keeps the columns, so the column is added only the first time.
    ''' </summary>
    Private Sub aggiornamento_team()

        If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
            data_table_team.Clear()
            DataGridView4.DataSource = data_table_team
            dt_team = U_OpenDB.GetTable("SELECT tipologia FROM tab_gare_team WHERE cod_team= " & vg_cod_team)
            If dt_team.Rows.Count > 0 Then
                If data_table_team.Columns.Contains("gruppo") = False Then
                    data_table_team.Columns.Add("gruppo")
                End If

                Dim dr_team As DataRow = data_table_team.NewRow

                dr_team("gruppo") = dt_team.Rows(0).Item("tipologia")
                data_table_team.Rows.Add(dr_team)
                DataGridView4.DataSource = data_table_team
            End If
        End If

    End Sub

    ''' <summary>
    ''' The fee grid shows the tab_gare_iscrizioni rows whose cod_iscriz equals vg_eco_iscrizione.
    ''' </summary>
    Private Sub aggiornamento_economico()

        dt_economico = U_OpenDB.GetTable("SELECT * FROM tab_gare_iscrizioni WHERE cod_iscriz= " & vg_eco_iscrizione)
        DataGridView2.DataSource = dt_economico

    End Sub

    ''' <summary>
    ''' Reads the ranking codes of the selected competition, then fetches their distinct groups with
    ''' an OR filter. Groups with more than one shooter go to the team grid, but only in the
    ''' national modes 0 to 2 and 10 to 12; the rest go to the individual grid. In international
    ''' modes the team table is left as aggiornamento_team filled it.
    ''' </summary>
    Private Sub aggiornamento_classifiche()

        Dim search_all_class As String

        data_table_ind.Clear()
        DataGridView3.DataSource = data_table_ind

        If vg_flag_vis = 0 Or vg_flag_vis = 10 Or _
            vg_flag_vis = 1 Or vg_flag_vis = 11 Or _
            vg_flag_vis = 2 Or vg_flag_vis = 12 Then
            data_table_team.Clear()
            DataGridView4.DataSource = data_table_team
        End If

        dt_tutte_classifiche = U_OpenDB.GetTable("SELECT cod_class FROM tab_gare_classifica WHERE gara= " & vg_gara_sel)
        If dt_tutte_classifiche.Rows.Count > 0 Then

            search_all_class = "SELECT DISTINCT gruppo, n_tiratori FROM tab_gare_classifiche_tipo WHERE "

            Dim all_cod_class As String = String.Empty

            Dim begin_class As Integer
            For begin_class = 0 To dt_tutte_classifiche.Rows.Count - 1
                all_cod_class += "cod_class =" & dt_tutte_classifiche.Rows(begin_class).Item("cod_class") & " OR "
            Next

            ' With codes 4 and 7 the loop builds "cod_class =4 OR cod_class =7 OR ". The 4
            ' characters of the trailing " OR " are removed, so the result is a valid WHERE
            ' clause.
            If all_cod_class.Trim.EndsWith("OR") Then
                all_cod_class = all_cod_class.Substring(0, all_cod_class.Length - 4)
            End If

            search_all_class = search_all_class & all_cod_class

            dt_mie_classifiche = U_OpenDB.GetTable(search_all_class)

            ' Columns are dropped and only "gruppo" is re-added, so each grid shows a single group
            ' column no matter what was bound before.
            data_table_ind.Columns.Clear()
            If vg_flag_vis = 0 Or vg_flag_vis = 10 Or _
                vg_flag_vis = 1 Or vg_flag_vis = 11 Or _
                vg_flag_vis = 2 Or vg_flag_vis = 12 Then
                data_table_team.Columns.Clear()
            End If

            If data_table_ind.Columns.Contains("gruppo") = False Then
                data_table_ind.Columns.Add("gruppo")
            End If

            If vg_flag_vis = 0 Or vg_flag_vis = 10 Or _
                vg_flag_vis = 1 Or vg_flag_vis = 11 Or _
                vg_flag_vis = 2 Or vg_flag_vis = 12 Then
                If data_table_team.Columns.Contains("gruppo") = False Then
                    data_table_team.Columns.Add("gruppo")
                End If
            End If

            If dt_mie_classifiche.Rows.Count > 0 Then

                Dim dr_ind As DataRow
                Dim dr_team As DataRow


                For begin_class = 0 To dt_mie_classifiche.Rows.Count - 1

                    ' Val turns a non-numeric or empty n_tiratori into 0, so such a group counts
                    ' as individual.
                    If Val(dt_mie_classifiche.Rows(begin_class).Item("n_tiratori")) > 1 Then

                        If vg_flag_vis = 0 Or vg_flag_vis = 10 Or _
                            vg_flag_vis = 1 Or vg_flag_vis = 11 Or _
                            vg_flag_vis = 2 Or vg_flag_vis = 12 Then
                            dr_team = data_table_team.NewRow

                            dr_team("gruppo") = dt_mie_classifiche.Rows(begin_class).Item("gruppo")
                            data_table_team.Rows.Add(dr_team)

                        End If

                    Else

                        dr_ind = data_table_ind.NewRow
                        dr_ind("gruppo") = dt_mie_classifiche.Rows(begin_class).Item("gruppo")
                        data_table_ind.Rows.Add(dr_ind)

                    End If

                Next

                DataGridView3.DataSource = data_table_ind

                If vg_flag_vis = 0 Or vg_flag_vis = 10 Or _
                    vg_flag_vis = 1 Or vg_flag_vis = 11 Or _
                    vg_flag_vis = 2 Or vg_flag_vis = 12 Then
                    DataGridView4.DataSource = data_table_team
                End If

            End If
        End If

        ' For mixed teams the team grid is finally replaced by a single row with the tipologia
        ' from tab_gare_mixteam, overriding any team groups added above. AcceptChanges leaves that
        ' row marked unchanged.
        If vg_tipo_team = 1 Then
            data_table_team.Clear()
            DataGridView4.DataSource = data_table_team
            Dim dt_team_mix As DataTable
            dt_team_mix = U_OpenDB.GetTable("SELECT * FROM tab_gare_mixteam WHERE cod_team=" & vg_cod_team)
            If dt_team_mix.Rows.Count > 0 Then
                If data_table_team.Columns.Contains("gruppo") = False Then
                    data_table_team.Columns.Add("gruppo")
                End If
                Dim dr_team As DataRow = data_table_team.NewRow

                dr_team("gruppo") = dt_team_mix.Rows(0).Item("tipologia")
                data_table_team.Rows.Add(dr_team)
                data_table_team.AcceptChanges()
            End If
        End If

        DataGridView4.DataSource = data_table_team

    End Sub

    ''' <summary>
    ''' Always clears the mask first. If a competition is selected it is loaded and the method
    ''' returns; otherwise focus moves to TextBox1, when it can take focus, to start a new entry.
    ''' </summary>
    Private Sub riempimento_form()

        cancella_maschera()

        If vg_gara_sel > 0 Then
            scelgo_gara()
            Exit Sub
        End If

        If TextBox1.CanSelect Then
            TextBox1.Select()
        End If

    End Sub

    ''' <summary>
    ''' Lists existing competitions newest first (ID descending). When vg_gestigare is positive,
    ''' only competitions with tipo_gara below 2 are listed. Readable type and discipline columns
    ''' are added, and the raw tipo_gara column is removed even when there are no rows.
    ''' </summary>
    Private Sub apro_DGV1_gare_esistenti()

        If vg_gestigare > 0 Then
            dt_gare_esistenti = U_OpenDB.GetTable("SELECT ID, desgara, giorni, tipo_gara, discipline_atene FROM tab_gare WHERE tipo_gara<" & 2 & " ORDER BY ID DESC")
        Else
            dt_gare_esistenti = U_OpenDB.GetTable("SELECT ID, desgara, giorni, tipo_gara, discipline_atene FROM tab_gare ORDER BY ID DESC")
        End If

        Dim tipo As String
        tipo = ""
        Dim begin_gare As Integer

        If dt_gare_esistenti.Columns.Contains("tipo_gara_chiaro") = False Then
            dt_gare_esistenti.Columns.Add("tipo_gara_chiaro")
        End If
        If dt_gare_esistenti.Columns.Contains("disciplina") = False Then
            dt_gare_esistenti.Columns.Add("disciplina")
        End If

        If dt_gare_esistenti.Rows.Count > 0 Then
            For begin_gare = 0 To dt_gare_esistenti.Rows.Count - 1
                ' Types 0 and 1 share the DC_Squadre_msg5 label, and every other type gets
                ' DC_Squadre_msg4.
                If dt_gare_esistenti.Rows(begin_gare).Item("tipo_gara") = 0 Or dt_gare_esistenti.Rows(begin_gare).Item("tipo_gara") = 1 Then
                    tipo = stringhe.DC_Squadre_msg5
                Else
                    tipo = stringhe.DC_Squadre_msg4
                End If
                dt_gare_esistenti.Rows(begin_gare).Item("tipo_gara_chiaro") = tipo
                dt_gare_esistenti.Rows(begin_gare).Item("disciplina") = dt_gare_esistenti.Rows(begin_gare).Item("discipline_atene")
            Next
        End If
        dt_gare_esistenti.Columns.Remove("tipo_gara")


        DataGridView1.DataSource = dt_gare_esistenti

        ' When no competition exists, vg_ddg is emptied and ConfigHelper.setto_giorno is called.
        If dt_gare_esistenti.Rows.Count = 0 Then
            vg_ddg = ""
            ConfigHelper.setto_giorno()
        End If

    End Sub

    ''' <summary>
    ''' The wait cursor is shown during the switch and put back on both the early exit and the
    ''' normal path.
    ''' </summary>
    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        Me.Cursor = Cursors.WaitCursor

        If DataGridView1.CurrentRow Is Nothing Then
            Me.Cursor = Cursors.Arrow
            Exit Sub
        End If

        ' Column 0 is the ID, because the grid's columns follow the query order that starts with
        ' ID. The value is kept as text and converted when it is compared with and assigned to
        ' vg_gara_sel.
        Dim old_gara As String = DataGridView1(0, DataGridView1.CurrentRow.Index).Value

        ' The currently open competition is saved before any switch, even when the same row is
        ' double-clicked.
        If vg_gara_sel > 0 Then
            salvo_gara_completa()
        End If

        ' The reload and the configuration calls happen only when a different competition is
        ' chosen. These calls run with vg_gara_sel already holding the new ID and before
        ' riempimento_form refills the form.
        If Not vg_gara_sel = old_gara Then
            vg_gara_sel = old_gara

            ConfigHelper.setto_gara()
            ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_gara())
            ConfigHelper.setto_giorno()

            riempimento_form()
        End If

        Me.Cursor = Cursors.Arrow
    End Sub


End Class
