''' <summary>
''' Shows a price as given by popolo. Only leaving the box rewrites the typed text as a two-decimal
''' number through CsvUtil.
''' </summary>
Public Class C_prezzo


    Public Sub popolo(valore As String)
        TextBox1.Text = valore

    End Sub

    Private Sub TextBox1_Leave(sender As Object, e As EventArgs) Handles TextBox1.Leave

        Dim parz As Double

        parz = CsvUtil.conv_stringa_double(TextBox1.Text)

        TextBox1.Text = CsvUtil.conv_double_stringa_2dec(parz)

    End Sub
End Class
