' Lets the user define reserved-prize groups for the selected race and then award those prizes to
' shooters. Each group bundles up to ten classifications with an amount and a number of prizes.
' DataGridView2 lists the saved groups from tab_premi_riservati; double-clicking one loads it into
' DataGridView1, where clicks toggle which of the race's classifications belong to it, and Button1
' writes it back. The handlers share state through appo_num1 (group code being edited, 0 for
' none), appo (its name) and dt_classifiche_gara, so each handler checks them first and each save
' or delete resets them. assegna_premi_riservati clears every shooter's premio_riservato, awards
' fixed position prizes, then splits each group's prizes across its classifications, storing
' "amount;classification" text in both tab_tiratori and ds_tiratori.
Imports System.IO
Imports System.Linq
Imports Resources.Master.Resources

Public Class F_G_Gare_Class_PremiRiservati
    ''' <summary>
    ''' Classifications of the selected race (tab_gare_classifica rows with it = 0) plus two added
    ''' text columns: sino holds "si" or "no" for membership in the group being edited, and gruppo
    ''' holds the classification's name. It is bound to DataGridView1, and checkbox cells are set by
    ''' index, so its row order must match the grid's.
    ''' </summary>
    Dim dt_classifiche_gara As DataTable

    Private Sub F_G_Gare_Class_PremiRiservati_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new
        '-------------------------------------------------------------------------------
        Button5.Image = Generiche_Tutte.Immagine_Pulsante_Help(Button5.Width, Button5.Height)
        '-------------------------------------------------------------------------------
        Select Case vg_lingua
            ' vg_lingua 1 selects the Italian help file and any other value the English one; the
            ' HelpProvider is wired to this form's topic only when the .chm file exists in the
            ' Help folder under the application directory.
            Case 1 'italiano
                Dim fileto_del_help As String = String.Format("{0}\Help\MultiPullHelp-ITA.chm", AppDomain.CurrentDomain.BaseDirectory)
                If File.Exists(Path.Combine(fileto_del_help)) Then
                    HelpProvider1.HelpNamespace = Path.Combine(fileto_del_help)
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim c As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_PREMI_RISERVATI
                    HelpProvider1.SetHelpKeyword(Me, c)
                End If
            Case Else '=2 inglese
                Dim fileto_del_help As String = String.Format("{0}\Help\MultiPullHelp-ENG.chm", AppDomain.CurrentDomain.BaseDirectory)
                If File.Exists(Path.Combine(fileto_del_help)) Then
                    HelpProvider1.HelpNamespace = Path.Combine(fileto_del_help)
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim c As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_RESERVED_AWARDS
                    HelpProvider1.SetHelpKeyword(Me, c)
                End If
        End Select

        Label1.Text = stringhe.Generic_Premio
        Label2.Text = vg_valuta
        Label3.Text = stringhe.Generic_Tot & " " & stringhe.Generic_Premi
        Button1.Text = stringhe.Generic_Salva
        Button2.Text = stringhe.distribuzione_premi_new
        Button3.Text = stringhe.assegna_pr
        Button4.Text = stringhe.cancella_pr
        CheckBox1.Text = stringhe.premio_unico
        CheckBox2.Text = stringhe.calcolo_auto_premi
        ' Tooltips are attached only when vg_tools is 1.
        If vg_tools = 1 Then
            ToolTip1.SetToolTip(CheckBox1, stringhe.premio_unico_tool)
            ToolTip1.SetToolTip(TextBox1, stringhe.importo_tool)
            ToolTip1.SetToolTip(TextBox2, stringhe.n_premi_tool)
        End If

        '------------------------------------------------------------------
        aggiorno_class_premi()
        ' Clearing appo_num1 and appo before the first fill leaves no group selected, so Save and
        ' grid clicks do nothing until a group is created with Button2 or loaded by double-click.
        appo_num1 = 0
        appo = ""
        aggiorno_distribuzione_premi(appo_num1, appo)

    End Sub

    Private Sub aggiorno_class_premi()
        ' Lists every saved group of the race; the cod_class and gruppo columns are laid out by
        ' crea_colonne before the table is bound.
        Dim rs As DataTable = GetTable("SELECT * FROM tab_premi_riservati WHERE gara= " & vg_gara_sel)
        Dim n As Integer = 1
        DataGridView2.Columns.Clear()
        Dim colName As String = "cod_class;gruppo"
        Dim intest As String = stringhe.intest_cod & ";" & stringhe.Generic_Nome
        Dim Wdt As String = "40;110"
        U_UtilitaGrid.crea_colonne(DataGridView2, n, colName, intest, Wdt, 1)
        DataGridView2.DataSource = rs

    End Sub

#Region "Assegna Premi Riservati Per Categoria"

    ''' <summary>
    ''' Rebuilds dt_classifiche_gara from the database. When cod is above 0 and a saved group with
    ''' that code exists, it marks the group's member classifications and loads its amount, prize
    ''' count and flag into the controls; otherwise the controls keep empty defaults. It is called
    ''' after load, save, delete and double-click, so unsaved toggles are always discarded.
    ''' </summary>
    Private Sub aggiorno_distribuzione_premi(cod As Integer, gruppo As String)

        ' Names come from tab_gare_classifiche_tipo rows whose n_tiratori is 1; a classification
        ' with no matching row keeps a null gruppo.
        Dim rs_ora As DataTable = GetTable("SELECT DISTINCT cod_class, gruppo FROM tab_gare_classifiche_tipo WHERE n_tiratori= 1")

        dt_classifiche_gara = GetTable("SELECT * FROM tab_gare_classifica WHERE gara= " & vg_gara_sel & "AND it= " & 0)
        dt_classifiche_gara.Columns.Add("sino")
        dt_classifiche_gara.Columns.Add("gruppo")
        ' Every row starts as "no", and the first matching code supplies gruppo before the inner
        ' loop stops. AcceptChanges keeps rows Unchanged, since this table is only an in-memory
        ' view and is never written back.
        For n As Integer = 0 To dt_classifiche_gara.Rows.Count - 1 Step 1
            dt_classifiche_gara.Rows(n)("sino") = "no"
            For j As Integer = 0 To rs_ora.Rows.Count - 1 Step 1
                If rs_ora.Rows(j)("cod_class") = dt_classifiche_gara.Rows(n)("cod_class") Then
                    dt_classifiche_gara.Rows(n)("gruppo") = rs_ora.Rows(j)("gruppo")
                    dt_classifiche_gara.AcceptChanges()
                    Exit For
                End If
            Next
        Next

        ' Defaults shown when no group is loaded; the amount uses a comma as decimal separator,
        ' matching how importo is stored as text.
        TextBox1.Text = "00,00"
        TextBox2.Text = "0"
        Label4.Text = ""
        CheckBox1.Checked = False
        If cod > 0 Then
            Dim rs As DataTable = GetTable("SELECT * FROM tab_premi_riservati WHERE gara= " & vg_gara_sel & " AND cod_class=" & cod)
            If rs.Rows.Count > 0 Then
                For n As Integer = 0 To dt_classifiche_gara.Rows.Count - 1 Step 1
                    ' A group stores its members in the ten columns cod_class1 to cod_class10, and
                    ' empty slots are null or 0, which the greater-than-zero test skips. Example:
                    ' cod_class1 = 3 and cod_class2 = 7 mark the classifications with codes 3 and
                    ' 7 as "si".
                    For k As Integer = 1 To 10 Step 1
                        If Not IsDBNull(rs.Rows(0)("cod_class" & k)) Then
                            If rs.Rows(0)("cod_class" & k) > 0 And rs.Rows(0)("cod_class" & k) = dt_classifiche_gara.Rows(n)("cod_class") Then
                                dt_classifiche_gara.Rows(n)("sino") = "si"
                                dt_classifiche_gara.AcceptChanges()
                                Exit For
                            End If
                        End If
                    Next
                Next

                ' Values come from the group's first row: importo is text, n_tir a prize count,
                ' and escludo 0 or non-zero for the single-prize option shown by CheckBox1.
                TextBox1.Text = rs.Rows(0)("importo")
                TextBox2.Text = rs.Rows(0)("n_tir")
                Label4.Text = cod & " - " & StrConv(gruppo, vbProperCase)
                If rs.Rows(0)("escludo") = 0 Then
                    CheckBox1.Checked = False
                Else
                    CheckBox1.Checked = True
                End If
            End If

        End If

        ' The two data columns are built first and the checkbox column is added after binding, so
        ' it lands at index 2; the loops below and in DataGridView1_CellMouseClick write to
        ' Cells(2) by that position.
        DataGridView1.Columns.Clear()
        Dim n_col As Integer = 1
        Dim colName As String = "cod_class;gruppo"
        Dim intest As String = stringhe.intest_cod & ";" & stringhe.Generic_Nome
        Dim Wdt As String = "40;110"
        U_UtilitaGrid.crea_colonne(DataGridView1, n_col, colName, intest, Wdt, 1)
        DataGridView1.DataSource = dt_classifiche_gara

        Dim dg_checkbox As DataGridViewCheckBoxColumn
        dg_checkbox = New DataGridViewCheckBoxColumn()
        DataGridView1.Columns.Add(dg_checkbox)
        dg_checkbox.HeaderText = stringhe.intest_usata
        dg_checkbox.Name = "chk"
        dg_checkbox.Width = 70

        ' The checkbox column is unbound, so its values are copied from sino row by row, relying
        ' on grid row n showing table row n.
        If dt_classifiche_gara.Rows.Count > 0 Then
            For n As Integer = 0 To dt_classifiche_gara.Rows.Count - 1 Step 1
                If dt_classifiche_gara.Rows(n)("sino") = "si" Then
                    DataGridView1.Rows(n).Cells(2).Value = True
                Else
                    DataGridView1.Rows(n).Cells(2).Value = False
                End If
            Next
        End If

        ' CheckBox2 mirrors the global vg_calc_auto_premi, which the FormClosing handler writes
        ' back and persists.
        If vg_calc_auto_premi = 0 Then
            CheckBox2.Checked = False
        Else
            CheckBox2.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Starts a new group: after the dialog, appo is read as the group's name, and an empty value
    ''' stops here. The code chosen is the lowest positive integer not yet used in this race, so
    ''' deleted codes are reused. Example: saved codes 1, 2 and 4 give a count of 3 and a starting
    ''' value of 4, but the loop finds no row with code 3 and picks 3; codes 1, 2 and 3 give 4.
    ''' Nothing is written until Save.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim f As New F_G_Gare_Class_New("New Awards Distribution")
        f.ShowDialog()
        If appo = "" Then
            Exit Sub
        End If
        Dim rs As DataTable = GetTable("SELECT DISTINCT cod_class FROM tab_premi_riservati WHERE gara=" & vg_gara_sel)
        appo_num1 = 1
        If rs.Rows.Count > 0 Then
            appo_num1 = rs.Rows.Count + 1
            For n As Integer = 0 To rs.Rows.Count - 1 Step 1
                Dim campi() As DataRow
                ' rs.Select filters the codes already fetched, so no further query runs for each
                ' candidate.
                campi = rs.Select("cod_class=" & n + 1)
                If campi.Count = 0 Then
                    appo_num1 = n + 1
                    Exit For
                End If
            Next
        End If
        Label4.Text = appo_num1 & " - " & StrConv(appo, vbProperCase)

    End Sub

    ''' <summary>
    ''' Saves the group held in appo_num1 and appo; with none selected the click does nothing. It
    ''' needs an amount, a prize count and between one and ten selected classifications, and
    ''' otherwise shows a message and stops.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If appo_num1 = 0 Or appo = "" Then
            Exit Sub
        End If
        Dim conta_tot As Integer = 0
        ' The selection is counted from sino, which the toggle handler keeps in step with the
        ' checkboxes.
        For n As Integer = 0 To dt_classifiche_gara.Rows.Count - 1 Step 1
            If dt_classifiche_gara.Rows(n)("sino") = "si" Then
                conta_tot += 1
            End If
        Next
        If TextBox1.Text = "" Or TextBox2.Text = "" Or conta_tot = 0 Then
            Dim t1 As String = stringhe.epmenu_msgoperazioneno
            Dim t2 As Integer = 3
            Dim t3 As String = stringhe.premi_no_class
            Dim t4 As String = ""
            Dim f As New U_MsgBox_ok(t1, t2, t3, t4)
            f.ShowDialog()
            Exit Sub
        End If
        ' The limit of ten matches the ten cod_classN columns a group row can hold.
        If conta_tot > 10 Then
            Dim t1 As String = stringhe.epmenu_msgoperazioneno
            Dim t2 As Integer = 3
            Dim t3 As String = stringhe.premi_no_class2
            Dim t4 As String = ""
            Dim f As New U_MsgBox_ok(t1, t2, t3, t4)
            f.ShowDialog()
            Exit Sub
        End If

        Dim tabella_scelta As New parametri_operate_db
        ' Declared with upper bound 10, so index 0 is unused and campi_num(k) maps to column
        ' cod_classk. Selected codes fill slots from 1 in table order and the rest stay 0, which
        ' readers treat as empty. Example: selecting codes 5 and 9 gives cod_class1 = 5,
        ' cod_class2 = 9 and 0 in the other eight.
        Dim campi_num(10) As Integer
        For n As Integer = 1 To 10 Step 1
            campi_num(n) = 0
        Next
        If dt_classifiche_gara.Rows.Count > 0 Then
            For n As Integer = 0 To dt_classifiche_gara.Rows.Count - 1 Step 1
                If dt_classifiche_gara.Rows(n)("sino") = "si" Then
                    For j As Integer = 1 To 10 Step 1
                        If campi_num(j) = 0 Then
                            campi_num(j) = dt_classifiche_gara.Rows(n)("cod_class")
                            Exit For
                        End If
                    Next
                End If
            Next
        End If

        ' A checked CheckBox1 is stored as escludo = 1, otherwise 0.
        Dim escludo As Integer = 0
        If CheckBox1.Checked = True Then
            escludo = 1
        End If

        ' An existing row for this race and code is updated; otherwise a new one is inserted.
        ' gruppo is written only on insert, so an update keeps the stored name. Single quotes in
        ' text values are doubled for the SQL literal, and n_tir goes through Val, so non-numeric
        ' text becomes 0.
        Dim rs As DataTable = GetTable("SELECT * FROM tab_premi_riservati WHERE gara= " & vg_gara_sel & " AND cod_class=" & appo_num1)
        If rs.Rows.Count > 0 Then
            Dim resSQL As String = "UPDATE tab_premi_riservati SET cod_class1 =" & campi_num(1) & ", cod_class2= " & campi_num(2) & ", cod_class3= " & campi_num(3) & ", cod_class4=" & campi_num(4) & ", cod_class5=" & campi_num(5) & ", cod_class6= " & campi_num(6) & ", cod_class7= " & campi_num(7) & ", cod_class8=" & campi_num(8) & ", cod_class9=" & campi_num(9) & ", cod_class10=" & campi_num(10) & ", importo= '" & TextBox1.Text.Replace("'", "''") & "', n_tir=" & Val(TextBox2.Text) & ", escludo=" & escludo & " WHERE gara =" & vg_gara_sel & " AND cod_class=" & appo_num1
            tabella_scelta.query_operate = resSQL
        Else
            Dim resSQL As String = "INSERT INTO tab_premi_riservati (gara, cod_class, gruppo, cod_class1, cod_class2, cod_class3, cod_class4, cod_class5, cod_class6, cod_class7, cod_class8, cod_class9, cod_class10, importo, n_tir, escludo) values (" & vg_gara_sel & "," & appo_num1 & ", '" & appo.Replace("'", "''") & "', " & campi_num(1) & ", " & campi_num(2) & ", " & campi_num(3) & ", " & campi_num(4) & ", " & campi_num(5) & ", " & campi_num(6) & ", " & campi_num(7) & ", " & campi_num(8) & ", " & campi_num(9) & ", " & campi_num(10) & ", '" & TextBox1.Text.Replace("'", "''") & "', " & Val(TextBox2.Text) & ", " & escludo & ")"
            tabella_scelta.query_operate = resSQL
        End If
        operate_db_multi(tabella_scelta)

        ' After writing, both grids are reloaded and the shared selection is cleared, so another
        ' save needs a group to be created or loaded again.
        aggiorno_class_premi()
        appo_num1 = 0
        appo = ""
        aggiorno_distribuzione_premi(0, "")


    End Sub

    ''' <summary>
    ''' Toggles membership of the clicked classification, but only while a group is being edited and
    ''' only for data rows, since header clicks have row index -1. The row is found by the code in
    ''' grid column 0, not by position, and then every checkbox is repainted from sino.
    ''' </summary>
    Private Sub DataGridView1_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseClick
        If appo_num1 = 0 Or e.RowIndex < 0 Then
            Exit Sub
        End If

        If dt_classifiche_gara.Rows.Count > 0 Then
            Dim appo As Integer = DataGridView1.Item(0, e.RowIndex).Value
            For n As Integer = 0 To dt_classifiche_gara.Rows.Count - 1 Step 1
                If dt_classifiche_gara.Rows(n)("cod_class") = appo Then
                    If dt_classifiche_gara.Rows(n)("sino") = "no" Then
                        dt_classifiche_gara.Rows(n)("sino") = "si"
                    Else
                        dt_classifiche_gara.Rows(n)("sino") = "no"
                    End If
                    Exit For
                End If
            Next
            dt_classifiche_gara.AcceptChanges()

            If dt_classifiche_gara.Rows.Count > 0 Then
                For n As Integer = 0 To dt_classifiche_gara.Rows.Count - 1 Step 1
                    If dt_classifiche_gara.Rows(n)("sino") = "si" Then
                        DataGridView1.Rows(n).Cells(2).Value = True
                    Else
                        DataGridView1.Rows(n).Cells(2).Value = False
                    End If
                Next

            End If

        End If

    End Sub

    ''' <summary>
    ''' Loads the double-clicked group for editing. Column 0 gives its code and column 1 its name,
    ''' both stored in the shared variables that Save and the toggle handler read; the row comes
    ''' from CurrentRow, not from the event's row index.
    ''' </summary>
    Private Sub DataGridView2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick
        appo_num1 = DataGridView2.Item(0, DataGridView2.CurrentRow.Index).Value
        appo = DataGridView2.Item(1, DataGridView2.CurrentRow.Index).Value.ToString
        aggiorno_distribuzione_premi(appo_num1, appo)

    End Sub

    ''' <summary>
    ''' Delete removes the current row's group for this race from tab_premi_riservati, then reloads
    ''' and clears the selection as Save does. Nothing happens when the race has no saved groups,
    ''' and shooters' stored premio_riservato values are left as they are.
    ''' </summary>
    Private Sub DataGridView2_KeyUp(sender As Object, e As KeyEventArgs) Handles DataGridView2.KeyUp
        If e.KeyCode = Keys.Delete Then
            Dim rs As DataTable = GetTable("SELECT * FROM tab_premi_riservati WHERE gara= " & vg_gara_sel)
            If rs.Rows.Count > 0 Then
                ' The code to delete comes from the grid's current row, not from the shared
                ' selection.
                Dim cod_class_sel As Integer = DataGridView2.Item(0, DataGridView2.CurrentRow.Index).Value

                Dim tabella_scelta As New parametri_operate_db
                tabella_scelta.query_operate = "DELETE FROM tab_premi_riservati WHERE gara=" & vg_gara_sel & " AND cod_class = " & cod_class_sel
                operate_db_multi(tabella_scelta)

                aggiorno_class_premi()
                appo_num1 = 0
                appo = ""
                aggiorno_distribuzione_premi(0, "")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs the assignment with caller code 1, which enables the question and the closing notice.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        assegna_premi_riservati(1)
    End Sub

    ''' <summary>
    ''' Recomputes all reserved prizes of the race. provenienza_chiamata 1 asks whether to
    ''' distribute automatically or manually and shows a final notice; any other value runs silently
    ''' with the proportional split. Three stages run in a fixed order: fixed position prizes per
    ''' classification, counting each group's shooters, and awarding group prizes in ranking order.
    ''' The form closes at the end unless the race has no saved groups.
    ''' </summary>
    Public Sub assegna_premi_riservati(provenienza_chiamata As Integer)
        ' Starting from a cleared state keeps runs from adding up: every shooter of the race has
        ' premio_riservato set to 0 in the database and in ds_tiratori before any award.
        cancella_pr()

        'controllo se escludo o meno i primi
        Dim escludo As Integer = 0
        ' The exclusion flag for stage one is taken from the first saved group row of the race
        ' only.
        Dim rs As DataTable = GetTable("SELECT * FROM tab_premi_riservati WHERE gara= " & vg_gara_sel)
        If rs.Rows.Count > 0 Then
            If rs.Rows(0)("escludo") = 1 Then
                escludo = 1
            End If
        End If

        Dim trovato As Integer = 0
        Dim conta_tiratori As Integer = 0

        ' Stage one walks the race's classifications in ascending code order, so a shooter ranked
        ' in several of them meets the lower code first, which matters when prizes are exclusive.
        Dim rs_class As DataTable = GetTable("SELECT * FROM tab_gare_classifica WHERE gara= " & vg_gara_sel & " AND it=" & 0)
        If rs_class.Rows.Count > 0 Then
            Dim dv As DataView = rs_class.DefaultView
            dv.Sort = "cod_class ASC"
            Dim rs_ordinata As DataTable = dv.ToTable

            For j As Integer = 0 To rs_ordinata.Rows.Count - 1 Step 1
                ' Only classifications with position prizes in tab_gare_classifiche_premi and a
                ' type row take part. For each one the ranking is rebuilt and copied into
                ' ds_classifica, where its rows carry the code in cod_gruppo.
                Dim rs_categ_premi As DataTable = GetTable("SELECT * FROM tab_gare_classifiche_premi WHERE  cod_class= " & rs_ordinata.Rows(j)("cod_class"))
                If rs_categ_premi.Rows.Count > 0 Then
                    Dim rs_tipo As DataTable = GetTable("SELECT * FROM tab_gare_classifiche_tipo WHERE cod_class= " & rs_ordinata.Rows(j)("cod_class"))
                    If rs_tipo.Rows.Count > 0 Then
                        Dim myTable As New DataSet_mp.tab_classificheDataTable
                        myTable = GestioneClassifiche.serv_creo_dt_classifica_ind_filtrata(rs_ordinata.Rows(j)("cod_class"), vg_gara_sel, 1000)
                        myTable = GestioneClassifiche.serv_riapro_ordino_dt_classifica_ds(myTable, "individuale", vg_discipline_atene, vg_tipo_team)
                        GestioneClassifiche.serv_copio_dt_classifica_su_ds(myTable, rs_ordinata.Rows(j)("cod_class"), rs_tipo.Rows(0)("gruppo"), vg_gara_sel)

                        Dim campi() As DataRow
                        campi = ds_classifica.Select("gara=" & vg_gara_sel & "AND cod_gruppo=" & rs_ordinata.Rows(j)("cod_class"))

                        If campi.Length > 0 Then
                            Dim dt_pettorali As DataTable = campi.CopyToDataTable

                            ' conta_tiratori is the shift caused by skipped shooters and is reset
                            ' once per classification, not per prize, so one skip moves every
                            ' later prize down too. Example: prizes for positions 1, 2 and 3 with
                            ' escludo = 1; if the shooter in position 1 already holds a prize,
                            ' position 1's prize goes to position 2, position 2's to position 3
                            ' and position 3's to position 4.
                            conta_tiratori = 0
                            For f As Integer = 0 To rs_categ_premi.Rows.Count - 1 Step 1
                                trovato = 0
                                ' The loop ends once a prize is written. It also ends when no
                                ' shooter sits at the target position or the shooter is missing
                                ' from ds_tiratori, and that prize is then dropped.
                                Do While trovato <= 0
                                    Dim campi_tir() As DataRow
                                    campi_tir = dt_pettorali.Select("posizione=" & rs_categ_premi.Rows(f)("posizione") + conta_tiratori)

                                    If campi_tir.Length > 0 Then
                                        Dim campi_tiratori() As DataRow
                                        campi_tiratori = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & campi_tir(0)("pettorale"))
                                        If campi_tiratori.Length > 0 Then
                                            Dim ok_aggiornare As Integer = 0
                                            ' Val reads only the leading number, so Val("50,00;3")
                                            ' is 50, while a first amount of 0, like the cleared
                                            ' value 0, counts as no prize. With no prize the field
                                            ' becomes "amount;code"; with one, escludo = 0 appends
                                            ' a further pair and escludo = 1 skips the shooter.
                                            If Not IsDBNull(campi_tiratori(0)("premio_riservato")) Then
                                                If Val(campi_tiratori(0)("premio_riservato")) > 0 Then
                                                    ok_aggiornare = 1
                                                End If
                                            End If
                                            Dim aggiorno As Integer = 0
                                            If ok_aggiornare = 0 Then
                                                campi_tiratori(0)("premio_riservato") = rs_categ_premi.Rows(f)("premio") & ";" & rs_ordinata.Rows(j)("cod_class")
                                                aggiorno = 1
                                            Else
                                                If escludo = 0 Then
                                                    campi_tiratori(0)("premio_riservato") = campi_tiratori(0)("premio_riservato") & ";" & rs_categ_premi.Rows(f)("premio") & ";" & rs_ordinata.Rows(j)("cod_class")
                                                    aggiorno = 1
                                                End If
                                            End If
                                            If aggiorno = 1 Then
                                                Dim tabella_scelta As New parametri_operate_db
                                                ' Each award is written to tab_tiratori at once, and
                                                ' the ds_tiratori row already holds the same text.
                                                tabella_scelta.query_operate = "UPDATE tab_tiratori SET premio_riservato= '" & campi_tiratori(0)("premio_riservato") & "' WHERE gara =" & vg_gara_sel & "AND pettorale=" & campi_tir(0)("pettorale")
                                                operate_db_multi(tabella_scelta)
                                                trovato = 1
                                            Else
                                                conta_tiratori = conta_tiratori + 1
                                            End If
                                        Else
                                            trovato = 1
                                        End If
                                    Else
                                        trovato = 1
                                    End If

                                Loop
                            Next
                        End If
                    End If
                End If
            Next

        End If

        '--------------------------------------
        'inizio calcolo
        Dim rs_dist As DataTable = GetTable("SELECT * FROM tab_premi_riservati WHERE gara= " & vg_gara_sel)
        ' Stage two works on the saved groups; without any, the routine ends here after stage one,
        ' with no message and without closing the form.
        If rs_dist.Rows.Count = 0 Then
            Exit Sub
        End If
        ' Amounts are text in the Italian format, so they are read with conv_stringa_double and
        ' cut to a sortable whole number. For example, "1.120,50" becomes 1120.
        rs_dist.Columns.Add("importo_num", Type.GetType("System.Int32"))
        For n As Integer = 0 To rs_dist.Rows.Count - 1 Step 1
            rs_dist.Rows(n)("importo_num") = Fix(CsvUtil.conv_stringa_double(rs_dist.Rows(n)("importo")))
        Next

        ' Groups are handled from the highest amount down, with ties broken by more prizes first,
        ' so under exclusion the richer groups claim shooters first in stage three.
        Dim mydv As DataView = rs_dist.DefaultView
        mydv.Sort = "importo_num DESC, n_tir DESC"
        Dim Ds_Ordinato As DataTable = mydv.ToTable

        ' The three arrays share one layout: group n's slot f (1 to 10) sits at index n * 10 + f,
        ' so group 0 uses 1 to 10 and group 1 uses 11 to 20, and the upper bound Rows.Count * 10
        ' reaches the last slot. conta_pettorali holds how many shooters are ranked in the slot's
        ' classification, conta_pettorali_senzapremio how many of them already hold a prize when
        ' the group has escludo set, and pettorali_da_assegnare how many prizes the slot will hand
        ' out.
        Dim conta_pettorali(Ds_Ordinato.Rows.Count * 10) As Integer
        Dim conta_pettorali_senzapremio(Ds_Ordinato.Rows.Count * 10) As Integer
        Dim pettorali_da_assegnare(Ds_Ordinato.Rows.Count * 10) As Integer
        For n As Integer = 0 To Ds_Ordinato.Rows.Count - 1 Step 1
            For f As Integer = 1 To 10 Step 1
                If Not IsDBNull(Ds_Ordinato.Rows(n)("cod_class" & f)) Then
                    If Ds_Ordinato.Rows(n)("cod_class" & f) > 0 Then

                        ' Each member classification is rebuilt into ds_classifica here, as in
                        ' stage one; stage three selects from ds_classifica without rebuilding, so
                        ' it depends on this step.
                        Dim rs_tipo_class As DataTable = GetTable("SELECT * FROM tab_gare_classifiche_tipo WHERE cod_class=" & Ds_Ordinato.Rows(n)("cod_class" & f))
                        If rs_tipo_class.Rows.Count > 0 Then
                            Dim myTable As New DataSet_mp.tab_classificheDataTable
                            myTable = GestioneClassifiche.serv_creo_dt_classifica_ind_filtrata(Ds_Ordinato.Rows(n)("cod_class" & f), vg_gara_sel, 1000)
                            myTable = GestioneClassifiche.serv_riapro_ordino_dt_classifica_ds(myTable, "individuale", vg_discipline_atene, vg_tipo_team)
                            GestioneClassifiche.serv_copio_dt_classifica_su_ds(myTable, Ds_Ordinato.Rows(n)("cod_class" & f), rs_tipo_class.Rows(0)("gruppo"), vg_gara_sel)
                        End If

                        Dim campi() As DataRow
                        campi = ds_classifica.Select("gara=" & vg_gara_sel & " AND cod_gruppo=" & Ds_Ordinato.Rows(n)("cod_class" & f))
                        If campi.Length > 0 Then
                            conta_pettorali(n * 10 + f) = campi.Length
                            ' A shooter counts as already rewarded when premio_riservato splits
                            ' into at least two parts, that is, it holds an "amount;code" pair;
                            ' the cleared value 0 gives a single part.
                            If Ds_Ordinato.Rows(n)("escludo") > 0 Then
                                'caso escludi i primi
                                Dim dt_escludo As DataTable = campi.CopyToDataTable
                                For i As Integer = 0 To dt_escludo.Rows.Count - 1 Step 1
                                    Dim campi_tiratori() As DataRow
                                    campi_tiratori = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & dt_escludo(i)("pettorale"))
                                    If campi_tiratori.Length > 0 Then
                                        If Not IsDBNull(campi_tiratori(0)("premio_riservato")) Then
                                            Dim campi_premio() As String
                                            campi_premio = Split(campi_tiratori(0)("premio_riservato"), ";")
                                            If campi_premio.Length >= 2 Then
                                                conta_pettorali_senzapremio(n * 10 + f) = conta_pettorali_senzapremio(n * 10 + f) + 1
                                            End If
                                        End If
                                    End If
                                Next
                            End If

                        End If
                    End If
                End If
            Next
        Next

        ' Caller 1 shows the automatic or manual question and switches to the wait cursor; other
        ' callers set appo_num to 0, which selects the proportional path below.
        If provenienza_chiamata = 1 Then
            Dim t1 As String = stringhe.epmenu_msgrichiesta
            Dim t2 As Integer = 1
            Dim t3 As String = stringhe.assegna_pr
            Dim t4 As String = ""
            Dim t5 As String = stringhe.Generic_Automatico
            Dim t6 As String = stringhe.Generic_Manuale
            Dim f1 As New U_MsgBox_sino(t1, t2, t3, t4, t5, t6)
            f1.ShowDialog()
            Me.Cursor = Cursors.WaitCursor
        Else
            appo_num = 0
        End If
        ' When appo_num is 1, the adjustment form is shown and appo2_appo2 is then read as
        ' semicolon-separated counts. These are placed from index 1 onward in the same n * 10 + f
        ' layout. Example: "2;1" gives group 0's first slot two prizes and its second slot one.
        If appo_num = 1 Then
            'apro la form per risolvere
            F_G_Gare_Class_PremiRiservati_adjust.ShowDialog()
            'prendo gli importi
            Dim campi_val() As String
            campi_val = Split(appo2_appo2, ";")
            If campi_val.Length > 0 Then
                For f As Integer = 0 To campi_val.Length - 1 Step 1
                    pettorali_da_assegnare(f + 1) = Val(campi_val(f))
                Next
            End If
        Else
            'calcolo proporzionale
            For n As Integer = 0 To Ds_Ordinato.Rows.Count - 1 Step 1
                ' Each slot gets n_tir times its share of the group's shooters. Shooters already
                ' rewarded are left out when the escludo flag of the first sorted row is set.
                ' Assigning the Double to an Integer rounds to nearest, with halves to even.
                ' Example: n_tir 5 with 3 and 4 shooters gives 2.14 to 2 and 2.86 to 3, a total of
                ' 5.
                Dim totale As Integer = 0
                If Ds_Ordinato.Rows(0)("escludo") > 0 Then
                    For f As Integer = 1 To 10 Step 1
                        totale = totale + conta_pettorali(n * 10 + f) - conta_pettorali_senzapremio(n * 10 + f)
                    Next
                Else
                    For f As Integer = 1 To 10 Step 1
                        totale = totale + conta_pettorali(n * 10 + f)
                    Next
                End If
                If totale > 0 Then
                    For f As Integer = 1 To 10 Step 1
                        If Ds_Ordinato.Rows(0)("escludo") > 0 Then
                            pettorali_da_assegnare(n * 10 + f) = Ds_Ordinato.Rows(n)("n_tir") * ((conta_pettorali(n * 10 + f) - conta_pettorali_senzapremio(n * 10 + f)) / totale)
                        Else
                            pettorali_da_assegnare(n * 10 + f) = Ds_Ordinato.Rows(n)("n_tir") * (conta_pettorali(n * 10 + f) / totale)
                        End If
                    Next
                End If
                ' Rounding can make the sum differ from n_tir. Example: n_tir 3 with 1 and 1
                ' shooters rounds 1.5 up to 2 twice, giving 4 assigned and differenza 1.
                Dim assegnati As Integer = 0
                For f As Integer = 1 To 10 Step 1
                    assegnati = assegnati + pettorali_da_assegnare(n * 10 + f)
                Next

                Dim differenza = assegnati - Ds_Ordinato.Rows(n)("n_tir")
                If differenza <> 0 Then
                    ' The helper table pairs each slot number with its count so slots can be
                    ' visited largest first; its cod_class column holds the slot number 1 to 10,
                    ' not a classification code. An excess takes one prize from each of the
                    ' largest slots in turn until it is used up, and a shortfall adds one to each
                    ' of the largest slots in turn. Example: the 2 and 2 case above drops one slot
                    ' to 1, bringing the total back to 3.
                    Dim existingTable As New DataTable()
                    existingTable.Columns.Add("n", Type.GetType("System.Int32"))
                    existingTable.Columns.Add("cod_class")
                    For f As Integer = 1 To 10 Step 1
                        Dim newRow As DataRow
                        newRow = existingTable.NewRow()
                        newRow("n") = pettorali_da_assegnare(n * 10 + f)
                        newRow("cod_class") = f
                        existingTable.Rows.Add(newRow)
                        existingTable.AcceptChanges()
                    Next
                    Dim mydt As DataView = existingTable.DefaultView
                    If differenza > 0 Then
                        mydt.Sort = "n DESC"
                        Dim Ds_Ordinato_new As New DataTable
                        Ds_Ordinato_new = mydt.ToTable
                        For f As Integer = 0 To Ds_Ordinato_new.Rows.Count - 1 Step 1
                            Dim class_non_trat As Integer = Ds_Ordinato_new.Rows(f)("cod_class")
                            If pettorali_da_assegnare(n * 10 + class_non_trat) > 0 Then
                                pettorali_da_assegnare(n * 10 + class_non_trat) = pettorali_da_assegnare(n * 10 + class_non_trat) - 1
                            End If

                            differenza = differenza - 1
                            If differenza = 0 Then
                                Exit For
                            End If
                        Next
                    Else
                        mydt.Sort = "n DESC"
                        Dim Ds_Ordinato_new As New DataTable
                        Ds_Ordinato_new = mydt.ToTable
                        For f As Integer = 0 To Ds_Ordinato_new.Rows.Count - 1 Step 1
                            Dim class_non_trat As Integer = Ds_Ordinato_new.Rows(f)("cod_class")
                            pettorali_da_assegnare(n * 10 + class_non_trat) = pettorali_da_assegnare(n * 10 + class_non_trat) + 1
                            differenza = differenza + 1
                            If differenza = 0 Then
                                Exit For
                            End If
                        Next
                    End If
                End If
            Next
        End If

        ' In stage three, each slot with prizes left walks its classification's rows in
        ' ds_classifica by ascending posizione, giving one prize to each eligible shooter. It
        ' stops when the slot's count reaches 0 or the ranking runs out.
        For n As Integer = 0 To Ds_Ordinato.Rows.Count - 1 Step 1
            For f As Integer = 1 To 10 Step 1
                If pettorali_da_assegnare(n * 10 + f) > 0 Then
                    Dim campi() As DataRow
                    campi = ds_classifica.Select("gara=" & vg_gara_sel & "AND cod_gruppo=" & Ds_Ordinato.Rows(n)("cod_class" & f))

                    If campi.Length > 0 Then
                        Dim dt_pettorali As DataTable = campi.CopyToDataTable

                        Dim mydv1 As DataView = dt_pettorali.DefaultView
                        mydv1.Sort = "posizione ASC"
                        Dim dt_ordinato As DataTable = mydv1.ToTable

                        Dim j As Integer = 0
                        Do While pettorali_da_assegnare(n * 10 + f) <> 0
                            If dt_ordinato.Rows.Count - 1 >= j Then
                                Dim ok_aggiornare As Integer = 1
                                ' When the group has escludo set, a shooter whose first stored
                                ' amount is above 0 is passed over without using up a prize, so
                                ' the prize moves down to the next ranked shooter.
                                If Ds_Ordinato.Rows(n)("escludo") > 0 Then
                                    Dim campi_tiratori() As DataRow
                                    campi_tiratori = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & dt_ordinato.Rows(j)("pettorale"))
                                    If campi_tiratori.Length > 0 Then
                                        If Not IsDBNull(campi_tiratori(0)("premio_riservato")) Then
                                            Dim campi_premio() As String
                                            campi_premio = Split(campi_tiratori(0)("premio_riservato"), ";")
                                            If campi_premio.Length >= 2 Then
                                                If Val(campi_premio(0)) > 0 Then
                                                    ok_aggiornare = 0
                                                End If
                                            End If
                                        End If
                                    End If
                                End If

                                If ok_aggiornare = 1 Then
                                    Dim campi_tiratori() As DataRow
                                    campi_tiratori = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & dt_ordinato.Rows(j)("pettorale"))
                                    If campi_tiratori.Length > 0 Then
                                        Dim aggiorno As Integer = 0
                                        ' A shooter without a prize gets "amount;code". Otherwise,
                                        ' if the first sorted group has escludo set, the stored
                                        ' pair is replaced only when the new amount is larger,
                                        ' compared as numbers through conv_stringa_double; without
                                        ' that flag a further pair is appended, so one shooter can
                                        ' hold several.
                                        If Not IsDBNull(campi_tiratori(0)("premio_riservato")) Then
                                            If Val(campi_tiratori(0)("premio_riservato")) > 0 Then
                                                aggiorno = 1
                                            End If
                                        End If
                                        If aggiorno = 0 Then
                                            campi_tiratori(0)("premio_riservato") = Ds_Ordinato.Rows(n)("importo") & ";" & Ds_Ordinato.Rows(n)("cod_class" & f)
                                        Else
                                            If Ds_Ordinato.Rows(0)("escludo") > 0 Then
                                                Dim campi_premio() As String
                                                campi_premio = Split(campi_tiratori(0)("premio_riservato"), ";")

                                                If campi_premio.Length >= 2 Then
                                                    If CsvUtil.conv_stringa_double(campi_premio(0)) < CsvUtil.conv_stringa_double(Ds_Ordinato.Rows(n)("importo")) Then
                                                        campi_tiratori(0)("premio_riservato") = Ds_Ordinato.Rows(n)("importo") & ";" & Ds_Ordinato.Rows(n)("cod_class" & f)
                                                    End If
                                                End If
                                            Else
                                                campi_tiratori(0)("premio_riservato") = campi_tiratori(0)("premio_riservato") & ";" & Ds_Ordinato.Rows(n)("importo") & ";" & Ds_Ordinato.Rows(n)("cod_class" & f)
                                            End If
                                        End If

                                        Dim tabella_scelta As New parametri_operate_db
                                        tabella_scelta.query_operate = "UPDATE tab_tiratori SET premio_riservato= '" & campi_tiratori(0)("premio_riservato") & "' WHERE gara =" & vg_gara_sel & "AND pettorale=" & dt_ordinato.Rows(j)("pettorale")
                                        operate_db_multi(tabella_scelta)

                                    End If
                                    ' Each written shooter uses up one prize and the walk moves
                                    ' on; j also advances when a shooter is passed over.
                                    pettorali_da_assegnare(n * 10 + f) = pettorali_da_assegnare(n * 10 + f) - 1
                                    j += 1
                                Else
                                    j += 1
                                End If
                            Else
                                ' Forcing the count to 0 ends the loop when the ranking has fewer
                                ' shooters than prizes, and the remaining prizes are dropped.
                                pettorali_da_assegnare(n * 10 + f) = 0
                            End If
                        Loop

                    End If
                End If
            Next
        Next

        ' The cursor is reset, a notice is shown for caller 1, and the form then closes.
        Me.Cursor = Cursors.Arrow
        If provenienza_chiamata = 1 Then
            Dim t7 As String = stringhe.epmenu_msgattenzione
            Dim t8 As Integer = 1
            Dim t9 As String = stringhe.premi_no_class4
            Dim t10 As String = ""
            Dim f1 As New U_MsgBox_ok(t7, t8, t9, t10)
            f1.ShowDialog()
        End If
        'fine calcolo
        Me.Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        cancella_pr()
    End Sub

    ''' <summary>
    ''' Resets premio_riservato to 0 for every shooter of the race: one UPDATE in the database and
    ''' row by row in ds_tiratori, so both stay in step. The assignment routine relies on this as
    ''' its starting state.
    ''' </summary>
    Public Sub cancella_pr()
        Dim tabella_scelta As New parametri_operate_db
        tabella_scelta.query_operate = "UPDATE tab_tiratori SET premio_riservato= " & 0 & " WHERE gara =" & vg_gara_sel
        operate_db_multi(tabella_scelta)
        If ds_tiratori.Rows.Count > 0 Then
            For n As Integer = 0 To ds_tiratori.Rows.Count - 1 Step 1
                If ds_tiratori.Rows(n)("gara") = vg_gara_sel Then
                    ds_tiratori.Rows(n)("premio_riservato") = 0
                    ds_tiratori.AcceptChanges()
                End If
            Next
        End If


    End Sub

#End Region

    ''' <summary>
    ''' Empty input becomes 0 and is shown with two decimals in the current culture, for example
    ''' "50,00" with comma decimals. Text that is not a number also becomes 0.
    ''' </summary>
    Private Sub TextBox1_Leave(sender As Object, e As EventArgs) Handles TextBox1.Leave
        If Not IsNumeric(TextBox1.Text) Then
            TextBox1.Text = 0
        End If
        Dim number As Double = CDbl(TextBox1.Text)
        TextBox1.Text = String.Format("{0:n2}", number)

    End Sub


    ''' <summary>
    ''' Opens this form's topic in the language's help file on demand, the same file and topic that
    ''' Load wires to the HelpProvider; nothing happens when the file is missing.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If vg_lingua = 1 Then
            Dim fileto_del_help As String = String.Format("{0}\Help\MultiPullHelp-ITA.chm", AppDomain.CurrentDomain.BaseDirectory)
            If File.Exists(Path.Combine(fileto_del_help)) Then
                Dim c As String = CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_PREMI_RISERVATI)
                Help.ShowHelp(Me, Path.Combine(fileto_del_help), HelpNavigator.TopicId, c)
            End If
        Else
            Dim fileto_del_help As String = String.Format("{0}\Help\MultiPullHelp-ENG.chm", AppDomain.CurrentDomain.BaseDirectory)
            If File.Exists(Path.Combine(fileto_del_help)) Then
                Dim c As String = CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_RESERVED_AWARDS)
                Help.ShowHelp(Me, Path.Combine(fileto_del_help), HelpNavigator.TopicId, c)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores CheckBox2's state in vg_calc_auto_premi and persists it through ConfigHelper before
    ''' the form is disposed, so the setting survives closing.
    ''' </summary>
    Private Sub F_G_Gare_Class_PremiRiservati_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If CheckBox2.Checked = False Then
            vg_calc_auto_premi = 0
        Else
            vg_calc_auto_premi = 1
        End If
        ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_calc_auto_premi)

        Me.Dispose()
    End Sub
End Class
