' Edits mix-team records in tab_gare_mixteam. Each record pairs a team code and name with a
' criterion type and two attribute codes drawn from tab_gare_criteri. DataGridView1 lists the
' saved teams, and DataGridView2 lists the criteria of the chosen type with one checkbox per row.
' The handlers share state through the dt_criteri_mixteam cache and the outer values appo (team
' name), appo1 (criterion type), appo_num (code being edited) and vg_cod_team (selected code). A
' team is written only from presento_criteri: once exactly two criteria are marked, it calls
' salva_dati, which replaces the stored row and refreshes the team grid.
Imports Resources.Master.Resources

Public Class F_G_Gare_Class_MixTeam

    ''' <summary>
    ''' Rows of tab_gare_mixteam bound to DataGridView1. Both creo_tab_class_mix and salva_dati
    ''' replace this table, and each rebinds the grid to the new one.
    ''' </summary>
    Dim dt_mixteam As New DataTable
    ''' <summary>
    ''' Criteria of the current type plus an Int32 "usata" mark (0 or 1). presento_criteri refills
    ''' it only when it is empty, so callers Clear() it to force a reload and leave it alone to keep
    ''' the user's marks.
    ''' </summary>
    Dim dt_criteri_mixteam As New DataTable

    ''' <summary>
    ''' Localises the controls and wires the help file. It then builds the team grid, settles which
    ''' team is selected, shows that team's stored criteria, and enables only the criterion types
    ''' that exist in tab_gare_criteri.
    ''' </summary>
    Private Sub F_G_Gare_Class_MixTeam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim str_percorso_default As String

        Me.Text = "Mix Team"

        Me.Icon = My.Resources.cerchi_new

        Button4.Image = Immagine_Pulsante_Help(Button4.Width, Button4.Height)

        Me.GroupBox2.Text = stringhe.Generic_Team
        Me.GroupBox3.Text = stringhe.Generic_Gruppi
        Me.Label1.Text = stringhe.Generic_Nuovo & ":"
        Me.RadioButton1.Text = stringhe.Generic_Categorie & ":"
        Me.RadioButton2.Text = stringhe.Generic_Qualifiche & ":"
        Me.RadioButton5.Text = stringhe.Generic_Fucili & ":"
        Me.RadioButton6.Text = stringhe.Generic_Cartucce & ":"
        Me.RadioButton3.Text = stringhe.Generic_Giorni & ":"
        Me.RadioButton7.Text = stringhe.Generic_Club & ":"
        Me.RadioButton4.Text = stringhe.Generic_Anno & ":"
        Me.Button2.Text = stringhe.Generic_Preset
        Me.Button1.Text = stringhe.Generic_Cancella
        Me.Button3.Text = stringhe.Generic_Team & "..." & "&"


        ' Tooltips are set only when vg_tools is 1; any other value leaves the buttons without
        ' tooltips.
        If vg_tools = 1 Then
            Me.ToolTip1.SetToolTip(Me.Button1, stringhe.F_G_Gare_Team_load1)
            Me.ToolTip1.SetToolTip(Me.Button2, stringhe.F_G_Gare_Team_load2)
        Else
        End If

        ' Language 1 uses the Italian help file and its topic enum; any other value falls back to
        ' the English file. If the file is absent, no help is attached.
        Select Case vg_lingua

            Case 1
                str_percorso_default = System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"
                If System.IO.File.Exists(System.IO.Path.Combine(str_percorso_default)) Then
                    ' Selects the namespace as the helpfile to browse
                    Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(str_percorso_default)
                    ' Sets the navigator
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim Ide As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_TEAM___GARE_MIX_TEAM
                    Me.HelpProvider1.SetHelpKeyword(Me, Ide)
                End If

            Case Else
                str_percorso_default = System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"
                If System.IO.File.Exists(System.IO.Path.Combine(str_percorso_default)) Then
                    ' Selects the namespace as the helpfile to browse
                    Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(str_percorso_default)
                    ' Sets the navigator
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim Ide As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_TEAM___MIX_TEAM_COMPETITION
                    Me.HelpProvider1.SetHelpKeyword(Me, Ide)
                End If

        End Select

        Me.TextBox1.Text = ""

        ' This must run before the checks below, because they read dt_mixteam and it is filled
        ' here.
        Me.creo_tab_class_mix()

        ' When no team is selected yet, the first listed team becomes the selection, and its name
        ' goes into appo.
        If vg_cod_team = 0 And Me.dt_mixteam.Rows.Count > 0 Then
            vg_cod_team = Me.dt_mixteam.Rows(0)("cod_team")
            appo = CStr(Me.dt_mixteam.Rows(0)("tipologia"))
        End If
        ' The condition covers zero and positive codes. With an empty team table, any such
        ' selection is reset, so later queries ask for cod_team=0.
        If (vg_cod_team > 0 Or vg_cod_team = 0) And Me.dt_mixteam.Rows.Count = 0 Then
            vg_cod_team = 0
            appo = ""
        End If
        ' For a code that was already selected, appo is looked up by code. If the code is not in
        ' the table, appo keeps its previous value.
        If vg_cod_team > 0 And Me.dt_mixteam.Rows.Count > 0 Then
            Dim dr() As DataRow
            dr = Me.dt_mixteam.Select("cod_team=" & vg_cod_team)
            If dr.Length > 0 Then
                appo = CStr(dr(0)("tipologia"))
            End If
        End If

        Me.setto_nome_groupbox2()

        Dim dt As DataTable

        ' The stored criterion type of the selected team becomes appo1. A missing row leaves appo1
        ' empty.
        dt = U_OpenDB.GetTable("SELECT * FROM tab_gare_mixteam WHERE cod_team=" & vg_cod_team)

        appo1 = ""

        ' appo_num must match the selection before presento_criteri runs, because that method
        ' reads appo_num to restore the saved marks.
        appo_num = vg_cod_team

        If dt.Rows.Count > 0 Then
            appo1 = CStr(dt.Rows(0)("tipo_criterio"))
        End If

        ' tab_settata 0 makes presento_criteri reapply the two stored attributes. It then counts
        ' exactly two marks and calls salva_dati, which rewrites the same record with appo as its
        ' name.
        Me.presento_criteri(appo1, 0)

        Dim dt_2 As DataTable

        dt_2 = U_OpenDB.GetTable("SELECT DISTINCT tipo_criterio FROM tab_gare_criteri")

        ' Each radio button starts disabled and is enabled only if its code appears in
        ' tab_gare_criteri. RadioButton1=CAT, 2=QUA, 5=SP1, 6=SP2, 3=SP3, 7=CLU, 4=YER;
        ' Button2_Click uses the same mapping.
        Me.RadioButton1.Enabled = False
        Me.RadioButton2.Enabled = False
        Me.RadioButton3.Enabled = False
        Me.RadioButton4.Enabled = False
        Me.RadioButton5.Enabled = False
        Me.RadioButton6.Enabled = False
        Me.RadioButton7.Enabled = False

        If dt_2.Rows.Count > 0 Then
            Dim dr() As DataRow
            dr = dt_2.Select("tipo_criterio='CAT'")
            If dr.Length > 0 Then
                Me.RadioButton1.Enabled = True
            End If
            Dim dr_1() As DataRow
            dr_1 = dt_2.Select("tipo_criterio='QUA'")
            If dr_1.Length > 0 Then
                Me.RadioButton2.Enabled = True
            End If

            Dim dr_5() As DataRow
            dr_5 = dt_2.Select("tipo_criterio='SP1'")
            If dr_5.Length > 0 Then
                Me.RadioButton5.Enabled = True
            End If

            Dim dr_6() As DataRow
            dr_6 = dt_2.Select("tipo_criterio='SP2'")
            If dr_6.Length > 0 Then
                Me.RadioButton6.Enabled = True
            End If

            Dim dr_3() As DataRow
            dr_3 = dt_2.Select("tipo_criterio='SP3'")
            If dr_3.Length > 0 Then
                Me.RadioButton3.Enabled = True
            End If

            Dim dr_7() As DataRow
            dr_7 = dt_2.Select("tipo_criterio='CLU'")
            If dr_7.Length > 0 Then
                Me.RadioButton7.Enabled = True
            End If

            Dim dr_4() As DataRow
            dr_4 = dt_2.Select("tipo_criterio='YER'")
            If dr_4.Length > 0 Then
                Me.RadioButton4.Enabled = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds DataGridView1's code and name columns and reloads every mix-team row from the
    ''' database into dt_mixteam.
    ''' </summary>
    Private Sub creo_tab_class_mix()
        Dim i As Integer
        Dim nome_colonna, label_colonna, size_colonna As String
        Dim visible_colonna As Integer

        Me.DataGridView1.Columns.Clear()
        i = 1

        nome_colonna = "cod_team" & ";" & "tipologia"
        label_colonna = stringhe.intest_cod & ";" & stringhe.intest_team
        size_colonna = "50" & ";" & "185"
        visible_colonna = 1

        Call crea_colonne(Me.DataGridView1, i, nome_colonna, label_colonna, size_colonna, visible_colonna)

        Me.dt_mixteam = GetTable("SELECT * FROM tab_gare_mixteam")

        Me.DataGridView1.DataSource = Me.dt_mixteam

    End Sub

    ''' <summary>
    ''' Titles GroupBox2 with "code - name" for the selected team and highlights its grid row. With
    ''' no selection, it restores the generic title.
    ''' </summary>
    Private Sub setto_nome_groupbox2()

        Dim riga_corrente As Integer
        Dim mydatagridviewrow As DataGridViewRow

        If vg_cod_team > 0 Then
            For Each mydatagridviewrow In Me.DataGridView1.Rows
                ' The first cell holds cod_team, because creo_tab_class_mix lists it first.
                If mydatagridviewrow.Cells(0).Value = vg_cod_team Then
                    Me.GroupBox2.Text = mydatagridviewrow.Cells(0).Value & " - " & mydatagridviewrow.Cells(1).Value
                    riga_corrente = mydatagridviewrow.Index
                    Exit For
                End If
            Next

            ' If no grid row matched vg_cod_team, riga_corrente keeps its default of 0, so row 0
            ' is passed for highlighting.
            Dim d As New riga_selezionata
            d.n_riga = CStr(riga_corrente)
            d.colore = "giallo"
            d.n_colonne = 1
            Call colore_su_riga(Me.DataGridView1, d, 0)


        Else
            Me.GroupBox2.Text = stringhe.Generic_Team


        End If


    End Sub

    ''' <summary>
    ''' Fills DataGridView2 with the criteria of tipo_cri, ticks the marked ones, and saves the team
    ''' when exactly two are marked. tab_settata 0 restores the marks stored for appo_num. Any other
    ''' value keeps the marks already held in the cache.
    ''' </summary>
    Private Sub presento_criteri(ByVal tipo_cri As String, ByVal tab_settata As Integer)
        Dim i As Integer
        Dim nome_colonna, label_colonna, size_colonna As String
        Dim visible_colonna As Integer
        Dim chk As DataGridViewCheckBoxColumn
        Dim mydatarow As DataRow

        ' Only an empty cache is reloaded, so repeated calls after toggles keep the user's marks.
        If Me.dt_criteri_mixteam.Rows.Count = 0 Then
            Dim dt As DataTable
            ' Single quotes are doubled so a type containing an apostrophe stays inside the SQL
            ' literal.
            dt = U_OpenDB.GetTable("SELECT * FROM tab_gare_criteri WHERE tipo_criterio='" & Replace(tipo_cri, "'", "''") & "'")

            Me.dt_criteri_mixteam.Clear()
            Me.dt_criteri_mixteam.Columns.Clear()

            Me.dt_criteri_mixteam.Columns.Add("cod_attributo", System.Type.GetType("System.String"))
            Me.dt_criteri_mixteam.Columns.Add("descrizione", System.Type.GetType("System.String"))
            Me.dt_criteri_mixteam.Columns.Add("usata", System.Type.GetType("System.Int32"))
            If dt.Rows.Count > 0 Then
                For Each mydatarow In dt.Rows

                    Dim aRiga As DataRow = Me.dt_criteri_mixteam.NewRow()

                    aRiga("cod_attributo") = mydatarow("criterio")
                    aRiga("descrizione") = mydatarow("descrizione")
                    aRiga("usata") = 0

                    Me.dt_criteri_mixteam.Rows.Add(aRiga)
                    Me.dt_criteri_mixteam.AcceptChanges()
                Next
            End If
        End If

        ' This restores marks from the stored record, but only for a positive code and only when
        ' the caller asks for it.
        If appo_num > 0 And tab_settata = 0 Then

            Dim dt As DataTable
            dt = U_OpenDB.GetTable("SELECT * FROM tab_gare_mixteam WHERE cod_team=" & appo_num)
            If Me.dt_criteri_mixteam.Rows.Count > 0 And dt.Rows.Count > 0 Then

                For i = 0 To Me.dt_criteri_mixteam.Rows.Count - 1
                    ' A criterion is marked if it matches either stored attribute. With two
                    ' distinct stored codes, two rows get usata=1.
                    If dt.Rows(0)("cod_attributo1") = Me.dt_criteri_mixteam.Rows(i).Item("cod_attributo") Or _
                         dt.Rows(0)("cod_attributo2") = Me.dt_criteri_mixteam.Rows(i).Item("cod_attributo") Then
                        Me.dt_criteri_mixteam.Rows(i).Item("usata") = 1
                    End If
                Next

            End If
        End If


        ' The columns are rebuilt on every call, so the grid always reflects the cache after a
        ' toggle or a type change.
        Me.DataGridView2.Columns.Clear()
        i = 2

        nome_colonna = "cod_attributo" & ";" & "descrizione" & ";" & "usata"
        label_colonna = stringhe.intest_cod & ";" & stringhe.intest_Descrip & ";"

        ' The "usata" column gets an empty label and zero width; it is hidden below and shown
        ' instead through the checkbox.
        size_colonna = "90" & ";" & "270" & ";" & "0"

        visible_colonna = 1

        Call crea_colonne(Me.DataGridView2, i, nome_colonna, label_colonna, size_colonna, visible_colonna)

        'checkbox
        chk = New DataGridViewCheckBoxColumn
        ' Cells(3) in the loop below is this checkbox, which sits after the three columns named in
        ' nome_colonna.
        Me.DataGridView2.Columns.Add(chk)
        chk.HeaderText = stringhe.DC_Squadre_msg5 & "/" & stringhe.DC_Squadre_msg4
        chk.Name = "chk"
        chk.Width = 103

        Me.DataGridView2.Columns(2).Visible = False

        Me.DataGridView2.DataSource = Me.dt_criteri_mixteam

        Dim cont As Integer = 0
        Dim rip(2) As String
        Dim rip1(2) As String
        Dim mydatagridviewrow As DataGridViewRow
        ' The checkbox mirrors usata. The first two marked rows fill rip/rip1 at indexes 1 and 2,
        ' and index 0 stays unused.
        For Each mydatagridviewrow In Me.DataGridView2.Rows
            If mydatagridviewrow.Cells(2).Value = 1 Then
                mydatagridviewrow.Cells(3).Value = True
                cont = cont + 1
                ' The guard keeps a third or later mark from writing past index 2. Those rows are
                ' still counted in cont.
                If cont < 3 Then
                    rip(cont) = mydatagridviewrow.Cells(0).Value.ToString
                    rip1(cont) = mydatagridviewrow.Cells(1).Value.ToString
                End If
            Else
                mydatagridviewrow.Cells(3).Value = False
            End If
        Next


        ' Saving happens only at exactly two marks. For example, marking a third criterion raises
        ' cont to 3, and nothing is written until one mark is removed.
        If cont = 2 Then
            Call salva_dati(appo, tipo_cri, rip(1), rip1(1), rip(2), rip1(2))
        End If


    End Sub


    ''' <summary>
    ''' Starts a new team from the typed name. It picks a free code into appo_num and resets the
    ''' criteria list, so nothing is saved until a type is chosen and two criteria are marked.
    ''' </summary>
    Private Sub TextBox1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Leave

        ' An empty box, or the current team's own name, leaves the state unchanged.
        If Me.TextBox1.Text = "" Or Me.TextBox1.Text = appo Then
            Exit Sub
        End If

        Me.TextBox1.Text = StrConv(Me.TextBox1.Text, VbStrConv.ProperCase)

        ' The new code is the lowest free value from 201 up. For codes 201, 202 and 204, Count=3
        ' gives a default of 204, but the scan finds 203 missing and picks 203. For 201 to 203,
        ' the scan finds no gap and keeps 204.
        appo_num = 201
        If Me.dt_mixteam.Rows.Count > 0 Then
            appo_num = Me.dt_mixteam.Rows.Count + 201
            For i = 0 To Me.dt_mixteam.Rows.Count - 1
                Dim dr() As DataRow
                dr = Me.dt_mixteam.Select("cod_team=" & i + 201)
                If dr.Count() = 0 Then
                    appo_num = i + 201
                    Exit For
                End If
            Next
        End If

        appo = Me.TextBox1.Text

        ' Clearing the cache and passing an empty type reloads the criteria query for that empty
        ' type, so the list does not carry over from the previous team.
        Me.dt_criteri_mixteam.Clear()
        Me.presento_criteri("", 0)
        Me.GroupBox2.Text = appo

    End Sub

    ''' <summary>
    ''' Loads the criteria of the selected type for the team being edited. It needs one radio button
    ''' checked and a team name in appo.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If Me.RadioButton1.Checked = False And _
            Me.RadioButton2.Checked = False And _
            Me.RadioButton3.Checked = False And _
            Me.RadioButton4.Checked = False And _
            Me.RadioButton5.Checked = False And _
            Me.RadioButton6.Checked = False And _
            Me.RadioButton7.Checked = False Then

            MsgBox(stringhe.F_G_Gare_Team_msg7, vbInformation, "Multi-Pull")
            Exit Sub
        End If

        If appo = "" Then
            MsgBox(stringhe.F_G_Gare_Team_msg8, vbInformation, "Multi-Pull")
            Exit Sub
        End If

        Dim tipo_cri As String
        tipo_cri = ""

        If Me.RadioButton1.Checked = True Then
            tipo_cri = "CAT"
        End If
        If Me.RadioButton2.Checked = True Then
            tipo_cri = "QUA"
        End If
        If Me.RadioButton5.Checked = True Then
            tipo_cri = "SP1"
        End If
        If Me.RadioButton6.Checked = True Then
            tipo_cri = "SP2"
        End If
        If Me.RadioButton3.Checked = True Then
            tipo_cri = "SP3"
        End If
        If Me.RadioButton7.Checked = True Then
            tipo_cri = "CLU"
        End If
        If Me.RadioButton4.Checked = True Then
            tipo_cri = "YER"
        End If



        ' Marks survive only when the same type is reloaded; switching type empties the cache so
        ' the new type's criteria are fetched.
        If tipo_cri <> appo1 Then
            Me.dt_criteri_mixteam.Clear()
        End If
        ' tab_settata 1 keeps cached marks instead of reapplying the stored ones.
        Me.presento_criteri(tipo_cri, 1)

        appo1 = tipo_cri
        Me.TextBox1.Text = ""

    End Sub

    ''' <summary>
    ''' Toggles the mark of the clicked criterion and redraws the grid. Setting the second mark
    ''' triggers the save inside presento_criteri.
    ''' </summary>
    Private Sub DataGridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView2.Click
        Dim i As Integer
        ' This skips clicks with no current row or no code in its first cell.
        If Me.DataGridView2.CurrentRow Is Nothing OrElse Me.DataGridView2.Item(0, Me.DataGridView2.CurrentRow.Index).Value Is Nothing Then
            Exit Sub
        End If
        Dim app As String = Me.DataGridView2.Item(0, Me.DataGridView2.CurrentRow.Index).Value.ToString
        If Me.dt_criteri_mixteam.Rows.Count > 0 Then
            For i = 0 To Me.dt_criteri_mixteam.Rows.Count - 1
                If Me.dt_criteri_mixteam.Rows(i).Item("cod_attributo") = app Then
                    If Me.dt_criteri_mixteam.Rows(i).Item("usata") = 1 Then
                        Me.dt_criteri_mixteam.Rows(i).Item("usata") = 0
                    Else
                        Me.dt_criteri_mixteam.Rows(i).Item("usata") = 1
                    End If
                    Me.dt_criteri_mixteam.AcceptChanges()
                End If
            Next
        End If

        ' The cache is not cleared, so the toggle just made is kept. tab_settata 1 stops stored
        ' marks from overriding it.
        Me.presento_criteri(appo1, 1)
    End Sub

    ''' <summary>
    ''' Replaces the stored row for appo_num with the given name, type and two attributes. It then
    ''' selects that code and reloads the team grid.
    ''' </summary>
    Private Sub salva_dati(ByVal descr As String, ByVal tipo_cri As String, ByVal cod1 As String, ByVal descr1 As String, ByVal cod2 As String, ByVal descr2 As String)

        If appo_num > 0 Then

            'update DataBase
            Dim par_ope_db As New parametri_operate_db

            'delete ....

            par_ope_db.query_operate = "DELETE FROM tab_gare_mixteam WHERE cod_team = " & appo_num

            ' The delete runs before the insert, so saving again for the same code overwrites the
            ' record and does not add a second row.
            operate_db_multi(par_ope_db)

            'insert
            par_ope_db = New parametri_operate_db

            ' Each text value has its quotes doubled. appo_num is an integer and is concatenated
            ' directly.
            par_ope_db.query_operate = "INSERT INTO tab_gare_mixteam (cod_team, tipologia, tipo_criterio, cod_attributo1, descrizione1, cod_attributo2, descrizione2) " & _
                "values (" & appo_num & ", " & _
                "'" & Replace(descr, "'", "''") & "', " & _
                "'" & Replace(tipo_cri, "'", "''") & "', " & _
                "'" & Replace(cod1, "'", "''") & "', " & _
                "'" & Replace(descr1, "'", "''") & "'," & _
                "'" & Replace(cod2, "'", "''") & "', " & _
                "'" & Replace(descr2, "'", "''") & "')"

            operate_db_multi(par_ope_db)

        End If

        ' vg_cod_team is set to appo_num even when the guard above skipped the write.
        vg_cod_team = appo_num


        ' The grid is rebound to this new table, so setto_nome_groupbox2 can find and highlight
        ' the saved team.
        Me.dt_mixteam = GetTable("SELECT DISTINCT cod_team, tipologia FROM tab_gare_mixteam")
        Me.DataGridView1.DataSource = Me.dt_mixteam

        Me.setto_nome_groupbox2()


    End Sub

    ''' <summary>
    ''' Selects the double-clicked team. It loads that team's stored type and shows its saved
    ''' criteria with their marks.
    ''' </summary>
    Private Sub DataGridView1_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick
        Dim codice As String = Me.DataGridView1.Item(0, Me.DataGridView1.CurrentRow.Index).Value
        Dim app As String = Me.DataGridView1.Item(1, Me.DataGridView1.CurrentRow.Index).Value.ToString
        Dim dt As DataTable

        Me.TextBox1.Text = ""
        appo = app
        vg_cod_team = CInt(codice)
        appo_num = vg_cod_team
        Me.setto_nome_groupbox2()

        ' Without a stored row, appo1 stays empty and the criteria query uses an empty type.
        dt = U_OpenDB.GetTable("SELECT * FROM tab_gare_mixteam WHERE cod_team=" & appo_num)
        appo1 = ""
        If dt.Rows.Count > 0 Then
            appo1 = CStr(dt.Rows(0)("tipo_criterio"))
        End If

        ' The cache is cleared so the criteria of this team's type are fetched fresh. tab_settata
        ' 0 below then restores its two stored marks.
        Me.dt_criteri_mixteam.Clear()

        Me.presento_criteri(appo1, 0)
    End Sub

    ''' <summary>
    ''' The Delete key removes the selected team from the database. The first remaining team then
    ''' becomes the selection, or none if the table is empty.
    ''' </summary>
    Private Sub DataGridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyUp

        If e.KeyCode = Keys.Delete And vg_cod_team > 0 Then

            'update DataBase
            Dim par_ope_db As New parametri_operate_db

            'delete ....

            par_ope_db.query_operate = "DELETE FROM tab_gare_mixteam WHERE cod_team = " & vg_cod_team

            operate_db_multi(par_ope_db)

            ' The grid is rebuilt from the database so the deleted team disappears before the new
            ' selection is chosen.
            Call creo_tab_class_mix()

            If Me.dt_mixteam.Rows.Count > 0 Then
                vg_cod_team = Me.dt_mixteam.Rows(0)("cod_team")
                appo = CStr(Me.dt_mixteam.Rows(0)("tipologia"))
            Else
                vg_cod_team = 0
                appo = ""
            End If

            ' appo_num follows the new selection, so later saves and the stored marks refer to
            ' that team.
            appo_num = vg_cod_team
            Me.dt_criteri_mixteam.Clear()
            Me.setto_nome_groupbox2()
            Me.presento_criteri(appo, 0)
            Me.TextBox1.Text = ""

        End If
    End Sub

    ''' <summary>
    ''' Reloads the selected team's criteria from its stored record and drops marks not yet saved.
    ''' Without a selection, it only shows a message.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If vg_cod_team = 0 Then
            MsgBox(stringhe.F_G_Gare_Team_msg6, vbInformation, "Multi-Pull")
            Exit Sub
        Else
            ' Clearing the cache and passing tab_settata 0 together make the stored marks replace
            ' the current ones.
            Me.dt_criteri_mixteam.Clear()
            Me.presento_criteri(appo, 0)
            Me.setto_nome_groupbox2()
            Me.TextBox1.Text = ""
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Opens the other team dialog modally through its default form instance.
        F_G_Gare_Class_Team_Intern_Nomiapiacere.ShowDialog()

    End Sub

    ''' <summary>
    ''' Opens the help file at this form's topic. It chooses the file and topic by vg_lingua, the
    ''' same way the load handler does.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Dim str_percorso_default As String

        If vg_lingua = 1 Then
            str_percorso_default = System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"
            If System.IO.File.Exists(System.IO.Path.Combine(str_percorso_default)) Then
                Dim Ide As String = CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_TEAM___GARE_MIX_TEAM)
                ' Selects the namespace as the helpfile to browse 
                Help.ShowHelp(Me, System.IO.Path.Combine(str_percorso_default), HelpNavigator.TopicId, Ide)
            End If
        Else
            str_percorso_default = System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"
            If System.IO.File.Exists(System.IO.Path.Combine(str_percorso_default)) Then
                Dim Ide As String = CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_TEAM___MIX_TEAM_COMPETITION)
                ' Selects the namespace as the helpfile to browse 
                Help.ShowHelp(Me, System.IO.Path.Combine(str_percorso_default), HelpNavigator.TopicId, Ide)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets the outer flag_activate to 4 and disposes the form as it closes.
    ''' </summary>
    Private Sub F_G_Gare_Class_MixTeam_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        flag_activate = 4

        MyBase.Dispose()

    End Sub

End Class
