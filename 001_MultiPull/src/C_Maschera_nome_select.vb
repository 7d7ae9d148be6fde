' A pick-list dialog lists a competition's competitors in a grid and hands the double-clicked one
' back to the caller through the shared string appo. On load, the grid columns are built from
' vg_flag_vis. Rows then come either from the in-memory ds_tiratori, filtered by vg_gara_sel, or
' from tab_ep_nomi, where each record carries up to six entrants that are flattened and
' de-duplicated. Because appo is cleared on load, a caller that finds it empty knows nothing was
' chosen.
Imports System.Data.OleDb
Imports System.IO.Ports
Imports Resources.Master.Resources
Public Class C_Maschera_nome_select
    Dim dt_iscritti As New DataSet_mp.tab_tiratoriDataTable

    Private Sub C_Maschera_nome_select_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new

        ' icona form (è la stessa di CONSEG)
        DataGridView1.Columns.Clear()
        Dim colonne As Integer = 3
        Dim campi_db As String = ""
        Dim cap_db As String = ""
        Dim larg_db As String = "40;300;50;60"
        ' The third grid column depends on vg_flag_vis: category, qualification, both combined, or
        ' nation. Values 10–13 behave like 0–3, and any other value leaves the field and caption
        ' lists empty.
        Select Case vg_flag_vis
            Case 0, 10
                campi_db = "bib;nome;cat;pettorale" 'ultima colonna deve essere vuota (ci va il bib ma lo 
                ' trovi proibito (senza un valore)
                cap_db = stringhe.intest_dor & ";" & stringhe.Generic_Cognome & "-" & stringhe.Generic_Nome & ";" & stringhe.intest_cat & ";"
            Case 1, 11
                campi_db = "bib;nome;qua;pettorale"
                cap_db = stringhe.intest_dor & ";" & stringhe.Generic_Cognome & "-" & stringhe.Generic_Nome & ";" & stringhe.intest_qua & ";"
            Case 2, 12
                campi_db = "bib;nome;catqua;pettorale"
                cap_db = stringhe.intest_dor & ";" & stringhe.Generic_Cognome & "-" & stringhe.Generic_Nome & ";" & stringhe.intest_cq & ";"
            Case 3, 13
                campi_db = "bib;nome;naz;pettorale"
                cap_db = stringhe.intest_dor & ";" & stringhe.Generic_Cognome & "-" & stringhe.Generic_Nome & ";" & stringhe.intest_naz & ";"
        End Select

        ' Value 1 is passed to crea_colonne together with the semicolon-separated field names,
        ' captions and widths.
        Dim flag_da_db As Integer = 1  ' indica se dati iniziali arrivano da database o sono quelli passati
        crea_colonne(DataGridView1, colonne, campi_db, cap_db, larg_db, flag_da_db)

        ' When vg_gestigare is 0, rows come from the loaded dataset; otherwise they are read from
        ' the database.
        If vg_gestigare = 0 Then
            Dim tmp As DataRow()
            tmp = ds_tiratori.Select("gara=" & vg_gara_sel)
            dt_iscritti.Clear()
            ' CopyToDataTable throws on an empty row array, so the copy only runs when the filter
            ' matched something.
            If tmp.Length > 0 Then
                Dim TmpDT As DataTable
                TmpDT = tmp.CopyToDataTable()
                For Each row As DataRow In TmpDT.Rows
                    dt_iscritti.ImportRow(row)
                Next
                TmpDT.Dispose()
                TmpDT = Nothing
            End If
            ' Column catqua is added when the table lacks it, so the grid has a field to bind in
            ' the combined view.
            If dt_iscritti.Columns.Contains("catqua") = False Then
                dt_iscritti.Columns.Add("catqua")
            End If
            If dt_iscritti.Rows.Count > 0 Then
                For i_riga As Integer = 0 To dt_iscritti.Rows.Count - 1
                    ' Builds the combined value, for example cat "M" and qua "A" give "M/A".
                    dt_iscritti.Rows(i_riga).Item("catqua") = dt_iscritti.Rows(i_riga).Item("cat") & "/" & dt_iscritti.Rows(i_riga).Item("qua")
                Next
            End If

        Else
            dt_iscritti.Clear()
            Dim tab_gara_partecipanti As DataTable = GetTable("SELECT * FROM tab_ep_nomi ")
            If tab_gara_partecipanti.Rows.Count > 0 Then
                For i As Integer = 0 To tab_gara_partecipanti.Rows.Count - 1
                    ' Each tab_ep_nomi record holds up to six entrants in columns suffixed 1 to 6.
                    For colonna As Integer = 1 To 6
                        If IsDBNull(tab_gara_partecipanti.Rows(i).Item("bib" & colonna)) = False Then
                            ' Slots with a null or zero bib are treated as empty and skipped.
                            If tab_gara_partecipanti.Rows(i).Item("bib" & colonna) <> 0 Then

                                ' An entrant is added only if no row already has the same name and
                                ' bib, so one shooter listed in several records appears once.
                                Dim presente As Integer = 1
                                If dt_iscritti.Rows.Count > 0 Then
                                    For i_riga As Integer = 0 To dt_iscritti.Rows.Count - 1
                                        ' con bib ma togliamo quelli senza perchè spesso i tiratori non hanno il bib settato e il bib è obbligato....
                                        If dt_iscritti.Rows(i_riga).Item("nome") = tab_gara_partecipanti.Rows(i).Item("nome" & colonna) And
                                            dt_iscritti.Rows(i_riga).Item("bib") = tab_gara_partecipanti.Rows(i).Item("bib" & colonna) Then
                                            presente = 0
                                            Exit For
                                        End If
                                    Next
                                End If
                                If presente = 1 Then
                                    Dim newRow As DataRow = dt_iscritti.NewRow


                                    newRow("nome") = tab_gara_partecipanti.Rows(i).Item("nome" & colonna)
                                    newRow("bib") = tab_gara_partecipanti.Rows(i).Item("bib" & colonna)
                                    ' The nation is cut to its first seven characters.
                                    newRow("naz") = Mid(tab_gara_partecipanti.Rows(i).Item("naz" & colonna).ToString, 1, 7)
                                    newRow("pettorale") = tab_gara_partecipanti.Rows(i).Item("pettorale" & colonna)
                                    dt_iscritti.Rows.Add(newRow)
                                    dt_iscritti.AcceptChanges()
                                End If
                            End If
                        End If
                    Next
                Next
            End If
        End If
        For i As Integer = 0 To dt_iscritti.Rows.Count - 1
            ' A "?" in a name is shown as an apostrophe, for example "D?ANGELO" becomes
            ' "D'ANGELO".
            dt_iscritti.Rows(i).Item("nome") = Replace(dt_iscritti.Rows(i).Item("nome"), "?", "'")
        Next

        DataGridView1.DataSource = dt_iscritti
        appo = ""
    End Sub


    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        ' restituisce il nome selezionato 
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub

        ' The bib defaults to 0 when the cell is null.
        Dim bib As Integer = IIf(IsDBNull(DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value), 0, DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value)
        Dim nome As String = IIf(IsDBNull(DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value.ToString), "", DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value.ToString)
        Dim nazname As String = IIf(IsDBNull(DataGridView1.Item(2, DataGridView1.CurrentRow.Index).Value.ToString), "", DataGridView1.Item(2, DataGridView1.CurrentRow.Index).Value.ToString)
        Dim petty As Integer = IIf(IsDBNull(DataGridView1.Item(3, DataGridView1.CurrentRow.Index).Value), 0, DataGridView1.Item(3, DataGridView1.CurrentRow.Index).Value)


        ' The result is "bib;name;third column;0", for example "12;Rossi-Mario;ITA;0" in the
        ' nation view. The third field carries whatever the third column shows in the current
        ' view.
        appo = bib & ";" & nome & ";" & nazname & ";" & 0
        ' The close is queued so that it runs after the double-click handler has returned.
        Me.BeginInvoke(New MethodInvoker(AddressOf Close))
    End Sub
    Private Sub C_Maschera_nome_select_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' The form is disposed as it closes, so the caller must take the selection from appo
        ' rather than from the form.
        Me.Dispose()
    End Sub

End Class
