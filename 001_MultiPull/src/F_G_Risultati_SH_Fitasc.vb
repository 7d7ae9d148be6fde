' Lets the user enter shoot-off (barrage) scores for one shooter of the selected race, in up to
' five slots, and pick for each slot which classifications it applies to. The serie radio buttons
' choose the barrage (SQ, SF or SS), and ricerca_tiratore finds the shooter by bib or by name and
' loads any stored scores and codes. The slot codes live in codice_sh_singolo, and posiz_sh points
' at the active slot. Entering a score box makes it the active slot, so grid clicks edit that
' slot's codes. Button3 packs the scores into a "+"-separated string and the codes into a
' ";A;"-separated string, the same formats ricerca_tiratore splits when loading.
Imports System.IO
Public Class F_G_Risultati_SH_Fitasc
    ''' <summary>
    ''' Pettorale of the shooter last found; Button3 saves the results under it.
    ''' </summary>
    Dim memo_pettorale As Integer = 0
    Dim cod_class_selezionata As Integer
    Dim nome_class_selezionata As String
    Dim cat_class_selezionata As String
    ''' <summary>
    ''' Stays 0 until the first save, which looks it up once and keeps it for the rest of the form's
    ''' life.
    ''' </summary>
    Dim codice_disciplina As Integer = 0
    ''' <summary>
    ''' Active shoot-off slot, 1 to 5, matching C_Mask2..C_Mask6 and codice_sh_singolo(posiz_sh -
    ''' 1).
    ''' </summary>
    Dim posiz_sh As Integer = 1
    ''' <summary>
    ''' One entry per slot, each a ";"-joined list of classification or team codes, such as "3;7".
    ''' ReDim in Load makes indexes 0 to 5, and the code uses 0 to 4.
    ''' </summary>
    Dim codice_sh_singolo() As String

    Private Sub F_G_Risultati_SH_Fitasc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The menu timer stays off while this form is open; FormClosing turns it back on.
        epmenu.Timer1.Enabled = False
        Me.Text = Resources.Master.Resources.stringhe.Generic_Risultati & " - " & Resources.Master.Resources.stringhe.Generic_Barrage
        Me.Icon = My.Resources.cerchi_new
        Button4.Image = Generiche_Tutte.Immagine_Pulsante_Help(Button4.Width, Button4.Height)
        GroupBox1.Text = Resources.Master.Resources.stringhe.Generic_Ricerca
        Label7.Text = Resources.Master.Resources.stringhe.Generic_Gara
        Label8.Text = Resources.Master.Resources.stringhe.intest_dor
        Label2.Text = Resources.Master.Resources.stringhe.intest_dor
        Label18.Text = Resources.Master.Resources.stringhe.Generic_Nome
        Label10.Text = Resources.Master.Resources.stringhe.F_G_Risultati_load6
        Label11.Text = Resources.Master.Resources.stringhe.Generic_Cognome
        ' The label over LabelNaz1 names the field ricerca_tiratore shows there for individuals:
        ' category, qualification, both, or nation, with the same vg_flag_vis cases.
        Select Case vg_flag_vis
            Case 0, 10
                Label3.Text = Resources.Master.Resources.stringhe.intest_cat
            Case 1, 11
                Label3.Text = Resources.Master.Resources.stringhe.intest_qua
            Case 2, 12
                Label3.Text = Resources.Master.Resources.stringhe.intest_cq
            Case 3, 13
                Label3.Text = Resources.Master.Resources.stringhe.intest_naz
        End Select
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Ricerca
        Button2.Text = Resources.Master.Resources.stringhe.F_G_Risultati_load9
        Button3.Text = Resources.Master.Resources.stringhe.Generic_Salva
        RadioButton1.Text = Resources.Master.Resources.stringhe.Generic_Barrage & "-" & Resources.Master.Resources.stringhe.Generic_Qualifica & ":"
        ' Only team races get captions for the second and third serie buttons.
        If vg_tipo_team > 0 Then
            RadioButton2.Text = Resources.Master.Resources.stringhe.Generic_Barrage & "-" & Resources.Master.Resources.stringhe.Generic_oro & ":"
            RadioButton3.Text = Resources.Master.Resources.stringhe.Generic_Barrage & "-" & Resources.Master.Resources.stringhe.Generic_bronzo & ":"
        End If
        If vg_tools = 1 Then
            ToolTip1.SetToolTip(C_Mask1, Resources.Master.Resources.stringhe.F_G_Risultati_load7)
            ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.F_G_Risultati_load5)
        End If
        Select Case vg_lingua
            Case 1
                Dim path_help As String = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm")
                If System.IO.File.Exists(path_help) Then
                    Me.HelpProvider1.HelpNamespace = Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm")
                    Me.HelpProvider1.SetHelpNavigator(Me, Windows.Forms.HelpNavigator.TopicId)
                    Dim helpid_1 As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_SHOOT_OFF
                    Me.HelpProvider1.SetHelpKeyword(Me, helpid_1)
                End If
            Case Else
                Dim path_help As String = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm")
                If System.IO.File.Exists(path_help) Then
                    Me.HelpProvider1.HelpNamespace = Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm")
                    Me.HelpProvider1.SetHelpNavigator(Me, Windows.Forms.HelpNavigator.TopicId)
                    Dim helpid_1 As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_SHOOT_OFF
                    Me.HelpProvider1.SetHelpKeyword(Me, helpid_1)
                End If
        End Select
        ' Must come before disabilito_risultati and any search, since both write
        ' codice_sh_singolo(0) to (4).
        ReDim codice_sh_singolo(5)
        disabilito_risultati(1)
        ' If this changes the check state, RadioButton1_CheckedChanged runs, and so does a search
        ' with ricerca_tiratore(0).
        RadioButton1.Checked = True
        RadioButton2.Checked = False
        RadioButton3.Checked = False
        coloro_mask()

        ' If the race already has rows with serie 'F', the form opens on the second serie button
        ' instead, which again starts a search through its CheckedChanged handler.
        Dim ris_sh_sq() As DataRow = ds_risultati.Select("gara=" & vg_gara_sel & " AND serie='F'")
        If ris_sh_sq.Length > 0 Then
            RadioButton1.Checked = False
            RadioButton2.Checked = True
        End If

        '----------------------------------------------------------------------------------------------------------------------
        'correggo problema combobox che non visualizza elementi a causa di filtro SQL non sempre visibile o usabile
        'conseguenza della modifica della query totale per visualizzare tutte le gare sempre 

        ComboBox1.Items.Clear()
        ' Each item reads "code - description", the text ComboBox1_SelectionChangeCommitted splits
        ' on "-". The item for the current race is preselected.
        If dt_gare_ddg.Rows.Count > 0 Then
            For i As Integer = 0 To dt_gare_ddg.Rows.Count - 1
                ComboBox1.Items.Add(dt_gare_ddg.Rows(i).Item("gara") & " - " & dt_gare_ddg.Rows(i).Item("desgara"))
                If dt_gare_ddg.Rows(i).Item("gara") = vg_gara_sel Then
                    ComboBox1.SelectedIndex = i
                End If
            Next
        Else
            ComboBox1.Items.Add(Resources.Master.Resources.stringhe.DC_Squadre_msg4 & " " & Resources.Master.Resources.stringhe.Generic_Gara)
            ComboBox1.SelectedIndex = 0
            Dim msg_ok As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msgattenzione, 3, Resources.Master.Resources.stringhe.F_G_Class_msg1, "")
            msg_ok.ShowDialog()
            epmenu.Timer1.Enabled = True
            ' With no race to show, the close is posted through BeginInvoke so it runs once Load
            ' has returned, and the timer is turned back on here because of that.
            Me.BeginInvoke(New MethodInvoker(AddressOf Close))
        End If

        '---------------------------------------------------------------
        ricerca_tiratore(1)
    End Sub
    ''' <summary>
    ''' Puts every score box back to the control colour, then paints only the active one green. A
    ''' posiz_sh outside 1 to 5 leaves all five grey.
    ''' </summary>
    Private Sub coloro_mask()
        C_Mask2.MaskedTextBox1.BackColor = Color.FromKnownColor(KnownColor.Control)
        C_Mask3.MaskedTextBox1.BackColor = Color.FromKnownColor(KnownColor.Control)
        C_Mask4.MaskedTextBox1.BackColor = Color.FromKnownColor(KnownColor.Control)
        C_Mask5.MaskedTextBox1.BackColor = Color.FromKnownColor(KnownColor.Control)
        C_Mask6.MaskedTextBox1.BackColor = Color.FromKnownColor(KnownColor.Control)
        ' Case n paints C_Mask(n+1), the box of slot n.
        Select Case posiz_sh
            Case 1
                C_Mask2.MaskedTextBox1.BackColor = Color.PaleGreen
            Case 2
                C_Mask3.MaskedTextBox1.BackColor = Color.PaleGreen
            Case 3
                C_Mask4.MaskedTextBox1.BackColor = Color.PaleGreen
            Case 4
                C_Mask5.MaskedTextBox1.BackColor = Color.PaleGreen
            Case 5
                C_Mask6.MaskedTextBox1.BackColor = Color.PaleGreen
        End Select
    End Sub
    ''' <summary>
    ''' Rebuilds DataGridView1 with the codes a slot can use and ticks those listed in codici, a
    ''' ";"-joined string. For codici "3;7", the rows with code 3 and code 7 get a checked box.
    ''' </summary>
    Private Sub aggiorna_DGV1(ByVal codici As String)
        DataGridView1.Visible = True
        Dim dt_1 As DataTable
        Dim dt_2 As DataTable
        If vg_tipo_team = 0 Then
            ' Individual race: the single-shooter CAT and QUA classification types, reduced below
            ' to those present in tab_gare_classifica for this race with it = 0.
            dt_1 = GetTable("SELECT DISTINCT cod_class, gruppo FROM tab_gare_classifiche_tipo WHERE n_tiratori= 1 AND (tipo_criterio='CAT' OR tipo_criterio='QUA')")
            dt_2 = GetTable("SELECT cod_class FROM tab_gare_classifica WHERE gara= " & vg_gara_sel & " AND it= " & 0)
            If dt_1.Rows.Count > 0 Then
                ' The loop runs backwards because Delete followed by AcceptChanges takes the row
                ' out of the table, which would shift the rows not yet visited in a forward loop.
                For i As Integer = dt_1.Rows.Count - 1 To 0 Step -1
                    Dim trovato As Integer = 0
                    For j As Integer = 0 To dt_2.Rows.Count - 1
                        If dt_1.Rows(i).Item("cod_class") = dt_2.Rows(j).Item("cod_class") Then
                            trovato = 1
                            Exit For
                        End If
                    Next
                    If trovato = 0 Then
                        dt_1.Rows(i).Delete()
                        dt_1.AcceptChanges()
                    End If
                Next
            End If
        End If
        ' Team races list team codes instead, keeping only rows whose cod_team equals vg_cod_team.
        ' vg_DB_tipo is set to 0 and saved to the config before the query.
        If vg_tipo_team = 1 Then
            vg_DB_tipo = 0
            ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_DB_tipo)
            dt_1 = GetTable("SELECT DISTINCT cod_team, tipologia FROM tab_gare_mixteam")
            If dt_1.Rows.Count > 0 Then
                For i As Integer = dt_1.Rows.Count - 1 To 0 Step -1
                    If dt_1.Rows(i).Item("cod_team") <> vg_cod_team Then
                        dt_1.Rows(i).Delete()
                        dt_1.AcceptChanges()
                    End If
                Next
            End If
        End If
        If vg_tipo_team = 2 Then
            vg_DB_tipo = 0
            ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_DB_tipo)
            dt_1 = GetTable("SELECT DISTINCT cod_team, tipologia FROM tab_gare_team")
            If dt_1.Rows.Count > 0 Then
                For i As Integer = dt_1.Rows.Count - 1 To 0 Step -1
                    If dt_1.Rows(i).Item("cod_team") <> vg_cod_team Then
                        dt_1.Rows(i).Delete()
                        dt_1.AcceptChanges()
                    End If
                Next
            End If
        End If
        'scorro datagrid e salvo codice
        dt_1.Columns.Add("sino")
        For i As Integer = 0 To dt_1.Rows.Count - 1
            dt_1.Rows(i).Item("sino") = Resources.Master.Resources.stringhe.DC_Squadre_msg4
        Next
        ' Each code in codici marks at most one row, the first with the same code. Codes with no
        ' matching row are ignored.
        If codici <> "" Then
            Dim codice_split() As String
            codice_split = Split(codici, ";")
            If codice_split.Length > 0 Then
                For i As Integer = 0 To codice_split.Length - 1
                    For j As Integer = 0 To dt_1.Rows.Count - 1
                        If vg_tipo_team = 0 Then
                            If dt_1.Rows(j).Item("cod_class") = codice_split(i) Then
                                dt_1.Rows(j).Item("sino") = Resources.Master.Resources.stringhe.DC_Squadre_msg5
                                dt_1.AcceptChanges()
                                Exit For
                            End If
                        Else
                            If dt_1.Rows(j).Item("cod_team") = codice_split(i) Then
                                dt_1.Rows(j).Item("sino") = Resources.Master.Resources.stringhe.DC_Squadre_msg5
                                dt_1.AcceptChanges()
                                Exit For
                            End If
                        End If

                    Next
                Next
            End If
        End If
        DataGridView1.Columns.Clear()
        ' Two text columns, code and name. For team races they carry cod_team and tipologia, so
        ' column 0 always holds the code CellClick reads.
        crea_colonne(DataGridView1, 1, "cod_class;gruppo", Resources.Master.Resources.stringhe.intest_cod & ";" & Resources.Master.Resources.stringhe.Generic_Nome, "40;90", 1)
        ' The checkbox column is added third, so it is cell index 2, the only column CellClick
        ' reacts to.
        Dim CheckBoxColumn As New DataGridViewCheckBoxColumn
        DataGridView1.Columns.Add(CheckBoxColumn)
        CheckBoxColumn.HeaderText = Resources.Master.Resources.stringhe.intest_usata
        CheckBoxColumn.Name = "chk"
        CheckBoxColumn.Width = 70
        If dt_1.Rows.Count > 0 Then
            For i As Integer = 0 To dt_1.Rows.Count - 1
                If vg_tipo_team = 0 Then
                    Dim appoggio() As String = {dt_1.Rows(i).Item("cod_class"), dt_1.Rows(i).Item("gruppo")}
                    DataGridView1.Rows.Add(appoggio)
                Else
                    Dim appoggio() As String = {dt_1.Rows(i).Item("cod_team"), dt_1.Rows(i).Item("tipologia")}
                    DataGridView1.Rows.Add(appoggio)
                End If

                ' Grid row i is filled from dt_1 row i, so the tick follows the same index.
                If dt_1.Rows(i).Item("sino") = Resources.Master.Resources.stringhe.DC_Squadre_msg5 Then
                    DataGridView1.Rows(i).Cells(2).Value = True
                Else
                    DataGridView1.Rows(i).Cells(2).Value = False
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' A click on the checkbox column flips the tick and adds the row's code to the active slot, or
    ''' removes it from that slot, then refreshes the slot labels.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Dim riga As Integer = DataGridView1.CurrentCellAddress.Y
        '-------------------------------------------------------------------
        If DataGridView1.CurrentCell.ColumnIndex = 2 Then
            If DataGridView1.CurrentCell.Value = True Then
                DataGridView1.CurrentCell.Value = False
            Else
                DataGridView1.CurrentCell.Value = True
            End If
            Dim cod_class As String = DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells(0).Value.ToString
            ' Splitting an empty string gives a single empty part, so the search below is skipped
            ' when the slot has no codes yet.
            Dim lista() As String = Split(codice_sh_singolo(posiz_sh - 1), ";")
            Dim rimosso As Integer = 0
            If codice_sh_singolo(posiz_sh - 1) <> "" Then
                For i As Integer = 0 To lista.Length - 1
                    ' Codes are compared with Val, so "07" matches "7". A match counts as a
                    ' removal only when the box has just been unticked.
                    If Val(lista(i)) = Val(cod_class) Then
                        If DataGridView1.CurrentCell.Value = False Then
                            rimosso = 1
                            lista(i) = ""
                            Exit For
                        End If
                    End If
                Next
            End If
            ' Removal rebuilds the list from the parts that are not blank. For slot "3;7;12",
            ' unticking 7 gives "3", "", "12", then "3;12;", and Mid drops the final ";" to leave
            ' "3;12".
            If rimosso = 1 Then
                codice_sh_singolo(posiz_sh - 1) = ""
                For i As Integer = 0 To lista.Length - 1
                    If lista(i) <> "" Then
                        codice_sh_singolo(posiz_sh - 1) = codice_sh_singolo(posiz_sh - 1) & lista(i) & ";"
                    End If
                Next
                If codice_sh_singolo(posiz_sh - 1) <> "" Then
                    codice_sh_singolo(posiz_sh - 1) = Mid(codice_sh_singolo(posiz_sh - 1), 1, codice_sh_singolo(posiz_sh - 1).Length - 1)
                End If
            Else
                ' Otherwise the code is appended: it becomes the whole list if the slot was empty,
                ' or is joined after a ";".
                If codice_sh_singolo(posiz_sh - 1) = "" Then
                    codice_sh_singolo(posiz_sh - 1) = cod_class
                Else
                    codice_sh_singolo(posiz_sh - 1) = codice_sh_singolo(posiz_sh - 1) & ";" & cod_class
                End If
            End If
            aggiorno_label()
        End If
    End Sub
    ''' <summary>
    ''' Switching race sets the global race, runs ConfigHelper.setto_gara and clears the result
    ''' fields. It does not search; Button1 does that.
    ''' </summary>
    Private Sub ComboBox1_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectionChangeCommitted
        ' The text before the first "-" of the item is the race code, as built in Load.
        Dim s1() As String = Split(ComboBox1.SelectedItem, "-")
        If s1(0) = vg_gara_sel Then Exit Sub
        vg_gara_sel = s1(0)
        ConfigHelper.setto_gara
        disabilito_risultati(1)
    End Sub
    ''' <summary>
    ''' Resets the grid and slots, works out the serie from the radio buttons, finds the shooter by
    ''' bib or else by name, then loads that shooter's stored scores and codes for the serie.
    ''' ricerca_completa = 1 also clears the shooter labels; 0 keeps them.
    ''' </summary>
    Private Sub ricerca_tiratore(ByVal ricerca_completa As Integer)
        ' The grid starts with nothing ticked; it is rebuilt with the active slot's codes once
        ' stored results are found.
        aggiorna_DGV1("")
        codice_sh_singolo(0) = ""
        codice_sh_singolo(1) = ""
        codice_sh_singolo(2) = ""
        codice_sh_singolo(3) = ""
        codice_sh_singolo(4) = ""
        Dim serie As String
        If ricerca_completa = 1 Then
            disabilito_risultati(1)
        Else
            disabilito_risultati(0)
        End If
        ' The serie defaults to SQ and becomes SF or SS only when exactly the second or third
        ' button is checked.
        serie = "SQ"
        If RadioButton1.Checked = False And RadioButton2.Checked = True And RadioButton3.Checked = False Then serie = "SF"
        If RadioButton1.Checked = False And RadioButton2.Checked = False And RadioButton3.Checked = True Then serie = "SS"
        ' A bib that is empty or not above zero sends the search to the name path. Team races keep
        ' this box at 0, so they always take the name path.
        If Not (Val(C_Mask1.MaskedTextBox1.Text) > 0 And C_Mask1.MaskedTextBox1.Text <> "") Then GoTo ricerca_nome
ricerca_bib:
        ' No shooter with this bib in the race falls back to the name search as well.
        Dim tir_sel() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND bib=" & Val(C_Mask1.MaskedTextBox1.Text))
        If IsNothing(tir_sel) Then Return
        If tir_sel.Length = 0 Then GoTo ricerca_nome
        ' Stored results are keyed by pettorale, not by bib.
        memo_pettorale = tir_sel(0).Item("pettorale")
        LabelBib1.Text = Val(C_Mask1.MaskedTextBox1.Text)
        If tir_sel(0).Item("nome") <> "" Then
            LabelNome1.Text = Replace(tir_sel(0).Item("nome").ToString, "?", "'")
        End If
        ' Individuals show category, qualification, both joined with "/", or nation, depending on
        ' vg_flag_vis; teams always show nation.
        If vg_tipo_team = 0 Then
            Select Case vg_flag_vis
                Case 0, 10
                    LabelNaz1.Text = tir_sel(0).Item("cat")
                Case 1, 11
                    LabelNaz1.Text = tir_sel(0).Item("qua")
                Case 2, 12
                    LabelNaz1.Text = tir_sel(0).Item("cat") & "/" & tir_sel(0).Item("qua")
                Case 3, 13
                    LabelNaz1.Text = tir_sel(0).Item("naz")
            End Select
        Else
            LabelNaz1.Text = tir_sel(0).Item("naz")
        End If
carica_risultati:
        ' The name path jumps here once it has set memo_pettorale and the labels.
        Dim ris_sel() As DataRow = ds_risultati.Select("gara=" & vg_gara_sel & " AND pettorale= " & memo_pettorale & " AND serie= '" & serie & "'")
        If ris_sel.Length > 0 Then
            If Not IsDBNull(ris_sel(0).Item("totale")) Then
                Dim r_singolo() As String = New String(6) {}
                For i As Integer = 1 To 6
                    r_singolo(i) = ""
                Next
                Dim appo As String = ris_sel(0).Item("totale").ToString
                ' The stored total starts with "+", so part 0 is empty and parts 1 to 5 fill the
                ' five boxes. For "+3++5" the parts are "", "3", "", "5": the first box gets 3,
                ' the second stays blank, the third gets 5, and the last two keep the blank set by
                ' disabilito_risultati.
                r_singolo = appo.Split("+")
                If r_singolo.Length >= 2 Then
                    C_Mask2.MaskedTextBox1.Text = r_singolo(1)
                End If
                If r_singolo.Length >= 3 Then
                    C_Mask3.MaskedTextBox1.Text = r_singolo(2)
                End If
                If r_singolo.Length >= 4 Then
                    C_Mask4.MaskedTextBox1.Text = r_singolo(3)
                End If
                If r_singolo.Length >= 5 Then
                    C_Mask5.MaskedTextBox1.Text = r_singolo(4)
                End If
                If r_singolo.Length >= 6 Then
                    C_Mask6.MaskedTextBox1.Text = r_singolo(5)
                End If
                ' Codes are kept in a separate column for each serie: cod_class_SQ, cod_class_SF
                ' or cod_class_SS.
                Dim cod_class As String = ""
                Select Case serie
                    Case "SQ"
                        If Not IsDBNull(ris_sel(0).Item("cod_class_SQ")) Then
                            cod_class = ris_sel(0).Item("cod_class_SQ")
                        End If
                    Case "SF"
                        If Not IsDBNull(ris_sel(0).Item("cod_class_SF")) Then
                            cod_class = ris_sel(0).Item("cod_class_SF")
                        End If
                    Case Else
                        If Not IsDBNull(ris_sel(0).Item("cod_class_SS")) Then
                            cod_class = ris_sel(0).Item("cod_class_SS")
                        End If
                End Select
                ' The stored codes are all slots joined by ";", with "A" between slots.
                ' "3;7;A;12;A;;A;;A;" splits into "3","7","A","12","A","","A","","A","", giving
                ' slot 0 "3;7", slot 1 "12" and empty slots 2 to 4.
                Dim appo_codici As String() = Split(cod_class, ";")
                If appo_codici.Length > 0 Then
                    Dim vediamo As String = ""   'serve per caricare i codici del numero shoot off selezionato 
                    Dim row_sh As Integer = 0    'serve a contare il numero shoot off
                    For i As Integer = 0 To appo_codici.Length - 1
                        ' Each "A" moves on to the next slot. An empty part leaves an empty slot
                        ' empty, so blank slots keep their place.
                        If appo_codici(i) = "A" Then
                            row_sh = row_sh + 1
                        Else
                            ' The active slot's codes are also gathered in vediamo so the grid can
                            ' be rebuilt with them ticked.
                            If row_sh = posiz_sh - 1 Then
                                If vediamo = "" Then
                                    vediamo = appo_codici(i)
                                Else
                                    vediamo = vediamo & ";" & appo_codici(i)
                                End If
                            End If
                            ' Every slot is refilled in codice_sh_singolo, so the labels and a
                            ' later save see all five slots.
                            If codice_sh_singolo(row_sh) = "" Then
                                codice_sh_singolo(row_sh) = appo_codici(i)
                            Else
                                codice_sh_singolo(row_sh) = codice_sh_singolo(row_sh) & ";" & appo_codici(i)
                            End If
                        End If
                    Next
                    'aggiorno la tabella DGV1
                    aggiorna_DGV1(vediamo)
                    'aggiorno label associato a shoot-off selezionato
                    aggiorno_label()
                End If
            End If
        End If
        ' Ends the bib path so it does not fall through into the name search.
        Return
ricerca_nome:
        ' With an empty name box the search stops here and nothing is loaded.
        If TextBox1.Text <> "" Then
            Dim tir_nome() As DataRow = Nothing
            If vg_tipo_team = 0 Then
                ' Single quotes are doubled for the DataTable filter, so names such as O'NEIL
                ' still match.
                tir_nome = ds_tiratori.Select("gara=" & vg_gara_sel & " AND nome='" & Replace(TextBox1.Text, "'", "''") & "'")
            Else
                ' Team races search tab_tiratori_mix for the race. If that table is empty,
                ' tir_nome stays Nothing and the sub exits just below.
                Dim dt_mix As DataTable = GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & vg_gara_sel)
                If dt_mix.Rows.Count > 0 Then
                    tir_nome = dt_mix.Select("nome='" & Replace(TextBox1.Text, "'", "''") & "'")
                End If
            End If
            If IsNothing(tir_nome) Then Exit Sub
            ' Exactly one match: an individual goes back through the bib path by putting the bib
            ' in the box, and a team member loads directly by pettorale.
            If tir_nome.Length = 1 Then
                If vg_tipo_team = 0 Then
                    C_Mask1.MaskedTextBox1.Text = tir_nome(0).Item("bib")
                    GoTo ricerca_bib
                End If
                memo_pettorale = tir_nome(0).Item("pettorale")
                LabelNome1.Text = Replace(tir_nome(0).Item("nome").ToString, "?", "'")
                LabelNaz1.Text = tir_nome(0).Item("naz")
                GoTo carica_risultati
            End If
            ' With no match or several matches, the typed name goes into nome_db and the picker
            ' form opens. nome_db is read again after the dialog closes, and an empty value ends
            ' the search.
            nome_db = TextBox1.Text
            If vg_tipo_team = 0 Then
                Dim frm_tiratori As New F_G_Tiratori_db(1)
                frm_tiratori.ShowDialog()
                ' An individual is loaded only if the chosen name matches exactly one shooter of
                ' the race.
                If nome_db <> "" Then
                    Dim tir_sel0() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND nome='" & Replace(nome_db, "'", "''") & "'")
                    If tir_sel0.Length = 1 Then
                        C_Mask1.MaskedTextBox1.Text = tir_sel0(0).Item("bib")
                        GoTo ricerca_bib
                    End If
                End If
            Else
                Dim frm_tiratori As New F_G_Tiratori_db(2)
                frm_tiratori.ShowDialog()
                ' For teams, the first row with the chosen name is used.
                If nome_db <> "" Then
                    Dim dt_mix0 As DataTable = GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & vg_gara_sel & " AND nome='" & Replace(nome_db, "'", "''") & "'")
                    If dt_mix0.Rows.Count > 0 Then
                        memo_pettorale = dt_mix0.Rows(0).Item("pettorale")
                        LabelNome1.Text = Replace(dt_mix0.Rows(0).Item("nome").ToString, "?", "'")
                        LabelNaz1.Text = dt_mix0.Rows(0).Item("naz")
                        GoTo carica_risultati
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes each slot's codes to Label12..Label16, one code per line. "3;12" shows as 3 and 12 on
    ''' two lines, and an empty slot gives an empty label.
    ''' </summary>
    Private Sub aggiorno_label()

        Dim ss As String
        For j = 0 To 4
            ss = ""
            ' Splitting an empty slot gives one empty part, so ss stays "".
            Dim appo_codici As String() = Split(codice_sh_singolo(j), ";")
            For i As Integer = 0 To appo_codici.Length - 1
                If ss = "" Then
                    ss = appo_codici(i)
                Else
                    ss = ss & vbCrLf & appo_codici(i)
                End If
            Next
            Select Case j
                Case 0
                    Label12.Text = ss
                Case 1
                    Label13.Text = ss
                Case 2
                    Label14.Text = ss
                Case 3
                    Label15.Text = ss
                Case 4
                    Label16.Text = ss
            End Select
        Next

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ricerca_tiratore(1)
    End Sub
    ''' <summary>
    ''' Clears the score boxes, slot labels and all five slot code lists, and sets up the bib box
    ''' for the race type. nome_ris = 1 also clears the shooter's name, bib and nation labels.
    ''' </summary>
    Public Sub disabilito_risultati(ByVal nome_ris As Integer)
        ' Team races disable the bib box and force it to 0, which makes ricerca_tiratore take the
        ' name path.
        If vg_tipo_team = 0 Then
            C_Mask1.MaskedTextBox1.Enabled = True
            LabelBib1.Text = 0
            LabelBib1.Enabled = True
        Else
            C_Mask1.MaskedTextBox1.Text = 0
            C_Mask1.MaskedTextBox1.Enabled = False
            LabelBib1.Text = 0
            LabelBib1.Enabled = False
        End If
        ' With 1, LabelBib1 ends empty even though it was set to 0 just above.
        If nome_ris = 1 Then
            LabelNome1.Text = ""
            LabelBib1.Text = ""
            LabelNaz1.Text = ""
        End If
        C_Mask2.MaskedTextBox1.Text = ""
        C_Mask3.MaskedTextBox1.Text = ""
        C_Mask4.MaskedTextBox1.Text = ""
        C_Mask5.MaskedTextBox1.Text = ""
        C_Mask6.MaskedTextBox1.Text = ""
        Label12.Text = ""
        Label13.Text = ""
        Label14.Text = ""
        Label15.Text = ""
        Label16.Text = ""
        codice_sh_singolo(0) = ""
        codice_sh_singolo(1) = ""
        codice_sh_singolo(2) = ""
        codice_sh_singolo(3) = ""
        codice_sh_singolo(4) = ""
    End Sub
    ''' <summary>
    ''' Each of the three handlers searches only when its button becomes checked. A switch also
    ''' unchecks another button, but that change does not search again. Passing 0 keeps the shooter
    ''' labels while results reload for the new serie.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            ricerca_tiratore(0)
        End If
    End Sub
    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            ricerca_tiratore(0)
        End If
    End Sub
    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            ricerca_tiratore(0)
        End If

    End Sub
    ''' <summary>
    ''' Saves the current shooter's shoot-off for the selected serie. Only slots with both a score
    ''' and at least one code are kept; the rest are blanked before saving.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' With no codes in any slot there is nothing to save, and only a warning is shown.
        If codice_sh_singolo(0) = "" And codice_sh_singolo(1) = "" And codice_sh_singolo(2) = "" And codice_sh_singolo(3) = "" And codice_sh_singolo(4) = "" Then
            MsgBox(Resources.Master.Resources.stringhe.sel_classifica, MsgBoxStyle.Exclamation, "Multi-Pull")
        Else
            ' A slot with codes but no score loses its codes.
            If codice_sh_singolo(0) <> "" And C_Mask2.MaskedTextBox1.Text = "" Then
                codice_sh_singolo(0) = ""
            End If
            If codice_sh_singolo(1) <> "" And C_Mask3.MaskedTextBox1.Text = "" Then
                codice_sh_singolo(1) = ""
            End If
            If codice_sh_singolo(2) <> "" And C_Mask4.MaskedTextBox1.Text = "" Then
                codice_sh_singolo(2) = ""
            End If
            If codice_sh_singolo(3) <> "" And C_Mask5.MaskedTextBox1.Text = "" Then
                codice_sh_singolo(3) = ""
            End If
            If codice_sh_singolo(4) <> "" And C_Mask6.MaskedTextBox1.Text = "" Then
                codice_sh_singolo(4) = ""
            End If
            ' A score with no codes in its slot is blanked, so the two strings saved below stay
            ' paired slot by slot.
            If codice_sh_singolo(0) = "" And C_Mask2.MaskedTextBox1.Text <> "" Then
                C_Mask2.MaskedTextBox1.Text = ""
            End If
            If codice_sh_singolo(1) = "" And C_Mask3.MaskedTextBox1.Text <> "" Then
                C_Mask3.MaskedTextBox1.Text = ""
            End If
            If codice_sh_singolo(2) = "" And C_Mask4.MaskedTextBox1.Text <> "" Then
                C_Mask4.MaskedTextBox1.Text = ""
            End If
            If codice_sh_singolo(3) = "" And C_Mask5.MaskedTextBox1.Text <> "" Then
                C_Mask5.MaskedTextBox1.Text = ""
            End If
            If codice_sh_singolo(4) = "" And C_Mask6.MaskedTextBox1.Text <> "" Then
                C_Mask6.MaskedTextBox1.Text = ""
            End If
            Dim serie As String = "SQ"
            If RadioButton1.Checked = False And RadioButton2.Checked = True And RadioButton3.Checked = False Then serie = "SF"
            If RadioButton1.Checked = False And RadioButton2.Checked = False And RadioButton3.Checked = True Then serie = "SS"
            ' The discipline code is looked up on the first save only and reused after that.
            If codice_disciplina = 0 Then
                codice_disciplina = scelgo_codice_disciplina_con_gara(vg_discipline_atene)
            End If
            Dim stringa_shootoff As String = ""
            ' Each box keeps its place, a blank one as an empty part, so the scores stay paired
            ' with the codes of their slot; blanks after the last score are dropped. For 3, blank,
            ' 5 the string is "+3++5". The leading "+" matches the split used when loading.
            stringa_shootoff = ("+" & C_Mask2.MaskedTextBox1.Text & "+" & C_Mask3.MaskedTextBox1.Text & "+" & C_Mask4.MaskedTextBox1.Text & "+" & C_Mask5.MaskedTextBox1.Text & "+" & C_Mask6.MaskedTextBox1.Text).TrimEnd("+"c)
            ' The codes go out in the format ricerca_tiratore reads back. Slots "3;7", "12", "",
            ' "", "" give "3;7;A;12;A;;A;;A;".
            getF_G_Risultati_Fitasc().inserisci_risultati(vg_gara_sel, memo_pettorale, serie, piattelli_vuota, macchine_vuota, delay_vuota, rt_vuota, rt_vuota, codice_disciplina, 1, 1, "Shoot-off", stringa_shootoff, 1, codice_sh_singolo(0) & ";A;" & codice_sh_singolo(1) & ";A;" & codice_sh_singolo(2) & ";A;" & codice_sh_singolo(3) & ";A;" & codice_sh_singolo(4), 0)
            ' After saving, the form is cleared for the next shooter, including the name box.
            disabilito_risultati(1)
            TextBox1.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Each score box, when entered, becomes the active slot, turns green and rebuilds the grid
    ''' with that slot's codes ticked, so later grid clicks edit this slot.
    ''' </summary>
    Private Sub C_Mask2_Enter(sender As Object, e As EventArgs) Handles C_Mask2.Enter
        posiz_sh = 1
        coloro_mask()
        aggiorna_DGV1(codice_sh_singolo(0))
    End Sub
    Private Sub C_Mask3_Enter(sender As Object, e As EventArgs) Handles C_Mask3.Enter
        posiz_sh = 2
        coloro_mask()
        aggiorna_DGV1(codice_sh_singolo(1))
    End Sub
    Private Sub C_Mask4_Enter(sender As Object, e As EventArgs) Handles C_Mask4.Enter
        posiz_sh = 3
        coloro_mask()
        aggiorna_DGV1(codice_sh_singolo(2))
    End Sub
    Private Sub C_Mask5_Enter(sender As Object, e As EventArgs) Handles C_Mask5.Enter
        posiz_sh = 4
        coloro_mask()
        aggiorna_DGV1(codice_sh_singolo(3))
    End Sub
    Private Sub C_Mask6_Enter(sender As Object, e As EventArgs) Handles C_Mask6.Enter
        posiz_sh = 5
        coloro_mask()
        aggiorna_DGV1(codice_sh_singolo(4))
    End Sub
    ''' <summary>
    ''' The name is uppercased. Any name sets the bib to 0 so the next search goes by name.
    ''' </summary>
    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        TextBox1.Text = StrConv(TextBox1.Text, vbUpperCase)
        If TextBox1.Text <> "" Then
            C_Mask1.MaskedTextBox1.Text = 0
        End If
    End Sub
    ''' <summary>
    ''' Calls cancello_squadra_fin_ed_annessi with the race and the serie of the single checked
    ''' button, then clears the boxes, labels and slot codes, resets the grid and calls
    ''' aggiorno_griglie(0).
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The three tests need exactly one button checked, so at most one call is made.
        If RadioButton1.Checked = True And RadioButton2.Checked = False And RadioButton3.Checked = False Then
            cancello_squadra_fin_ed_annessi(vg_gara_sel, "SQ", 0)
        End If
        If RadioButton1.Checked = False And RadioButton2.Checked = True And RadioButton3.Checked = False Then
            cancello_squadra_fin_ed_annessi(vg_gara_sel, "SF", 0)
        End If
        If RadioButton1.Checked = False And RadioButton2.Checked = False And RadioButton3.Checked = True Then
            cancello_squadra_fin_ed_annessi(vg_gara_sel, "SS", 0)
        End If
        C_Mask2.MaskedTextBox1.Text = ""
        C_Mask3.MaskedTextBox1.Text = ""
        C_Mask4.MaskedTextBox1.Text = ""
        C_Mask5.MaskedTextBox1.Text = ""
        C_Mask6.MaskedTextBox1.Text = ""
        Label12.Text = ""
        Label13.Text = ""
        Label14.Text = ""
        Label15.Text = ""
        Label16.Text = ""
        codice_sh_singolo(0) = ""
        codice_sh_singolo(1) = ""
        codice_sh_singolo(2) = ""
        codice_sh_singolo(3) = ""
        codice_sh_singolo(4) = ""

        ' Rebuilt with nothing ticked, since every slot is now empty.
        aggiorna_DGV1("")
        aggiorno_griglie(0)
    End Sub

    ''' <summary>
    ''' Opens the shoot-off topic of the Italian or English help file, depending on vg_lingua, and
    ''' only if that file exists under Help in the program folder.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If vg_lingua = 1 Then
            Dim path_help As String = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm")
            If System.IO.File.Exists(path_help) Then
                Dim helpId As String = CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_SHOOT_OFF)
                Help.ShowHelp(Me, Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, helpId)
            End If
        Else
            Dim path_help As String = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm")
            If System.IO.File.Exists(path_help) Then
                Dim helpId As String = CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_SHOOT_OFF)
                Help.ShowHelp(Me, Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, helpId)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Turns back on the menu timer that Load turned off, then disposes the form.
    ''' </summary>
    Private Sub F_G_Risultati_SH_Fitasc_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        epmenu.Timer1.Enabled = True
        Me.Dispose()
    End Sub
End Class
