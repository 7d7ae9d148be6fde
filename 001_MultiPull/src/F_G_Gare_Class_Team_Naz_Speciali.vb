''' <summary>
''' Maintains the team rankings of the selected race, limited to ranking definitions with more than
''' one shooter, through three linked views. DataGridView1 lists the rankings, with a checkbox
''' column backed by tab_gare_classifica. DataGridView2 holds the criteria of the ranking being
''' edited (dt_criteri_classifica), added by double-clicking one of six criterion-code grids.
''' DataGridView3 holds its prize list (dt_premi_classifica), entered through TextBox1. The code
''' under edit lives in appo_num1, with 0 meaning none, and the prize and criterion-adding handlers
''' exit while it is 0. Edits change only the two in-memory tables; salva_classifica persists them
''' by deleting every row for appo_num1 and reinserting, so it runs before another ranking loads,
''' after prize changes and criterion removal, and on close.
''' </summary>
Public Class F_G_Gare_Class_Team_Naz_Speciali
    ''' <summary>
    ''' Position value (1-based) of the prize row picked by double-click in DataGridView3;
    ''' TextBox1_Leave uses appo_riga - 1 as the row index when editing or deleting that prize.
    ''' </summary>
    Dim appo_riga As Integer = 0
    ''' <summary>
    ''' Code of the criterion last picked, either from a criterion-source grid or from
    ''' DataGridView2; shared with tipo_criterio by aggiorno_dt_criteri_classifica and the min/max
    ''' Leave handlers to find the matching row.
    ''' </summary>
    Dim valore_criterio As String
    Dim tipo_criterio As String
    ''' <summary>
    ''' Shooters per team; salva_classifica writes this form-level value into every criterion row it
    ''' saves, not the per-row n_tiratori value held in memory.
    ''' </summary>
    Dim n_tiratori As Integer = 1
    ''' <summary>
    ''' Set to 1 by Button2_Click once a new code is assigned; the first criterion added afterwards
    ''' saves the ranking and rebuilds the list, then resets it to 0.
    ''' </summary>
    Dim flag_nuova_class As Integer = 0
    ''' <summary>
    ''' Ranking name written into the gruppo column of every saved criterion row.
    ''' </summary>
    Dim nome_class_in_lavorazione As String = ""

    ''' <summary>
    ''' Source tables for the six criterion-code grids, one per criterion type (NOC, SP1, SP2, SP3,
    ''' CLU, YER), filled by creo_dgv4_11_criteri.
    ''' </summary>
    Dim dt_criterio_3 As New DataTable
    Dim dt_criterio_4 As New DataTable
    Dim dt_criterio_5 As New DataTable
    Dim dt_criterio_6 As New DataTable
    Dim dt_criterio_7 As New DataTable
    Dim dt_criterio_8 As New DataTable

    ''' <summary>
    ''' All ranking definitions with more than one shooter, plus an added "sino" column holding the
    ''' localized yes/no text that drives the checkbox in DataGridView1.
    ''' </summary>
    Dim dt_classifiche_pri As New DataTable
    ''' <summary>
    ''' Codes of the rankings linked to the current race with it = 1; aggiorna_premi_gara sums
    ''' prizes only over these.
    ''' </summary>
    Dim dt_classifiche_sel As New DataTable
    Dim dt_criteri_classifica As New DataTable
    Dim dt_premi_classifica As New DataTable
    ''' <summary>
    ''' Scratch table reloaded for each linked ranking while summing the race prize total.
    ''' </summary>
    Dim dt_appoggio_premi As New DataTable
    ''' <summary>
    ''' Row index in DataGridView1 last clicked; the Delete key handler removes the ranking on this
    ''' row rather than on the current row.
    ''' </summary>
    Dim riga_selezionata As Integer
    ''' <summary>
    ''' Every handler shown sets this to 0; in aggiorno_dt_criteri_classifica a positive value
    ''' refuses the criterion unless the open-team option is selected.
    ''' </summary>
    Dim valore_open_complesso As Integer

    Private Sub F_G_Gare_Class_Team_Naz_Speciali_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Captions come from the localized resource strings; the trailing comments give the
        ' Italian wording.
        Text = Resources.Master.Resources.stringhe.Generic_Classifiche()
        Icon = My.Resources.cerchi_new

        GroupBox1.Text = Resources.Master.Resources.stringhe.Generic_Classifiche() 'Classifiche
        GroupBox2.Text = " ------ "
        GroupBox3.Text = Resources.Master.Resources.stringhe.Generic_Criteri  'Criteri
        Button2.Text = Resources.Master.Resources.stringhe.Generic_Nuovo + " " + Resources.Master.Resources.stringhe.Generic_Classifica + ":" 'Nuova Classifica
        Label2.Text = Resources.Master.Resources.stringhe.Generic_Nuovo + " " + Resources.Master.Resources.stringhe.Generic_Premio + ":" 'Nuovo Premio:
        Label3.Text = Resources.Master.Resources.stringhe.F_G_Gare_Class_load1 + ":" 'Totale Premi Gara:
        Label6.Text = Resources.Master.Resources.stringhe.F_G_Gare_Class_load2 + ":" 'Totale Premi Class.:
        GroupBox4.Text = Resources.Master.Resources.stringhe.Generic_Team 'Team

        RadioButton1.Text = Resources.Master.Resources.stringhe.F_G_Gare_Class_load3 + ":" 'Prefissato:
        RadioButton2.Text = Resources.Master.Resources.stringhe.F_G_Gare_Class_load4 + ":" 'Aperto:
        Label10.Text = Resources.Master.Resources.stringhe.F_G_Gare_Class_load5 + ":" 'N. Tiratori:
        Label11.Text = Resources.Master.Resources.stringhe.F_G_Gare_Class_load6 + ":" 'N. Tiratori Min:
        Label12.Text = Resources.Master.Resources.stringhe.F_G_Gare_Class_load7 + ":" 'N. Tiratori Max:
        Label13.Text = Resources.Master.Resources.stringhe.Generic_Tipo 'Tipo:
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Cancella 'Cancella premi
        Button3.Text = Resources.Master.Resources.stringhe.Generic_TeamOpen + "-" + Resources.Master.Resources.stringhe.Generic_Regole 'Nuovi Criteri Team
        '--------------SETTO LABEL------------------------------------
        Select Case vg_discipline_atene
            ' The active discipline selects the label suffix of the first final checkbox: the
            ' listed discipline indices show Fitasc, every other discipline shows ISSF.
            Case nome_disciplina(0), nome_disciplina(1), nome_disciplina(2), nome_disciplina(9), nome_disciplina(15), nome_disciplina(10), nome_disciplina(11), nome_disciplina(12)
                CheckBox2.Text = Resources.Master.Resources.stringhe.Generic_Finale() + " Fitasc:"
            Case nome_disciplina(13)
                CheckBox2.Text = Resources.Master.Resources.stringhe.Generic_Finale() + " Fitasc:"
            Case Else
                CheckBox2.Text = Resources.Master.Resources.stringhe.Generic_Finale() + " ISSF:"
        End Select
        CheckBox3.Text = Resources.Master.Resources.stringhe.Generic_Finale() + " @ 6:"

        'messaggio balloon
        If vg_tools = 1 Then
            ToolTip1.SetToolTip(Me.DataGridView1, Resources.Master.Resources.stringhe.F_G_Gare_Class_load8) ': Gare-Classifiche"
            ToolTip1.SetToolTip(Me.DataGridView2, Resources.Master.Resources.stringhe.F_G_Gare_Class_load9) ': Criteri-CopiaIncolla")
            ToolTip1.SetToolTip(Me.DataGridView3, Resources.Master.Resources.stringhe.F_G_Gare_Class_load10) ': Premi-CopiaIncolla")
            ToolTip1.SetToolTip(Me.DataGridView6, Resources.Master.Resources.stringhe.F_G_Gare_Class_load11) ':Criterio, doppio CLIC per Aggiungere Criterio")
            ToolTip1.SetToolTip(Me.DataGridView7, Resources.Master.Resources.stringhe.F_G_Gare_Class_load11) ':Criterio, doppio CLIC per Aggiungere Criterio")
            ToolTip1.SetToolTip(Me.DataGridView8, Resources.Master.Resources.stringhe.F_G_Gare_Class_load11) ':Criterio, doppio CLIC per Aggiungere Criterio")
            ToolTip1.SetToolTip(Me.DataGridView9, Resources.Master.Resources.stringhe.F_G_Gare_Class_load11) ':Criterio, doppio CLIC per Aggiungere Criterio")
            ToolTip1.SetToolTip(Me.DataGridView10, Resources.Master.Resources.stringhe.F_G_Gare_Class_load11) ':Criterio, doppio CLIC per Aggiungere Criterio")
            ToolTip1.SetToolTip(Me.DataGridView11, Resources.Master.Resources.stringhe.F_G_Gare_Class_load11) ':Criterio, doppio CLIC per Aggiungere Criterio")
            ToolTip1.SetToolTip(Me.TextBox1, Resources.Master.Resources.stringhe.F_G_Gare_Class_load13) ':Ad ogni variazione del Valore Premio, il totale verra aggiornato")
            ToolTip1.SetToolTip(Me.Button1, Resources.Master.Resources.stringhe.F_G_Gare_Class_load14) ':Resetta Premi della Classifica")
            ToolTip1.SetToolTip(Me.CheckBox1, Resources.Master.Resources.stringhe.F_G_Gare_Class_load15) ':Attivare per inclusione Count-Back in questa Classifica")
            ToolTip1.SetToolTip(Me.Button3, Resources.Master.Resources.stringhe.regole_team_open)
        End If

        ' The team group and the shooter-count box start visible and empty. The open-team min/max
        ' fields are then hidden until a ranking with tipo_team 1 is selected or RadioButton1 is
        ' unchecked.
        GroupBox4.Visible = True
        RadioButton1.Visible = True
        RadioButton2.Visible = True
        Label10.Visible = True
        C_Mask2.MaskedTextBox1.Visible = True
        C_Mask2.MaskedTextBox1.Text = ""
        GroupBox1.Height = 340
        '-------------------------------------------
        Team_open_invisibile()
        Label1.Text = ""
        TextBox1.Text = ""
        '---------------------
        Label4.Text = "0"
        Label5.Text = "0"
        Label7.Text = vg_valuta
        Label8.Text = vg_valuta
        Label9.Text = ""
        Label14.Text = ""
        ' No ranking is under edit yet, so the prize and criterion handlers exit, and save calls
        ' are skipped until one is selected or created.
        appo_num1 = 0

        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = False


        '-------------------------------------------------
        creo_tabella_classifiche()
        '---------------------
        creo_dgv4_11_criteri()
        ' creo_DGV2 and creo_DGV3 also load dt_criteri_classifica and dt_premi_classifica with
        ' cod_class 0, giving both tables their columns. Button2_Click and
        ' aggiorno_dt_criteri_classifica call NewRow on them before any ranking is loaded.
        creo_DGV2()
        creo_DGV3()

    End Sub

    ''' <summary>
    ''' Builds the six criterion-code grids. Each gets two columns from crea_colonne, with the field
    ''' names, headers and widths passed as semicolon-separated lists, and is bound to the codes of
    ''' one tipo_criterio from tab_gare_criteri.
    ''' </summary>
    Private Sub creo_dgv4_11_criteri()

        DataGridView6.Columns.Clear()
        DataGridView7.Columns.Clear()
        DataGridView8.Columns.Clear()
        DataGridView9.Columns.Clear()
        DataGridView10.Columns.Clear()
        DataGridView11.Columns.Clear()


        'CATEGORIE
        Dim c As Integer = 1
        ' The category headers set here are replaced by the nation headers below before
        ' crea_colonne first runs.
        Dim l As String = "criterio;descrizione"

        Dim titoli As String = Resources.Master.Resources.stringhe.intest_cat & ";" & Resources.Master.Resources.stringhe.intest_Descrip 'Categoria - Descrizione"

        Dim L_c As String = "40;70"

        Dim indice As Integer = 1

        'classifica speciale
        c = 1
        l = "criterio;descrizione"

        L_c = "40;70"
        titoli = Resources.Master.Resources.stringhe.intest_naz & ";" & Resources.Master.Resources.stringhe.intest_Descrip 'Nazione - Descrizione"



        crea_colonne(DataGridView6, c, l, titoli, L_c, indice)  '------------------------------------------------------------
        ' The NOC grid is headed as nations; the other five use their type code as header.
        dt_criterio_3 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio= 'NOC' ORDER BY criterio ASC")
        DataGridView6.DataSource = dt_criterio_3
        '---------------------------------------------------------------------------------


        titoli = "SP1" & ";" & Resources.Master.Resources.stringhe.intest_Descrip
        crea_colonne(DataGridView7, c, l, titoli, L_c, indice)  '------------------------------------------------------------
        dt_criterio_4 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio= 'SP1' ORDER BY criterio ASC")
        DataGridView7.DataSource = dt_criterio_4
        '---------------------------------------------------------------------------------

        titoli = "SP2" & ";" & Resources.Master.Resources.stringhe.intest_Descrip
        crea_colonne(DataGridView8, c, l, titoli, L_c, indice)  '------------------------------------------------------------
        dt_criterio_5 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio= 'SP2' ORDER BY criterio ASC")
        DataGridView8.DataSource = dt_criterio_5
        '---------------------------------------------------------------------------------

        titoli = "SP3" & ";" & Resources.Master.Resources.stringhe.intest_Descrip
        crea_colonne(DataGridView9, c, l, titoli, L_c, indice)  '------------------------------------------------------------
        dt_criterio_6 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio= 'SP3' ORDER BY criterio ASC")
        DataGridView9.DataSource = dt_criterio_6
        '---------------------------------------------------------------------------------

        titoli = "CLU" & ";" & Resources.Master.Resources.stringhe.intest_Descrip
        ' The CLU grid gets a wider description column (200); the width goes back to 70 for YER.
        L_c = "40;200"
        crea_colonne(DataGridView10, c, l, titoli, L_c, indice)  '------------------------------------------------------------
        dt_criterio_7 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio= 'CLU' ORDER BY criterio ASC")
        DataGridView10.DataSource = dt_criterio_7
        '---------------------------------------------------------------------------------

        titoli = "YER" & ";" & Resources.Master.Resources.stringhe.intest_Descrip
        L_c = "40;70"
        crea_colonne(DataGridView11, c, l, titoli, L_c, indice)  '------------------------------------------------------------
        dt_criterio_8 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio= 'YER' ORDER BY criterio ASC")
        DataGridView11.DataSource = dt_criterio_8
        '---------------------------------------------------------------------------------


    End Sub

    ''' <summary>
    ''' Hides the open-team fields and disables Button3, the state used for fixed-size teams
    ''' (tipo_team 0).
    ''' </summary>
    Private Sub Team_open_invisibile()
        Label11.Visible = False
        Label12.Visible = False
        C_Mask3.MaskedTextBox1.Visible = False
        C_Mask4.MaskedTextBox1.Visible = False
        Label13.Visible = False
        Label14.Visible = False
        Button3.Enabled = False
    End Sub

    ''' <summary>
    ''' Shows the open-team fields and clears their min/max boxes and Label14, so values from a
    ''' previous selection do not carry over.
    ''' </summary>
    Private Sub Team_open_visibile()

        Label11.Visible = True
        Label12.Visible = True
        C_Mask3.MaskedTextBox1.Visible = True
        C_Mask4.MaskedTextBox1.Visible = True
        C_Mask3.MaskedTextBox1.Text = ""
        C_Mask4.MaskedTextBox1.Text = ""

        Label13.Visible = True
        Label14.Visible = True
        Label14.Text = ""
        Button3.Enabled = True

    End Sub

    ''' <summary>
    ''' Rebuilds DataGridView1. It loads every ranking with n_tiratori &gt; 1 and marks each "no",
    ''' then marks "yes" those linked to the race in tab_gare_classifica. Each row's checkbox is set
    ''' from that mark, and the race prize total is recalculated. Example: definitions 301 and 302
    ''' with only 302 linked give a checked row for 302 and an unchecked one for 301.
    ''' </summary>
    Private Sub creo_tabella_classifiche()

        ' Clearing rows and columns first, then reassigning from GetTable, means the "sino" column
        ' is added once to a fresh table on every rebuild.
        dt_classifiche_pri.Clear()
        dt_classifiche_pri.Columns.Clear()

        dt_classifiche_pri = GetTable("SELECT DISTINCT cod_class, gruppo FROM tab_gare_classifiche_tipo WHERE n_tiratori> 1")
        dt_classifiche_pri.Columns.Add("sino")

        For u = 0 To dt_classifiche_pri.Rows.Count - 1
            ' Every row needs a value, because the later comparison reads the localized yes/no
            ' text rather than a boolean.
            dt_classifiche_pri.Rows(u).Item("sino") = Resources.Master.Resources.stringhe.DC_Squadre_msg4 ': "no"
        Next
        '------------------------------------------------------------------------------------------------
        dt_classifiche_sel = GetTable("SELECT cod_class FROM tab_gare_classifica WHERE gara= " & vg_gara_sel & "AND it= " & 1)


        If dt_classifiche_sel.Rows.Count > 0 Then
            For i = 0 To dt_classifiche_sel.Rows.Count - 1
                For x = 0 To dt_classifiche_pri.Rows.Count - 1
                    ' Exit For stops at the first matching definition. This relies on DISTINCT
                    ' cod_class, gruppo yielding one row per code.
                    If dt_classifiche_pri.Rows(x).Item("cod_class") = dt_classifiche_sel.Rows(i).Item("cod_class") Then
                        dt_classifiche_pri.Rows(x).Item("sino") = Resources.Master.Resources.stringhe.DC_Squadre_msg5 ':"si"
                        dt_classifiche_pri.AcceptChanges()
                        Exit For
                    End If
                Next

            Next
        End If
        '-------------------------------------------------------------------------
        DataGridView1.Columns.Clear()

        Dim c As Integer = 1
        Dim l As String = "cod_class;gruppo"

        Dim titoli As String = Resources.Master.Resources.stringhe.intest_cod & ";" & Resources.Master.Resources.stringhe.Generic_Nome 'Codice - Nome"

        Dim L_c As String = "40;90"


        Dim indice As Integer = 1

        crea_colonne(DataGridView1, c, l, titoli, L_c, indice)  '------------------------------------------------------------

        ' The checkbox column lands at index 2, after the two columns from crea_colonne; CellClick
        ' and the grid loops read Cells(2).
        Dim check As New DataGridViewCheckBoxColumn
        DataGridView1.Columns.Add(check)
        check.HeaderText = Resources.Master.Resources.stringhe.intest_usata ':"Usata?"
        check.Name = "chk"
        check.Width = 70


        If dt_classifiche_pri.Rows.Count > 0 Then
            For i = 0 To dt_classifiche_pri.Rows.Count - 1
                ' Rows are added unbound and in table order, so DataGridView1 row i matches
                ' dt_classifiche_pri row i when setting the checkbox below.
                Dim row As String() = New String() {dt_classifiche_pri.Rows(i).Item("cod_class"), dt_classifiche_pri.Rows(i).Item("gruppo")}
                DataGridView1.Rows.Add(row)
                If dt_classifiche_pri.Rows(i).Item("sino") = Resources.Master.Resources.stringhe.DC_Squadre_msg5 Then
                    DataGridView1.Rows(i).Cells(2).Value = True
                Else
                    DataGridView1.Rows(i).Cells(2).Value = False
                End If

            Next
        End If

        aggiorna_premi_gara()

    End Sub

    ''' <summary>
    ''' Sums the prizes of every ranking linked to the race into Label4. Prize values are stored as
    ''' text formatted with "{0:n2}", so Double.Parse reads them with the current culture. If that
    ''' throws, Val reads the leading number using a dot as decimal separator, and text with no
    ''' leading digits counts as 0.
    ''' </summary>
    Private Sub aggiorna_premi_gara()

        Dim totale_premi As Double = 0
        Dim valore_premio As Double

        If dt_classifiche_sel.Rows.Count > 0 Then
            For i = 0 To dt_classifiche_sel.Rows.Count - 1
                ' Each linked ranking's prizes are queried separately. The Select then keeps only
                ' rows whose cod_class text equals the same code.
                dt_appoggio_premi = GetTable("SELECT cod_class, premio FROM tab_gare_classifiche_premi WHERE cod_class= " & dt_classifiche_sel.Rows(i).Item("cod_class"))
                Dim filtro_premi As DataRow() = dt_appoggio_premi.Select("cod_class='" & dt_classifiche_sel.Rows(i).Item("cod_class") & "'")
                If filtro_premi.Count > 0 Then
                    For k = 0 To filtro_premi.Count - 1
                        Try
                            valore_premio = Double.Parse(filtro_premi(k).ItemArray(1))
                        Catch ex As Exception
                            valore_premio = Val(filtro_premi(k).ItemArray(1))
                        End Try

                        totale_premi = totale_premi + valore_premio
                    Next
                End If

            Next
        End If


        ' Label4 shows the race-wide total; Label5 shows the total of the ranking under edit.
        Label4.Text = totale_premi
    End Sub

    Private Sub DataGridView1_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick
        ' A double-click anywhere on a row opens that ranking for editing.
        seleziono_classifica()
    End Sub

    ''' <summary>
    ''' Opens the ranking on the current row of DataGridView1. It first saves the one being edited,
    ''' because the criteria and prize tables are about to be replaced. It then loads the new
    ''' ranking's criteria and prizes and restores the checkboxes, team mode and shooter count from
    ''' its first criterion row. That row speaks for the whole ranking because salva_classifica
    ''' writes the same cb, finale, tipo_team and n_tiratori on every row.
    ''' </summary>
    Private Sub seleziono_classifica()

        ' The code cell is assigned to a String and later to the numeric appo_num1 by implicit
        ' conversion.
        Dim valore_cod_class As String = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value
        Dim valore_nome_class As String = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value.ToString
        Dim k As Integer = DataGridView1.CurrentRow.Index
        riga_selezionata = DataGridView1.CurrentRow.Index

        TextBox1.Text = ""
        Label5.Text = ""

        ' Skipped when nothing is under edit (appo_num1 = 0), so no empty ranking is written for
        ' code 0.
        If appo_num1 > 0 Then

            salva_classifica()

        End If

        '-------------------------------------------------------------------------
        'SELEZIONO CLASSIFICA

        'label1 riporta nome classifica
        appo_num1 = valore_cod_class
        ' Kept separately from Label1 because salva_classifica writes this value as the ranking
        ' name.
        nome_class_in_lavorazione = valore_nome_class
        Label1.Text = valore_nome_class
        '--------------------------------------------------------------------------------------
        GroupBox2.Text = valore_cod_class & " - " & valore_nome_class
        ' All criterion rows of the ranking; an empty result leaves the checkboxes, team mode and
        ' shooter fields as they were.
        dt_criteri_classifica = GetTable("SELECT * FROM tab_gare_classifiche_tipo WHERE cod_class=" & valore_cod_class)
        DataGridView2.DataSource = dt_criteri_classifica

        coloro_dgv2()

        Dim check As Object


        If dt_criteri_classifica.Rows.Count > 0 Then
            ' A cb value of 0 means count-back off; any other value turns it on.
            If dt_criteri_classifica.Rows(0).Item("cb") = 0 Then
                CheckBox1.Checked = False
            Else : CheckBox1.Checked = True
            End If

            ' finale is 0 when null; 1 ticks CheckBox2, 2 ticks CheckBox3, and any other value
            ' leaves both boxes unchanged.
            check = IIf(IsDBNull(dt_criteri_classifica.Rows(0).Item("finale")), 0, dt_criteri_classifica.Rows(0).Item("finale"))

            Select Case check
                Case 0
                    CheckBox2.Checked = False
                    CheckBox3.Checked = False
                Case 1
                    CheckBox2.Checked = True
                    CheckBox3.Checked = False
                Case 2
                    CheckBox2.Checked = False
                    CheckBox3.Checked = True

            End Select


        End If

        '-------------------------------------------------------------------------------------------
        'carico premi in Dgv3
        dt_premi_classifica = GetTable("SELECT posizione, premio FROM tab_gare_classifiche_premi WHERE cod_class=" & appo_num1)
        ' Prizes are loaded by position and premio for the same code, and their total goes to
        ' Label5.
        DataGridView3.DataSource = dt_premi_classifica

        aggiorna_premi()


        ' Resets prize entry to append mode, so the next TextBox1 value adds a new position
        ' instead of editing appo_riga.
        appo_num2 = 0
        Label9.Text = ""
        C_Mask2.MaskedTextBox1.Text = ""
        C_Mask3.MaskedTextBox1.Text = ""
        C_Mask4.MaskedTextBox1.Text = ""

        If dt_criteri_classifica.Rows.Count > 0 Then

            ' The shooter count shown comes from the first criterion row.
            C_Mask2.MaskedTextBox1.Text = dt_criteri_classifica.Rows(0).Item("n_tiratori")

            ' tipo_team 0 selects the fixed-size option and hides the min/max fields; any other
            ' value selects open size and shows them cleared.
            If dt_criteri_classifica.Rows(0).Item("tipo_team") = 0 Then
                RadioButton1.Checked = True
                RadioButton2.Checked = False
                Team_open_invisibile()
            Else
                RadioButton1.Checked = False
                RadioButton2.Checked = True
                Team_open_visibile()

            End If

        End If


        '------------------------------------------------

        If dt_criteri_classifica.Rows.Count > 0 Then
            ' The form-level n_tiratori is refreshed, because salva_classifica writes it for every
            ' criterion row.
            n_tiratori = dt_criteri_classifica.Rows(0).Item("n_tiratori")

            Dim riga_sel As New riga_selezionata With {
                .n_riga = k,
                .colore = "giallo",
                .n_colonne = 2
            }

            ' Highlights the selected ranking row in DataGridView1.
            colore_su_riga(DataGridView1, riga_sel, 0)

        End If
        '----------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' Colors khaki every DataGridView2 row whose third cell holds 1; null cells are skipped before
    ''' the comparison so the equality test is never made on DBNull.
    ''' </summary>
    Private Sub coloro_dgv2()
        Dim row As DataGridViewRow

        For Each row In DataGridView2.Rows
            If Not IsDBNull(row.Cells(2).Value) Then
                If row.Cells(2).Value = 1 Then

                    Dim riga_sel As New riga_selezionata With {
                        .n_riga = row.Index,
                        .colore = "cachi",
                        .n_colonne = 2
                    }

                    colore_su_riga(DataGridView2, riga_sel, 1)

                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Totals the prizes of the ranking under edit into Label5, using the same parse-then-Val
    ''' fallback as the race total. Example: prizes 100 and 50 give 150; an empty table gives 0.
    ''' </summary>
    Private Sub aggiorna_premi()

        Dim tot_premi As Double = 0
        Dim valore_premio As Double

        If dt_premi_classifica.Rows.Count > 0 Then

            For j = 0 To dt_premi_classifica.Rows.Count - 1
                Try
                    valore_premio = Double.Parse(dt_premi_classifica.Rows(j).Item("premio"))
                Catch ex As Exception
                    valore_premio = Val(dt_premi_classifica.Rows(j).Item("premio"))
                End Try


                tot_premi = tot_premi + valore_premio
            Next
        End If

        Label5.Text = tot_premi

    End Sub

    ''' <summary>
    ''' Sets up the two DataGridView2 columns, type and criterion code. The cod_class 0 query gives
    ''' dt_criteri_classifica the full column set (min, max, n_tiratori and the rest) that new rows
    ''' need.
    ''' </summary>
    Private Sub creo_DGV2()

        DataGridView2.Columns.Clear()
        Dim c As Integer = 1
        Dim l As String = "tipo_criterio;cod_criterio"

        Dim titoli As String = Resources.Master.Resources.stringhe.Generic_Tipo & ";" & Resources.Master.Resources.stringhe.intest_Descrip 'Tipo - Descrizione"

        Dim L_c As String = "40;70"

        Dim indice As Integer = 1

        crea_colonne(DataGridView2, c, l, titoli, L_c, indice)  '------------------------------------------------------------

        dt_criteri_classifica = GetTable("SELECT * FROM tab_gare_classifiche_tipo WHERE cod_class=" & 0)

    End Sub

    ''' <summary>
    ''' Sets up the position and prize columns of DataGridView3. The cod_class 0 query gives
    ''' dt_premi_classifica its schema so TextBox1_Leave can add rows before any ranking is loaded.
    ''' </summary>
    Private Sub creo_DGV3()

        DataGridView3.Columns.Clear()
        Dim c As Integer = 1
        Dim l As String = "posizione;premio"

        Dim titoli As String = Resources.Master.Resources.stringhe.intest_pos & ";" & Resources.Master.Resources.stringhe.Generic_Premio 'Pos - Premio"

        Dim L_c As String = "35;55"


        Dim indice As Integer = 1

        crea_colonne(DataGridView3, c, l, titoli, L_c, indice)  '------------------------------------------------------------

        dt_premi_classifica = GetTable("SELECT posizione, premio FROM tab_gare_classifiche_premi WHERE cod_class=" & 0)

    End Sub

    ''' <summary>
    ''' Handles clicks on the checkbox column only. It toggles the cell by code, then rewrites the
    ''' race links by deleting every link for the race with it = 1 and inserting one for each
    ''' checked row. Example: with 301 and 302 checked, unchecking 302 leaves a single link row for
    ''' 301.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        If DataGridView1.CurrentCell.ColumnIndex = 2 Then

            If DataGridView1.CurrentCell.Value = True Then
                DataGridView1.CurrentCell.Value = False
            Else : DataGridView1.CurrentCell.Value = True
            End If

            Dim riga As Integer = DataGridView1.CurrentRow.Index
            '-----------------------------------------------------------------------------cancello
            Dim query As parametri_operate_db = New parametri_operate_db With {
                .query_operate = "DELETE FROM tab_gare_classifica WHERE gara = " & vg_gara_sel & "AND it= " & 1
            }
            ' Deleting all links before reinserting keeps tab_gare_classifica equal to the checked
            ' set, with no duplicate links.
            operate_db_multi(query)

            '---------------------------------------------------------------------------------------------------------------

            For j = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Rows(j).Cells(2).Value = True Then
                    Dim query1 As parametri_operate_db = New parametri_operate_db With {
                        .query_operate = "INSERT INTO tab_gare_classifica (gara, cod_class, it) values (" _
                              & vg_gara_sel & "," _
                              & DataGridView1.Rows(j).Cells(0).Value & "," _
                              & 1 & ")"
                    }
                    operate_db_multi(query1)
                End If
            Next
            ' Clicking a checkbox also opens that row's ranking for editing, which saves the
            ' previous one first. The linked codes are then reloaded so the race total reflects
            ' the new checkbox state.
            flag_activate = 1
            seleziono_classifica()
            dt_classifiche_sel = GetTable("SELECT cod_class FROM tab_gare_classifica WHERE gara= " & vg_gara_sel & "AND it= " & 1)
            aggiorna_premi_gara()
        End If


        ' Recorded for the Delete key handler, which acts on this row.
        riga_selezionata = DataGridView1.CurrentRow.Index

    End Sub

    ''' <summary>
    ''' Loads the clicked prize into TextBox1 for editing. appo_riga takes the position from column
    ''' 0, and appo_num2 = 1 switches TextBox1_Leave from append to edit mode; nothing happens while
    ''' no ranking is open.
    ''' </summary>
    Private Sub DataGridView3_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView3.CellMouseDoubleClick
        If appo_num1 = 0 Then
            Exit Sub
        End If
        appo_riga = DataGridView3.Item(0, DataGridView3.CurrentRow.Index).Value
        TextBox1.Text = DataGridView3.Item(1, DataGridView3.CurrentRow.Index).Value
        appo_num2 = 1
        Label9.Text = Resources.Master.Resources.stringhe.Generic_Posizione + "= " & appo_riga
    End Sub

    ''' <summary>
    ''' Commits a prize when TextBox1 loses focus. Empty or non-numeric text is ignored, and the
    ''' value is reformatted with two decimals. It then either appends, edits or deletes a row, and
    ''' saves the ranking immediately.
    ''' </summary>
    Private Sub TextBox1_Leave(sender As Object, e As EventArgs) Handles TextBox1.Leave
        '--------------INSERIMENTO PREMI CLASSIFICA----------------------------
        If appo_num1 = 0 Then
            Exit Sub
        End If
        If IsDBNull(TextBox1.Text) Then
            Exit Sub
        ElseIf TextBox1.Text = "" Then
            Exit Sub
        End If
        Dim f As Double
        '----------------------------------------------
        If Not IsNumeric(TextBox1.Text) Then Exit Sub
        f = CDbl(TextBox1.Text)
        TextBox1.Text = String.Format("{0:n2}", f)

        Dim valore_pos As Integer = 1
        '-----------------------------------
        If appo_num2 = 0 Then
            If f = 0 Then
                Exit Sub
            Else
                If dt_premi_classifica.Rows.Count > 0 Then
                    valore_pos = dt_premi_classifica.Rows.Count + 1
                End If
                Dim row1 As DataRow = dt_premi_classifica.NewRow
                row1.Item("posizione") = valore_pos
                row1.Item("premio") = TextBox1.Text
                dt_premi_classifica.Rows.Add(row1)
                dt_premi_classifica.AcceptChanges()
            End If
            '------------------------------------------------
        Else

            ' Edit mode: zero on the last position deletes that row; zero elsewhere is stored as a
            ' zero prize, so positions stay 1..n. The row index appo_riga - 1 assumes row order
            ' matches position order.
            If f = 0 And dt_premi_classifica.Rows.Count = appo_riga Then
                dt_premi_classifica.Rows(appo_riga - 1).Delete()
                dt_premi_classifica.AcceptChanges()
            Else
                dt_premi_classifica.Rows(appo_riga - 1).Item(1) = TextBox1.Text
            End If

            ' Edit mode ends after one change; the next entry appends again.
            TextBox1.Text = ""
            appo_num2 = 0
            Label9.Text = ""
        End If
        '------------------------------------------------------------------
        DataGridView3.DataSource = dt_premi_classifica
        TextBox1.Text = ""
        ' After the table changes, the ranking total is recalculated and the ranking saved. The
        ' race total is recomputed afterwards, because it reads prizes back from the database.
        aggiorna_premi()
        salva_classifica()
        aggiorna_premi_gara()
        ' Focus returns to TextBox1 for quick entry of the next prize.
        If TextBox1.CanSelect Then
            TextBox1.Select()
        End If
    End Sub

    ''' <summary>
    ''' Adds the double-clicked nation code (type NOC) to the ranking under edit. The five handlers
    ''' below repeat this for SP1, SP2, SP3, CLU and YER; each sets the type, the code from column 0
    ''' and valore_open_complesso = 0, then calls aggiorno_dt_criteri_classifica.
    ''' </summary>
    Private Sub DataGridView6_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView6.CellMouseDoubleClick

        If appo_num1 = 0 Then
            Exit Sub
        End If

        valore_criterio = DataGridView6.Item(0, DataGridView6.CurrentRow.Index).Value.ToString()
        valore_open_complesso = 0
        tipo_criterio = "NOC"
        aggiorno_dt_criteri_classifica()

    End Sub

    ''' <summary>
    ''' SP1 codes, same flow as the NOC grid.
    ''' </summary>
    Private Sub DataGridView7_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView7.CellMouseDoubleClick

        If appo_num1 = 0 Then
            Exit Sub
        End If

        valore_criterio = DataGridView7.Item(0, DataGridView7.CurrentRow.Index).Value.ToString()
        valore_open_complesso = 0
        tipo_criterio = "SP1"
        aggiorno_dt_criteri_classifica()

    End Sub

    ''' <summary>
    ''' SP2 codes, same flow as the NOC grid.
    ''' </summary>
    Private Sub DataGridView8_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView8.CellMouseDoubleClick

        If appo_num1 = 0 Then
            Exit Sub
        End If

        valore_criterio = DataGridView8.Item(0, DataGridView8.CurrentRow.Index).Value.ToString()
        valore_open_complesso = 0
        tipo_criterio = "SP2"
        aggiorno_dt_criteri_classifica()

    End Sub

    ''' <summary>
    ''' SP3 codes, same flow as the NOC grid.
    ''' </summary>
    Private Sub DataGridView9_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView9.CellMouseDoubleClick

        If appo_num1 = 0 Then
            Exit Sub
        End If

        valore_criterio = DataGridView9.Item(0, DataGridView9.CurrentRow.Index).Value.ToString()
        valore_open_complesso = 0
        tipo_criterio = "SP3"
        aggiorno_dt_criteri_classifica()

    End Sub

    ''' <summary>
    ''' CLU codes, same flow as the NOC grid.
    ''' </summary>
    Private Sub DataGridView10_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView10.CellMouseDoubleClick

        If appo_num1 = 0 Then
            Exit Sub
        End If

        valore_criterio = DataGridView10.Item(0, DataGridView10.CurrentRow.Index).Value.ToString()
        valore_open_complesso = 0
        tipo_criterio = "CLU"
        aggiorno_dt_criteri_classifica()

    End Sub

    ''' <summary>
    ''' YER codes, same flow as the NOC grid.
    ''' </summary>
    Private Sub DataGridView11_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView11.CellMouseDoubleClick

        If appo_num1 = 0 Then
            Exit Sub
        End If

        valore_criterio = DataGridView11.Item(0, DataGridView11.CurrentRow.Index).Value.ToString()
        valore_open_complesso = 0
        tipo_criterio = "YER"

        aggiorno_dt_criteri_classifica()


    End Sub

    ''' <summary>
    ''' Appends the picked criterion to dt_criteri_classifica unless the same type and code pair is
    ''' already there. The row's min, max and n_tiratori depend on the team mode. For a ranking
    ''' still in creation, the first criterion triggers a save and a list rebuild. Other additions
    ''' stay in memory until the next salva_classifica call.
    ''' </summary>
    Private Sub aggiorno_dt_criteri_classifica()
        'verifico criterio/descr.
        'verifico non già inserito
        'aggiorno datagrid

        If valore_open_complesso > 0 And RadioButton2.Checked = False Then
            Dim ms As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msgoperazioneno, 3, Resources.Master.Resources.stringhe.open_complesso_no, "")
            ms.ShowDialog()
            Exit Sub
        End If

        If dt_criteri_classifica.Rows.Count > 0 Then
            For y = 0 To dt_criteri_classifica.Rows.Count - 1
                If dt_criteri_classifica.Rows(y).Item("tipo_criterio") = tipo_criterio And dt_criteri_classifica.Rows(y).Item("cod_criterio") = valore_criterio Then
                    MsgBox(Resources.Master.Resources.stringhe.F_G_Gare_Class_msg3, MsgBoxStyle.Information, "Multi-Pull") ': "Criterio Già Inserito")
                    Exit Sub
                End If
            Next
        End If

        Dim row As DataRow = dt_criteri_classifica.NewRow
        row.Item("tipo_criterio") = tipo_criterio
        row.Item("cod_criterio") = valore_criterio

        ' An empty shooter count defaults to 3.
        If C_Mask2.MaskedTextBox1.Text = "" Then C_Mask2.MaskedTextBox1.Text = 3

        n_tiratori = C_Mask2.MaskedTextBox1.Text
        ' A value of 1 is raised to 2, which keeps the ranking inside the n_tiratori > 1 filter
        ' that creo_tabella_classifiche uses to list rankings.
        If n_tiratori = 1 Then
            n_tiratori = 2
        End If

        If RadioButton1.Checked = True Then

            ' Fixed team: min and max are 0, and the boxes show the same values.
            row.Item("min") = 0
            row.Item("max") = 0
            C_Mask3.MaskedTextBox1.Text = 0
            C_Mask4.MaskedTextBox1.Text = 0
            row.Item("n_tiratori") = n_tiratori
        Else
            ' Open team: the row starts with min 2 and max 3, and the boxes are shown with these
            ' values for adjustment. This criterion becomes the current one, shown in Label14, so
            ' the min/max Leave handlers update this row.
            row.Item("min") = 2
            row.Item("max") = 3
            C_Mask3.MaskedTextBox1.Text = 2
            C_Mask4.MaskedTextBox1.Text = 3
            row.Item("n_tiratori") = 3

            Label14.Text = tipo_criterio & " / " & valore_criterio
            C_Mask3.MaskedTextBox1.Visible = True
            C_Mask4.MaskedTextBox1.Visible = True
            Label11.Visible = True
            Label12.Visible = True

        End If


        dt_criteri_classifica.Rows.Add(row)
        dt_criteri_classifica.AcceptChanges()
        DataGridView2.DataSource = dt_criteri_classifica

        ' A new ranking exists in tab_gare_classifiche_tipo only once it has a criterion row.
        ' Saving here and rebuilding makes its code appear in DataGridView1.
        If flag_nuova_class = 1 Then
            flag_nuova_class = 0

            nome_class_in_lavorazione = Label1.Text

            salva_classifica()


            creo_tabella_classifiche()
        End If

    End Sub

    ''' <summary>
    ''' Persists the ranking appo_num1 by deleting its criterion rows and reinserting one per row of
    ''' dt_criteri_classifica, then doing the same for its prizes from DataGridView3. If the
    ''' criteria table is empty, the ranking's type rows are all removed, so the next list rebuild
    ''' no longer shows it.
    ''' </summary>
    Private Sub salva_classifica()

        '--------------CANCELLO CLASSIFICI GIA PRESENTI SU DB-------------------------

        '---tipo_classifica

        Dim query1 As parametri_operate_db = New parametri_operate_db With {
            .query_operate = "DELETE FROM tab_gare_classifiche_tipo WHERE cod_class = " & appo_num1
        }
        operate_db_multi(query1)

        Dim query2 As parametri_operate_db = New parametri_operate_db
        Dim cb As Integer = 0

        If CheckBox1.Checked = True Then
            cb = 1
        End If

        Dim finale As Integer = 0

        ' finale is 1 or 2 only when exactly one of the two checkboxes is ticked; their handlers
        ' keep them exclusive, so both ticked does not normally occur and gives 0.
        If CheckBox2.Checked = True And CheckBox3.Checked = False Then
            finale = 1
        ElseIf CheckBox2.Checked = False And CheckBox3.Checked = True Then
            finale = 2
        End If

        Dim tipo_team As Integer = 0
        If RadioButton2.Checked = True Then tipo_team = 1

        ' Name, n_tiratori, tipo_team, cb and finale are the same on every inserted row; only
        ' type, code, min and max vary per criterion.
        For j = 0 To dt_criteri_classifica.Rows.Count - 1
            query2.query_operate = "INSERT INTO tab_gare_classifiche_tipo (cod_class, gruppo, tipo_criterio, cod_criterio, n_tiratori, min, max, tipo_team, cb, finale) values (" _
                              & appo_num1 & ", '" _
                              & testo_sql(nome_class_in_lavorazione) & "', '" _
                              & testo_sql(dt_criteri_classifica.Rows(j).Item("tipo_criterio")) & "', '" _
                              & testo_sql(dt_criteri_classifica.Rows(j).Item("cod_criterio")) & "', " _
                              & n_tiratori & ", " _
                              & dt_criteri_classifica.Rows(j).Item("min") & ", " _
                              & dt_criteri_classifica.Rows(j).Item("max") & ", " _
                              & tipo_team & ", " _
                              & cb & ", " _
                              & finale & ")"
            operate_db_multi(query2)

        Next

        '---premi classifica
        Dim query3 As parametri_operate_db = New parametri_operate_db With {
            .query_operate = "DELETE FROM tab_gare_classifiche_premi WHERE cod_class = " & appo_num1
        }
        operate_db_multi(query3)

        Dim query4 As parametri_operate_db = New parametri_operate_db

        ' Prizes are read from the grid bound to dt_premi_classifica. Cell 0 is the position,
        ' written unquoted, and cell 1 is the prize text, written quoted.
        For y = 0 To DataGridView3.Rows.Count - 1


            query4.query_operate = "INSERT INTO tab_gare_classifiche_premi (cod_class, posizione, premio) values (" _
                                   & appo_num1 & ", " _
                                   & DataGridView3.Rows(y).Cells(0).Value & ", '" _
                                   & testo_sql(DataGridView3.Rows(y).Cells(1).Value) & "')"
            operate_db_multi(query4)

        Next


    End Sub

    ''' <summary>
    ''' Doubles single quotes so a text value can sit inside a quoted SQL literal. Example: O'Neil
    ''' becomes O''Neil; Nothing or DBNull gives an empty string through Convert.ToString.
    ''' </summary>
    Private Function testo_sql(ByVal valore As Object) As String
        'raddoppio gli apici per i valori di testo nelle query
        Return Replace(Convert.ToString(valore), "'", "''")
    End Function

    Private Sub DataGridView1_KeyUp(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyUp
        ' Removes the ranking on row riga_selezionata from the database. Its links in
        ' tab_gare_classifica for every race go, along with its criteria, its prizes and its
        ' tab_gare_team_speciali rows. The team rows stored with cod_class 0 are removed too.
        If e.KeyCode = Keys.Delete Then

            Dim y As Integer = DataGridView1.Item(0, riga_selezionata).Value

            Dim query1 As parametri_operate_db = New parametri_operate_db With {
                .query_operate = "DELETE FROM tab_gare_classifica WHERE cod_class = " & y
            }
            operate_db_multi(query1)

            Dim query2 As parametri_operate_db = New parametri_operate_db With {
                .query_operate = "DELETE FROM tab_gare_classifiche_tipo WHERE cod_class = " & y
            }
            operate_db_multi(query2)


            Dim query3 As parametri_operate_db = New parametri_operate_db With {
                .query_operate = "DELETE FROM tab_gare_classifiche_premi WHERE cod_class = " & y
            }
            operate_db_multi(query3)


            Dim query4 As parametri_operate_db = New parametri_operate_db With {
                .query_operate = "DELETE FROM tab_gare_team_speciali WHERE cod_class = " & y
            }
            operate_db_multi(query4)

            Dim query5 As parametri_operate_db = New parametri_operate_db With {
                .query_operate = "DELETE FROM tab_gare_team_speciali WHERE cod_class = " & 0
            }
            operate_db_multi(query5)

            ' When the deleted ranking is the one under edit, the in-memory criteria and prizes
            ' are emptied so the grids stop showing it. appo_num1 keeps its value.
            If appo_num1 = y Then
                dt_criteri_classifica.Rows.Clear()
                dt_premi_classifica.Rows.Clear()
                DataGridView2.DataSource = dt_criteri_classifica
                DataGridView3.DataSource = dt_premi_classifica
                GroupBox2.Text = " ------ "
            End If

            ' The list is rebuilt from the database, so the deleted code disappears and the race
            ' total is recalculated.
            creo_tabella_classifiche()
            Label1.Text = ""

        End If
    End Sub

    Private Sub DataGridView2_KeyUp(sender As Object, e As KeyEventArgs) Handles DataGridView2.KeyUp
        ' Delete in DataGridView2 removes the criterion whose type and code match the current row.
        ' It acts only when exactly one row matches, then saves the ranking at once.
        If e.KeyCode = Keys.Delete Then

            If dt_criteri_classifica.Rows.Count > 0 Then

                Dim tipo_criterio As String = DataGridView2.Item(0, DataGridView2.CurrentRow.Index).Value.ToString()
                Dim cod_criterio As String = DataGridView2.Item(1, DataGridView2.CurrentRow.Index).Value.ToString()

                Dim filtro As DataRow() = dt_criteri_classifica.Select("tipo_criterio='" & tipo_criterio & "' AND cod_criterio='" & cod_criterio & "'")
                If filtro.Count = 1 Then
                    filtro(0).Delete()
                    dt_criteri_classifica.AcceptChanges()
                End If

                DataGridView2.DataSource = dt_criteri_classifica

                salva_classifica()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Creates a new ranking. The name is read from appo after the dialog closes and shown in
    ''' proper case in Label1, and an empty name cancels. The ranking being edited is saved first.
    ''' The new ranking gets the lowest free code from 301 upward, and the editing tables are
    ''' emptied. Nothing is written until its first criterion is added.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Dim appo_aiut As New F_G_Gare_Class_New("New Team Classification")
        appo_aiut.ShowDialog()

        Label1.Text = StrConv(appo, VbStrConv.ProperCase)

        If appo = "" Then Exit Sub

        If appo_num1 > 0 Then
            salva_classifica()
        End If
        '-------------------------------------------------------------------------------
        'assegno valore nuova classifica però devo verificarne disponibiltà
        Dim num As Integer = 301

        ' Codes above 300 already in use decide the new code.
        Dim dt_codici_usati As DataTable = GetTable("SELECT DISTINCT cod_class FROM tab_gare_classifiche_tipo WHERE cod_class>" & 300)
        appo_num1 = num

        If dt_codici_usati.Rows.Count > 0 Then

            ' Example: used codes 301, 302 and 304 give a first guess of 3 + 301 = 304. The loop
            ' then finds 303 missing and picks it. With 301 to 303 all used, no gap is found and
            ' 304 stays.
            appo_num1 = dt_codici_usati.Rows.Count + num

            For k = 0 To dt_codici_usati.Rows.Count - 1
                Dim filtro_premi As DataRow() = dt_codici_usati.Select("cod_class=" & k + num)
                If filtro_premi.Length = 0 Then
                    appo_num1 = k + num
                    Exit For
                End If
            Next
        End If
        GroupBox2.Text = appo_num1 & " - " & Label1.Text
        dt_criteri_classifica.Rows.Clear()
        dt_premi_classifica.Rows.Clear()
        DataGridView2.DataSource = dt_criteri_classifica
        DataGridView3.DataSource = dt_premi_classifica


        ' A new ranking starts as a fixed team of 3 shooters; the count-back and final checkboxes
        ' keep their current state.
        RadioButton1.Checked = True
        RadioButton2.Checked = False
        C_Mask2.MaskedTextBox1.Text = 3

        '-----------------------------------------------------------------------
        flag_nuova_class = 1


    End Sub

    ''' <summary>
    ''' Makes the double-clicked criterion the current one and shows its min and max. The min/max
    ''' fields are visible only in open mode, so C_Mask3_Leave and C_Mask4_Leave edit this row.
    ''' </summary>
    Private Sub DataGridView2_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView2.CellMouseDoubleClick


        tipo_criterio = DataGridView2.Item(0, DataGridView2.CurrentRow.Index).Value.ToString()
        valore_criterio = DataGridView2.Item(1, DataGridView2.CurrentRow.Index).Value.ToString()


        Dim filtro_criteri As DataRow() = dt_criteri_classifica.Select("tipo_criterio= '" & tipo_criterio & "' AND cod_criterio= '" & valore_criterio & "'")

        If filtro_criteri.Count > 0 Then

            C_Mask3.MaskedTextBox1.Text = Convert.ToString(filtro_criteri(0).Item("min"))
            C_Mask4.MaskedTextBox1.Text = Convert.ToString(filtro_criteri(0).Item("max"))
            Label14.Text = tipo_criterio & " / " & valore_criterio
            C_Mask3.MaskedTextBox1.Visible = RadioButton2.Checked
            C_Mask4.MaskedTextBox1.Visible = RadioButton2.Checked
            Label11.Visible = RadioButton2.Checked
            Label12.Visible = RadioButton2.Checked
        Else
            C_Mask3.MaskedTextBox1.Text = ""
            C_Mask4.MaskedTextBox1.Text = ""
            Label14.Text = ""
        End If


    End Sub

    ''' <summary>
    ''' In open mode, writes both boxes into the current criterion's row whenever the max box loses
    ''' focus. Val turns empty text into 0. The change is in memory only and is saved by the next
    ''' salva_classifica call.
    ''' </summary>
    Private Sub C_Mask4_Leave(sender As Object, e As EventArgs) Handles C_Mask4.Leave
        If RadioButton2.Checked = False Then
            Exit Sub
        End If

        If dt_criteri_classifica.Rows.Count > 0 Then
            For y = 0 To dt_criteri_classifica.Rows.Count - 1
                If dt_criteri_classifica.Rows(y).Item("tipo_criterio") = tipo_criterio And dt_criteri_classifica.Rows(y).Item("cod_criterio") = valore_criterio Then
                    dt_criteri_classifica.Rows(y).Item("min") = Val(C_Mask3.MaskedTextBox1.Text)
                    dt_criteri_classifica.Rows(y).Item("max") = Val(C_Mask4.MaskedTextBox1.Text)
                    Exit For
                End If
            Next
        End If

    End Sub


    ''' <summary>
    ''' Same update as C_Mask4_Leave, triggered from the min box, so editing either box keeps both
    ''' columns of the row in step.
    ''' </summary>
    Private Sub C_Mask3_Leave(sender As Object, e As EventArgs) Handles C_Mask3.Leave
        If RadioButton2.Checked = False Then
            Exit Sub
        End If

        If dt_criteri_classifica.Rows.Count > 0 Then
            For y = 0 To dt_criteri_classifica.Rows.Count - 1
                If dt_criteri_classifica.Rows(y).Item("tipo_criterio") = tipo_criterio And dt_criteri_classifica.Rows(y).Item("cod_criterio") = valore_criterio Then
                    dt_criteri_classifica.Rows(y).Item("min") = Val(C_Mask3.MaskedTextBox1.Text)
                    dt_criteri_classifica.Rows(y).Item("max") = Val(C_Mask4.MaskedTextBox1.Text)
                    Exit For
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Only RadioButton1 is handled; unchecking it shows the open-team fields and clears their
    ''' boxes.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            Team_open_invisibile()
        Else
            Team_open_visibile()
        End If
    End Sub

    ''' <summary>
    ''' Updates n_tiratori from the shooter box; empty text is ignored. The new count reaches the
    ''' database with the next save.
    ''' </summary>
    Private Sub C_Mask2_Leave(sender As Object, e As EventArgs) Handles C_Mask2.Leave
        If C_Mask2.MaskedTextBox1.Text = "" Then Exit Sub
        n_tiratori = C_Mask2.MaskedTextBox1.Text
    End Sub

    ''' <summary>
    ''' Removes every prize of the ranking under edit. The removal is saved at once when a ranking
    ''' is open, and both totals are refreshed.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        dt_premi_classifica.Rows.Clear()
        DataGridView3.DataSource = dt_premi_classifica
        TextBox1.Text = ""
        appo_num2 = 0
        '-----------------------------------
        aggiorna_premi()
        If appo_num1 > 0 Then
            salva_classifica()
        End If
        aggiorna_premi_gara()
        If TextBox1.CanSelect Then
            TextBox1.Select()
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        ' Ticking one final checkbox unticks the other, so salva_classifica sees at most one of
        ' them checked.
        If CheckBox2.Checked = True Then CheckBox3.Checked = False
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then CheckBox2.Checked = False
    End Sub

    ''' <summary>
    ''' Saves the ranking under edit, then rechecks every shooter of the race that has a
    ''' special-team description. For each matching row of tab_gare_team_speciali,
    ''' verifico_appartenenza_team tests the shooter's category, qualification, nation and SP1 to
    ''' YER codes against that row's ranking. A result of 0 clears team_speciale both in ds_tiratori
    ''' and in tab_tiratori.
    ''' </summary>
    Private Sub F_G_Gare_Class_Team_Naz_Speciali_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Cursor = Cursors.WaitCursor
        If appo_num1 > 0 Then
            'devo aggiornare la classifica 
            salva_classifica()
        End If

        '-------------------------------------------------------
        'aggiorno criteri speciali su db
        Dim ris1 As DataRow() = ds_tiratori.Select("gara=" & vg_gara_sel & " AND team_speciale<>'" & "" & "'")
        ' Shooters with an empty team_speciale are excluded by the Select, so only labeled
        ' shooters are rechecked.
        Dim dt_team As DataTable
        If ris1.Length > 0 Then
            For k = 0 To ris1.Length - 1
                dt_team = GetTable("SELECT * FROM tab_gare_team_speciali WHERE gara= " & vg_gara_sel & " AND descrizione='" & testo_sql(ris1(k).Item("team_speciale")) & "'")
                If dt_team.Rows.Count > 0 Then
                    For i = 0 To dt_team.Rows.Count - 1
                        Dim appartenenza As Integer = verifico_appartenenza_team(dt_team.Rows(i).Item("cod_class"), ris1(k).Item("cat"), ris1(k).Item("qua"), ris1(k).Item("naz"), ris1(k).Item("sp1"), ris1(k).Item("sp2"), ris1(k).Item("sp3"), ris1(k).Item("clu"), ris1(k).Item("yer"))
                        If appartenenza = 0 Then
                            ris1(k).Item("team_speciale") = ""
                            ds_tiratori.AcceptChanges()
                            'devo poi cancellare dicitura su tiratori
                            Dim query1 As parametri_operate_db = New parametri_operate_db With {
                                .query_operate = "UPDATE tab_tiratori SET team_speciale ='' WHERE gara =" & vg_gara_sel & " AND pettorale= " & ris1(k).Item("pettorale")
                            }
                            operate_db_multi(query1)
                            '-----------------------------------------------------------

                        End If
                    Next
                End If

            Next
        End If


        ' flag_activate is set to 4, then the cursor is restored and the form disposed.
        flag_activate = 4
        Cursor = Cursors.Arrow
        Dispose()

    End Sub
End Class
