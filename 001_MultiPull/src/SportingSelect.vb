''' <summary>
''' Picks one of the saved target schemes: the Compak schemes of tab_schemi_compak when appo_num is
''' 1 on opening (Chip_Compak), the Sporting schemes of tab_schemi_sporting otherwise. The chosen
''' code comes back in appo_num and its description in appo; appo_num is 0 and appo "" when
''' nothing is chosen. A Compak scheme chosen is loaded into the open Chip_Compak, which reads
''' nothing back.
''' </summary>
Public Class SportingSelect

    Private _compak As Boolean

    Private Sub SportingSelect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new
        Me.Text = Resources.Master.Resources.stringhe.Generic_Seleziona & " " & Resources.Master.Resources.stringhe.Generic_Schema
        Button2.Text = Resources.Master.Resources.stringhe.Generic_Esci

        Dim tabella As String = "tab_schemi_sporting"
        _compak = (appo_num = 1)
        If _compak Then tabella = "tab_schemi_compak"
        appo_num = 0
        appo = ""

        DataGridView1.Columns.Clear()
        crea_colonne(DataGridView1, 1, "codice;descrizione", Resources.Master.Resources.stringhe.intest_cod & ";" & Resources.Master.Resources.stringhe.Generic_Descrizione, "60;280", 1)
        DataGridView1.DataSource = GetTable("SELECT codice, descrizione FROM " & tabella & " ORDER BY codice")
    End Sub

    Private Sub scelgo_schema()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        appo_num = CInt(DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value)
        appo = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value.ToString
        If _compak Then
            Chip_Compak.NumericUpDown1.Value = appo_num
            Chip_Compak.carico_schema(appo_num)
        End If
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        scelgo_schema()
    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        scelgo_schema()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
