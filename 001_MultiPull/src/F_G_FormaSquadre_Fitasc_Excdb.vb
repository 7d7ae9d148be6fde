''' <summary>
''' Lists the shooters of the selected competition in a grid and returns the one the user clicks
''' through shared variables. On load, vg_flag_vis picks the column layout. Rows of ds_tiratori are
''' then filtered by vg_gara_sel and, when nome_db is set, by a name prefix. They are sorted by name
''' and bound to the grid. A row click writes nome_db, tessera_db and appo_num2 and closes the form,
''' so callers read those variables once it has closed.
''' </summary>
Public Class F_G_FormaSquadre_Fitasc_Excdb


    Private Sub F_G_FormaSquadre_Fitasc_Excdb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim conta_col As Integer
        Dim intestaz As String
        Dim lar_col As String
        Dim intestaz_col As String

        Me.Text = Resources.Master.Resources.stringhe.F_C_Report52
        Me.Icon = My.Resources.cerchi_new

        DataGridView1.Columns.Clear()

        ' The default count and five widths serve flags 0–2 and 10–12. Flags 3 and 13 raise the
        ' count to 5 and add a nation column. Any other flag leaves both heading strings empty.
        conta_col = 4

        intestaz = ""
        intestaz_col = ""
        lar_col = "60;200;60;0;0"
        Select Case vg_flag_vis
            Case 0, 10                 'bib;nome;cat;pettorale;orario
                intestaz = "bib;nome;cat;pettorale;orario"
                intestaz_col = Resources.Master.Resources.stringhe.intest_dor + ";" + Resources.Master.Resources.stringhe.Generic_Nome + ";" + Resources.Master.Resources.stringhe.intest_cat + ";;"
            Case 1, 11                 'bib;nome;qua;pettorale;orario
                intestaz = "bib;nome;qua;pettorale;orario"
                intestaz_col = Resources.Master.Resources.stringhe.intest_dor + ";" + Resources.Master.Resources.stringhe.Generic_Nome + ";" + Resources.Master.Resources.stringhe.intest_qua + ";;"
            Case 2, 12                 'bib;nome;catqua;pettorale;orario
                intestaz = "bib;nome;catqua;pettorale;orario"
                intestaz_col = Resources.Master.Resources.stringhe.intest_dor + ";" + Resources.Master.Resources.stringhe.Generic_Nome + ";" + Resources.Master.Resources.stringhe.intest_cq + ";;"
            Case 3, 13
                lar_col = "60;170;40;50;0;0"
                conta_col = 5
                intestaz = "bib;nome;cat;naz;pettorale;orario"
                intestaz_col = Resources.Master.Resources.stringhe.intest_dor + ";" + Resources.Master.Resources.stringhe.Generic_Nome + ";" + Resources.Master.Resources.stringhe.intest_cat + ";" + Resources.Master.Resources.stringhe.intest_naz + ";;"
        End Select

        crea_colonne(DataGridView1, conta_col, intestaz, intestaz_col, lar_col, 1)

        ' An empty nome_db lists every shooter of the competition; otherwise only names starting
        ' with it are listed. For example, "ROS" matches "ROSSI" and "ROSA". When no row matches,
        ' the grid gets no data source and shows only its columns.
        If nome_db = "" Then
            Dim blankRows() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel)
            If blankRows.Length > 0 Then

                Dim rowTable As DataTable
                rowTable = blankRows.CopyToDataTable

                Dim dv As DataView
                dv = rowTable.DefaultView
                dv.Sort = "nome ASC"

                Dim dt_ord As DataTable
                dt_ord = dv.ToTable

                ' The sorted rows are imported one at a time into a new typed shooter table,
                ' keeping the name order, before the names are edited for display.
                Dim dt_mod As New DataSet_mp.tab_tiratoriDataTable
                For Each dr_ord As DataRow In dt_ord.Rows
                    dt_mod.ImportRow(dr_ord)
                Next

                For j = 0 To dt_mod.Rows.Count - 1
                    dt_mod.Rows(j)("nome") = Replace(dt_mod.Rows(j)("nome"), "?", "'")
                Next

                DataGridView1.DataSource = dt_mod
            End If
        Else
            ' Single quotes in nome_db are doubled so the filter expression stays valid, and the
            ' trailing % makes LIKE a prefix match.
            Dim blankRows() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND nome LIKE '" + Replace(nome_db, "'", "''") + "%'")

            If blankRows.Length > 0 Then

                Dim rowTable As DataTable
                rowTable = blankRows.CopyToDataTable

                Dim dv As DataView
                dv = rowTable.DefaultView
                dv.Sort = "nome ASC"

                Dim dt_ord As DataTable
                dt_ord = dv.ToTable

                Dim dt_mod As New DataSet_mp.tab_tiratoriDataTable
                For Each dr_ord As DataRow In dt_ord.Rows
                    dt_mod.ImportRow(dr_ord)
                Next

                For j = 0 To dt_mod.Rows.Count - 1
                    dt_mod.Rows(j)("nome") = Replace(dt_mod.Rows(j)("nome"), "?", "'")
                Next

                DataGridView1.DataSource = dt_mod

            End If
        End If
    End Sub



    Private Sub DataGridView1_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseClick

        If e.RowIndex < 0 OrElse DataGridView1.CurrentRow Is Nothing Then Exit Sub

        ' Column 1 holds the name, so opening this form again with nome_db still set narrows the
        ' list to names starting with this one.
        nome_db = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value.ToString

        ' Flags 3 and 13 put the nation column at index 3, which shifts pettorale and orario one
        ' place to the right. Their values are therefore read from columns 4 and 5 instead of 3
        ' and 4.
        If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then
            tessera_db = CStr(DataGridView1.Item(3, DataGridView1.CurrentRow.Index).Value)
            appo_num2 = CInt(DataGridView1.Item(4, DataGridView1.CurrentRow.Index).Value)
        Else
            tessera_db = CStr(DataGridView1.Item(4, DataGridView1.CurrentRow.Index).Value)
            appo_num2 = CInt(DataGridView1.Item(5, DataGridView1.CurrentRow.Index).Value)
        End If

        Me.Close()
    End Sub
End Class
