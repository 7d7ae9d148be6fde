Imports Resources.Master.Resources

''' <summary>
''' Adds a full-graphic scoreboard unit. On the way in appo_num is 1 for a unit on the USB mesh,
''' whose address is its mesh id (0-255), and 0 for a unit on the network, whose address is its IP.
''' On confirming, appo, appo1 and appo2 hold the address, the unit's name and its storyboard's
''' name and the dialog answers OK; left without confirming, they keep the current unit.
''' </summary>
Public Class FullGraphicAddNew

    Private Sub FullGraphicAddNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new
        Me.Text = stringhe.tab_FG1
        Label1.Text = If(appo_num = 1, "ID (0-255):", "IP:")
        Label2.Text = stringhe.Generic_Nome & ":"
        Label3.Text = stringhe.tab_FG11 & ":"
        Button1.Text = stringhe.Generic_Conferma
        Button2.Text = stringhe.Generic_Esci
    End Sub

    ''' <summary>
    ''' The three values are joined with "-" in the unit list and split on it again, so none may
    ''' hold one; a mesh id must be a number from 0 to 255.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim valori() As String = {Trim(TextBox1.Text), Trim(TextBox2.Text), Trim(TextBox3.Text)}
        Dim id_mesh As Integer
        If valori.Any(Function(v) v = "" Or v.Contains("-")) OrElse (appo_num = 1 AndAlso Not (Integer.TryParse(valori(0), id_mesh) AndAlso id_mesh >= 0 AndAlso id_mesh <= 255)) Then
            MsgBox(stringhe.Generic_Seleziona, vbInformation, "Multi-Pull")
            Exit Sub
        End If
        appo = valori(0)
        appo1 = valori(1)
        appo2 = valori(2)
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
