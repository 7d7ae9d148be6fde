''' <summary>
''' Picks the day whose score sheets the print centre prints: the dates of the competition days
''' (tab_gare_giorni.data_num, ddmmyyyy) shown as dd/mm/yyyy. The choice comes back in appo, empty
''' when the dialog is left without one.
''' </summary>
Public Class F_G_DataStatini

    Private Sub F_G_DataStatini_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Resources.Master.Resources.stringhe.Generic_Statini
        Me.Icon = My.Resources.cerchi_new
        Label1.Text = Resources.Master.Resources.stringhe.Generic_DataGara & ":"
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Conferma
        Button2.Text = Resources.Master.Resources.stringhe.Generic_Esci
        appo = ""
        ComboBox1.Items.Clear()
        Dim dt As DataTable = U_OpenDB.GetTable("SELECT DISTINCT data_num FROM tab_gare_giorni ORDER BY data_num")
        For Each r As DataRow In dt.Rows
            Dim d As String = r("data_num").ToString
            If Len(d) = 8 Then ComboBox1.Items.Add(Mid(d, 1, 2) & "/" & Mid(d, 3, 2) & "/" & Mid(d, 5, 4))
        Next
        If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ComboBox1.SelectedIndex >= 0 Then appo = ComboBox1.SelectedItem.ToString
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        appo = ""
        Me.Close()
    End Sub
End Class
