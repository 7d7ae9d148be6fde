''' <summary>
''' Asks for the password for deleting reports (chip_tab_setup.del_chip, set in Chip_Setup_new_psw)
''' before Chip_Archivio or Chip_Reports delete. The answer goes back through appo_num: 1 when the
''' password is right, 0 otherwise. A NULL stored password compares as "", as in Chip_Setup_new_psw.
''' </summary>
Public Class Chip_canc_password

    Private Sub Chip_canc_password_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Chip Card - Delete"
        Me.Icon = My.Resources.cerchi_new

        Label1.Text = Resources.Master.Resources.stringhe.chip_password_cancella_reports
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Conferma
        Label2.Text = ""
        TextBox1.Text = ""

        appo_num = 0
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim valore As String = ""
        Dim t As DataTable = GenericChip.apri_tab_chip("SELECT * FROM chip_tab_setup")
        If t.Rows.Count > 0 Then
            valore = IIf(IsDBNull(t.Rows(0).Item("del_chip")), "", t.Rows(0).Item("del_chip"))
        End If

        If TextBox1.Text = valore Then
            appo_num = 1
            Me.Close()
        Else
            Label2.Text = "Wrong Password"
            Label2.ForeColor = Color.Red
            TextBox1.Text = ""
        End If
    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        Label2.Text = ""
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            Button1.PerformClick()
        End If
    End Sub

    Private Sub Chip_canc_password_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

End Class
