''' <summary>
''' Lets the user choose one entry from the semicolon-separated stringa_elenco_tipi_clays and passes
''' the chosen index back through the shared appo_num1.
''' </summary>
Public Class U_Tipo_Lancio

    Private Sub U_Tipo_Lancio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBox1.Items.Clear()
        Dim stringa As String() = Split(stringa_elenco_tipi_clays, ";")
        For i = 0 To stringa.Length - 1
            ComboBox1.Items.Add(stringa(i))
        Next
        ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub U_Tipo_Lancio_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        appo_num1 = Me.ComboBox1.SelectedIndex()
        Me.Dispose()
    End Sub

    Private Sub ComboBox1_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBox1.SelectionChangeCommitted
        appo_num1 = Me.ComboBox1.SelectedIndex()

        ' BeginInvoke defers Close until the selection event has finished running.
        Me.BeginInvoke(New MethodInvoker(AddressOf Close))
    End Sub

End Class
