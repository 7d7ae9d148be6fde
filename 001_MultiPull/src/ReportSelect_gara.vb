''' <summary>
''' Lists the tab_gare records whose IDs arrive as a semicolon-separated string, showing ID, desgara
''' and discipline_atene in a grid. A double-click stores the chosen row's ID in appo_num and closes
''' the form.
''' </summary>
Public Class ReportSelect_gara
    Private _stringa_aggiuntiva As String = String.Empty

    Sub New(ByVal Stringa_Aggiuntiva As String)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        _stringa_aggiuntiva = Stringa_Aggiuntiva
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub


    Private Sub ReportSelect_gara_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = My.Resources.cerchi_new



        crea_colonne(DataGridView1, 2, "ID;desgara;discipline_atene", Resources.Master.Resources.stringhe.intest_cod & ";" & Resources.Master.Resources.stringhe.Generic_Gara & ";" & Resources.Master.Resources.stringhe.Generic_Disciplina, "45;290;130", 1)


        Dim table As New DataTable
        table.Columns.Add("ID")
        table.Columns.Add("desgara")
        table.Columns.Add("discipline_atene")
        Dim gare() As String = Split(_stringa_aggiuntiva, ";")
        If gare.Length > 0 Then
            For conta = 0 To gare.Length - 1
                Dim id_gara As Long
                ' Entries that aren't whole numbers, and IDs with no tab_gare row, are skipped, so
                ' the grid can be shorter than the list.
                If Not Long.TryParse(gare(conta), id_gara) Then Continue For
                Dim table_gare As DataTable = GetTable("SELECT * FROM tab_gare WHERE ID=" & id_gara)
                If table_gare.Rows.Count > 0 Then
                    Dim dr_gare As DataRow = table.NewRow
                    dr_gare("ID") = table_gare.Rows(0).Item("ID")
                    dr_gare("desgara") = table_gare.Rows(0).Item("desgara")
                    dr_gare("discipline_atene") = table_gare.Rows(0).Item("discipline_atene")
                    table.Rows.Add(dr_gare)
                    table.AcceptChanges()
                End If
            Next
        End If
        DataGridView1.DataSource = table


    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' Column 0 holds the record's ID.
        appo_num = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value
        ' BeginInvoke defers Close until after the double-click handler has returned.
        Me.BeginInvoke(New MethodInvoker(AddressOf Close))
    End Sub

    Private Sub ReportSelect_gara_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
End Class
