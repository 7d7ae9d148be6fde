' Lets the user choose which team rankings count for the current competition, attach category and
' qualification criteria and position prizes to each, and store them in the database.
' DataGridView1 lists the rankings, and its tick column rewrites the competition's links in
' tab_gare_classifica. A double-click loads that ranking's criteria and prizes into
' dt_criteri_classifica and dt_premi_classifica, which bind DataGridView2 and DataGridView3. Edits
' change those tables in memory, and salva_classifica persists them by deleting and reinserting
' every row for the code held in appo_num1, where 0 means no ranking is being edited. On close the
' form saves, then clears special-team assignments of shooters who no longer match.
Imports Resources.Master.Resources
Public Class F_G_Gare_Class_Team_Naz
    ''' <summary>
    ''' Position of the prize row picked in DataGridView3; it doubles as a 1-based row index
    ''' (appo_riga - 1), so positions must match row order.
    ''' </summary>
    Dim appo_riga As Integer = 0
    ''' <summary>
    ''' Last criterion picked: the code from a grid's first column and its type, "CAT" or "QUA"; the
    ''' min/max and duplicate checks match rows on both.
    ''' </summary>
    Private valore_criterio, tipo_criterio As String
    ''' <summary>
    ''' Team size; salva_classifica writes this one value into every criteria row of the ranking,
    ''' whatever each row holds in memory.
    ''' </summary>
    Dim n_tiratori As Integer = 1
    ''' <summary>
    ''' Set to 1 by Button2 after a new code is allocated; the first criterion added then saves the
    ''' ranking, rebuilds the list and resets this flag to 0.
    ''' </summary>
    Dim flag_nuova_class As Integer = 0
    ''' <summary>
    ''' Name written into the gruppo column of every criteria row on save.
    ''' </summary>
    Dim nome_class_in_lavorazione As String = ""

    Dim dt_criterio_1 As New DataTable
    Dim dt_criterio_2 As New DataTable
    Dim dt_classifiche_pri As New DataTable
    Dim dt_classifiche_sel As New DataTable
    Dim dt_criteri_classifica As New DataTable
    Dim dt_premi_classifica As New DataTable
    ''' <summary>
    ''' Overwritten once per linked ranking while the competition total is summed.
    ''' </summary>
    Dim dt_appoggio_premi As New DataTable

    ''' <summary>
    ''' Row index of DataGridView1 last clicked or double-clicked; the Delete key acts on this row,
    ''' not necessarily on the current one.
    ''' </summary>
    Private riga_selezionata As Integer
    ''' <summary>
    ''' Sets captions and help first, then resets the editing state (appo_num1 = 0, empty totals)
    ''' and only then builds the grids, so no stale ranking is saved by the later handlers.
    ''' </summary>
    Private Sub F_G_Gare_Class_Team_Naz_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = stringhe.Generic_Classifiche
        Me.Icon = My.Resources.cerchi_new
        Button4.Image = Generiche_Tutte.Immagine_Pulsante_Help(Button4.Width, Button4.Height)

        GroupBox1.Text = stringhe.Generic_Classifiche
        GroupBox2.Text = " ------ "
        GroupBox3.Text = stringhe.Generic_Criteri

        Button2.Text = stringhe.Generic_Nuovo & " " & stringhe.Generic_Classifica & ":"
        Label2.Text = stringhe.Generic_Nuovo & " " & stringhe.Generic_Premio & ":"
        Label3.Text = stringhe.F_G_Gare_Class_load1 & ":"
        Label6.Text = stringhe.F_G_Gare_Class_load2 & ":"

        GroupBox4.Text = stringhe.Generic_Team
        RadioButton1.Text = stringhe.F_G_Gare_Class_load3 & ":"
        RadioButton2.Text = stringhe.F_G_Gare_Class_load4 & ":"
        Label10.Text = stringhe.F_G_Gare_Class_load5 & ":"
        Label11.Text = stringhe.F_G_Gare_Class_load6 & ":"
        Label12.Text = stringhe.F_G_Gare_Class_load7 & ":"
        Label13.Text = stringhe.Generic_Tipo
        Button1.Text = stringhe.Generic_Cancella

        ' Tooltips are attached only when vg_tools is 1.
        If vg_tools = 1 Then
            ToolTip1.SetToolTip(DataGridView1, stringhe.F_G_Gare_Class_load8)
            ToolTip1.SetToolTip(DataGridView2, stringhe.F_G_Gare_Class_load9)
            ToolTip1.SetToolTip(DataGridView3, stringhe.F_G_Gare_Class_load10)
            ToolTip1.SetToolTip(DataGridView4, stringhe.F_G_Gare_Class_load11)
            ToolTip1.SetToolTip(DataGridView5, stringhe.F_G_Gare_Class_load11)
            ToolTip1.SetToolTip(TextBox1, stringhe.F_G_Gare_Class_load13)
            ToolTip1.SetToolTip(Button1, stringhe.F_G_Gare_Class_load14)
            ToolTip1.SetToolTip(CheckBox1, stringhe.F_G_Gare_Class_load15)
        End If

        ' vg_lingua 1 picks the Italian help file and any other value the English one; if the file
        ' is missing, no help is bound to the form.
        Select Case vg_lingua
            Case 1
                If IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim Contatore As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_TEAM_FISSI___GARE_NAZIONALI
                    HelpProvider1.SetHelpKeyword(Me, CInt(Contatore))
                End If

            Case Else
                'inglese
                If IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim Contatore As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_TEAM___NATIONAL_COMPETITION_FIXED
                    HelpProvider1.SetHelpKeyword(Me, CInt(Contatore))
                End If
        End Select

        ' Starts in fixed-team mode with a team size of 3 and min/max hidden.
        Team_open_invisibile()

        Label1.Text = ""
        TextBox1.Text = ""
        Label4.Text = "0"
        Label5.Text = "0"
        Label7.Text = vg_valuta
        Label8.Text = vg_valuta
        Label9.Text = ""
        Label14.Text = ""
        ' Zero here means no ranking is being edited, so the prize box, criteria double-clicks and
        ' Button1 do not save anything.
        appo_num1 = 0

        CheckBox1.Checked = False

        creo_tabella_classifiche()

        creo_dgv4_11_criteri()
        creo_DGV2()
        creo_DGV3()

    End Sub

    ''' <summary>
    ''' Fills the two pick-lists from tab_gare_criteri, one for type 'CAT' and one for 'QUA'; column
    ''' 0 holds the code that the double-click handlers read.
    ''' </summary>
    Private Sub creo_dgv4_11_criteri()
        DataGridView4.Columns.Clear()
        DataGridView5.Columns.Clear()
        U_UtilitaGrid.crea_colonne(DataGridView4, 1, "criterio;descrizione", stringhe.intest_cat & ";" & stringhe.intest_Descrip, "60;100", 1)
        dt_criterio_1 = U_OpenDB.GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio= 'CAT' ORDER BY criterio ASC")
        DataGridView4.DataSource = dt_criterio_1
        U_UtilitaGrid.crea_colonne(DataGridView5, 1, "criterio;descrizione", stringhe.intest_qua & ";" & stringhe.intest_Descrip, "60;100", 1)
        dt_criterio_2 = U_OpenDB.GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio= 'QUA' ORDER BY criterio ASC")
        DataGridView5.DataSource = dt_criterio_2

    End Sub

    ''' <summary>
    ''' Fixed-team mode. Setting Checked raises the radio handlers below, which call back into this
    ''' pair, so the method may run more than once and still end in the same state.
    ''' </summary>
    Private Sub Team_open_invisibile()
        Label11.Visible = False
        Label12.Visible = False
        TextBox3.Visible = False
        TextBox4.Visible = False
        Label13.Visible = False
        Label14.Visible = False
        ' Overwrites any team size already shown with the default of 3.
        TextBox2.Text = 3
        RadioButton1.Checked = True
        RadioButton2.Checked = False
    End Sub

    ''' <summary>
    ''' Open-team mode: min/max are shown and cleared, and an empty team size falls back to 3 while
    ''' an existing value is kept.
    ''' </summary>
    Private Sub Team_open_visibile()
        Label11.Visible = True
        Label12.Visible = True
        TextBox3.Visible = True
        TextBox4.Visible = True
        TextBox3.Text = ""
        TextBox4.Text = ""
        Label13.Visible = True
        Label14.Visible = True
        Label14.Text = ""
        If TextBox2.Text = "" Then TextBox2.Text = 3
        RadioButton1.Checked = False
        RadioButton2.Checked = True
    End Sub
    ''' <summary>
    ''' Lists every ranking with more than one shooter (n_tiratori &gt; 1) and ticks those linked to
    ''' the current competition (it = 1). A text column "sino" first marks each ranking as unused,
    ''' then as used for each match, and drives the tick column. The grid is filled row by row, not
    ''' bound, so grid row k matches table row k.
    ''' </summary>
    Private Sub creo_tabella_classifiche()
        'carico le classifiche che servono in DataGridView1
        dt_classifiche_pri.Clear()
        dt_classifiche_pri.Columns.Clear()
        ' DISTINCT on code and name shows a ranking once even though it holds one row per
        ' criterion.
        dt_classifiche_pri = U_OpenDB.GetTable("SELECT DISTINCT cod_class, gruppo FROM tab_gare_classifiche_tipo WHERE n_tiratori> 1")
        dt_classifiche_pri.Columns.Add("sino")
        ' Every ranking starts with the unused marker; matches are switched below.
        For k As Integer = 0 To dt_classifiche_pri.Rows.Count - 1
            dt_classifiche_pri.Rows(k).Item("sino") = stringhe.DC_Squadre_msg4
        Next

        'seleziono le classifiche della gara in corso
        '******************************************************************************'
        dt_classifiche_sel = U_OpenDB.GetTable("SELECT cod_class FROM tab_gare_classifica WHERE gara= " & vg_gara_sel & "AND it= " & 1)
        'riempio DataGridView1
        If dt_classifiche_sel.Rows.Count > 0 Then
            For k = 0 To dt_classifiche_sel.Rows.Count - 1
                For i As Integer = 0 To dt_classifiche_pri.Rows.Count - 1
                    ' A code is ticked at most once; the inner loop stops at the first match.
                    If dt_classifiche_pri.Rows(i).Item("cod_class") = dt_classifiche_sel.Rows(k).Item("cod_class") Then
                        dt_classifiche_pri.Rows(i).Item("sino") = stringhe.DC_Squadre_msg5
                        dt_classifiche_pri.AcceptChanges()
                        Exit For
                    End If
                Next
            Next
        End If
        DataGridView1.Columns.Clear()
        U_UtilitaGrid.crea_colonne(DataGridView1, 1, "cod_class;gruppo", stringhe.intest_cod & ";" & stringhe.Generic_Nome, "40;90", 1)
        ' The tick column is appended after the two text columns, so it has index 2, which
        ' CellClick and the insert loop depend on.
        Dim CheckBoxColumn As New DataGridViewCheckBoxColumn
        DataGridView1.Columns.Add(CheckBoxColumn)
        CheckBoxColumn.HeaderText = stringhe.intest_usata
        CheckBoxColumn.Name = "chk"
        CheckBoxColumn.Width = 70
        If dt_classifiche_pri.Rows.Count > 0 Then
            For k As Integer = 0 To dt_classifiche_pri.Rows.Count - 1
                Dim row As String() = New String() _
                 {dt_classifiche_pri.Rows(k).Item("cod_class"), dt_classifiche_pri.Rows(k).Item("gruppo")}
                DataGridView1.Rows.Add(row)
                If dt_classifiche_pri.Rows(k).Item("sino") = stringhe.DC_Squadre_msg5 Then

                    ' Rows(k) is the row just added, since rows are added in table order.
                    DataGridView1.Rows(k).Cells(2).Value = True
                Else
                    DataGridView1.Rows(k).Cells(2).Value = False
                End If
            Next
        End If

        ' The competition total is recomputed from the database after the list is rebuilt.
        aggiorna_premi_gara()
    End Sub
    ''' <summary>
    ''' Adds up the stored prizes of every ranking linked to the competition and shows the sum in
    ''' Label4. It reads tab_gare_classifiche_premi, not the in-memory table, so unsaved prize edits
    ''' do not count. With no linked ranking the total is 0.
    ''' </summary>
    Private Sub aggiorna_premi_gara()
        'calcolo premi gara
        '*************************************'
        Dim totale As Double = 0
        Dim importo_num As Double
        If dt_classifiche_sel.Rows.Count > 0 Then
            For i As Integer = 0 To dt_classifiche_sel.Rows.Count - 1
                dt_appoggio_premi = U_OpenDB.GetTable("SELECT cod_class, premio FROM tab_gare_classifiche_premi WHERE cod_class= " & dt_classifiche_sel.Rows(i).Item("cod_class"))
                ' Filters the rows just read by the same code compared as text, so foundRows holds
                ' that ranking's prizes.
                Dim foundRows As DataRow() = dt_appoggio_premi.Select("cod_class='" & dt_classifiche_sel.Rows(i).Item("cod_class") & "'")
                If foundRows.Count > 0 Then
                    For k As Integer = 0 To foundRows.Count - 1
                        Try
                            ' Prizes are stored as text; Double.Parse uses the current culture
                            ' and, if it fails, Val reads leading digits with a dot as the decimal
                            ' point, e.g. Val("12,50") gives 12.
                            importo_num = Double.Parse(foundRows(k).ItemArray(1))
                        Catch ex As Exception
                            importo_num = Val(foundRows(k).ItemArray(1))
                        End Try
                        totale = totale + importo_num
                    Next
                End If
            Next
        End If
        Label4.Text = CStr(totale)
    End Sub
    Private Sub DataGridView1_CellMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick
        'SCELGO CLASSIFICA DA PREPARARE
        seleziono_classifica()
    End Sub

    ''' <summary>
    ''' Switches editing to the current row of DataGridView1. The previous ranking is saved before
    ''' appo_num1 changes, because salva_classifica writes under appo_num1 and reads the criteria
    ''' and prize tables that still hold that ranking. Then the new ranking's criteria, prizes, mode
    ''' and team size are loaded.
    ''' </summary>
    Private Sub seleziono_classifica()
        ' Column 0 holds the code; CInt below needs it to be numeric.
        Dim n_class As String = CStr(DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value)
        Dim n_nome As String = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value.ToString
        Dim dgv1_riga As Integer = DataGridView1.CurrentRow.Index
        riga_selezionata = DataGridView1.CurrentRow.Index

        TextBox1.Text = ""
        Label5.Text = ""

        'controlla se necessario salvare classifica precedente
        If appo_num1 > 0 Then
            salva_classifica()
        End If

        ' From here on every save targets the newly selected ranking.
        appo_num1 = CInt(n_class)
        nome_class_in_lavorazione = n_nome
        Label1.Text = n_nome
        GroupBox2.Text = n_class & " - " & n_nome

        'carico Datagridview2  con criteri classifica
        dt_criteri_classifica = U_OpenDB.GetTable("SELECT * FROM tab_gare_classifiche_tipo WHERE cod_class=" & n_class)
        DataGridView2.DataSource = dt_criteri_classifica
        If dt_criteri_classifica.Rows.Count > 0 Then
            ' The first criteria row stands for the whole ranking, since salva_classifica writes
            ' the same cb value into every row.
            If dt_criteri_classifica.Rows(0)("cb") = 0 Then
                CheckBox1.Checked = False
            Else
                CheckBox1.Checked = True
            End If
        End If

        'carico DataGridView3  con premi classifica
        dt_premi_classifica = U_OpenDB.GetTable("SELECT posizione, premio FROM tab_gare_classifiche_premi WHERE cod_class=" & appo_num1)

        DataGridView3.DataSource = dt_premi_classifica
        aggiorna_premi()

        ' No prize position is selected, so the next prize typed is appended.
        appo_num2 = 0
        Label9.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""

        If dt_criteri_classifica.Rows.Count > 0 Then
            ' tipo_team of the first row picks fixed (0) or open (any other value) mode; the radio
            ' buttons are set to match.
            If dt_criteri_classifica.Rows(0)("tipo_team") = 0 Then
                Team_open_invisibile()
            Else
                Team_open_visibile()
            End If
            TextBox2.Text = dt_criteri_classifica.Rows(0)("n_tiratori")
        End If

        ' With no criteria rows, n_tiratori keeps its previous value and the row is not
        ' highlighted.
        If dt_criteri_classifica.Rows.Count > 0 Then
            n_tiratori = dt_criteri_classifica.Rows(0)("n_tiratori")
            ' The row is passed to the colour helper as text with colour "giallo" and a column
            ' count of 2.
            Dim Selected As New riga_selezionata
            Selected.n_riga = CStr(dgv1_riga)
            Selected.colore = "giallo"
            Selected.n_colonne = 2
            U_UtilitaGrid.colore_su_riga(DataGridView1, Selected, 0)
        End If

    End Sub
    ''' <summary>
    ''' Sums the prize table of the ranking being edited into Label5, with the same parse fallback
    ''' as the competition total; an empty table gives 0.
    ''' </summary>
    Private Sub aggiorna_premi()
        'calcolo totale premi
        '#####################################
        Dim totale As Double = 0
        Dim importo_num As Double
        If dt_premi_classifica.Rows.Count > 0 Then
            For i As Integer = 0 To dt_premi_classifica.Rows.Count - 1
                Try
                    importo_num = Double.Parse(dt_premi_classifica.Rows(i)("premio"))
                Catch ex As Exception
                    importo_num = Val(dt_premi_classifica.Rows(i)("premio"))
                End Try
                totale = totale + importo_num
            Next
        End If
        Label5.Text = CStr(totale)
    End Sub
    ''' <summary>
    ''' Sets the two visible criteria columns and loads the table for code 0, which gives
    ''' dt_criteri_classifica the columns that NewRow needs (min, max, n_tiratori, tipo_team) before
    ''' any ranking is chosen.
    ''' </summary>
    Private Sub creo_DGV2()
        'tabella competenze ---->>>DataGridView2<<<-----
        DataGridView2.Columns.Clear()
        U_UtilitaGrid.crea_colonne(DataGridView2, 1, "tipo_criterio;cod_criterio", stringhe.Generic_Tipo & ";" & stringhe.intest_Descrip, "40;70", 1)
        dt_criteri_classifica = U_OpenDB.GetTable("SELECT * FROM tab_gare_classifiche_tipo WHERE cod_class=" & 0)
    End Sub
    ''' <summary>
    ''' Gives dt_premi_classifica its posizione/premio columns before any ranking is chosen; the
    ''' grid is bound later.
    ''' </summary>
    Private Sub creo_DGV3()
        'tabella competenze ---->>>DataGridView3<<<-----
        DataGridView3.Columns.Clear()
        U_UtilitaGrid.crea_colonne(DataGridView3, 1, "posizione;premio", stringhe.intest_pos & ";" & stringhe.Generic_Premio, "35;55", 1)
        dt_premi_classifica = U_OpenDB.GetTable("SELECT posizione, premio FROM tab_gare_classifiche_premi WHERE cod_class=" & 0)
    End Sub

    ''' <summary>
    ''' A click on the tick column flips it, then rebuilds the competition's links: all rows with it
    ''' = 1 are deleted and one row is inserted per ticked grid row. The clicked ranking is then
    ''' opened for editing, which also saves the previous one, and the linked list and total are
    ''' reloaded.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If DataGridView1.CurrentCell.ColumnIndex = 2 Then
            ' Values start as True or False from creo_tabella_classifiche, so each click toggles
            ' between the two.
            If DataGridView1.CurrentCell.Value = True Then
                DataGridView1.CurrentCell.Value = False
            Else
                DataGridView1.CurrentCell.Value = True
            End If
            Dim riga_classi_mod As Integer = DataGridView1.CurrentRow.Index
            'devo aggiornare database
            '*********************************************
            Dim pers0 As New U_OpenDB.parametri_operate_db
            pers0.query_operate = "DELETE FROM tab_gare_classifica WHERE gara = " & vg_gara_sel & "AND it= " & 1
            U_OpenDB.operate_db_multi(pers0)

            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Rows(i).Cells(2).Value = True Then
                    Dim pers As New U_OpenDB.parametri_operate_db
                    pers.query_operate = "INSERT INTO tab_gare_classifica (gara, cod_class, it) values (" & vg_gara_sel & "," & DataGridView1.Rows(i).Cells(0).Value & "," & 1 & ")"
                    U_OpenDB.operate_db_multi(pers)
                End If
            Next
            flag_activate = 1
            seleziono_classifica()
            dt_classifiche_sel = U_OpenDB.GetTable("SELECT cod_class FROM tab_gare_classifica WHERE gara= " & vg_gara_sel & "AND it= " & 1)
            aggiorna_premi_gara()
        End If
        ' Recorded for clicks in any column, so the Delete key removes the last clicked ranking.
        riga_selezionata = DataGridView1.CurrentRow.Index
    End Sub


    ''' <summary>
    ''' Loads a prize into the entry box for editing; appo_num2 = 1 switches TextBox1_Leave from
    ''' append to update.
    ''' </summary>
    Private Sub DataGridView3_CellMouseDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView3.CellMouseDoubleClick
        If appo_num1 = 0 Then
            Exit Sub
        Else
            appo_riga = CInt(DataGridView3.Item(0, DataGridView3.CurrentRow.Index).Value)
            TextBox1.Text = CStr(DataGridView3.Item(1, DataGridView3.CurrentRow.Index).Value)
            appo_num2 = 1
            Label9.Text = stringhe.Generic_Posizione & "= " & CStr(appo_riga)
        End If
    End Sub

    ''' <summary>
    ''' Commits the prize typed in TextBox1. With no position selected, it appends position count +
    ''' 1, e.g. 3 prizes plus 25 gives position 4. With a position selected, 0 deletes it only if it
    ''' is the last, and any other case overwrites it, so positions stay 1..n. The ranking is then
    ''' saved and both totals refreshed.
    ''' </summary>
    Private Sub TextBox1_Leave(sender As System.Object, e As System.EventArgs) Handles TextBox1.Leave
        If appo_num1 = 0 Then
            Exit Sub
        End If
        If (IsDBNull(TextBox1.Text)) Then
            Exit Sub
        End If
        If TextBox1.Text = "" Then
            Exit Sub
        End If
        ' The text is converted under the current culture, and non-numeric text is ignored
        ' here. n2 then shows two decimals, so 1234.5 becomes "1.234,50" under Italian
        ' settings.
        If Not IsNumeric(TextBox1.Text) Then Exit Sub
        ' The implicit conversion reads the text under the current culture.
        Dim valore As Double = TextBox1.Text
        ' The stored prize is this formatted text, not the number; the totals parse it back.
        TextBox1.Text = String.Format("{0:n2}", valore)
        'Nessuna Posizione Selezionata: voglio aggiungere nuova posizione e nuovo premio
        Dim nuova_posizione As Integer = 1
        If appo_num2 = 0 Then
            ' A zero typed with no position selected adds nothing.
            If valore = 0 Then
                Exit Sub
            End If
            If dt_premi_classifica.Rows.Count > 0 Then
                ' Relies on positions being 1..n in row order; an empty table starts at 1.
                nuova_posizione = dt_premi_classifica.Rows.Count + 1
            End If
            Dim row As DataRow = dt_premi_classifica.NewRow()
            row("posizione") = nuova_posizione
            row("premio") = TextBox1.Text
            dt_premi_classifica.Rows.Add(row)
            dt_premi_classifica.AcceptChanges()
        Else
            'Posizione gia presente
            If valore = 0 And dt_premi_classifica.Rows.Count = appo_riga Then
                'cancello riga
                dt_premi_classifica.Rows(appo_riga - 1).Delete()
                dt_premi_classifica.AcceptChanges()
            Else
                'in tutti gli altri casi
                dt_premi_classifica.Rows(appo_riga - 1).Item(1) = TextBox1.Text
            End If
            TextBox1.Text = ""
            appo_num2 = 0
            Label9.Text = ""
        End If
        ' Rebinding comes before the save because salva_classifica reads prizes from
        ' DataGridView3's rows.
        DataGridView3.DataSource = dt_premi_classifica

        TextBox1.Text = ""
        aggiorna_premi()

        ' Saving after every entry keeps the database in step with the grid.
        Call salva_classifica()

        aggiorna_premi_gara()

        ' Focus returns to the box so several prizes can be typed in a row.
        If TextBox1.CanSelect Then
            TextBox1.Select()
        End If
    End Sub

    ''' <summary>
    ''' Adds a category criterion to the ranking being edited; ignored while none is selected.
    ''' </summary>
    Private Sub DataGridView4_CellMouseDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView4.CellMouseDoubleClick
        If appo_num1 = 0 Then
            Exit Sub
        Else
            valore_criterio = DataGridView4.Item(0, DataGridView4.CurrentRow.Index).Value.ToString
            tipo_criterio = "CAT"
            aggiorno_dt_criteri_classifica()
        End If
    End Sub
    ''' <summary>
    ''' Same as the category list, with type "QUA".
    ''' </summary>
    Private Sub DataGridView5_CellMouseDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView5.CellMouseDoubleClick
        If appo_num1 = 0 Then
            Exit Sub
        Else
            valore_criterio = DataGridView5.Item(0, DataGridView5.CurrentRow.Index).Value.ToString
            tipo_criterio = "QUA"
            aggiorno_dt_criteri_classifica()
        End If
    End Sub
    ''' <summary>
    ''' Appends the picked criterion unless the same type and code is already present, in which case
    ''' a message is shown. Fixed mode stores min = max = 0 and tipo_team 0; open mode stores min 2,
    ''' max 3, team size 3 and tipo_team 1. The row stays in memory until the next save, unless a
    ''' new ranking is pending.
    ''' </summary>
    Private Sub aggiorno_dt_criteri_classifica()

        'VERIFICO PRESENZA CRITERIO NELLA CLASSIFICA
        If dt_criteri_classifica.Rows.Count > 0 Then
            For i As Integer = 0 To dt_criteri_classifica.Rows.Count - 1
                ' Both conditions are evaluated (And, not AndAlso) and compared as values, not
                ' references.
                If dt_criteri_classifica.Rows(i)("tipo_criterio") = tipo_criterio And dt_criteri_classifica.Rows(i)("cod_criterio") = valore_criterio Then
                    MsgBox(stringhe.F_G_Gare_Class_msg3, vbInformation, "Multi-Pull")
                    Exit Sub
                End If
            Next
        End If

        'aggiungo un criterio alla classifica

        'DB: INSERISCO RECORD NELLA TABELLA
        '--------------------------------------------------'
        Dim Row As DataRow = dt_criteri_classifica.NewRow()
        Row("tipo_criterio") = tipo_criterio
        Row("cod_criterio") = valore_criterio
        If TextBox2.Text = "" Then TextBox2.Text = CStr(3)
        ' Non-numeric text in TextBox2 makes CInt throw here.
        n_tiratori = CInt(TextBox2.Text)
        ' A team of one becomes two, e.g. "1" gives n_tiratori 2, while TextBox2 still shows 1.
        If n_tiratori = 1 Then n_tiratori = 2
        If RadioButton1.Checked Then
            'PREFISSATO
            Row("min") = 0
            Row("max") = 0
            TextBox3.Text = 0
            TextBox4.Text = 0
            Row("n_tiratori") = n_tiratori
            Row("tipo_team") = 0
        Else
            'LIBERO
            Row("min") = 2
            Row("max") = 3
            TextBox3.Text = 2
            TextBox4.Text = 3
            ' Only a memory value: on save every row gets the form-level n_tiratori.
            Row("n_tiratori") = 3
            Row("tipo_team") = 1
            Label14.Text = tipo_criterio & " / " & valore_criterio
            'Rendo visibili max e min
            TextBox3.Visible = True
            TextBox4.Visible = True
            Label11.Visible = True
            Label12.Visible = True
        End If
        '--------------------------------------------------'
        dt_criteri_classifica.Rows.Add(Row)
        dt_criteri_classifica.AcceptChanges()
        DataGridView2.DataSource = dt_criteri_classifica
        ' For a new ranking, the first criterion writes it to the database under the allocated
        ' code and rebuilds DataGridView1, since the list only shows codes present in
        ' tab_gare_classifiche_tipo.
        If flag_nuova_class = 1 Then
            flag_nuova_class = 0
            nome_class_in_lavorazione = Label1.Text
            salva_classifica()
            creo_tabella_classifiche()
        End If
    End Sub
    ''' <summary>
    ''' Replaces everything stored for ranking appo_num1. Criteria rows come from
    ''' dt_criteri_classifica and get the shared name, team size, mode from RadioButton2, cb from
    ''' CheckBox1 and finale 0. Prize rows come from DataGridView3, so callers rebind it first. A
    ''' ranking saved with no criteria leaves tab_gare_classifiche_tipo and drops out of
    ''' DataGridView1 at the next rebuild.
    ''' </summary>
    Private Sub salva_classifica()
        'se esiste la cancello
        Dim Pulisco As New U_OpenDB.parametri_operate_db
        Dim Pulisco1 As New U_OpenDB.parametri_operate_db
        Pulisco.query_operate = "DELETE FROM tab_gare_classifiche_tipo WHERE cod_class = " & appo_num1
        U_OpenDB.operate_db_multi(Pulisco)
        Dim count_back As Integer = 0
        If CheckBox1.Checked = True Then
            count_back = 1
        End If
        Dim final As Integer = 0
        Dim prioritario As Integer = 0
        ' The mode comes from the radio buttons and is written identically to every row,
        ' overriding each row's own tipo_team.
        If RadioButton2.Checked Then prioritario = 1
        For i As Integer = 0 To dt_criteri_classifica.Rows.Count - 1
            ' Single quotes in the name are doubled so the literal stays intact.
            Pulisco1.query_operate = "INSERT INTO tab_gare_classifiche_tipo (cod_class, gruppo, tipo_criterio, cod_criterio, n_tiratori, min, max, tipo_team, cb, finale) values (" & appo_num1 & ", '" & Replace(nome_class_in_lavorazione, "'", "''") & "', '" & dt_criteri_classifica.Rows(i)("tipo_criterio") & "', '" & dt_criteri_classifica.Rows(i)("cod_criterio") & "', " & n_tiratori & ", " & dt_criteri_classifica.Rows(i)("min") & ", " & dt_criteri_classifica.Rows(i)("max") & ", " & prioritario & ", " & count_back & ", " & final & ")"
            U_OpenDB.operate_db_multi(Pulisco1)
        Next

        Pulisco.query_operate = "DELETE FROM tab_gare_classifiche_premi WHERE cod_class = " & appo_num1
        U_OpenDB.operate_db_multi(Pulisco)
        For i As Integer = 0 To DataGridView3.Rows.Count - 1
            ' The prize is written as quoted text, keeping the formatted string shown in the grid.
            Pulisco1.query_operate = "INSERT INTO tab_gare_classifiche_premi (cod_class, posizione, premio) values (" & appo_num1 & ", " & DataGridView3.Rows(i).Cells(0).Value & ", '" & DataGridView3.Rows(i).Cells(1).Value & "')"
            U_OpenDB.operate_db_multi(Pulisco1)
        Next
    End Sub
    ''' <summary>
    ''' Delete removes the ranking at riga_selezionata from the competition links, criteria, prizes
    ''' and special teams, and also deletes special teams stored under code 0. If it is the one
    ''' being edited, the editors are emptied; the list is then rebuilt.
    ''' </summary>
    Private Sub DataGridView1_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyUp
        If e.KeyCode = Keys.Delete Then
            Dim classe_selezionata As Integer = CInt(DataGridView1.Item(0, riga_selezionata).Value)
            'CANCELLO DATI ASSOCIATI ALLA CLASSIFICA SELEZIONATA
            Dim Pulisco As New U_OpenDB.parametri_operate_db
            Pulisco.query_operate = "DELETE FROM tab_gare_classifica WHERE cod_class = " & classe_selezionata
            U_OpenDB.operate_db_multi(Pulisco)
            Pulisco.query_operate = "DELETE FROM tab_gare_classifiche_tipo WHERE cod_class = " & classe_selezionata
            U_OpenDB.operate_db_multi(Pulisco)
            Pulisco.query_operate = "DELETE FROM tab_gare_classifiche_premi WHERE cod_class = " & classe_selezionata
            U_OpenDB.operate_db_multi(Pulisco)
            Pulisco.query_operate = "DELETE FROM tab_gare_team_speciali WHERE cod_class = " & classe_selezionata
            U_OpenDB.operate_db_multi(Pulisco)
            Pulisco.query_operate = "DELETE FROM tab_gare_team_speciali WHERE cod_class = " & 0
            U_OpenDB.operate_db_multi(Pulisco)
            If appo_num1 = classe_selezionata Then
                dt_criteri_classifica.Rows.Clear()
                dt_premi_classifica.Rows.Clear()
                DataGridView2.DataSource = dt_criteri_classifica
                DataGridView3.DataSource = dt_premi_classifica
                GroupBox2.Text = " ------ "
            End If

            creo_tabella_classifiche()
            Label1.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Delete removes the current criterion from memory if exactly one row matches its type and
    ''' code, then saves the ranking.
    ''' </summary>
    Private Sub DataGridView2_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGridView2.KeyUp
        If e.KeyCode = Keys.Delete Then
            If dt_criteri_classifica.Rows.Count > 0 Then
                Dim tipo As String = DataGridView2.Item(0, DataGridView2.CurrentRow.Index).Value.ToString
                Dim valore As String = DataGridView2.Item(1, DataGridView2.CurrentRow.Index).Value.ToString

                Dim foundRows As DataRow() = dt_criteri_classifica.Select("tipo_criterio='" & tipo & "' AND cod_criterio='" & valore & "'")
                If foundRows.Count = 1 Then
                    foundRows(0).Delete()
                    dt_criteri_classifica.AcceptChanges()
                End If
                ' The save runs even when nothing matched, rewriting the same rows.
                DataGridView2.DataSource = dt_criteri_classifica
                Call salva_classifica()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates a new ranking. The name comes from appo after the dialog closes, and an empty name
    ''' cancels. The current ranking is saved first, then a code is picked and the editors are reset
    ''' to fixed mode with size 3. Nothing is written until the first criterion is added.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim Classifica_New As New F_G_Gare_Class_New("New Team Classification")
        Classifica_New.ShowDialog()


        ' Proper-cased name; this label later becomes the stored name.
        Label1.Text = StrConv(appo, VbStrConv.ProperCase)
        If appo = "" Then
            Exit Sub
        Else
            If appo_num1 > 0 Then
                salva_classifica()
            End If
            Dim j As Integer = 301
            ' Codes are allocated from 301 upward, so only codes above 300 are considered.
            Dim dt_codici As DataTable = U_OpenDB.GetTable("SELECT DISTINCT cod_class FROM tab_gare_classifiche_tipo WHERE cod_class>" & 300)
            appo_num1 = j
            If dt_codici.Rows.Count > 0 Then
                ' Takes the lowest free code: with 301, 302, 304 the default is 304, but the loop
                ' finds 303 missing; with 301, 302 none is missing and 303 stays; with no codes,
                ' 301.
                appo_num1 = dt_codici.Rows.Count + j

                For k As Integer = 0 To dt_codici.Rows.Count - 1
                    Dim foundRows As DataRow() = dt_codici.Select("cod_class=" & k + j)
                    If foundRows.Length = 0 Then ' Se non trovano classifica riempie buco
                        appo_num1 = k + j
                        Exit For
                    End If
                Next
            End If

        End If
        GroupBox2.Text = appo_num1 & " - " & Label1.Text
        dt_criteri_classifica.Rows.Clear()
        dt_premi_classifica.Rows.Clear()
        DataGridView2.DataSource = dt_criteri_classifica
        DataGridView3.DataSource = dt_premi_classifica
        RadioButton1.Checked = True
        RadioButton2.Checked = False
        TextBox2.Text = 3
        flag_nuova_class = 1
    End Sub

    ''' <summary>
    ''' Makes the double-clicked criterion the target of the min/max boxes; they stay visible only
    ''' for an open-team row.
    ''' </summary>
    Private Sub DataGridView2_CellMouseDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView2.CellMouseDoubleClick
        tipo_criterio = DataGridView2.Item(0, DataGridView2.CurrentRow.Index).Value.ToString
        valore_criterio = DataGridView2.Item(1, DataGridView2.CurrentRow.Index).Value.ToString

        Dim foundRows As DataRow() = dt_criteri_classifica.Select("tipo_criterio= '" & tipo_criterio & "' AND cod_criterio= '" & valore_criterio & "'")

        If foundRows.Count > 0 Then
            TextBox3.Visible = False
            TextBox4.Visible = False
            Label11.Visible = False
            Label12.Visible = False
            If foundRows(0)("tipo_team") = 1 Then
                TextBox3.Text = foundRows(0)("min")
                TextBox4.Text = foundRows(0)("max")
                Label14.Text = tipo_criterio & " / " & valore_criterio
                'Rendo visibili max e min
                TextBox3.Visible = True
                TextBox4.Visible = True
                Label11.Visible = True
                Label12.Visible = True
            End If
        Else
            TextBox3.Text = ""
            TextBox4.Text = ""
            Label14.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' In open mode, copies both min and max into the matching criterion row in memory; Val turns
    ''' non-numeric text into 0. The change reaches the database at the next save.
    ''' </summary>
    Private Sub TextBox4_Leave(sender As System.Object, e As System.EventArgs) Handles TextBox4.Leave
        If RadioButton2.Checked Then
            If dt_criteri_classifica.Rows.Count > 0 Then
                For k As Integer = 0 To dt_criteri_classifica.Rows.Count - 1
                    If dt_criteri_classifica.Rows(k)("tipo_criterio") = tipo_criterio And dt_criteri_classifica.Rows(k)("cod_criterio") = valore_criterio Then
                        dt_criteri_classifica.Rows(k)("min") = Val(TextBox3.Text)
                        dt_criteri_classifica.Rows(k)("max") = Val(TextBox4.Text)
                        Exit For
                    End If
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same update as TextBox4_Leave, so leaving either box stores both values.
    ''' </summary>
    Private Sub TextBox3_Leave(sender As System.Object, e As System.EventArgs) Handles TextBox3.Leave
        If RadioButton2.Checked Then
            If dt_criteri_classifica.Rows.Count > 0 Then
                For k As Integer = 0 To dt_criteri_classifica.Rows.Count - 1
                    If dt_criteri_classifica.Rows(k)("tipo_criterio") = tipo_criterio And dt_criteri_classifica.Rows(k)("cod_criterio") = valore_criterio Then
                        dt_criteri_classifica.Rows(k)("min") = Val(TextBox3.Text)
                        dt_criteri_classifica.Rows(k)("max") = Val(TextBox4.Text)
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps the controls in step with the fixed-team choice.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            Team_open_invisibile()
        Else
            Team_open_visibile()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the controls in step with the open-team choice.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            Team_open_visibile()
        Else
            Team_open_invisibile()
        End If
    End Sub

    Private Sub TextBox2_Leave(sender As System.Object, e As System.EventArgs) Handles TextBox2.Leave
        ' An empty box keeps the size; non-numeric text raises an exception here.
        If TextBox2.Text = "" Then Exit Sub
        ' The new size applies to every criteria row of the ranking at the next save.
        n_tiratori = CInt(TextBox2.Text)
    End Sub

    ''' <summary>
    ''' Removes all prizes of the ranking being edited and saves that; with no ranking selected,
    ''' only the grid is emptied.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        dt_premi_classifica.Rows.Clear()
        DataGridView3.DataSource = dt_premi_classifica
        TextBox1.Text = ""
        appo_num2 = 0

        Call aggiorna_premi()
        If appo_num1 > 0 Then
            Call salva_classifica()
        End If

        aggiorna_premi_gara()

        If TextBox1.CanSelect Then
            TextBox1.Select()
        End If
    End Sub

    ''' <summary>
    ''' Opens the help topic for fixed or open teams, depending on RadioButton1, in the language set
    ''' by vg_lingua.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Select Case vg_lingua
            Case 1
                If IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    Dim key_topic As String
                    If RadioButton1.Checked Then
                        key_topic = CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_TEAM_FISSI___GARE_NAZIONALI)
                    Else
                        key_topic = CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_TEAM_APERTI___GARE_NAZIONALI)
                    End If
                    Help.ShowHelp(Me, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, key_topic)
                End If

            Case Else
                'inglese
                If IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    Dim key_topic As String
                    If RadioButton1.Checked Then
                        key_topic = CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_TEAM___NATIONAL_COMPETITION_FIXED)
                    Else
                        key_topic = CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_TEAM___NATIONAL_COMPETITION_OPEN)
                    End If
                    Help.ShowHelp(Me, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, key_topic)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Saves the ranking being edited, then checks every shooter of this competition who has a
    ''' special team. For each special team with that description, verifico_appartenenza_team tests
    ''' the shooter's attributes against the team's ranking. A result of 0 clears the shooter's team
    ''' in ds_tiratori and tab_tiratori.
    ''' </summary>
    Private Sub F_G_Gare_Class_Team_Naz_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Cursor = Cursors.WaitCursor
        If appo_num1 > 0 Then
            salva_classifica()
        End If

        ':::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
        'TOLGO L'EVENTUALE TEAM SPECIALE NON PIU' PRESENTE
        '----------------------------------------------------------------------
        'devo controllare che i team associati al team speciale
        'esistano. Se cancello criteri specifici della classifica associati
        'ai team speciali, alcuni tiratori legati al team speciale potrebbero
        'non appartenere più al team speciale
        Dim foundRows As DataRow() = ds_tiratori.Select("gara=" & vg_gara_sel & " AND team_speciale<>'" & "'")
        If foundRows.Length > 0 Then
            For i As Integer = 0 To foundRows.Length - 1
                ' Quotes in the team description are doubled for the SQL literal.
                Dim tab_class As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_gare_team_speciali WHERE gara= " & vg_gara_sel & " AND descrizione='" & foundRows(i)("team_speciale").ToString.Replace("'", "''") & "'")
                If tab_class.Rows.Count > 0 Then
                    For k As Integer = 0 To tab_class.Rows.Count - 1
                        Dim appartenenza As Integer = Generiche_Tutte.verifico_appartenenza_team(CInt(tab_class.Rows(k)("cod_class")), foundRows(i)("cat"), foundRows(i)("qua"), foundRows(i)("naz"), foundRows(i)("sp1"), foundRows(i)("sp2"), foundRows(i)("sp3"), foundRows(i)("clu"), foundRows(i)("yer"))
                        ' One non-matching ranking among those with that description is enough to
                        ' clear the assignment.
                        If appartenenza = 0 Then
                            'devo togliere dalla tabella tiratori
                            foundRows(i)("team_speciale") = ""
                            ds_tiratori.AcceptChanges()
                            Dim pers As New U_OpenDB.parametri_operate_db
                            pers.query_operate = "UPDATE tab_tiratori SET team_speciale ='' WHERE gara =" & vg_gara_sel & " AND pettorale= " & foundRows(i)("pettorale")
                            U_OpenDB.operate_db_multi(pers)
                        End If
                    Next
                End If
            Next
        End If

        flag_activate = 4
        Cursor = Cursors.Arrow
        ' The form disposes of itself after setting flag_activate.
        Me.Dispose()


    End Sub
End Class
