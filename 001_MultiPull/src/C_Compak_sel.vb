''' <summary>
''' Presets five combo boxes from index values passed in by a caller.
''' </summary>
Public Class C_Compak_sel

    Private Sub compak_sel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Each argument is a zero-based item index: -1 clears that box, and an index past its item
    ''' list throws.
    ''' </summary>
    Public Sub aggiorna_compak_singolo(piatt1 As Integer, piatt2 As Integer, delay1 As Integer, delay2 As Integer, delayafter As Integer)
        ComboBox1.SelectedIndex = piatt1
        ComboBox3.SelectedIndex = piatt2
        ComboBox2.SelectedIndex = delay1
        ComboBox4.SelectedIndex = delay2
        ComboBox7.SelectedIndex = delayafter
    End Sub

End Class
