''' <summary>
''' Manages the team definitions held in tab_gare_team, where each team is one code (cod_team) and
''' one name (tipologia) spread over several attribute rows. DataGridView1 shows one row per
''' distinct team from dt_tipi_team, and DataGridView2 shows the attribute rows of the current team
''' from dt_team. The global vg_cod_team picks the current team, appo holds its name, and appo_num
''' holds the code set aside for a team still being created. Double-clicking a team loads its rows,
''' and typing a new name in TextBox1 sets aside a free code. Rows are then added one at a time
''' through modifica_aggiungi_team or in bulk through Button2, and the first row added also
''' registers the team in the left grid. Every change is saved by salva_dati, which deletes all
''' stored rows of vg_cod_team and inserts dt_team again.
''' </summary>
Public Class F_G_Gare_Class_Team_Intern
    ''' <summary>
    ''' One row per distinct cod_team/tipologia pair, bound to DataGridView1. It is reloaded from
    ''' the database on load and after team deletions, and only extended in memory when a new team
    ''' gets its first row.
    ''' </summary>
    Dim dt_tipi_team As New DataTable
    ''' <summary>
    ''' Attribute rows of the team in vg_cod_team, bound to DataGridView2; salva_dati writes exactly
    ''' these rows back, so whatever is missing here is removed from the database on the next save.
    ''' </summary>
    Dim dt_team As New DataTable
    ''' <summary>
    ''' Sets the captions, sets up help, clears the inputs, loads the team list, chooses the current
    ''' team and its rows, and enables only the criterion types that exist in tab_gare_criteri.
    ''' </summary>
    Private Sub F_G_Gare_Class_Team_Intern_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Resources.Master.Resources.stringhe.Generic_Team
        Me.Icon = My.Resources.cerchi_new
        Button4.Image = Immagine_Pulsante_Help(Button4.Width, Button4.Height)
        GroupBox1.Text = Resources.Master.Resources.stringhe.Generic_Tipologia & " " & Resources.Master.Resources.stringhe.Generic_Team
        GroupBox2.Text = Resources.Master.Resources.stringhe.Generic_Team
        GroupBox3.Text = Resources.Master.Resources.stringhe.Generic_Gruppi
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Nuovo & ":"
        Label2.Text = Resources.Master.Resources.stringhe.Generic_Codice & ":"
        Label3.Text = Resources.Master.Resources.stringhe.Generic_Descrizione & ":"
        Label4.Text = Resources.Master.Resources.stringhe.Generic_Premiati_team & ":"
        RadioButton1.Text = Resources.Master.Resources.stringhe.Generic_Categorie & ":"
        RadioButton2.Text = Resources.Master.Resources.stringhe.Generic_Qualifiche & ":"
        RadioButton5.Text = Resources.Master.Resources.stringhe.Generic_Fucili & ":"
        RadioButton6.Text = Resources.Master.Resources.stringhe.Generic_Cartucce & ":"
        RadioButton3.Text = Resources.Master.Resources.stringhe.Generic_Giorni & ":"
        RadioButton7.Text = Resources.Master.Resources.stringhe.Generic_Club & ":"
        RadioButton4.Text = Resources.Master.Resources.stringhe.Generic_Anno & ":"
        Button2.Text = Resources.Master.Resources.stringhe.Generic_Preset
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Cancella
        Button3.Text = Resources.Master.Resources.stringhe.Generic_Team & "...&"
        ' Tooltips are attached only when vg_tools equals 1.
        If vg_tools = 1 Then
            ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.F_G_Gare_Team_load1)
            ToolTip1.SetToolTip(Button2, Resources.Master.Resources.stringhe.F_G_Gare_Team_load2)
        End If

        ' A vg_lingua of 1 picks the Italian help file and any other value picks the English one;
        ' if that file is missing, no help namespace or topic is set on the form.
        Select Case vg_lingua
            Case 1
                ' Path.Combine gets a single argument here, so the path is built entirely by the &
                ' concatenation with the literal backslash.
                If System.IO.File.Exists(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) = True Then
                    HelpProvider1.HelpNamespace = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim context As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_TEAM___GARE_INTERNAZIONALI
                    HelpProvider1.SetHelpKeyword(Me, context)
                End If

            Case Else

                If System.IO.File.Exists(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) = True Then
                    HelpProvider1.HelpNamespace = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim context As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_TEAM___INTERNATIONAL_COMPETITION
                    HelpProvider1.SetHelpKeyword(Me, context)
                End If

        End Select


        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        C_Mask1.MaskedTextBox1.Text = 0

        ' The columns are cleared before crea_colonne so the grid is rebuilt from nothing each
        ' time the form loads.
        DataGridView1.Columns.Clear()
        crea_colonne(DataGridView1, 1, "cod_team;tipologia", _
        Resources.Master.Resources.stringhe.intest_cod & ";" & Resources.Master.Resources.stringhe.intest_team, "50;185", 1)


        ' DISTINCT folds each team's many attribute rows into one row; a code stored with two
        ' different tipologia values would show up twice.
        dt_tipi_team = GetTable("SELECT DISTINCT cod_team, tipologia FROM tab_gare_team")
        DataGridView1.DataSource = dt_tipi_team
        ' If no team is current yet, the first listed team becomes current and appo takes its
        ' name.
        If vg_cod_team = 0 And dt_tipi_team.Rows.Count > 0 Then
            vg_cod_team = dt_tipi_team.Rows(0).Item("cod_team")
            appo = dt_tipi_team.Rows(0).Item("tipologia")
        End If

        ' The condition comes down to vg_cod_team >= 0 with an empty list: with no teams stored,
        ' the code is reset to 0 and the name to empty.
        If (vg_cod_team > 0 Or vg_cod_team = 0) And dt_tipi_team.Rows.Count = 0 Then
            vg_cod_team = 0
            appo = ""
        End If


        ' A code already present in vg_cod_team keeps being used, and its name is read from the
        ' list; if that code is no longer listed, appo keeps its previous value.
        If vg_cod_team > 0 And dt_tipi_team.Rows.Count > 0 Then
            Dim row() As DataRow = dt_tipi_team.Select("cod_team=" & vg_cod_team)
            If row.Length > 0 Then
                appo = row(0).Item("tipologia")
            End If

        End If

        ' Order matters: setto_nome_groupbox2 searches the rows of DataGridView1, so that grid
        ' must already be bound, and creo_griglia2 then loads dt_team for the chosen code.
        setto_nome_groupbox2()
        creo_griglia2()

        'Radio button in funzione dei criteri presenti
        Dim dt_criteri As DataTable = GetTable("SELECT DISTINCT tipo_criterio FROM tab_gare_criteri")
        ' Every radio button starts disabled and is enabled only if tab_gare_criteri holds its
        ' code: CAT for 1, QUA for 2, SP1 for 5, SP2 for 6, SP3 for 3, CLU for 7, YER for 4.
        ' Button2 uses the same mapping.
        RadioButton1.Enabled = False
        RadioButton2.Enabled = False
        RadioButton3.Enabled = False
        RadioButton4.Enabled = False
        RadioButton5.Enabled = False
        RadioButton6.Enabled = False
        RadioButton7.Enabled = False

        If dt_criteri.Rows.Count > 0 Then
            Dim row() As DataRow = dt_criteri.Select("tipo_criterio='CAT'")
            If row.Length > 0 Then
                RadioButton1.Enabled = True
            End If
            Dim row1() As DataRow = dt_criteri.Select("tipo_criterio='QUA'")
            If row1.Length > 0 Then
                RadioButton2.Enabled = True
            End If
            Dim row5() As DataRow = dt_criteri.Select("tipo_criterio='SP1'")
            If row5.Length > 0 Then
                RadioButton5.Enabled = True
            End If
            Dim row6() As DataRow = dt_criteri.Select("tipo_criterio='SP2'")
            If row6.Length > 0 Then
                RadioButton6.Enabled = True
            End If
            Dim row2() As DataRow = dt_criteri.Select("tipo_criterio='SP3'")
            If row2.Length > 0 Then
                RadioButton3.Enabled = True
            End If
            Dim row3() As DataRow = dt_criteri.Select("tipo_criterio='CLU'")
            If row3.Length > 0 Then
                RadioButton7.Enabled = True
            End If
            Dim row4() As DataRow = dt_criteri.Select("tipo_criterio='YER'")
            If row4.Length > 0 Then
                RadioButton4.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the columns of DataGridView2 and reloads dt_team from the database for vg_cod_team,
    ''' which throws away any rows held only in memory; with a code of 0 it loads whatever rows
    ''' carry cod_team 0.
    ''' </summary>
    Private Sub creo_griglia2()
        DataGridView2.Columns.Clear()
        crea_colonne(DataGridView2, 2, "cod_attributo;descrizione;premiati", _
        Resources.Master.Resources.stringhe.intest_cod & ";" & Resources.Master.Resources.stringhe.intest_Descrip & ";" & Resources.Master.Resources.stringhe.Generic_Premiati, "90;270;103", 1)
        dt_team = GetTable("SELECT cod_attributo, descrizione, premiati, tipo_criterio FROM tab_gare_team WHERE cod_team= " & vg_cod_team)
        DataGridView2.DataSource = dt_team

    End Sub
    ''' <summary>
    ''' Puts "code - name" in the GroupBox2 caption, taken from the DataGridView1 row whose first
    ''' cell equals vg_cod_team, and passes that row index to colore_su_riga with the colour
    ''' "giallo".
    ''' </summary>
    Private Sub setto_nome_groupbox2()

        'cerco elemento selezionato
        If vg_cod_team > 0 Then
            ' indice starts at 0, so if no grid row matches, the caption is left as it was and row
            ' 0 is the one passed to colore_su_riga.
            Dim indice As Integer
            For Each row As DataGridViewRow In DataGridView1.Rows
                If row.Cells(0).Value = vg_cod_team Then
                    GroupBox2.Text = row.Cells(0).Value & " - " & row.Cells(1).Value
                    indice = row.Index
                    Exit For
                End If
            Next
            Dim la_riga As New riga_selezionata
            la_riga.n_riga = indice
            la_riga.colore = "giallo"
            la_riga.n_colonne = 1
            colore_su_riga(DataGridView1, la_riga, 0)
        Else
            GroupBox2.Text = Resources.Master.Resources.stringhe.Generic_Team

        End If
    End Sub
    ''' <summary>
    ''' Leaving TextBox1 with a new name begins a new team. The name is put in proper case, a free
    ''' code is set aside in appo_num, and the edit fields and dt_team are emptied so the next
    ''' additions build the new team.
    ''' </summary>
    Private Sub TextBox1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        ' The check against appo runs before the proper-case step, so typing "rossi" while appo is
        ' "Rossi" still counts as a new team.
        If TextBox1.Text = "" Or TextBox1.Text = appo Then
            Exit Sub
        End If
        TextBox1.Text = StrConv(TextBox1.Text, VbStrConv.ProperCase)
        'trovo primo gruppo disponibile
        appo_num = 201
        If dt_tipi_team.Rows.Count > 0 Then
            appo_num = dt_tipi_team.Rows.Count + 201
            For k = 0 To dt_tipi_team.Rows.Count - 1
                Dim row() As DataRow = dt_tipi_team.Select("cod_team=" & k + 201)
                If row.Count = 0 Then
                    appo_num = k + 201

                    Exit For
                End If
            Next
        End If
        ' appo now holds the new name, but vg_cod_team still holds the previous code until the
        ' first row is added.
        appo = TextBox1.Text
        TextBox2.Text = ""
        TextBox3.Text = ""
        C_Mask1.MaskedTextBox1.Text = 0
        ' Only the in-memory rows are cleared; nothing is saved here, so the previous team's
        ' stored rows stay in the database.
        dt_team.Clear()
        GroupBox2.Text = Resources.Master.Resources.stringhe.Generic_Team
        If TextBox2.CanSelect = True Then
            TextBox2.Select()
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the team list makes the current row the current team: it sets vg_cod_team
    ''' and appo, clears the inputs, updates the caption and highlight, and reloads DataGridView2
    ''' from the database.
    ''' </summary>
    Private Sub DataGridView1_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick

        Dim codice As String = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value
        Dim testo As String = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value.ToString


        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        C_Mask1.MaskedTextBox1.Text = 0
        appo = testo
        vg_cod_team = codice

        setto_nome_groupbox2()

        creo_griglia2()
    End Sub
    ''' <summary>
    ''' Copies the chosen attribute row into the code, description and premiati fields so that
    ''' modifica_aggiungi_team can overwrite that row when the code is left as it is, and highlights
    ''' the row with "verde".
    ''' </summary>
    Private Sub DataGridView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView2.DoubleClick

        If DataGridView2.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Dim codice As String = DataGridView2.Item(0, DataGridView2.CurrentRow.Index).Value.ToString
        TextBox2.Text = codice
        Dim testo As String = DataGridView2.Item(1, DataGridView2.CurrentRow.Index).Value.ToString
        TextBox3.Text = testo
        Dim pre As String = DataGridView2.Item(2, DataGridView2.CurrentRow.Index).Value.ToString
        C_Mask1.MaskedTextBox1.Text = pre
        Dim la_riga As New riga_selezionata
        la_riga.n_riga = DataGridView2.CurrentRow.Index
        la_riga.colore = "verde"
        la_riga.n_colonne = 2
        colore_su_riga(DataGridView2, la_riga, 0)

    End Sub
    ''' <summary>
    ''' Public, so it can be called from outside this form. It needs a team name plus a code and a
    ''' description. It overwrites the dt_team row with the same cod_attributo or appends a new one,
    ''' registers the team on its first row, and then rewrites the team in the database.
    ''' </summary>
    Public Sub modifica_aggiungi_team()

        'modifica o aggiungi team
        If appo = "" Or TextBox2.Text = "" Or TextBox3.Text = "" Then
            Exit Sub
        End If
        Dim i As Integer
        Dim trovato As Integer = 0
        'ricerca gruppo e modifica denominazione
        Dim posizione As Integer
        ' Linear search that stops at the first row whose cod_attributo matches TextBox2.
        If dt_team.Rows.Count > 0 Then
            For i = 0 To dt_team.Rows.Count - 1
                If dt_team.Rows(i).Item("cod_attributo") = TextBox2.Text Then
                    posizione = i
                    trovato = 1
                    Exit For
                End If
            Next
        End If

        'aggiorna griglia team
        If trovato = 0 Then
            ' New rows leave tipo_criterio as DBNull; salva_dati stores this as an empty string
            ' through the & "" concatenation.
            Dim row As DataRow = dt_team.NewRow
            row("cod_attributo") = TextBox2.Text
            row("descrizione") = TextBox3.Text
            row("premiati") = C_Mask1.MaskedTextBox1.Text

            dt_team.Rows.Add(row)
            dt_team.AcceptChanges()
        Else
            ' The matched row already has this cod_attributo, so only the description and premiati
            ' really change.
            dt_team.Rows(posizione).Item("cod_attributo") = TextBox2.Text
            dt_team.Rows(posizione).Item("descrizione") = TextBox3.Text
            dt_team.Rows(posizione).Item("premiati") = C_Mask1.MaskedTextBox1.Text
            dt_team.AcceptChanges()
        End If

        DataGridView2.DataSource = dt_team

        ' A single row that was just appended means dt_team was empty before, which marks the team
        ' as new: it takes appo_num as its code and becomes current. Because DataGridView2_KeyUp
        ' sets appo_num to the code of a team it empties, adding to that team again puts back its
        ' old code.
        If dt_team.Rows.Count = 1 And trovato = 0 Then
            Dim row As DataRow = dt_tipi_team.NewRow
            row("cod_team") = appo_num
            row("tipologia") = appo
            dt_tipi_team.Rows.Add(row)
            dt_tipi_team.AcceptChanges()
            DataGridView1.DataSource = dt_tipi_team
            vg_cod_team = appo_num
            setto_nome_groupbox2()

        End If

        ' The save comes after vg_cod_team has been updated, so a new team's rows are written
        ' under its new code and not the previous one.
        salva_dati()
        ' Only appended rows get the "verde" highlight, placed on the last grid row.
        If trovato = 0 Then

            Dim la_riga As New riga_selezionata
            la_riga.n_riga = DataGridView2.Rows.Count - 1
            la_riga.colore = "verde"
            la_riga.n_colonne = 2
            colore_su_riga(DataGridView2, la_riga, 0)
        End If

    End Sub
    ''' <summary>
    ''' Saves by replacing: every stored row of vg_cod_team is deleted, then one INSERT is run for
    ''' each dt_team row, each carrying the current appo as tipologia. If dt_team is empty, the team
    ''' is removed from the database.
    ''' </summary>
    Private Sub salva_dati()
        Dim par As New parametri_operate_db
        par.query_operate = "DELETE FROM tab_gare_team WHERE cod_team = " & vg_cod_team
        operate_db_multi(par)
        ' A fresh parameter object is used by all the inserts, and only query_operate changes
        ' between them.
        par = New parametri_operate_db
        For Each row As DataRow In dt_team.Rows
            ' A null premiati is stored as 0. Text values have single quotes doubled so they stay
            ' valid SQL literals, and & "" turns DBNull into an empty string.
            Dim premiati As Integer = 0
            If Not IsDBNull(row("premiati")) Then
                premiati = row("premiati")
            End If
            par.query_operate = "INSERT INTO tab_gare_team (cod_attributo, descrizione, premiati, cod_team, tipologia, tipo_criterio)" &
                    " values ('" & Replace(row("cod_attributo") & "", "'", "''") & "', '" & Replace(row("descrizione") & "", "'", "''") & "'," & premiati & ", " & vg_cod_team & ",'" & Replace(appo & "", "'", "''") & "','" & Replace(row("tipo_criterio") & "", "'", "''") & "')"
            operate_db_multi(par)

        Next

    End Sub
    ''' <summary>
    ''' The Delete key on the team list removes every stored row of the current team (vg_cod_team),
    ''' which may not be the focused row. The list is then reloaded, the first remaining team
    ''' becomes current, and the inputs are cleared.
    ''' </summary>
    Private Sub DataGridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyUp
        If e.KeyCode = Keys.Delete And vg_cod_team > 0 Then
            Dim par As New parametri_operate_db
            par.query_operate = "DELETE FROM tab_gare_team WHERE cod_team = " & vg_cod_team
            operate_db_multi(par)

            dt_tipi_team = GetTable("SELECT DISTINCT cod_team, tipologia FROM tab_gare_team")
            DataGridView1.DataSource = dt_tipi_team

            If dt_tipi_team.Rows.Count > 0 Then
                vg_cod_team = dt_tipi_team.Rows(0).Item("cod_team")
                appo = dt_tipi_team.Rows(0).Item("tipologia")
            Else
                vg_cod_team = 0
                appo = ""
            End If

            setto_nome_groupbox2()
            creo_griglia2()
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            C_Mask1.MaskedTextBox1.Text = 0

        End If
    End Sub

    ''' <summary>
    ''' The Delete key on the attribute grid removes the matching row and saves the team again. If
    ''' no rows are left, the team's entry is dropped from dt_tipi_team and its code is kept in
    ''' appo_num for reuse; vg_cod_team does not change.
    ''' </summary>
    Private Sub DataGridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView2.KeyUp
        If e.KeyCode = Keys.Delete AndAlso DataGridView2.CurrentRow IsNot Nothing Then
            Dim codice As String = DataGridView2.Item(0, DataGridView2.CurrentRow.Index).Value.ToString
            Dim row() As DataRow = dt_team.Select("cod_attributo='" & Replace(codice, "'", "''") & "'")
            ' A row is deleted only when exactly one row has that code; with duplicates nothing is
            ' removed, but salva_dati still runs.
            If row.Count = 1 Then
                row(0).Delete()
                dt_team.AcceptChanges()
            End If
            DataGridView2.DataSource = dt_team
            salva_dati()
            If dt_team.Rows.Count = 0 Then
                appo_num = vg_cod_team
                For Each riga As DataRow In dt_tipi_team.Select("cod_team=" & vg_cod_team)
                    riga.Delete()
                Next
                dt_tipi_team.AcceptChanges()
            End If
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            C_Mask1.MaskedTextBox1.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' With no current team only a message is shown. Otherwise the team's stored rows are deleted,
    ''' both lists are reloaded, and the first remaining team becomes current.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If vg_cod_team = 0 Then
            MsgBox(Resources.Master.Resources.stringhe.F_G_Gare_Team_msg6, MsgBoxStyle.Information, "Multi-Pull")

        Else

            Dim par As New parametri_operate_db
            par.query_operate = "DELETE FROM tab_gare_team WHERE cod_team = " & vg_cod_team
            operate_db_multi(par)

            dt_tipi_team = GetTable("SELECT DISTINCT cod_team, tipologia FROM tab_gare_team")
            DataGridView1.DataSource = dt_tipi_team

            ' This reload still uses the code just deleted, so it returns no rows; creo_griglia2
            ' below then loads the rows of the newly chosen team.
            dt_team = GetTable("SELECT cod_attributo, descrizione, premiati, tipo_criterio FROM tab_gare_team WHERE cod_team= " & vg_cod_team)
            DataGridView2.DataSource = dt_team

            If dt_tipi_team.Rows.Count > 0 Then
                vg_cod_team = dt_tipi_team.Rows(0).Item("cod_team")
                appo = dt_tipi_team.Rows(0).Item("tipologia")
            Else
                vg_cod_team = 0
                appo = ""
            End If

            setto_nome_groupbox2()
            creo_griglia2()
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            C_Mask1.MaskedTextBox1.Text = 0

        End If

    End Sub

    ''' <summary>
    ''' Adds every criterion of the checked type from tab_gare_criteri to dt_team as a row with
    ''' premiati 0. It needs a checked radio button and a name in TextBox1.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If RadioButton1.Checked = False And RadioButton2.Checked = False And RadioButton3.Checked = False And RadioButton4.Checked = False And RadioButton5.Checked = False And RadioButton6.Checked = False And RadioButton7.Checked = False Then
            MsgBox(Resources.Master.Resources.stringhe.F_G_Gare_Team_msg7, MsgBoxStyle.Information, "Multi-Pull")
            Exit Sub
        End If
        If TextBox1.Text = "" Then
            MsgBox(Resources.Master.Resources.stringhe.F_G_Gare_Team_msg8, MsgBoxStyle.Information, "Multi-Pull")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' The If blocks run in order, so if more than one button were checked, the last matching
        ' block would decide the criterion type.
        Dim dt_criteri_team As DataTable = GetTable("SELECT * FROM tab_gare_criteri")
        Dim row() As DataRow
        If RadioButton1.Checked = True Then
            row = dt_criteri_team.Select("tipo_criterio='CAT'")
        End If
        If RadioButton2.Checked = True Then
            row = dt_criteri_team.Select("tipo_criterio='QUA'")
        End If
        If RadioButton5.Checked = True Then
            row = dt_criteri_team.Select("tipo_criterio='SP1'")
        End If
        If RadioButton6.Checked = True Then
            row = dt_criteri_team.Select("tipo_criterio='SP2'")
        End If
        If RadioButton3.Checked = True Then
            row = dt_criteri_team.Select("tipo_criterio='SP3'")

        End If
        If RadioButton7.Checked = True Then
            row = dt_criteri_team.Select("tipo_criterio='CLU'")

        End If
        If RadioButton4.Checked = True Then
            row = dt_criteri_team.Select("tipo_criterio='YER'")
        End If
        ' Earlier checks guarantee a radio button is checked, so row has already been assigned
        ' here.
        If row.Length > 0 Then
            Dim dt As DataTable = row.CopyToDataTable
            'lavoro su dat team
            Dim team_presente As Integer = 0
            ' Records whether dt_team had rows before the bulk add; if it had none, the team is
            ' registered under appo_num, the same way modifica_aggiungi_team registers a team on
            ' its first row.
            If dt_team.Rows.Count > 0 Then
                team_presente = 1
            End If

            If dt.Rows.Count > 0 Then
                For Each riga As DataRow In dt.Rows
                    Dim rowNew As DataRow = dt_team.NewRow
                    rowNew("cod_attributo") = riga("criterio")
                    rowNew("descrizione") = riga("descrizione")
                    rowNew("premiati") = 0
                    rowNew("tipo_criterio") = riga("tipo_criterio")
                    dt_team.Rows.Add(rowNew)
                    dt_team.AcceptChanges()
                Next

                If team_presente = 0 Then
                    Dim row_t As DataRow = dt_tipi_team.NewRow
                    row_t("cod_team") = appo_num
                    row_t("tipologia") = appo
                    dt_tipi_team.Rows.Add(row_t)
                    dt_tipi_team.AcceptChanges()
                    DataGridView1.DataSource = dt_tipi_team
                    vg_cod_team = appo_num
                    setto_nome_groupbox2()
                End If

                salva_dati()

            End If
        End If

        ' The inputs are cleared and the cursor reset even when no criteria of the chosen type
        ' were found.
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        C_Mask1.MaskedTextBox1.Text = 0
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Sorting moves rows around, so the caption and the yellow highlight are worked out again by
    ''' searching for vg_cod_team.
    ''' </summary>
    Private Sub DataGridView1_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.Sorted
        setto_nome_groupbox2()

    End Sub

    ''' <summary>
    ''' Opens a second form modally through its default instance.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        F_G_Gare_Class_Team_Intern_Nomiapiacere.ShowDialog()
    End Sub

    ''' <summary>
    ''' Picks the help file by the same language rule as Load and opens the topic whose numeric id
    ''' is passed as a string.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Button4.Click

        Select Case vg_lingua
            Case 1
                If System.IO.File.Exists(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) = True Then
                    Dim context As String = CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_TEAM___GARE_INTERNAZIONALI)
                    Help.ShowHelp(Me, System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, context)
                End If

            Case Else
                If System.IO.File.Exists(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) = True Then
                    Dim context As String = CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_TEAM___INTERNATIONAL_COMPETITION)
                    Help.ShowHelp(Me, System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, context)
                End If

        End Select
    End Sub

    ''' <summary>
    ''' flag_activate is set to 2 and the form disposes itself while closing.
    ''' </summary>
    Private Sub F_G_Gare_Class_Team_Intern_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        flag_activate = 2
        Me.Dispose()

    End Sub

End Class
