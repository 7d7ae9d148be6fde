' Shows the entrants of the selected race in DataGridView1 and fills the entry-fee fields for one
' shooter from the tab_gare_iscrizioni price list. carico_iscritti picks the grid columns from
' vista_DGV1 and vg_flag_vis. It refills dt_iscritti from ds_tiratori, binds and sorts it by
' n_col_sorto_DGV1, then calls coloro_DGV1, which reads cells by position and so relies on that
' column order. A header click stores the sort column, and a combo choice changes vg_gara_sel and
' refreshes the form. aggiorno_listino_iscrizione uses vg_eco_iscrizione to set the fee boxes,
' attributo_tiratore and reintegro_CMASK7, and calls formatta_eco last.
Imports Multi_Pull.LML
Imports Resources.Master.Resources

Partial Public Class F_G_Tiratori_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Typed table bound to DataGridView1. Each carico_iscritti call clears and refills it, so it
    ''' holds only the entrants of the race in vg_gara_sel, plus the added catqua column.
    ''' </summary>
    Private dt_iscritti As DataSet_mp.tab_tiratoriDataTable
    ''' <summary>
    ''' Index of the column the grid is sorted by after each reload, set by the last header click.
    ''' It indexes the columns built in carico_iscritti, so it must stay below their count.
    ''' </summary>
    Private n_col_sorto_DGV1 As Integer
    ''' <summary>
    ''' Price-list attribute matched for the current shooter by aggiorno_listino_iscrizione: the
    ''' category or quarta value, or "Entry" when prices are not per attribute or no row matches.
    ''' </summary>
    Private attributo_tiratore As String
    ''' <summary>
    ''' Picks the grid layout in carico_iscritti: 0 is refined by vg_flag_vis, 1 shows the entry fee
    ''' paid, 2 the club, 3 category/quarta.
    ''' </summary>
    Private vista_DGV1 As Integer
    ''' <summary>
    ''' Reintegro price of the matched price row, kept as text because it has no input box and is
    ''' shown only in Label42.
    ''' </summary>
    Private reintegro_CMASK7 As String

    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label

    ''' <summary>
    ''' Rebuilds the grid columns, reloads the race's entrants, restores the scroll position and
    ''' selection, recolours team rows, and refreshes the counters and paid totals. Call it again
    ''' after changing ds_tiratori, vista_DGV1 or the race, so the grid and labels agree.
    ''' </summary>
    Sub carico_iscritti()
        Dim pos_scroll As Integer = 0
        ' Read before Columns.Clear, which loses the position; it is -1 when no row is displayed.
        pos_scroll = DataGridView1.FirstDisplayedScrollingRowIndex
        DataGridView1.Columns.Clear()
        Dim n_col As Integer = 6
        Dim nom_col As String = ""
        Dim int_col As String = ""
        Dim format_col As String = ""

        'vista_DGV1
        '0 = kat
        '1 = economico
        '2 = società
        '3 = quarta
        Select Case vista_DGV1
            Case 0
                ' In view 0, vg_flag_vis chooses the third column: cat, qua, catqua or naz. A
                ' value and that value plus 10 give the same layout. Any other value leaves all
                ' three strings empty.
                Select Case vg_flag_vis
                    Case 0, 10 'vista categorie 40TH
                        ' The three strings are parallel semicolon lists, one entry per column in
                        ' the same order: field name, header, format value. Keep team,
                        ' team_speciale and n_team at positions 4, 5 and 6, because coloro_DGV1
                        ' reads them by index.
                        nom_col = "bib;nome;cat;pettorale;team;team_speciale;n_team"
                        int_col = stringhe.intest_dor & ";" & stringhe.Generic_Cognome & "-" & stringhe.Generic_Nome & ";" & stringhe.intest_cat & ";;;;"
                        format_col = "35;130;60;40;0;0;0"

                    Case 1, 11 'vista tiratori Trone
                        nom_col = "bib;nome;qua;pettorale;team;team_speciale;n_team"
                        int_col = stringhe.intest_dor & ";" & stringhe.Generic_Cognome & "-" & stringhe.Generic_Nome & ";" & stringhe.intest_qua & ";;;;"
                        format_col = "35;130;60;40;0;0;0"

                    Case 2, 12 'vista categorie 20TH
                        nom_col = "bib;nome;catqua;pettorale;team;team_speciale;n_team"
                        int_col = stringhe.intest_dor & ";" & stringhe.Generic_Cognome & "-" & stringhe.Generic_Nome & ";" & stringhe.intest_cq & ";;;;"
                        format_col = "35;120;70;40;0;0;0"

                    Case 3, 13
                        nom_col = "bib;nome;naz;pettorale;team;team_speciale;n_team"
                        int_col = stringhe.intest_dor & ";" & stringhe.Generic_Cognome & "-" & stringhe.Generic_Nome & ";" & stringhe.intest_naz & ";;;;"
                        format_col = "35;130;60;40;0;0;0"

                End Select
            Case 1
                nom_col = "bib;nome;pagato_iscriz;pettorale;team;team_speciale;n_team"
                int_col = stringhe.intest_dor & ";" & stringhe.Generic_Cognome & "-" & stringhe.Generic_Nome & ";" & stringhe.Generic_Iscrizione & ";;;;"
                format_col = "35;120;70;40;0;0;0"
            Case 2
                nom_col = "bib;nome;clu;pettorale;team;team_speciale;n_team"
                int_col = stringhe.intest_dor & ";" & stringhe.Generic_Cognome & "-" & stringhe.Generic_Nome & ";" & stringhe.Generic_Club & ";;;;"
                format_col = "35;120;70;40;0;0;0"
            Case 3
                nom_col = "bib;nome;catqua;pettorale;team;team_speciale;n_team"
                int_col = stringhe.intest_dor & ";" & stringhe.Generic_Cognome & "-" & stringhe.Generic_Nome & ";" & stringhe.intest_cq & ";;;;"
                format_col = "35;120;70;40;0;0;0"
        End Select

        crea_colonne(DataGridView1, n_col, nom_col, int_col, format_col, 1)

        Dim righe_tiratori() As DataRow
        ' Filter expression built by joining the race number into DataTable.Select syntax.
        righe_tiratori = Multi_Pull.ds_tiratori.Select("gara=" & vg_gara_sel)


        ' Cleared even when the race has no entrants, so rows from the previous race never remain.
        dt_iscritti.Clear()
        If righe_tiratori.Length > 0 Then
            ' CopyToDataTable throws on an empty array, hence the Length test above.
            Dim tb_temp As DataTable = righe_tiratori.CopyToDataTable()
            Dim dv_temp As DataView = tb_temp.DefaultView
            ' Rows are imported in name order; the grid sort below may still change the displayed
            ' order.
            dv_temp.Sort = "nome ASC"
            Dim dt_temp As DataTable = dv_temp.ToTable
            For Each dr_temp As DataRow In dt_temp.Rows
                ' ImportRow copies the values into the typed table, so later edits touch
                ' dt_iscritti and not ds_tiratori.
                dt_iscritti.ImportRow(dr_temp)
            Next

            tb_temp.Dispose()
            tb_temp = Nothing
            dt_temp.Dispose()
            dt_temp = Nothing
        End If

        ' Clear removes rows but not columns, so after the first call the column already exists
        ' and is not added twice.
        If Not dt_iscritti.Columns.Contains("catqua") Then
            dt_iscritti.Columns.Add("catqua")
        End If

        If dt_iscritti.Rows.Count > 0 Then
            For ii As Integer = 0 To dt_iscritti.Rows.Count - 1
                ' For example, cat "SEN" and qua "A" give "SEN/A", the value shown by the catqua
                ' layouts.
                dt_iscritti.Rows(ii).Item("catqua") = dt_iscritti.Rows(ii).Item("cat") & "/" & dt_iscritti.Rows(ii).Item("qua")

                ' Each "?" in a name becomes an apostrophe, so "D?Angelo" displays as "D'Angelo".
                ' Only the copy in dt_iscritti changes.
                dt_iscritti.Rows(ii).Item("nome") = Replace(dt_iscritti.Rows(ii).Item("nome"), "?", "'")
            Next
        End If


        DataGridView1.DataSource = dt_iscritti
        ' Sorting after binding sets the grid row order. coloro_DGV1 and the restored selection
        ' both use row indices in this order.
        DataGridView1.Sort(DataGridView1.Columns(n_col_sorto_DGV1), System.ComponentModel.ListSortDirection.Ascending)

        ' Errors are ignored on purpose. pos_scroll is -1 when nothing was displayed, or past the
        ' end when the race now has fewer entrants; the old position is then simply not restored.
        Try
            DataGridView1.FirstDisplayedScrollingRowIndex = pos_scroll
            DataGridView1.Rows(pos_scroll).Selected = True
            DataGridView1.Rows(pos_scroll).Cells(0).Selected = True
        Catch ex As Exception

        End Try
        ' Runs after binding and sorting, because colours are applied by grid row index.
        coloro_DGV1()

        ' Only race type 1 counts entrants per shift: orario 0 goes to Label24 and orario 1 to
        ' Label25. Other types leave both labels unchanged.
        If vg_tipo_gara = 1 Then
            Dim righe_turno_mattino() As DataRow
            righe_turno_mattino = ds_tiratori.Select("gara=" & vg_gara_sel & " AND orario = " & 0)
            Dim righe_turno_pomeriggio() As DataRow
            righe_turno_pomeriggio = ds_tiratori.Select("gara=" & vg_gara_sel & " AND orario = " & 1)
            Label24.Text = righe_turno_mattino.Count
            Label25.Text = righe_turno_pomeriggio.Count
        End If


        ' Total entrants. The fee totals below start hidden and appear only when the race has a
        ' price list with at least one row.
        Label33.Text = dt_iscritti.Rows.Count
        Label35.Visible = False
        Label51.Visible = False
        Label52.Visible = False
        Label26.Visible = False
        If vg_eco_iscrizione > 0 Then
            ' The price-list code is joined into the SQL text; only the row count is used here.
            Dim dt_eco_prezzi As DataTable = GetTable("SELECT * FROM tab_gare_iscrizioni WHERE cod_iscriz= " & vg_eco_iscrizione)
            If dt_eco_prezzi.Rows.Count > 0 Then
                ' One accumulator serves all three sums and is reset to 0 between them.
                Dim ps As Double = 0
                'iscrizione
                For ii As Integer = 0 To dt_iscritti.Rows.Count - 1
                    If Not IsDBNull(dt_iscritti.Rows(ii).Item("pagato_iscriz")) Then
                        ' conv_stringa_double reads the amounts as "{0:n2}" writes them ("1.500,00"
                        ' adds 1500); text that is no number (such as "---") adds 0.
                        ps += If(IsNumeric(dt_iscritti.Rows(ii).Item("pagato_iscriz")), CsvUtil.conv_stringa_double(dt_iscritti.Rows(ii).Item("pagato_iscriz")), 0)
                    End If
                Next
                ' Label26 is shown only together with the entry-fee total.
                Label26.Visible = True
                Label35.Visible = True
                Label35.Text = String.Format("{0:n2}", ps)
                ps = 0
                'cauzione
                For ii As Integer = 0 To dt_iscritti.Rows.Count - 1
                    ' Deposit total, using the same rules as the entry-fee sum: null and
                    ' non-numeric values add nothing.
                    If Not IsDBNull(dt_iscritti.Rows(ii).Item("pagato_cauzione")) Then
                        ps += If(IsNumeric(dt_iscritti.Rows(ii).Item("pagato_cauzione")), CsvUtil.conv_stringa_double(dt_iscritti.Rows(ii).Item("pagato_cauzione")), 0)
                    End If
                Next
                Label51.Visible = True
                Label51.Text = String.Format("{0:n2}", ps)
                ps = 0
                ' Field-service total, summed the same way as the two above.
                For ii As Integer = 0 To dt_iscritti.Rows.Count - 1
                    If Not IsDBNull(dt_iscritti.Rows(ii).Item("pagato_serviziocampo")) Then
                        ps += If(IsNumeric(dt_iscritti.Rows(ii).Item("pagato_serviziocampo")), CsvUtil.conv_stringa_double(dt_iscritti.Rows(ii).Item("pagato_serviziocampo")), 0)
                    End If
                Next
                Label52.Visible = True
                Label52.Text = String.Format("{0:n2}", ps)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Highlights rows whose team cell is set: any value other than empty or "---". With
    ''' vg_flag_vis 3 or 13 it tests the team cell (index 4) and shades by n_team (index 6).
    ''' Otherwise it tests team_speciale (index 5) and uses plain "verde". Rows without a team are
    ''' not coloured here.
    ''' </summary>
    Private Sub coloro_DGV1()
        For Each riga As DataGridViewRow In DataGridView1.Rows
            If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                If Not IsDBNull(riga.Cells(4).Value) Then
                    If riga.Cells(4).Value <> "" And riga.Cells(4).Value <> "---" Then
                        ' Holds the row index, colour name and n_colonne value that colore_su_riga
                        ' applies.
                        Dim r_sel As New riga_selezionata
                        r_sel.n_riga = riga.Index
                        r_sel.colore = "verde"
                        If Not IsDBNull(riga.Cells(6).Value) Then
                            ' For example, n_team 2 gives "verde1", and 3 or more gives "verde2".
                            ' A value of 1 or a null keeps "verde".
                            Select Case riga.Cells(6).Value
                                Case 2
                                    r_sel.colore = "verde1"
                                Case Is >= 3
                                    r_sel.colore = "verde2"
                            End Select
                        End If
                        r_sel.n_colonne = 2
                        colore_su_riga(DataGridView1, r_sel, 1)
                    End If
                End If
            Else
                If Not IsDBNull(riga.Cells(5).Value) Then
                    If riga.Cells(5).Value <> "" And riga.Cells(5).Value <> "---" Then
                        Dim r_sel As New riga_selezionata
                        r_sel.n_riga = riga.Index
                        r_sel.colore = "verde"
                        r_sel.n_colonne = 2
                        colore_su_riga(DataGridView1, r_sel, 1)
                    End If
                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Stores the clicked column so the next carico_iscritti sorts by it. Recolours because the
    ''' rows may now be in a different order.
    ''' </summary>
    Private Sub DataGridView1_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        Dim c_sort As DataGridViewColumn
        c_sort = DataGridView1.Columns(e.ColumnIndex)
        n_col_sorto_DGV1 = c_sort.Index
        coloro_DGV1()
    End Sub


    ''' <summary>
    ''' Items have the form "number-name", and the part before the first "-" must be numeric.
    ''' Picking the race already selected does nothing.
    ''' </summary>
    Private Sub ComboBox1_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBox1.SelectionChangeCommitted

        Dim st() As String
        st = Split(ComboBox1.SelectedItem, "-")
        If CDbl(st(0)) <> vg_gara_sel Then   'Cambio gara...
            ' The global is set first because setto_gara and the form refresh work on vg_gara_sel.
            vg_gara_sel = CInt(st(0))

            ConfigHelper.setto_gara()
            aggiorno_form_con_gara_sel()

        End If
    End Sub

    ''' <summary>
    ''' Fills the entry, deposit and field-service boxes and the reintegro price for one shooter.
    ''' cat_eco and qua_eco are matched against the price rows' attributo. Any non-zero reiscrizione
    ''' selects the reiscrizione1 price, and pett &gt; 0 loads amounts already paid. Everything is
    ''' reset and disabled first, so only fields that get a price are enabled.
    ''' </summary>
    Private Sub aggiorno_listino_iscrizione(cat_eco As String, qua_eco As String, reiscrizione As Integer, pett As Integer)
        C_Mask1.MaskedTextBox1.Text = ""
        C_Mask2.MaskedTextBox1.Text = ""
        C_Mask3.MaskedTextBox1.Text = ""
        reintegro_CMASK7 = ""
        Label13.Text = ""
        Label36.Enabled = False
        C_Mask1.MaskedTextBox1.Enabled = False
        Label14.Enabled = False
        C_Mask2.MaskedTextBox1.Enabled = False
        Label15.Enabled = False
        C_Mask3.MaskedTextBox1.Enabled = False
        Label16.Enabled = False
        Label42.Enabled = False
        Label27.Enabled = False
        Label13.Enabled = False
        Label14.Text = stringhe.Generic_Iscrizione & ":"
        Label15.Text = stringhe.Generic_Cauzione & ":"
        Label16.Text = stringhe.Generic_ServCampo & ":"
        Label42.Text = stringhe.Generic_Reintegro & ":  - "
        ' Default kept when prices are not per attribute or no price row matches.
        attributo_tiratore = "Entry"

        If vg_eco_iscrizione > 0 Then
            ' A code of 0 or less skips the lookup, so the boxes stay empty and disabled.
            Dim dt_eco_prezzi As DataTable = GetTable("SELECT * FROM tab_gare_iscrizioni WHERE cod_iscriz= " & vg_eco_iscrizione)
            If dt_eco_prezzi.Rows.Count > 0 Then

                ' cat_qua of the first row sets the mode for the whole list. If it is null, no
                ' price is looked up, but the labels are still rebuilt below.
                If Not IsDBNull(dt_eco_prezzi.Rows(0).Item("cat_qua")) Then
                    ' Mode 0: one price for all shooters, taken from row 0.
                    If dt_eco_prezzi.Rows(0).Item("cat_qua") = 0 Then 'tutti
                        If reiscrizione = 0 Then
                            If Not IsDBNull(dt_eco_prezzi.Rows(0).Item("iscrizione")) Then
                                C_Mask1.MaskedTextBox1.Enabled = True
                                Label14.Enabled = True
                                C_Mask1.MaskedTextBox1.Text = dt_eco_prezzi.Rows(0).Item("iscrizione")
                                Label36.Enabled = True
                            End If
                        Else
                            If Not IsDBNull(dt_eco_prezzi.Rows(0).Item("reiscrizione1")) Then
                                C_Mask1.MaskedTextBox1.Enabled = True
                                Label14.Enabled = True
                                C_Mask1.MaskedTextBox1.Text = dt_eco_prezzi.Rows(0).Item("reiscrizione1")
                                Label36.Enabled = True
                            End If
                        End If
                        If Not IsDBNull(dt_eco_prezzi.Rows(0).Item("cauzione")) Then
                            C_Mask2.MaskedTextBox1.Enabled = True
                            Label15.Enabled = True
                            C_Mask2.MaskedTextBox1.Text = dt_eco_prezzi.Rows(0).Item("cauzione")
                        End If
                        If Not IsDBNull(dt_eco_prezzi.Rows(0).Item("serviziocampo")) Then
                            C_Mask3.MaskedTextBox1.Enabled = True
                            Label16.Enabled = True
                            C_Mask3.MaskedTextBox1.Text = dt_eco_prezzi.Rows(0).Item("serviziocampo")
                        End If
                        If Not IsDBNull(dt_eco_prezzi.Rows(0).Item("reintegro")) Then
                            Label42.Enabled = True
                            reintegro_CMASK7 = dt_eco_prezzi.Rows(0).Item("reintegro")
                        End If


                    Else
                        Select Case dt_eco_prezzi.Rows(0).Item("cat_qua")
                            Case 2 'categoria
                                ' Mode 2: the first row whose attributo equals the shooter's
                                ' category is used. With no match every field stays empty and
                                ' attributo_tiratore stays "Entry".
                                For ii As Integer = 0 To dt_eco_prezzi.Rows.Count - 1
                                    If cat_eco = dt_eco_prezzi.Rows(ii).Item("attributo") Then
                                        attributo_tiratore = cat_eco
                                        If reiscrizione = 0 Then
                                            If Not IsDBNull(dt_eco_prezzi.Rows(ii).Item("iscrizione")) Then
                                                C_Mask1.MaskedTextBox1.Enabled = True
                                                Label14.Enabled = True
                                                C_Mask1.MaskedTextBox1.Text = dt_eco_prezzi.Rows(ii).Item("iscrizione")
                                                Label36.Enabled = True
                                            End If
                                        Else
                                            If Not IsDBNull(dt_eco_prezzi.Rows(ii).Item("reiscrizione1")) Then
                                                C_Mask1.MaskedTextBox1.Enabled = True
                                                Label14.Enabled = True
                                                C_Mask1.MaskedTextBox1.Text = dt_eco_prezzi.Rows(ii).Item("reiscrizione1")
                                                Label36.Enabled = True
                                            End If
                                        End If
                                        If Not IsDBNull(dt_eco_prezzi.Rows(ii).Item("cauzione")) Then
                                            C_Mask2.MaskedTextBox1.Enabled = True
                                            Label15.Enabled = True
                                            C_Mask2.MaskedTextBox1.Text = dt_eco_prezzi.Rows(ii).Item("cauzione")
                                        End If
                                        If Not IsDBNull(dt_eco_prezzi.Rows(ii).Item("serviziocampo")) Then
                                            C_Mask3.MaskedTextBox1.Enabled = True
                                            Label16.Enabled = True
                                            C_Mask3.MaskedTextBox1.Text = dt_eco_prezzi.Rows(ii).Item("serviziocampo")
                                        End If
                                        If Not IsDBNull(dt_eco_prezzi.Rows(ii).Item("reintegro")) Then
                                            Label42.Enabled = True
                                            reintegro_CMASK7 = dt_eco_prezzi.Rows(ii).Item("reintegro")
                                        End If

                                        Exit For
                                    End If
                                Next
                            Case 3 'quarta
                                ' Mode 3: same as mode 2 but matched on qua_eco.
                                For ii As Integer = 0 To dt_eco_prezzi.Rows.Count - 1
                                    If qua_eco = dt_eco_prezzi.Rows(ii).Item("attributo") Then
                                        attributo_tiratore = qua_eco
                                        If reiscrizione = 0 Then
                                            If Not IsDBNull(dt_eco_prezzi.Rows(ii).Item("iscrizione")) Then
                                                C_Mask1.MaskedTextBox1.Enabled = True
                                                Label14.Enabled = True
                                                C_Mask1.MaskedTextBox1.Text = dt_eco_prezzi.Rows(ii).Item("iscrizione")
                                                Label36.Enabled = True
                                            End If
                                        Else
                                            If Not IsDBNull(dt_eco_prezzi.Rows(ii).Item("reiscrizione1")) Then
                                                C_Mask1.MaskedTextBox1.Enabled = True
                                                Label14.Enabled = True
                                                C_Mask1.MaskedTextBox1.Text = dt_eco_prezzi.Rows(ii).Item("reiscrizione1")
                                                Label36.Enabled = True
                                            End If
                                        End If

                                        If Not IsDBNull(dt_eco_prezzi.Rows(ii).Item("cauzione")) Then
                                            C_Mask2.MaskedTextBox1.Enabled = True
                                            Label15.Enabled = True
                                            C_Mask2.MaskedTextBox1.Text = dt_eco_prezzi.Rows(ii).Item("cauzione")
                                        End If
                                        If Not IsDBNull(dt_eco_prezzi.Rows(ii).Item("serviziocampo")) Then
                                            C_Mask3.MaskedTextBox1.Enabled = True
                                            Label16.Enabled = True
                                            C_Mask3.MaskedTextBox1.Text = dt_eco_prezzi.Rows(ii).Item("serviziocampo")
                                        End If
                                        If Not IsDBNull(dt_eco_prezzi.Rows(ii).Item("reintegro")) Then
                                            Label42.Enabled = True
                                            reintegro_CMASK7 = dt_eco_prezzi.Rows(ii).Item("reintegro")
                                        End If
                                        Exit For
                                    End If
                                Next

                            ' Any other mode: a row may match either the category or the quarta,
                            ' and the cheapest matching row wins.
                            Case Else

                                ' A numeric helper column makes the sort numeric, so 80 comes
                                ' before 100, unlike a text sort. Val reads the leading number of
                                ' the price.
                                dt_eco_prezzi.Columns.Add("val_iscrizione", Type.GetType("System.Double"))
                                For ii As Integer = 0 To dt_eco_prezzi.Rows.Count - 1
                                    If reiscrizione = 0 Then
                                        dt_eco_prezzi.Rows(ii).Item("val_iscrizione") = Val(dt_eco_prezzi.Rows(ii).Item("iscrizione"))
                                    Else
                                        dt_eco_prezzi.Rows(ii).Item("val_iscrizione") = Val(dt_eco_prezzi.Rows(ii).Item("reiscrizione1"))
                                    End If
                                Next

                                ' tb_temp is the same table, not a copy. ToTable makes the sorted
                                ' copy dt_temp. The loop count comes from dt_eco_prezzi, which has
                                ' the same number of rows.
                                Dim tb_temp As DataTable = dt_eco_prezzi
                                Dim dv_temp As DataView = tb_temp.DefaultView
                                dv_temp.Sort = "val_iscrizione ASC"
                                Dim dt_temp As DataTable = dv_temp.ToTable


                                For ii As Integer = 0 To dt_eco_prezzi.Rows.Count - 1
                                    If Not IsDBNull(dt_temp.Rows(ii).Item("val_iscrizione")) Then
                                        ' Example: rows SEN at 80 and A at 60, shooter with cat
                                        ' SEN and qua A. A sorts first and matches the quarta, so
                                        ' attributo_tiratore is "A" and the fee is 60.
                                        If cat_eco = dt_temp.Rows(ii).Item("attributo") Or qua_eco = dt_temp.Rows(ii).Item("attributo") Then
                                            ' When the category matches the row, it takes
                                            ' precedence over the quarta for attributo_tiratore.
                                            If cat_eco = dt_temp.Rows(ii).Item("attributo") Then
                                                attributo_tiratore = cat_eco
                                            Else
                                                attributo_tiratore = qua_eco
                                            End If
                                            '---------------------------------
                                            If reiscrizione = 0 Then
                                                If Not IsDBNull(dt_temp.Rows(ii).Item("iscrizione")) Then
                                                    C_Mask1.MaskedTextBox1.Enabled = True
                                                    Label14.Enabled = True
                                                    C_Mask1.MaskedTextBox1.Text = dt_temp.Rows(ii).Item("iscrizione")
                                                    Label36.Enabled = True
                                                End If
                                            Else
                                                If Not IsDBNull(dt_temp.Rows(ii).Item("reiscrizione1")) Then
                                                    C_Mask1.MaskedTextBox1.Enabled = True
                                                    Label14.Enabled = True
                                                    C_Mask1.MaskedTextBox1.Text = dt_temp.Rows(ii).Item("reiscrizione1")
                                                    Label36.Enabled = True
                                                End If
                                            End If

                                            If Not IsDBNull(dt_temp.Rows(ii).Item("cauzione")) Then
                                                C_Mask2.MaskedTextBox1.Enabled = True
                                                Label15.Enabled = True
                                                C_Mask2.MaskedTextBox1.Text = dt_temp.Rows(ii).Item("cauzione")
                                            End If
                                            If Not IsDBNull(dt_temp.Rows(ii).Item("serviziocampo")) Then
                                                C_Mask3.MaskedTextBox1.Enabled = True
                                                Label16.Enabled = True
                                                C_Mask3.MaskedTextBox1.Text = dt_temp.Rows(ii).Item("serviziocampo")
                                            End If
                                            If Not IsDBNull(dt_temp.Rows(ii).Item("reintegro")) Then
                                                Label42.Enabled = True
                                                reintegro_CMASK7 = dt_temp.Rows(ii).Item("reintegro")
                                            End If
                                            '---------------------------------
                                            Label13.Enabled = True
                                            Label27.Enabled = True

                                            Exit For

                                        End If
                                    End If

                                Next
                        End Select
                    End If
                End If
                ' Built before the paid amounts below overwrite the boxes, so the labels show the
                ' list price in parentheses while the boxes show what was paid.
                Label14.Text = stringhe.Generic_Iscrizione & " (" & C_Mask1.MaskedTextBox1.Text & "):"
                Label15.Text = stringhe.Generic_Cauzione & " (" & C_Mask2.MaskedTextBox1.Text & "):"
                Label16.Text = stringhe.Generic_ServCampo & " (" & C_Mask3.MaskedTextBox1.Text & "):"
                Label42.Text = stringhe.Generic_Reintegro & " (" & reintegro_CMASK7 & ")"

                ' Looks up the shooter by bib in the current race and uses the first match. A null
                ' paid amount leaves the list price in that box.
                If pett > 0 Then
                    Dim righe_tiratori As DataRow() = Multi_Pull.ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & pett)
                    If righe_tiratori.Length > 0 Then
                        If Not IsDBNull(righe_tiratori(0).Item("pagato_iscriz")) Then
                            C_Mask1.MaskedTextBox1.Text = righe_tiratori(0).Item("pagato_iscriz")
                        End If
                        If Not IsDBNull(righe_tiratori(0).Item("pagato_cauzione")) Then
                            C_Mask2.MaskedTextBox1.Text = righe_tiratori(0).Item("pagato_cauzione")
                        End If
                        If Not IsDBNull(righe_tiratori(0).Item("pagato_serviziocampo")) Then
                            C_Mask3.MaskedTextBox1.Text = righe_tiratori(0).Item("pagato_serviziocampo")
                        End If
                    End If
                End If

                ' Runs last, on the final contents of the three boxes.
                formatta_eco()
            End If
        End If

    End Sub

End Class
