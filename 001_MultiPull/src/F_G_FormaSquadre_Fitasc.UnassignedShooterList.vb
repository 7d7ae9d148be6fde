' Fills DataGridView1 with the shooters of the selected competition whose squadra code matches a
' LIKE pattern built from the squad number in Label3, then updates the count labels and tints rows
' that carry a team value. carico_da_iscrivere picks a column layout from vg_flag_vis and queries
' ds_tiratori. It copies the hits into dt_da_associare and then into a typed tab_tiratori table
' bound to the grid, and finishes by calling coloro_DGV1. dt_da_associare is shared form state:
' its row count sets flag_auto_exchange, which decides whether Button2 offers a draw or an
' exchange.
Imports System.ComponentModel
Imports Resources.Master.Resources

Partial Public Class F_G_FormaSquadre_Fitasc
    Inherits System.Windows.Forms.Form

    'Estraggo i soli tiratori NON associati ad una squadra

    Private Sub carico_da_iscrivere()

        Dim n_row_selected As Integer = 0

        ' The scroll position is read before the columns are cleared and the grid is rebound,
        ' because both reset it; it is restored near the end.
        n_row_selected = DataGridView1.FirstDisplayedScrollingRowIndex
        DataGridView1.Columns.Clear()

        Dim n_colonne As Integer = 7
        Dim colonne As String = ""
        Dim nomi_colonne As String = ""
        Dim dimensioni_colonne As String = ""

        Dim sqdr As String

        ' Each layout lists eight fields, and only the visible ones get a header and a width. The
        ' others have width 0 but must exist, because coloro_DGV1 reads cells by index:
        ' team_speciale is at 6 and n_team at 7 in every layout, and team is at 4 only in the 3/13
        ' layout. Any other vg_flag_vis value leaves all three strings empty.
        Select Case vg_flag_vis
            Case 0, 10

                colonne = "nome;cat;pettorale;team;orario;naz;team_speciale;n_team"
                nomi_colonne = stringhe.Generic_Nome + ";" + stringhe.intest_cat + ";;;;;;"
                dimensioni_colonne = "145;80;0;0;0;0;0;0"

            Case 1, 11
                colonne = "nome;qua;pettorale;team;orario;naz;team_speciale;n_team"
                nomi_colonne = stringhe.Generic_Nome + ";" + stringhe.intest_qua + ";;;;;;"
                dimensioni_colonne = "145;80;0;0;0;0;0;0"
            Case 2, 12

                colonne = "nome;catqua;pettorale;team;orario;naz;team_speciale;n_team"
                nomi_colonne = stringhe.Generic_Nome + ";" + stringhe.intest_cq + ";;;;;;"
                dimensioni_colonne = "135;90;0;0;0;0;0;0"
            Case 3, 13

                colonne = "nome;cat;naz;pettorale;team;orario;team_speciale;n_team"
                nomi_colonne = stringhe.Generic_Nome + ";" + stringhe.intest_cat + ";" + stringhe.intest_naz + ";;;;;"
                dimensioni_colonne = "130;40;55;0;0;0;0;0"

        End Select

        Dim da_colonna As Integer = 1

        Call crea_colonne(DataGridView1, n_colonne, colonne, nomi_colonne, dimensioni_colonne, da_colonna)


        'Se  la squadra non è al 1^ posto, metto al 1^ posto
        If Label3.Text = 1 Then
            ' When Label3 is 1, the pattern is the first character plus "%", so it matches codes
            ' starting with that character.
            sqdr = Mid(squadra_zero_base, 1, 1) + "%"
        Else
            'Avendo in overview spostato le squadre, bisogna adattarsi per evitare problemi
            sqdr = "%%%"
            ' Mid$ assignment overwrites the middle wildcard in place. If Label3 is 3 and the
            ' third character of squadra_zero_base is X, the pattern becomes "%X%", which matches
            ' any code containing X.
            Mid$(sqdr, 2, 1) = Mid(squadra_zero_base, Label3.Text, 1)
        End If

        Dim tr_squadra As DataRow()

        If vg_tipo_gara = 1 Then
            ' For vg_tipo_gara 1, the query also keeps only rows whose orario equals the ComboBox2
            ' index.
            tr_squadra = ds_tiratori.Select("gara=" & vg_gara_sel & " AND squadra LIKE '" & sqdr & "' AND orario= " & ComboBox2.SelectedIndex, "nome ASC")
        Else
            tr_squadra = ds_tiratori.Select("gara=" & vg_gara_sel & " AND squadra LIKE '" & sqdr & "'", "nome ASC")
        End If

        'La cancello così diventa libera e l'aggiungo più avanti
        dt_da_associare.Rows.Clear()

        Dim I As Integer

        If tr_squadra.Length > 0 Then
            ' CopyToDataTable replaces the cleared table. When nothing matches, the cleared table
            ' stays, and its zero count drives the label and flag logic below.
            dt_da_associare = tr_squadra.CopyToDataTable

            If dt_da_associare.Columns.Contains("catqua") = False Then
                dt_da_associare.Columns.Add("catqua")
            End If

            If dt_da_associare.Rows.Count > 0 Then
                For I = 0 To dt_da_associare.Rows.Count - 1
                    ' catqua is built as cat, a slash and qua, so cat A and qua B give "A/B". It
                    ' is shown in the 2/12 layout.
                    dt_da_associare.Rows(I).Item("catqua") = dt_da_associare.Rows(I).Item("cat") & "/" & dt_da_associare.Rows(I).Item("qua")
                Next
            End If
        End If


        ' The typed table gets catqua before the import so that ImportRow, which copies values by
        ' column name, keeps it.
        Dim mycaz As New DataSet_mp.tab_tiratoriDataTable

        'aggiungo colonna
        If mycaz.Columns.Contains("catqua") = False Then
            mycaz.Columns.Add("catqua")
        End If

        For Each r As DataRow In dt_da_associare.Rows
            mycaz.ImportRow(r)
        Next

        For I = 0 To mycaz.Rows.Count - 1
            ' The question mark is turned back into an apostrophe only in the imported copies
            ' shown in the grid.
            mycaz.Rows(I).Item("nome") = Replace(mycaz.Rows(I).Item("nome"), "?", "'")
        Next

        DataGridView1.DataSource = mycaz

        Dim righe_selezionate As DataRow()
        righe_selezionate = ds_tiratori.Select("gara=" & vg_gara_sel)
        ' Label5 is the total number of shooters in the competition, with no squad or orario
        ' filter.
        Label5.Text = righe_selezionate.Length

        If vg_tipo_gara = 1 Then

            Dim n_t_o_0 As Integer
            Dim n_t_o_1 As Integer
            Dim n_t_o_s_0 As Integer
            Dim n_t_o_s_1 As Integer
            Dim arr_n_t_o_0() As DataRow
            Dim arr_n_t_o_1() As DataRow

            Dim arr_n_t_o_s_0() As DataRow
            Dim arr_n_t_o_s_1() As DataRow
            arr_n_t_o_0 = ds_tiratori.Select("gara=" & vg_gara_sel & " AND orario= " & 0)
            arr_n_t_o_1 = ds_tiratori.Select("gara=" & vg_gara_sel & " AND orario= " & 1)

            arr_n_t_o_s_0 = ds_tiratori.Select("gara=" & vg_gara_sel & " AND squadra LIKE '" & sqdr & "' AND orario= " & 0)
            arr_n_t_o_s_1 = ds_tiratori.Select("gara=" & vg_gara_sel & " AND squadra LIKE '" & sqdr & "' AND orario= " & 1)

            n_t_o_0 = arr_n_t_o_0.Length
            n_t_o_1 = arr_n_t_o_1.Length

            n_t_o_s_0 = arr_n_t_o_s_0.Length
            n_t_o_s_1 = arr_n_t_o_s_1.Length
            ' The counts are split per orario. With 20 shooters at orario 0, 5 of them matching,
            ' and 18 at orario 1, 3 of them matching, Label6 shows "15 / 15" and Label7 shows "5 /
            ' 3".
            Label6.Text = n_t_o_0 - n_t_o_s_0 & " / " & n_t_o_1 - n_t_o_s_1

            Label7.Text = n_t_o_s_0 & " / " & n_t_o_s_1
        Else
            ' With 40 shooters and 12 matches, Label6 shows 28 and Label7 shows 12.
            Label6.Text = righe_selezionate.Length - tr_squadra.Length


            Label7.Text = tr_squadra.Length

        End If

        ' An empty list shows Label10 and switches Button2 to its exchange mode.
        If dt_da_associare.Rows.Count > 0 Then
            Label10.Visible = False
            flag_auto_exchange = 0

        Else
            Label10.Visible = True
            flag_auto_exchange = 1

        End If

        If flag_auto_exchange = 0 Then
            Button2.Text = stringhe.Generic_Sorteggio
            ToolTip1.SetToolTip(Button2, stringhe.F_G_FormaSquadre_msg1)
        Else
            Button2.Text = stringhe.Generic_Scambio
            ToolTip1.SetToolTip(Button2, stringhe.F_G_FormaSquadre_msg2)

        End If
        DataGridView1.Sort(DataGridView1.Columns(n_col_sorto_DGV1), ListSortDirection.Ascending)

        ' If the saved index is out of range for the new rows, for example -1 from an empty grid
        ' or larger than the new row count, the error is swallowed and the selection stays unset.
        Try
            DataGridView1.FirstDisplayedScrollingRowIndex = n_row_selected
            DataGridView1.Rows(n_row_selected).Selected = True
            DataGridView1.Rows(n_row_selected).Cells(0).Selected = True
        Catch ex As Exception

        End Try
        ' These indexes are team 4, n_team 7 and team_speciale 6; the value 2 is passed through as
        ' the column count for colore_su_riga.
        Call coloro_DGV1(DataGridView1, 4, 7, 6, 2)

    End Sub

    Private Sub coloro_DGV1(ByVal DGV As DataGridView, ByVal team As Integer, ByVal n_team As Integer, ByVal team_speciale As Integer, ByVal n_col As Integer)
        For Each riga_DGV As DataGridViewRow In DGV.Rows

            ' Only the 3/13 layout has team at index 4, so only that layout colours by team. The
            ' other layouts use team_speciale.
            If (vg_flag_vis = 3 Or vg_flag_vis = 13) Then
                If Not IsDBNull(riga_DGV.Cells(team).Value) Then
                    ' Both an empty string and "---" mean the row has no team, so the row is left
                    ' uncoloured.
                    If riga_DGV.Cells(team).Value <> "" And riga_DGV.Cells(team).Value <> "---" Then
                        Dim riga_da_colorare As New riga_selezionata
                        riga_da_colorare.n_riga = riga_DGV.Index
                        riga_da_colorare.colore = "verde"
                        If Not IsDBNull(riga_DGV.Cells(n_team).Value) Then
                            ' An n_team of 2 gives verde1 and 3 or more gives verde2. Any other
                            ' value, or DBNull, keeps plain verde.
                            Select Case riga_DGV.Cells(n_team).Value
                                Case Is = 2
                                    riga_da_colorare.colore = "verde1"

                                Case Is >= 3
                                    riga_da_colorare.colore = "verde2"

                            End Select

                        End If

                        riga_da_colorare.n_colonne = n_col
                        Call colore_su_riga(DGV, riga_da_colorare, 1)
                    End If
                End If
            Else
                ' Outside 3/13 there is a single shade, and n_team is ignored.
                If Not IsDBNull(riga_DGV.Cells(team_speciale).Value) Then
                    If riga_DGV.Cells(team_speciale).Value <> "" And riga_DGV.Cells(team_speciale).Value <> "---" Then
                        Dim riga_da_colorare As New riga_selezionata
                        riga_da_colorare.n_riga = riga_DGV.Index
                        riga_da_colorare.colore = "verde"
                        riga_da_colorare.n_colonne = n_col
                        Call colore_su_riga(DGV, riga_da_colorare, 1)
                    End If

                End If

            End If

        Next
    End Sub

End Class
