' Shows one of two grids, chosen by the mask name passed to the constructor together with a code.
' With "New Competition - Copy" it lists competitions, and a double click stores the chosen row's
' first cell in vg_copia_gara and closes the form. With "Classification's Select" it lists
' classifications with a check column. Each click on that column inserts or deletes one row in
' tab_best_classifiche for the stored code, so the database changes as the user clicks rather than
' on close. The constructor must set both fields before Load reads them.
Imports System.Data.OleDb

Public Class F_G_Gare_Fitasc_Copia

    ''' <summary>
    ''' Compared against exact literal text in Load and CellClick; any other value leaves the grid
    ''' empty and makes clicks do nothing.
    ''' </summary>
    Dim _nome_mask As String = String.Empty
    ''' <summary>
    ''' Assigning Nothing to an Integer gives 0 until the constructor sets it; used as codice_best
    ''' in every query on tab_best_classifiche.
    ''' </summary>
    Dim _valore_codice As Integer = Nothing

    Public Sub New(ByVal nome_mask As String, valore_codice As Integer)

        'aggiunge la chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'aggiunge qualsiasi inizializzazione dopo la chiamata a InitializeComponent().
        _nome_mask = nome_mask
        _valore_codice = valore_codice
    End Sub

    Private Sub F_G_Gare_Fitasc_Copia_Load(sender As Object, e As EventArgs) Handles Me.Load
        GroupBox5.Text = Resources.Master.Resources.stringhe.Generic_Gare
        Me.Icon = My.Resources.cerchi_new
        Me.Text = _nome_mask
        Select Case _nome_mask
            Case "New Competition - Copy"
                Dim dt As DataTable = Nothing
                Dim type_string As String
                Dim myquery As String
                ' Sorting by ID descending lists the newest competitions first.
                myquery = "SELECT ID, desgara, giorni, tipo_gara FROM tab_gare " & _
                "ORDER BY ID DESC"
                dt = U_OpenDB.GetTable(myquery)
                type_string = ""
                ' The guard avoids adding the readable type column twice.
                If Not dt.Columns.Contains("tipo_gara_chiaro") Then dt.Columns.Add("tipo_gara_chiaro")
                If dt.Rows.Count > 0 Then
                    For i As Integer = 0 To dt.Rows.Count - 1
                        ' Type codes 0 and 1 both get the draw text; any other code, for example
                        ' 2, gets the rolling text.
                        If dt.Rows(i)("tipo_gara") = 0 Or dt.Rows(i)("tipo_gara") = 1 Then
                            type_string = Resources.Master.Resources.stringhe.Generic_GaraconSorteggio
                        Else
                            type_string = Resources.Master.Resources.stringhe.Generic_GaraaScorrere
                        End If
                        dt.Rows(i)("tipo_gara_chiaro") = type_string
                    Next
                End If
                ' The numeric type column is dropped once translated, so only the readable text
                ' remains in the table.
                dt.Columns.Remove("tipo_gara")
                If dt.Rows.Count > 0 Then
                    For i As Integer = 0 To dt.Rows.Count - 1
                        ' The competition in vg_gara_sel is taken out of the list, and Exit For
                        ' stops after the first row with that ID.
                        If dt.Rows(i)("ID") = vg_gara_sel Then
                            dt.Rows(i).Delete()
                            Exit For
                        End If
                    Next
                End If
                DataGridView1.Columns.Clear()
                Dim numcol As Integer = 3
                ' Names, titles and widths are semicolon-separated lists in the same column order.
                Dim nomecol As String = "ID" & ";" & "desgara" & ";" & "giorni" & ";" & "tipo_gara_chiaro"
                Dim titolocol As String = Resources.Master.Resources.stringhe.Generic_Codice & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.Generic_Giorni & ";" & Resources.Master.Resources.stringhe.Generic_Tipo
                Dim larghezza As String = "60" & ";" & "250" & ";" & "60" & ";" & "201"
                U_UtilitaGrid.crea_colonne(DataGridView1, numcol, nomecol, titolocol, larghezza, 1)
                DataGridView1.DataSource = dt
                ' Cleared so that closing without a double click leaves no chosen competition.
                vg_copia_gara = Nothing
            Case "Classification's Select"
                Dim dt As DataTable
                dt = U_OpenDB.GetTable("SELECT DISTINCT gara, cod_gruppo, gruppo, specialita, desgara FROM tab_classifiche WHERE gara>" & 0 & " ORDER BY gara DESC")
                ' The loop runs backward because AcceptChanges after Delete removes the row, which
                ' would shift the rows still to visit.
                For i As Integer = dt.Rows.Count - 1 To 0 Step -1
                    If IsDBNull(dt.Rows(i)("desgara")) Or IsDBNull(dt.Rows(i)("gruppo")) Or IsDBNull(dt.Rows(i)("specialita")) Or IsDBNull(dt.Rows(i)("cod_gruppo")) Then
                        dt.Rows(i).Delete()
                        dt.AcceptChanges()
                    End If
                Next
                DataGridView1.Columns.Clear()
                Dim numcol As Integer = 4
                Dim nomecol As String = "gara" & ";" & "desgara" & ";" & "gruppo" & ";" & "specialita" & ";" & "cod_gruppo"
                Dim titolocol As String = Resources.Master.Resources.stringhe.Generic_Codice & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.Generic_Classifica & ";" & Resources.Master.Resources.stringhe.Generic_Tipo & ";" & "" & ""
                ' cod_gruppo gets width 0 and is hidden next, yet it stays in cell 4 because
                ' CellClick reads it from there.
                Dim larghezza As String = "50" & ";" & "240" & ";" & "121" & ";" & "90" & ";" & "0"
                U_UtilitaGrid.crea_colonne(DataGridView1, numcol, nomecol, titolocol, larghezza, 1)
                DataGridView1.Columns(4).Visible = False

                'CREO LA COLONNA DI SELEZIONE
                dt.Columns.Add("sino")
                For i As Integer = 0 To dt.Rows.Count - 1
                    dt.Rows(i)("sino") = Resources.Master.Resources.stringhe.DC_Squadre_msg4
                Next

                'VERIFICO LA PRESENZA DELLA CLASSIFICA
                Dim dt1 As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_best_classifiche WHERE codice_best= " & _valore_codice)
                If dt1.Rows.Count > 0 Then
                    For i As Integer = 0 To dt1.Rows.Count - 1
                        For j As Integer = 0 To dt.Rows.Count - 1
                            ' A row is linked only when both cod_gruppo equals codice_class and
                            ' gara equals gara_class. Exit For stops at the first such row.
                            If dt.Rows(j)("cod_gruppo") = dt1.Rows(i)("codice_class") And dt.Rows(j)("gara") = dt1.Rows(i)("gara_class") Then
                                dt.Rows(j)("sino") = Resources.Master.Resources.stringhe.DC_Squadre_msg5
                                dt.AcceptChanges()
                                Exit For
                            End If
                        Next
                    Next
                End If

                ' Added after the five text columns, the check column sits at index 5, the index
                ' used below and in CellClick.
                Dim chk As New DataGridViewCheckBoxColumn
                DataGridView1.Columns.Add(chk)
                chk.HeaderText = Resources.Master.Resources.stringhe.intest_usata
                chk.Name = "chk"
                chk.Width = 70
                If dt.Rows.Count > 0 Then
                    For i As Integer = 0 To dt.Rows.Count - 1
                        ' Rows are added by hand, not bound, so grid row i matches table row i
                        ' after the deletions above.
                        Dim cc As String() = New String(4) {dt.Rows(i)("gara"), dt.Rows(i)("desgara"), dt.Rows(i)("gruppo"), dt.Rows(i)("specialita"), dt.Rows(i)("cod_gruppo")}
                        DataGridView1.Rows.Add(cc)
                        If dt.Rows(i)("sino") = Resources.Master.Resources.stringhe.DC_Squadre_msg5 Then
                            DataGridView1.Rows(i).Cells(5).Value = True
                        Else
                            DataGridView1.Rows(i).Cells(5).Value = False
                        End If
                    Next
                End If
        End Select

    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' In copy mode this handler does nothing, so clicks there never write to the table.
        If _nome_mask = "Classification's Select" Then 'il controllo non e inutile cvoince faccio la copia di una gara.
            Dim riga As Integer = DataGridView1.CurrentCellAddress.Y
            Dim diff As Integer = 1

            ' Acts only on data rows (the header gives RowIndex -1) and only on the check column.
            If e.RowIndex >= 0 AndAlso DataGridView1.CurrentCell.ColumnIndex = 5 Then

                ' The checkbox is flipped in code. diff 0 means it is now unchecked, so the link
                ' is deleted. Otherwise a link is inserted with regola 0.
                If DataGridView1.CurrentCell.Value = True Then
                    DataGridView1.CurrentCell.Value = False
                    diff = 0
                Else
                    DataGridView1.CurrentCell.Value = True
                End If

                If diff = 0 Then
                    Dim par As New U_OpenDB.parametri_operate_db
                    ' The link is found by the hidden cod_gruppo in cell 4 and the competition in
                    ' cell 0.
                    par.query_operate = "DELETE FROM tab_best_classifiche WHERE codice_best = " & _valore_codice & " AND codice_class= " & DataGridView1.Rows(riga).Cells(4).Value & " AND gara_class=" & DataGridView1.Rows(riga).Cells(0).Value
                    U_OpenDB.operate_db_multi(par)
                Else
                    Dim par As New U_OpenDB.parametri_operate_db
                    par.query_operate = "INSERT INTO tab_best_classifiche (codice_best, codice_class, gara_class, regola) values (" & _valore_codice & "," & DataGridView1.Rows(riga).Cells(4).Value & "," & DataGridView1.Rows(riga).Cells(0).Value & "," & 0 & ")"
                    U_OpenDB.operate_db_multi(par)
                End If

            End If
        End If
    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' Cell 0 holds ID in copy mode and gara in selection mode; the value is stored in either
        ' mode.
        vg_copia_gara = DataGridView1(0, DataGridView1.CurrentRow.Index).Value
        ' BeginInvoke closes the form after the double-click event has finished, not inside it.
        Me.BeginInvoke(New MethodInvoker(AddressOf Close))
    End Sub

    Private Sub F_G_Gare_Fitasc_Copia_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The form is disposed as it closes, so each opening needs a new instance.
        Me.Dispose()

    End Sub
End Class
