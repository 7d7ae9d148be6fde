' Edits the lists of criteria stored in tab_gare_criteri for eight fixed criterion types, numbered
' 1 to 8 with codes CAT through YER. The left grid lists the types. Double-clicking one saves the
' current list, switches the shared appo_num and appo, and reloads the right grid from dt_criteri.
' Each edit (typing a code and description, the Delete key, moving a row up, clearing or loading a
' preset) changes dt_criteri first and then calls salva_dati, which rewrites all stored rows of
' the current type. appo must match appo_num before salva_dati runs, so creo_appo is called
' whenever appo_num changes; a separate button copies club codes from the shooter register onto
' the shooters of the selected race.
Imports System.IO

Public Class F_G_Gare_catqua

    ''' <summary>
    ''' Working copy of the current type's criteria: the right grid binds to it and salva_dati
    ''' writes it back, so what it holds is what gets stored. popolo_grid2 and Button1 replace it
    ''' with a new table instead of refilling it.
    ''' </summary>
    Public dt_criteri As New DataTable
    ''' <summary>
    ''' Index in DataGridView2 of the row last picked by double-click; the Up key moves that row,
    ''' and it is reset to 0 after a delete.
    ''' </summary>
    Dim riga_selezionata As Integer


    Private Sub F_G_Gare_catqua_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = Resources.Master.Resources.stringhe.Generic_Tipologia


        Me.Icon = My.Resources.cerchi_new


        Button4.Image = Generiche_Tutte.Immagine_Pulsante_Help(Button4.Width, Button4.Height)
        GroupBox1.Text = Resources.Master.Resources.stringhe.F_G_Catqua_load1
        GroupBox2.Text = ""
        GroupBox3.Text = Resources.Master.Resources.stringhe.F_G_Catqua_load2
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Codice
        Label2.Text = Resources.Master.Resources.stringhe.Generic_Descrizione

        Button1.Text = Resources.Master.Resources.stringhe.Generic_Cancella
        Button2.Text = Resources.Master.Resources.stringhe.Generic_Preset

        '****** imposta tool tips **
        If vg_tools = 1 Then
            ' Tooltips are attached only when the global vg_tools setting is 1.
            ToolTip1.SetToolTip(GroupBox1, Resources.Master.Resources.stringhe.F_G_Catqua_load3)
            ToolTip1.SetToolTip(GroupBox2, Resources.Master.Resources.stringhe.F_G_Catqua_load4)
            ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.F_G_Catqua_load5)
            ToolTip1.SetToolTip(Button2, Resources.Master.Resources.stringhe.F_G_Catqua_load6)
            ToolTip1.SetToolTip(TextBox1, Resources.Master.Resources.stringhe.F_G_Catqua_load7)
            ToolTip1.SetToolTip(TextBox2, Resources.Master.Resources.stringhe.F_G_Catqua_load8)
        End If

        '*** help in linea ****
        Select Case vg_lingua
            Case 1
                ' Language 1 uses the Italian help file and any other language the English one. F1
                ' on the form opens the topic whose numeric id is set as keyword, and nothing is
                ' wired when the file is absent.
                Dim Help_File_Path As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")

                If File.Exists(Help_File_Path) Then
                    HelpProvider1.HelpNamespace = Help_File_Path
                    HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TopicId)
                    Dim id = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_TIPOLOGIE
                    HelpProvider1.SetHelpKeyword(Me, CStr(CInt(id)))
                End If

            Case Else

                Dim Help_File_Path As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")

                If File.Exists(Help_File_Path) Then
                    HelpProvider1.HelpNamespace = Help_File_Path
                    HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TopicId)
                    Dim id = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_MENU_BAR___TYPES
                    HelpProvider1.SetHelpKeyword(Me, CStr(CInt(id)))
                End If
        End Select

        ' Sets appo from the incoming appo_num so that later saves tag rows with the right type
        ' code.
        creo_appo()

        '***** popolo grid criteri fissi
        DataGridView1.Columns.Clear()
        With DataGridView1
            ' The number column holds the text "1" to "8", which popolo_grid2 and the double-click
            ' handler read back as appo_num. The code column matches the mapping in creo_appo.
            .Columns.AddRange(New DataGridViewColumn() {New DataGridViewTextBoxColumn(), New DataGridViewTextBoxColumn(), New DataGridViewTextBoxColumn()})

            .Columns(0).Name = Resources.Master.Resources.stringhe.intest_N
            .Columns(1).Name = Resources.Master.Resources.stringhe.intest_cod
            .Columns(2).Name = Resources.Master.Resources.stringhe.Generic_Descrizione

            .Rows.Add(New Object() {"1", "CAT", Resources.Master.Resources.stringhe.Generic_Categoria})
            .Rows.Add(New Object() {"2", "QUA", Resources.Master.Resources.stringhe.Generic_Qualifica})
            .Rows.Add(New Object() {"3", "NOC", Resources.Master.Resources.stringhe.Generic_Nazione})
            .Rows.Add(New Object() {"4", "SP1", Resources.Master.Resources.stringhe.Generic_Fucile})
            .Rows.Add(New Object() {"5", "SP2", Resources.Master.Resources.stringhe.Generic_Cartucce})
            .Rows.Add(New Object() {"6", "SP3", Resources.Master.Resources.stringhe.Generic_Giorni})
            .Rows.Add(New Object() {"7", "CLU", Resources.Master.Resources.stringhe.Generic_Club})
            .Rows.Add(New Object() {"8", "YER", Resources.Master.Resources.stringhe.Generic_Anno})

            .Columns(0).Width = 40
            .Columns(1).Width = 40
            .Columns(2).Width = 155

            .Columns(0).SortMode = DataGridViewColumnSortMode.Automatic

        End With

        ' Runs only after the left grid is filled, because it searches that grid for the row to
        ' highlight.
        popolo_grid2()

        ProgressBar1.Visible = False

        TextBox1.Text = ""
        TextBox2.Text = ""

        abilito_preset()

    End Sub

    ''' <summary>
    ''' Reloads the current type's criteria sorted by priority and then code, builds the right
    ''' grid's columns, binds the grid and marks the current type in the left grid.
    ''' </summary>
    Private Sub popolo_grid2()
        dt_criteri.Clear()

        dt_criteri = GetTable("SELECT * FROM tab_gare_criteri WHERE n = " & appo_num & " ORDER BY priorita, criterio ASC")

        '*** formatto griglia
        DataGridView2.Columns.Clear()

        ' Only type 1 shows priorities. A row without one gets its position in the sorted result
        ' plus one (the third row becomes 3), held only in memory until the next save.
        If appo_num = 1 Then  ' provo a mettere ordinamento corrispondente a priorita
            If dt_criteri.Rows.Count > 0 Then
                For i As Integer = 0 To dt_criteri.Rows.Count - 1
                    If IsDBNull(dt_criteri.Rows(i)("priorita")) = True Then
                        dt_criteri.Rows(i)("priorita") = i + 1
                    End If
                Next

            End If

            crea_colonne(DataGridView2, 2, "criterio;descrizione;priorita", Resources.Master.Resources.stringhe.intest_cod & ";" & Resources.Master.Resources.stringhe.Generic_Descrizione & ";" & Resources.Master.Resources.stringhe.Priorita, "65;120;50", 1)

        Else
            ' Other types show code and description only.
            crea_colonne(DataGridView2, 1, "criterio;descrizione", Resources.Master.Resources.stringhe.intest_cod & ";" & Resources.Master.Resources.stringhe.Generic_Descrizione, "65;170", 1)

        End If


        DataGridView2.DataSource = dt_criteri

        Dim riga_gialla As Integer = 0
        For Each riga As DataGridViewRow In DataGridView1.Rows

            ' Cell 0 holds text and is compared with appo_num by value; on a match GroupBox2
            ' reads, for example, "3 - NOC".
            If riga.Cells(0).Value = appo_num Then
                GroupBox2.Text = riga.Cells(0).Value & " - " & riga.Cells(1).Value
                riga_gialla = riga.Index
                Exit For
            End If
        Next riga

        ' Yellow marks the current type in the left grid; row 0 stays marked when no row matches.
        Dim rs As New riga_selezionata
        rs.n_riga = riga_gialla
        rs.colore = "giallo"
        rs.n_colonne = 2

        colore_su_riga(DataGridView1, rs, 0)

    End Sub

    ''' <summary>
    ''' Clear and preset are enabled for types 1 to 5, 7 and 8, and disabled for type 6 or any other
    ''' value. The club-copy button shows only for type 7 in language 1.
    ''' </summary>
    Private Sub abilito_preset()
        If appo_num = 1 Or appo_num = 2 Or appo_num = 3 Or appo_num = 4 Or appo_num = 5 _
            Or appo_num = 7 Or appo_num = 8 Then

            Button1.Enabled = True
            Button2.Enabled = True

        Else
            Button1.Enabled = False
            Button2.Enabled = False
        End If

        If appo_num = 7 And vg_lingua = 1 Then
            Button3.Visible = True
        Else
            Button3.Visible = False
        End If


    End Sub

    Private Sub DataGridView1_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick
        Me.Cursor = Cursors.WaitCursor

        ' Saves the list of the type being left before appo_num changes, since salva_dati deletes
        ' and rewrites by the current appo_num and appo.
        salva_dati()
        Dim appo As String = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value
        ' The text number converts implicitly, and creo_appo then updates the code to match.
        appo_num = appo
        creo_appo()

        popolo_grid2()

        abilito_preset()

        TextBox1.Text = ""
        TextBox2.Text = ""

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Loads the picked row into the text boxes for editing and remembers its index for the Up-key
    ''' move.
    ''' </summary>
    Private Sub DataGridView2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView2.DoubleClick
        Dim appo1 As String = DataGridView2.Item(0, DataGridView2.CurrentRow.Index).Value.ToString
        Dim appo2 As String = DataGridView2.Item(1, DataGridView2.CurrentRow.Index).Value.ToString

        TextBox1.Text = appo1
        TextBox2.Text = appo2

        Dim rs As New riga_selezionata

        rs.n_riga = DataGridView2.CurrentRow.Index
        riga_selezionata = rs.n_riga
        rs.colore = "verde"
        rs.n_colonne = 1

        colore_su_riga(DataGridView2, rs, 0)

    End Sub

    ''' <summary>
    ''' Runs whenever either text box is left, and does nothing until a type is selected and both
    ''' code and description are filled.
    ''' </summary>
    Private Sub modifica_aggiungi_criterio()

        ' aggiunge criterio in elenco
        If appo_num = 0 Or TextBox1.Text = "" Or TextBox2.Text = "" Then Exit Sub
        Dim i As Integer
        Dim trovato As Integer = 0
        Dim posiz As Integer

        If dt_criteri.Rows.Count > 0 Then
            For i = 0 To dt_criteri.Rows.Count - 1
                ' Codes are matched exactly as stored; TextBox1_Leave has already uppercased the
                ' code and cut it to three letters.
                If dt_criteri.Rows(i)("criterio") = TextBox1.Text Then
                    posiz = i
                    trovato = 1
                    Exit For
                End If
            Next
        End If


        If trovato = 0 Then
            Dim dr As DataRow

            dr = dt_criteri.NewRow
            dr("criterio") = TextBox1.Text
            dr("descrizione") = TextBox2.Text
            ' A new code goes to the end: with 4 rows it gets priority 5. An existing code keeps
            ' its priority and only its description changes.
            dr("priorita") = dt_criteri.Rows.Count + 1
            dt_criteri.Rows.Add(dr)

            dt_criteri.AcceptChanges()

        Else    ' riga esistente
            dt_criteri.Rows(posiz)("descrizione") = TextBox2.Text

        End If

        DataGridView2.DataSource = dt_criteri
        ' Saves at once, so each added or changed row reaches the database as soon as the box
        ' loses focus.
        salva_dati()
        If trovato = 0 Then

            Dim rs As New riga_selezionata

            ' The new row is the last one bound, so it is the one marked green.
            rs.n_riga = DataGridView2.Rows.Count - 1
            rs.colore = "verde"
            rs.n_colonne = 1

            colore_su_riga(DataGridView2, rs, 0)

        End If

    End Sub

    ''' <summary>
    ''' Replaces every stored row of type appo_num with the rows of dt_criteri, tagged with appo. A
    ''' null priority continues from the previous row: priorities 1, null, 5, null are stored as 1,
    ''' 2, 5, 6. An empty table leaves the type with no stored rows.
    ''' </summary>
    Private Sub salva_dati()

        Dim conta As Integer
        Dim p_criterio As U_OpenDB.parametri_operate_db = New U_OpenDB.parametri_operate_db

        p_criterio.query_operate = "DELETE FROM tab_gare_criteri WHERE n = " & appo_num
        operate_db_multi(p_criterio)

        p_criterio = New U_OpenDB.parametri_operate_db

        conta = 0
        For Each riga As DataRow In dt_criteri.Rows
            If IsDBNull(riga("priorita")) = False Then
                conta = riga("priorita")
            Else
                conta = conta + 1
            End If
            ' Single quotes in code and description are doubled so the SQL string literals stay
            ' intact.
            p_criterio.query_operate = "INSERT INTO tab_gare_criteri (criterio, descrizione, n, tipo_criterio, priorita) values ('" & Replace(riga("criterio") & "", "'", "''") & "', '" & Replace(riga("descrizione") & "", "'", "''") & "' ," & appo_num & " ,'" & appo & "'," & conta & ")"
            operate_db_multi(p_criterio)
        Next riga

    End Sub
    Private Sub DataGridView2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView2.KeyUp

        If e.KeyCode = Keys.Delete Then

            ' cancella riga selezionata
            If dt_criteri.Rows.Count <= 1 Then Exit Sub

            ' Deletion is skipped above when one row or none remains, so the Delete key never
            ' empties a list. The code is looked up in dt_criteri and removed only when exactly
            ' one row matches.
            Dim appo1 As String = DataGridView2.Item(0, DataGridView2.CurrentRow.Index).Value.ToString
            Dim rows As DataRow() = dt_criteri.Select("criterio='" & Replace(appo1, "'", "''") & "'")

            If rows.Count = 1 Then
                rows(0).Delete()
                dt_criteri.AcceptChanges()
                ' The selection index is reset because the row it pointed to may be gone.
                riga_selezionata = 0
            End If

            DataGridView2.DataSource = dt_criteri
            salva_dati()
            TextBox1.Text = ""
            TextBox2.Text = ""

        ElseIf e.KeyCode = Keys.Up And appo_num = 1 Then

            ' Moving up applies only to type 1 and needs a double-clicked row that is not the
            ' first one.
            If dt_criteri.Rows.Count < 2 Then Exit Sub
            If riga_selezionata < 1 Then Exit Sub

            Dim Row_Selezionata As String = DataGridView2.Item(0, riga_selezionata).Value.ToString
            Dim rows As DataRow() = dt_criteri.Select("criterio='" & Replace(Row_Selezionata, "'", "''") & "'")

            '*** modifica la riga selezionata
            If rows(0)("priorita") = 1 Then Exit Sub
            '** diminuisce la riga precedente
            Dim Row_precedente As String = DataGridView2.Item(0, riga_selezionata - 1).Value.ToString
            Dim rows2 As DataRow() = dt_criteri.Select("criterio='" & Replace(Row_precedente, "'", "''") & "'")

            ' The picked row takes the previous row's priority, and the previous row gets the
            ' larger of the picked row's old priority and its new one plus one. Previous 2 and
            ' picked 3 give picked 2 and previous 3; equal priorities 2 and 2 give picked 2 and
            ' previous 3.
            Dim prio_sel As Integer = CInt(rows(0)("priorita"))
            rows(0)("priorita") = rows2(0)("priorita")
            rows2(0)("priorita") = Math.Max(prio_sel, CInt(rows(0)("priorita")) + 1)

            dt_criteri.AcceptChanges()
            salva_dati()
            ' Reloading re-sorts by priority, so the grid shows the new order.
            popolo_grid2()
        End If

    End Sub

    ''' <summary>
    ''' Deletes the stored rows of the current type, reloads the table for that type, binds it and
    ''' saves it back.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim p_criterio As U_OpenDB.parametri_operate_db = New U_OpenDB.parametri_operate_db

        p_criterio.query_operate = "DELETE FROM tab_gare_criteri WHERE n = " & appo_num
        operate_db_multi(p_criterio)

        dt_criteri.Clear()
        dt_criteri = GetTable("SELECT * FROM tab_gare_criteri WHERE n = " & appo_num)

        DataGridView2.DataSource = dt_criteri
        salva_dati()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        setup_criteri()

    End Sub

    ''' <summary>
    ''' Replaces the current type's list with a preset and saves it. Type 6 has no preset, and type
    ''' 7 imports clubs only in language 1.
    ''' </summary>
    Sub setup_criteri()
        Me.Cursor = Cursors.WaitCursor
        creo_appo()

        If appo_num = 1 Then
            ' Type 1 uses the Fitasc table for the disciplines listed here and the general table
            ' otherwise; type 2 gets a preset only for disciplines outside the same list.
            If vg_discipline_atene = nome_disciplina(0) Or vg_discipline_atene = nome_disciplina(1) Or vg_discipline_atene = nome_disciplina(2) Or vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Or vg_discipline_atene = nome_disciplina(10) Or vg_discipline_atene = nome_disciplina(11) Or vg_discipline_atene = nome_disciplina(12) Or vg_discipline_atene = nome_disciplina(13) Or vg_discipline_atene = nome_disciplina(14) Then

                dt_criteri.Clear()
                aggiorna_tabella(ConfigHelper.HT_cfg_1_Fitasc)

            Else

                dt_criteri.Clear()
                aggiorna_tabella(ConfigHelper.HT_cfg_1)

            End If
        End If

        If appo_num = 2 And (vg_discipline_atene <> nome_disciplina(0) And vg_discipline_atene <> nome_disciplina(1) And _
            vg_discipline_atene <> nome_disciplina(2) And vg_discipline_atene <> nome_disciplina(9) And _
            vg_discipline_atene <> nome_disciplina(15) And vg_discipline_atene <> nome_disciplina(10) And vg_discipline_atene <> nome_disciplina(11)) And _
            vg_discipline_atene <> nome_disciplina(12) And vg_discipline_atene <> nome_disciplina(13) And vg_discipline_atene <> nome_disciplina(14) Then

            dt_criteri.Clear()
            aggiorna_tabella(ConfigHelper.HT_cfg_2)

        End If

        If appo_num = 3 Then
            Select Case vg_lingua
                Case 1
                    ' Type 3 also reloads the global nation table from the flags file for the
                    ' language: 1, 3 and 4 have their own files, and any other uses the English
                    ' one.
                    dt_naz = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/Flags_ita.csv"))
                Case 3
                    dt_naz = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/Flags_fra.csv"))
                Case 4
                    dt_naz = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/Flags_esp.csv"))
                Case Else
                    dt_naz = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/Flags_eng.csv"))
            End Select

            dt_criteri.Clear()
            aggiorna_tabella(ConfigHelper.HT_cfg_3)
        End If

        If appo_num = 4 Then
            dt_criteri.Clear()
            aggiorna_tabella(ConfigHelper.HT_cfg_4)
        End If
        If appo_num = 5 Then

            dt_criteri.Clear()
            aggiorna_tabella(ConfigHelper.HT_cfg_5)
        End If

        If appo_num = 8 Then
            dt_criteri.Clear()
            aggiorna_tabella(ConfigHelper.HT_cfg_8)
        End If

        '*** importa club dal DB ****
        If appo_num = 7 And vg_lingua = 1 Then

            ' Club codes come from the distinct codes in the shooter register. Null or empty codes
            ' are skipped, and priorities stay null, so salva_dati numbers the rows 1, 2, 3 in
            ' import order.
            dt_criteri.Clear()

            Dim dt4 As DataTable

            dt4 = GetTable("SELECT DISTINCT societa, descrsoc FROM tab_tiratori_db")

            If dt4.Rows.Count > 0 Then
                Dim dr As DataRow
                For j As Integer = 0 To dt4.Rows.Count - 1

                    dr = dt_criteri.NewRow
                    If IsDBNull(dt4.Rows(j)("societa")) = False Then
                        If dt4.Rows(j)("societa") <> "" Then
                            dr("criterio") = dt4.Rows(j)("societa")
                            dr("descrizione") = dt4.Rows(j)("descrsoc")
                            dt_criteri.Rows.Add(dr)
                            dt_criteri.AcceptChanges()
                        End If
                    End If

                Next
                ' Saved only when the register had rows; otherwise the grid is emptied but the
                ' stored rows stay.
                salva_dati()
            End If

        End If
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Appends one row for each key whose value is a String, with the code taken from the key and
    ''' the description from the value, then saves. Hashtable enumeration order is not insertion
    ''' order, and since priorities stay null the stored numbering follows that order. An empty
    ''' table saves nothing.
    ''' </summary>
    Private Sub aggiorna_tabella(ByVal ht As Hashtable)

        Dim record As DataRow
        If ht.Count > 0 Then
            For Each key As String In ht.Keys
                If TypeOf ht(key) Is String Then
                    record = dt_criteri.NewRow
                    record("criterio") = key
                    record("descrizione") = ht(key)
                    dt_criteri.Rows.Add(record)
                    dt_criteri.AcceptChanges()
                End If
            Next key
            salva_dati()
        End If
    End Sub
    ''' <summary>
    ''' Maps appo_num 1 to 8 to the same codes shown in the left grid; any other value leaves appo
    ''' unchanged.
    ''' </summary>
    Private Sub creo_appo()

        If appo_num = 1 Then appo = "CAT"
        If appo_num = 2 Then appo = "QUA"
        If appo_num = 3 Then appo = "NOC"
        If appo_num = 4 Then appo = "SP1"
        If appo_num = 5 Then appo = "SP2"
        If appo_num = 6 Then appo = "SP3"
        If appo_num = 7 Then appo = "CLU"
        If appo_num = 8 Then appo = "YER"
    End Sub
    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        ' Codes are uppercase and at most three characters: "club" becomes "CLU".
        TextBox1.Text = StrConv(TextBox1.Text, VbStrConv.Uppercase)

        If Len(TextBox1.Text) > 3 Then
            TextBox1.Text = Mid(TextBox1.Text, 1, 3)
        End If

        modifica_aggiungi_criterio()

    End Sub

    Private Sub TextBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.Leave
        ' Descriptions are title-cased: "north range" becomes "North Range".
        TextBox2.Text = StrConv(TextBox2.Text, VbStrConv.ProperCase)
        modifica_aggiungi_criterio()
    End Sub
    ''' <summary>
    ''' Copies club codes from tab_tiratori_db onto the shooters of race vg_gara_sel, matched by
    ''' tessera.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        Me.Cursor = Cursors.WaitCursor

        Dim dt_societa As DataTable = GetTable("SELECT * FROM tab_tiratori_db")

        Dim dt_tiratori As DataTable = GetTable("SELECT * FROM tab_tiratori WHERE gara=" & vg_gara_sel)

        If dt_tiratori.Rows.Count > 0 Then
            For i As Integer = 0 To dt_tiratori.Rows.Count - 1
                Dim rows As DataRow() = dt_societa.Select("tessera='" & dt_tiratori.Rows(i)("tessera") & "'")

                If rows.Length > 0 Then
                    Dim p_tiratori As U_OpenDB.parametri_operate_db = New U_OpenDB.parametri_operate_db
                    ' The UPDATE filters only on tessera, so it sets clu on that card's rows in
                    ' every race.
                    p_tiratori.query_operate = "UPDATE tab_tiratori SET clu ='" & Replace(rows(0)("societa") & "", "'", "''") & "' WHERE tessera ='" & Replace(rows(0)("tessera") & "", "'", "''") & "'"
                    operate_db_multi(p_tiratori)

                    '****** modifico anche in ds_tiratori che altrimenti si impalla
                    Dim rows2 As DataRow() = ds_tiratori.Select("gara=" & vg_gara_sel & " AND tessera ='" & rows(0)("tessera") & "'")
                    If rows2.Length > 0 Then
                        rows2(0)("clu") = rows(0)("societa")
                        ds_tiratori.AcceptChanges()
                    End If

                    ' Progress is i over the last index: with 5 shooters, i = 2 gives 50 and the
                    ' last shooter gives 100. With one shooter the divisor is held at 1. Shooters
                    ' with no match leave the bar unchanged.
                    ProgressBar1.Value = 100 * (i / Math.Max(dt_tiratori.Rows.Count - 1, 1))
                End If
            Next
        End If
        Me.Cursor = Cursors.Arrow
        ProgressBar1.Visible = False


    End Sub
    ''' <summary>
    ''' Opens the same help topic as F1, chosen by language.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If vg_lingua = 1 Then
            Dim Help_File_Path As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")

            If File.Exists(Help_File_Path) Then
                Dim id As String = CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_TIPOLOGIE)
                Help.ShowHelp(Me, Help_File_Path, HelpNavigator.TopicId, id)
            End If
        Else
            Dim Help_File_Path As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")

            If File.Exists(Help_File_Path) Then
                Dim id As String = CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_MENU_BAR___TYPES)
                Help.ShowHelp(Me, Help_File_Path, HelpNavigator.TopicId, id)
            End If

        End If

    End Sub

    Private Sub F_G_Gare_catqua_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The form is disposed as it closes, so it is not reused after closing.
        MyBase.Dispose()
    End Sub
End Class
