''' <summary>
''' Message with a single OK button. grandezza picks the window size (1 small, 2 medium, 3 large)
''' for the length of the text; nota is a second, smaller line under the message.
''' </summary>
Public Class U_MsgBox_ok

    Public Sub New(ByVal titolo As String, ByVal grandezza As Integer, ByVal messaggio As String, ByVal nota As String)
        InitializeComponent()
        Me.Text = titolo
        Label1.Text = messaggio
        Label2.Text = nota
        Me.ClientSize = dimensione(grandezza)
    End Sub

    ''' <summary>The window size for grandezza: 1 small, 2 medium, anything else large.</summary>
    Friend Shared Function dimensione(ByVal grandezza As Integer) As Size
        Select Case grandezza
            Case 1
                Return New Size(400, 170)
            Case 2
                Return New Size(500, 220)
            Case Else
                Return New Size(600, 280)
        End Select
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub

End Class
