' Shows a selected ranking in the main grid, prints it through a modal report viewer, saves
' per-ranking monitor and web display settings, and shows the six-position lineup panel for a
' final. serv_sparo_dt_classifica_su_DGV1 first picks a ranking number and, for codes 201 to 299,
' fills each row's "premiato" value. It then builds a model, renders it into DataGridView1 and
' calls finale_testo, which enables printing and offers CheckBox1 only when dt_classifica has
' rows. Checking CheckBox1 fills DataGridView3 through vedo_finale_si for final 1, and unchecking
' it hides the panel again. The methods share form state: dt_classifica, numero_finale_in_vista,
' and the global vg_* variables for the selected competition and ranking.
Imports System.Data.SqlServerCe
Imports log4net
Imports Newtonsoft.Json
Imports Multi_Pull.RankingModelConverter
Imports Multi_Pull.RankingModelFactory
Imports Multi_Pull.RankingModelTxt


Partial Public Class F_G_Classifiche_Fitasc
    Inherits System.Windows.Forms.Form


#Region "Leggo Classifica e la carico su DataGridView1 - per singola squadra"
    ''' <summary>
    ''' Renders dt into DataGridView1. A zero ranking number from scelgo_numero_class aborts before
    ''' the grid is touched, so the previous content stays on screen.
    ''' </summary>
    Private Sub serv_sparo_dt_classifica_su_DGV1(ByVal cod_class As Integer, dt As DataTable)


        Dim num_class_impose As Integer
        num_class_impose = scelgo_numero_class(cod_class, dt, vg_gara_sel)

        If num_class_impose = 0 Then
            Exit Sub
        End If
        '_____________________________________________________________________________
        ' Carico il numero di premiati per la spunta SE prevista la visualizzazione
        If cod_class > 200 And cod_class < 300 Then
            Dim Premiati As Integer = 0
            Dim dt_premiati As New DataTable
            If dt.Rows.Count > 0 Then
                ' Takes the last three characters of the first row's "gruppo" as the attribute
                ' code; for a value of length 8, Mid starts at position 6 and returns characters 6
                ' to 8. This reads dt_classifica, not the dt parameter.
                Dim attributo As String = Mid(dt_classifica.Rows(0)("gruppo"), Len(dt_classifica.Rows(0)("gruppo")) - 2, 3)

                ' Premiati stays 0 when the row is missing or null, and the marking loop below
                ' then leaves every row unchanged.
                dt_premiati = GetTable("SELECT premiati FROM tab_gare_team WHERE cod_team=" & vg_cod_team & " AND cod_attributo='" & Replace(attributo, "'", "''") & "'")

                If dt_premiati.Rows.Count > 0 Then
                    If Not IsDBNull(dt_premiati.Rows.Item(0)("premiati")) Then
                        Premiati = dt_premiati.Rows.Item(0)("premiati")
                    End If
                End If
            End If


            ' n_spunta is declared outside the loop, so it carries its last value from row to row.
            Dim n_spunta As Integer = 0
            For Each row As DataRow In dt.Rows
                If Premiati > 0 Then
                    If Not IsDBNull(row("rank")) Then
                        If row("rank") > 0 Then
                            ' Counts down from the number of prize places. With Premiati = 3,
                            ' ranks 1, 2 and 3 get 3, 2 and 1, and rank 4 gives 0. Rank 5 gives
                            ' -1, which is clamped to 0. Ranks of 0 or below are not written.
                            n_spunta = Premiati - row("rank") + 1
                            If n_spunta < 0 Then
                                n_spunta = 0
                            End If
                            row("premiato") = n_spunta
                        End If
                    Else
                        ' A row with a null rank takes the value computed for the previous row, or
                        ' 0 if no ranked row came before it.
                        row("premiato") = n_spunta
                    End If
                End If
            Next
        End If

        '>>>!!!>>>
        Dim model = generateModel("---", dt, num_class_impose)

        ' Columns are cleared so that toDgv rebuilds the layout from the new model instead of
        ' adding to the old columns.
        DataGridView1.Columns.Clear()


        Dim mostra_coppia = False
        ' mostra_coppia is passed to toDgv and depends only on the selected competition, not on
        ' this ranking.
        If controlloClassificheNomiCampiIntestazione(vg_gara_sel) = True Then
            mostra_coppia = True
        End If
        '
        '<<<!!!<<<'
        toDgv(DataGridView1, model, vg_gara_sel, vg_n_piatt_ind, mostra_coppia, 0)

        '-- Se è stato trovato un finale, 
        '-- spunto la casella del vedi finale
        finale_testo()

    End Sub
#End Region

    ''' <summary>
    ''' Passes 1000 as the ranking number, so stampa_classifiche asks scelgo_numero_class for the
    ''' real one.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        stampa_classifiche(dt_classifica, "0", vg_code_class_estratta, vg_nome_class_estratta, 1000, False)


    End Sub

    ''' <summary>
    ''' Opens the ranking report for dt. A num_class_imposto of 1000 is a sentinel that means
    ''' "choose now", and any other value is used as given. UniqueList is passed unchanged to the
    ''' report viewer.
    ''' </summary>
    Sub stampa_classifiche(dt As DataTable, approvata As String, cod_class As Integer, nome_class As String, num_class_imposto As Integer, Optional UniqueList As Boolean = False)
        ' gruppo = nome class
        ' approvata da specificare che squadra non è approvata openXMLprn.UserText += "((( NON APPROVATO )))" & vbCrLf
        ' num_class_imposto = numero di classifica al secondo giro

        '====================================================================================
        ' Carico il il controllo sullo stato di Premio e eventuali premiati per singolo gruppo
        Dim Premiato As Integer = 0
        ' num_premiati works as a 0/1 flag. It becomes 1 when prize display is on and at least one
        ' row has a non-null, non-empty "premiato".
        Dim num_premiati As Integer = 0

        ' When vg_mostra_premi_class is not 1, the rows are not scanned and the report gets
        ' num_premiati = 0.
        If vg_mostra_premi_class = 1 Then
            For ti As Integer = 0 To dt.Rows.Count - 1
                If Not IsDBNull(dt.Rows(ti)("premiato")) Then
                    If dt.Rows(ti)("premiato") <> "" Then
                        Premiato = 1
                        num_premiati = 1
                        Exit For
                    End If
                End If
            Next
            If Premiato > 0 Then
                num_premiati = 1
            End If

        End If
        ' FINE Carico il controllo 
        '====================================================================================

        If num_class_imposto = 1000 Then
            ' A result of 0 ends the print before any model or report is built.
            num_class_imposto = scelgo_numero_class(cod_class, dt, vg_gara_sel)

            If num_class_imposto = 0 Then
                Exit Sub
            End If
        End If


        '>>>>>>!!!!!!>>>>>>>
        Dim LRM As Multi_Pull.RankingModelUWP.generic.LiveRankingGenericRequest = generateModel(nome_class, dt, num_class_imposto)
        '>>>>>>!!!!!!>>>>>>>

        If dt.Rows.Count > 0 Then
            ' Shared call made before each report, whatever the approval values.
            ReportViewer.draft_sino()

            ' apProva is "1" only when appo_num is 0. It travels to the report separately from the
            ' approvata parameter.
            Dim apProva As String = "0"
            If appo_num = 0 Then
                apProva = "1"
            End If

            '####################################################################################
            ' CHIAMO LA NUOVA LIBRERIA
            '####################################################################################
            Dim report_view As New ReportViewer("classifica", num_class_imposto, nome_class, approvata, apProva, "", "", "", "", "", dt, LRM, num_premiati, UniqueList)
            ' Modal, so this method returns only after the report window is closed. An empty dt
            ' shows nothing, although the model above was still generated.
            report_view.ShowDialog()
            '####################################################################################

        End If

    End Sub

#Region "Scrivo su DB la modalita visualizzazione class"
    ''' <summary>
    ''' On leaving TextBox2, replaces the monitor assignment of the selected ranking in tab_monitor.
    ''' Values "1" to "6" store that monitor number, and an empty box removes the assignment.
    ''' </summary>
    Private Sub TextBox2_Leave(sender As Object, e As EventArgs) Handles TextBox2.Leave
        ' Scrolling preset used for ranking codes below 200, with six fixed rows.
        Dim mc As New UwpMonConfig With {
            .FixedRows = 6,
            .FontSize = 12,
            .OffsetscrollJump = 1,
            .Pausa_fin = 5000,
            .Pausa_fissa = 1000,
            .Pausa_ini = 5000
        }

        ' Preset used for codes 200 and above. It differs from mc only in having three fixed rows.
        Dim mca As New UwpMonConfig With {
            .FixedRows = 3,
            .FontSize = 12,
            .OffsetscrollJump = 1,
            .Pausa_fin = 5000,
            .Pausa_fissa = 1000,
            .Pausa_ini = 5000
        }

        ' With no ranking selected there is no row key for the delete or the insert, so nothing is
        ' written.
        If String.IsNullOrWhiteSpace(vg_nome_class_estratta) Then
            Exit Sub
        End If

        ' Any other text is rejected: the else branch clears the box and the database is left as
        ' it was.
        If TextBox2.Text = "1" _
        Or TextBox2.Text = "2" _
        Or TextBox2.Text = "3" _
        Or TextBox2.Text = "4" _
        Or TextBox2.Text = "5" _
        Or TextBox2.Text = "6" _
        Or TextBox2.Text = "" Then

            Dim parametri_db As New U_OpenDB.parametri_operate_db

            ' Deleting first keeps at most one tab_monitor row per competition, group name and
            ' group code before the optional insert.
            parametri_db.query_operate = "DELETE FROM tab_monitor WHERE gara=" & vg_gara_sel & " AND gruppo='" & Replace(vg_nome_class_estratta, "'", "''") & "' AND cod_gruppo=" & vg_code_class_estratta
            operate_db_multi(parametri_db)

            ' Empty text stops after the delete, which unassigns the ranking from any monitor.
            If TextBox2.Text <> "" Then
                '==================================================================================================
                Dim parametri_db_2 As New U_OpenDB.parametri_operate_db

                ' USER PREF: inserimento record nel db (CLASSIFICA)
                parametri_db_2.query_operate = "INSERT INTO tab_monitor (gara, gruppo, cod_gruppo, monitor, cat, mcfg_fixedRows, mcfg_offsetscrollJump, mcfg_pausa_ini, mcfg_pausa_fin, mcfg_pausa_fissa, mcfg_fontSize) values (" & vg_gara_sel & ", '" & Replace(vg_nome_class_estratta, "'", "''") & "', " & vg_code_class_estratta & ", " & TextBox2.Text & ",'" & Replace(cat, "'", "''") & "', {0}, {1}, {2}, {3}, {4}, {5})"
                ' USER PREF: inserimento record nel db (CLASSIFICA ATLETI)
                If vg_code_class_estratta >= 200 Then
                    ' The {0} to {5} placeholders in the insert are filled in the same order as
                    ' the column list: fixedRows, offsetscrollJump, pausa_ini, pausa_fin,
                    ' pausa_fissa and fontSize.
                    parametri_db_2.query_operate = String.Format(parametri_db_2.query_operate, mca.FixedRows, mca.OffsetscrollJump, mca.Pausa_ini, mca.Pausa_fin, mca.Pausa_fissa, mca.FontSize)
                Else
                    parametri_db_2.query_operate = String.Format(parametri_db_2.query_operate, mc.FixedRows, mc.OffsetscrollJump, mc.Pausa_ini, mc.Pausa_fin, mc.Pausa_fissa, mc.FontSize)
                End If

                operate_db_multi(parametri_db_2)

            End If

            ' Refreshes the ranking list so it reflects the changed row.
            aggiorno_tipi_classifiche()

        Else
            ' Invalid input is wiped rather than saved.
            TextBox2.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Stores the web-publish flag of the selected ranking in tab_web, using the same
    ''' delete-then-insert pattern as the monitor setting.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        ' While flag_aggiorno_elenco_class is 1, changes to the checkbox write nothing, including
        ' changes made from code.
        If flag_aggiorno_elenco_class = 1 Then
            Exit Sub
        End If
        '----------------------------------------------------
        If String.IsNullOrWhiteSpace(vg_nome_class_estratta) Then
            Exit Sub
        End If

        ' Converts the check state to the 0/1 value stored in the web column.
        Dim var_web As Integer = 0

        If CheckBox2.Checked = True Then
            var_web = 1
        Else
            var_web = 0
        End If
        Dim parametri_db As New U_OpenDB.parametri_operate_db
        Dim parametri_db_2 As New U_OpenDB.parametri_operate_db

        ' The delete leaves at most one tab_web row per competition, group name and group code
        ' before the new flag is inserted.
        parametri_db.query_operate = "DELETE FROM tab_web WHERE gara=" & vg_gara_sel & " AND gruppo='" & Replace(vg_nome_class_estratta, "'", "''") & "' AND cod_gruppo=" & vg_code_class_estratta
        operate_db_multi(parametri_db)

        parametri_db_2.query_operate = "INSERT INTO tab_web (gara, gruppo, cod_gruppo, web, cat) values (" & vg_gara_sel & ", '" & Replace(vg_nome_class_estratta, "'", "''") & "', " & vg_code_class_estratta & ", " & var_web & ",'" & Replace(cat, "'", "''") & "')"

        operate_db_multi(parametri_db_2)

        aggiorno_tipi_classifiche()


    End Sub

#End Region

    ''' <summary>
    ''' Syncs the controls with dt_classifica: print (Button1), Button7 and the final checkbox are
    ''' available only when the ranking has rows.
    ''' </summary>
    Private Sub finale_testo()
        '-- Se è stato trovato un finale, 
        '-- spunto la casella del vedi finale

        If dt_classifica.Rows.Count > 0 Then
            Button1.Enabled = True
            Button7.Enabled = True

            CheckBox1.Visible = True
            ' Setting Checked to False raises CheckBox1_CheckedChanged only if the box was
            ' checked; that handler then hides the final panel through vedo_finale_no.
            CheckBox1.Checked = False
        Else
            CheckBox1.Visible = False
            Button1.Enabled = False
            Button7.Enabled = False

            ' With an empty ranking, the final panel is hidden directly, because the checkbox may
            ' already have been unchecked.
            vedo_finale_no()
        End If

    End Sub

    ''' <summary>
    ''' Hides every control of the final panel; it is the mirror of the Visible = True list in
    ''' CheckBox1_CheckedChanged.
    ''' </summary>
    Private Sub vedo_finale_no()
        GroupBox4.Visible = False
        DataGridView3.Visible = False
        Button8.Visible = False
        Label4.Visible = False
        Label5.Visible = False
        Label6.Visible = False
        C_Mask1.Visible = False
        C_Mask2.Visible = False

        TextBox1.Visible = False

        Button2.Visible = False

        Button6.Visible = False
        Button5.Visible = False

        ' When called from that handler, Checked is already False, so this assignment does not
        ' raise the event again.
        CheckBox1.Checked = False

    End Sub

    ''' <summary>
    ''' Checking the box always starts from final 1 by setting numero_finale_in_vista before filling
    ''' the panel.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            GroupBox4.Visible = True
            DataGridView3.Visible = True
            Label4.Visible = True
            Label5.Visible = True
            Label6.Visible = True
            C_Mask1.Visible = True
            C_Mask2.Visible = True

            TextBox1.Visible = True

            Button2.Visible = True

            Button6.Visible = True
            Button5.Visible = True

            Button8.Visible = True

            numero_finale_in_vista = 1
            vedo_finale_si()

        Else
            vedo_finale_no()
        End If
    End Sub

    ''' <summary>
    ''' Fills DataGridView3 with the six-position lineup of final numero_finale_in_vista, together
    ''' with its field, battery and start time. With no matching squad rows the grid still shows six
    ''' "---" placeholders.
    ''' </summary>
    Private Sub vedo_finale_si()
        Dim n_colonne As Integer = 3
        Dim nome_righe As String = "bib;nome;caratteristica;tot_qual"

        Dim flag_nome_colonne As String = ""
        Dim flag_larg_col As String = ""

        ' Column names, widths and headers are semicolon lists read in step by crea_colonne, so
        ' their entries must stay in the same order.
        flag_larg_col = "35;120;40;45"

        ' vg_flag_vis values n and n + 10 give the same layout. Any other value keeps the defaults
        ' with an empty header list.
        Select Case vg_flag_vis
            Case 0, 10
                flag_nome_colonne = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_cat & ";" & Resources.Master.Resources.stringhe.intest_ris
            Case 1, 11
                flag_nome_colonne = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_qua & ";" & Resources.Master.Resources.stringhe.intest_ris
            Case 2, 12
                flag_nome_colonne = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_cq & ";" & Resources.Master.Resources.stringhe.intest_ris
            Case 3, 13
                ' Only layout 3/13 adds a nationality column next to category, so names, widths
                ' and headers each gain one entry.
                n_colonne = 4
                flag_larg_col = "35;80;40;40;45"
                nome_righe = "bib;nome;caratteristica;cat;tot_qual"
                flag_nome_colonne = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_naz & ";" & Resources.Master.Resources.stringhe.intest_cat & ";" & Resources.Master.Resources.stringhe.intest_ris
        End Select

        Dim visibile As Integer = 0

        DataGridView3.Columns.Clear()
        crea_colonne(DataGridView3, n_colonne, nome_righe, flag_nome_colonne, flag_larg_col, visibile)

        ' The table always has all five columns; the column layout decides which of them appear in
        ' the grid.
        Dim dt As New DataTable

        dt.Columns.Add("bib")
        dt.Columns.Add("nome")
        dt.Columns.Add("caratteristica")
        dt.Columns.Add("cat")
        dt.Columns.Add("tot_qual")

        Dim newRow As DataRow
        ' One placeholder row per station, so row index = pedana - 1. Pedana values outside 1 to 6
        ' fall outside this table.
        For i As Integer = 1 To 6
            newRow = dt.NewRow

            newRow.Item("bib") = ""
            newRow.Item("nome") = "---"
            newRow.Item("caratteristica") = ""
            newRow.Item("cat") = ""
            newRow.Item("tot_qual") = 0

            dt.Rows.Add(newRow)
            dt.AcceptChanges()
        Next

        TextBox1.Text = ""
        C_Mask1.MaskedTextBox1.Text = ""
        C_Mask2.MaskedTextBox1.Text = ""

        ' Matches the final, medal, bronze and the S1/S2 semifinal series of the current final
        ' number.
        Dim sq() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & numero_finale_in_vista & " AND (serie='F' OR serie='MG' OR serie='MB' OR serie='S1' OR serie='S2')")
        If sq.Length > 0 Then
            Dim dt_squadra As DataTable = sq.CopyToDataTable()

            Dim dv As DataView = dt_squadra.DefaultView
            ' Sorting by station puts the rows in lineup order before they are copied into the six
            ' slots.
            dv.Sort = "pedana ASC"
            Dim dt_ordinata As DataTable = dv.ToTable

            If dt_ordinata.Rows.Count > 0 Then

                ' The first row's squadra_F decides the branch for the whole final: below 200 the
                ' entries are individual shooters, otherwise they are teams.
                If dt_ordinata.Rows(0)("squadra_F") < 200 Then
                    For t As Integer = 0 To dt_ordinata.Rows.Count - 1
                        ' Shooters whose pettorale is not in ds_tiratori are skipped, so their
                        ' slot keeps the "---" placeholder.
                        Dim tir() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & dt_ordinata.Rows(t)("pettorale"))
                        If tir.Length > 0 Then
                            Dim pos As Integer = dt_ordinata.Rows(t)("pedana") - 1

                            ' Stored names use "?" in place of an apostrophe, and every occurrence
                            ' is turned back here.
                            dt.Rows(pos)("nome") = Replace(tir(0)("nome"), "?", "'", 1, -1)

                            Select Case vg_flag_vis
                                Case 0, 10
                                    dt.Rows(pos)("caratteristica") = tir(0)("cat")
                                Case 1, 11
                                    dt.Rows(pos)("caratteristica") = tir(0)("qua")
                                Case 2, 12
                                    dt.Rows(pos)("caratteristica") = tir(0)("cat") & "/" & tir(0)("qua")
                                Case 3, 13
                                    dt.Rows(pos)("caratteristica") = tir(0)("naz")
                                    dt.Rows(pos)("cat") = tir(0)("cat")
                            End Select

                            ' For these disciplines the bib shown is the shooter's main bib, and
                            ' the qualification total below is found through it. Other disciplines
                            ' use the stage-specific bib.
                            If vg_discipline_atene = nome_disciplina(0) Or vg_discipline_atene = nome_disciplina(1) Or vg_discipline_atene = nome_disciplina(2) Or vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                                dt.Rows(pos)("bib") = tir(0)("bib")
                            Else
                                ' S1 to S4 rows show the semifinal bib and the other series show
                                ' the final bib.
                                If dt_ordinata.Rows(0)("squadra_F") < 200 Then
                                    If dt_ordinata.Rows(t)("serie") = "S1" Or dt_ordinata.Rows(t)("serie") = "S2" Or dt_ordinata.Rows(t)("serie") = "S3" Or dt_ordinata.Rows(t)("serie") = "S4" Then
                                        dt.Rows(pos)("bib") = tir(0)("bib_semifinale")
                                    Else
                                        dt.Rows(pos)("bib") = tir(0)("bib_finale")
                                    End If
                                Else
                                    Dim dt_bib_tea = GetTable("SELECT bib_finale_team FROM tab_tiratori WHERE gara=" & vg_gara_sel & " AND pettorale=" & dt_ordinata.Rows(t)("pettorale"))
                                    If dt_bib_tea.Rows.Count > 0 Then
                                        dt.Rows(pos)("bib") = dt_bib_tea(0)("bib_finale_team")
                                    End If
                                End If
                            End If
                            '########################################
                            ' Metto anche il punteggio qualificazione
                            '########################################
                            If vg_discipline_atene = nome_disciplina(0) Or vg_discipline_atene = nome_disciplina(1) Or vg_discipline_atene = nome_disciplina(2) Or vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                                ' Matches dt_classifica on cod_atleta equal to the bib. If no row
                                ' matches, tot_qual keeps its placeholder 0.
                                Dim qual() As DataRow = dt_classifica.Select("cod_atleta='" & tir(0)("bib") & "'")
                                If qual.Length > 0 Then
                                    dt.Rows(pos)("tot_qual") = qual(0)("totale")
                                End If
                            Else
                                dt.Rows(pos)("tot_qual") = 0
                            End If

                        End If
                    Next
                Else
                    'sono team
                    For t As Integer = 0 To dt_ordinata.Rows.Count - 1
                        ' Team pettorale values above the plain range are shifted back before the
                        ' lookup. With vg_tipo_team = 1, 9203 becomes 8203. With type 2, 9203
                        ' becomes 8703 and then 8203, and 8703 becomes 8203. Other types leave the
                        ' number as it is.
                        Dim num_squad As Integer = dt_ordinata.Rows(t)("pettorale")
                        If vg_tipo_team = 1 Then
                            If num_squad > 9000 Then
                                num_squad = num_squad - 1000
                            End If
                        End If
                        If vg_tipo_team = 2 Then
                            If num_squad > 9000 Then
                                num_squad = num_squad - 500
                            End If
                            If num_squad > 8500 Then
                                num_squad = num_squad - 500
                            End If
                        End If
                        ' A missing team row leaves the slot as a placeholder instead of failing.
                        Dim tea As DataTable = GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & vg_gara_sel & " AND pettorale=" & num_squad)
                        'devo considerare che potrebbe inserire team composto da singole estratte non qualificate
                        If tea.Rows.Count > 0 Then
                            ' Team slots follow the same station-to-row rule as shooters, and
                            ' their qualification total is always 0.
                            Dim pos As Integer = dt_ordinata.Rows(t)("pedana") - 1

                            dt.Rows(pos)("nome") = Replace(tea.Rows(0)("nome"), "?", "'", 1, -1)
                            dt.Rows(pos)("caratteristica") = tea.Rows(0)("naz")
                            If dt_ordinata.Rows(t)("serie") = "S1" Or dt_ordinata.Rows(t)("serie") = "S2" Or dt_ordinata.Rows(t)("serie") = "S3" Or dt_ordinata.Rows(t)("serie") = "S4" Then
                                dt.Rows(pos)("bib") = tea.Rows(0)("bib_semifinale")
                            Else
                                dt.Rows(pos)("bib") = tea.Rows(0)("bib_finale")
                            End If
                            dt.Rows(pos)("tot_qual") = 0
                        End If
                    Next
                End If


            End If

            ' Schedule lookup for the final series only. When found, field, battery and time come
            ' from that row; otherwise a field is guessed below.
            Dim sq2() As DataRow = ds_odt.Select("gara=" & vg_gara_sel & " AND serie='F' AND squadra=" & numero_finale_in_vista)
            If sq2.Length > 0 Then
                C_Mask1.MaskedTextBox1.Text = sq2(0)("campo")
                C_Mask2.MaskedTextBox1.Text = sq2(0)("batteria")

                Dim temp_finale As String
                ' Converts the stored time before formatting it. time_minuti then reads characters
                ' 1-2 and 4-5 of the box as hours and minutes, so "14:30" gives 14 * 60 + 30 =
                ' 870.
                temp_finale = calcolo_time(sq2(0)("time") / 60)
                TextBox1.Text = temp_finale
                '-------------------------------------------------------------------
                ' Carico le variabili del time minuti e time minuti stringa per
                ' il database remoto

                time_minuti = CInt(CDbl(Mid(TextBox1.Text, 1, 2)) * 60 + CDbl(Mid(TextBox1.Text, 4, 2)))
                ' Keeps the formatted text together with the minute count for the remote database.
                time_minuti_string = TextBox1.Text

            Else
                ' With no schedule row, the first vg_campo_odt_usato value above 0, checked from 1
                ' to 12, becomes the field.
                If vg_campo_odt_usato1 > 0 Then
                    C_Mask1.MaskedTextBox1.Text = vg_campo_odt_usato1
                Else
                    If vg_campo_odt_usato2 > 0 Then
                        C_Mask1.MaskedTextBox1.Text = vg_campo_odt_usato2
                    Else
                        If vg_campo_odt_usato3 > 0 Then
                            C_Mask1.MaskedTextBox1.Text = vg_campo_odt_usato3
                        Else
                            If vg_campo_odt_usato4 > 0 Then
                                C_Mask1.MaskedTextBox1.Text = vg_campo_odt_usato4
                            Else
                                If vg_campo_odt_usato5 > 0 Then
                                    C_Mask1.MaskedTextBox1.Text = vg_campo_odt_usato5
                                Else
                                    If vg_campo_odt_usato6 > 0 Then
                                        C_Mask1.MaskedTextBox1.Text = vg_campo_odt_usato6
                                    Else
                                        If vg_campo_odt_usato7 > 0 Then
                                            C_Mask1.MaskedTextBox1.Text = vg_campo_odt_usato7
                                        Else
                                            If vg_campo_odt_usato8 > 0 Then
                                                C_Mask1.MaskedTextBox1.Text = vg_campo_odt_usato8
                                            Else
                                                If vg_campo_odt_usato9 > 0 Then
                                                    C_Mask1.MaskedTextBox1.Text = vg_campo_odt_usato9
                                                Else
                                                    If vg_campo_odt_usato10 > 0 Then
                                                        C_Mask1.MaskedTextBox1.Text = vg_campo_odt_usato10
                                                    Else
                                                        If vg_campo_odt_usato11 > 0 Then
                                                            C_Mask1.MaskedTextBox1.Text = vg_campo_odt_usato11
                                                        Else
                                                            If vg_campo_odt_usato12 > 0 Then
                                                                C_Mask1.MaskedTextBox1.Text = vg_campo_odt_usato12
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If


                ' C_Mask2 was cleared above and this branch never fills it, so
                ' ricerca_campo_finale runs whenever the final has squads but no schedule row.
                If C_Mask1.MaskedTextBox1.Text = "" Or C_Mask2.MaskedTextBox1.Text = "" Then
                    ricerca_campo_finale()
                End If
            End If

        End If

        ' The table is bound even when no squads were found, so the grid always shows six rows.
        DataGridView3.DataSource = dt

        ' The caption shows which final number is on screen.
        GroupBox4.Text = Resources.Master.Resources.stringhe.Generic_Finale & ": " & numero_finale_in_vista
    End Sub
End Class
