Imports System.Data.SqlServerCe

''' <summary>
''' Trap scheme of one field, day by day, opened from C_Schema25 with the field number in
''' appo_num. The schemes are those of tab_schemi_trap (loaded from Trap.csv); the number chosen
''' for a day goes to tab_gare_schemi.campoN of that day, which C_Schema25 then shows.
''' </summary>
Public Class F_G_Gare_Ranges_Schemi_trap

    ''' <summary>
    ''' Field number taken from appo_num when the form loads. It becomes part of a column name
    ''' ("campo" &amp; campo), so mostro_giorno and Button1_Click act only on values 1 to 12.
    ''' </summary>
    Private campo As Integer

    Private Sub F_G_Gare_Ranges_Schemi_trap_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new
        campo = appo_num
        Me.Text = Resources.Master.Resources.stringhe.Generic_Schema & " - " & Resources.Master.Resources.stringhe.Generic_Campo & " " & campo
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Giorno
        Label2.Text = Resources.Master.Resources.stringhe.Generic_Schema
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Salva

        ' The grid and ComboBox2 are filled from the same table, ordered by n_schema, so the list
        ' holds every scheme number in that order.
        Dim trap As DataTable = GetTable("SELECT * FROM tab_schemi_trap ORDER BY n_schema")
        DataGridView1.DataSource = trap
        ComboBox2.Items.Clear()
        For i As Integer = 0 To trap.Rows.Count - 1
            ComboBox2.Items.Add(trap.Rows(i)("n_schema"))
        Next

        ComboBox1.Items.Clear()
        Dim giorni As DataTable = GetTable("SELECT giorno FROM tab_gare_giorni WHERE gara=" & vg_gara_sel & " ORDER BY giorno")
        For i As Integer = 0 To giorni.Rows.Count - 1
            ComboBox1.Items.Add(giorni.Rows(i)("giorno"))
        Next
        ' A competition with no days gets day 1, so ComboBox1.SelectedItem is never Nothing when
        ' it is joined into the queries below.
        If ComboBox1.Items.Count = 0 Then ComboBox1.Items.Add(1)
        ComboBox1.SelectedIndex = 0
        mostro_giorno()
    End Sub

    Private Sub mostro_giorno()
        ' The selection is cleared before the range check, so a field outside 1 to 12 shows no
        ' scheme instead of the previous day's.
        ComboBox2.SelectedIndex = -1
        If campo < 1 Or campo > 12 Then Exit Sub
        Dim schema As DataTable = GetTable("SELECT campo" & campo & " FROM tab_gare_schemi WHERE gara=" & vg_gara_sel & " AND giorno=" & ComboBox1.SelectedItem)
        If schema.Rows.Count > 0 Then
            ' IndexOf compares the stored value with the listed scheme numbers. A value that
            ' matches none of them gives -1, and the box stays empty.
            If Not IsDBNull(schema.Rows(0)(0)) Then ComboBox2.SelectedIndex = ComboBox2.Items.IndexOf(schema.Rows(0)(0))
        End If
    End Sub

    Private Sub ComboBox1_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBox1.SelectionChangeCommitted
        mostro_giorno()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' With no scheme chosen, or a field outside 1 to 12, nothing is saved.
        If campo < 1 Or campo > 12 Or ComboBox2.SelectedIndex < 0 Then Exit Sub
        Dim cmd As New SqlCeCommand("UPDATE tab_gare_schemi SET campo" & campo & " = @schema WHERE gara = @gara AND giorno = @giorno", connessione_db)
        cmd.Parameters.AddWithValue("@schema", ComboBox2.SelectedItem)
        cmd.Parameters.AddWithValue("@gara", vg_gara_sel)
        cmd.Parameters.AddWithValue("@giorno", ComboBox1.SelectedItem)
        ' When the UPDATE touches no row, the day has no row yet. A new row is then inserted that
        ' holds only gara, giorno and this field's column.
        If cmd.ExecuteNonQuery() = 0 Then
            cmd.CommandText = "INSERT INTO tab_gare_schemi (gara, giorno, campo" & campo & ") VALUES (@gara, @giorno, @schema)"
            cmd.ExecuteNonQuery()
        End If
        cmd.Dispose()
    End Sub

    Private Sub F_G_Gare_Ranges_Schemi_trap_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

End Class
