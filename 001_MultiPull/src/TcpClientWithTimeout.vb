''' <summary>
''' Opens a TcpClient, giving up after a set time. Connect throws TimeoutException when the host
''' does not answer in time, and the connection error itself when it refuses.
''' </summary>
Public Class TcpClientWithTimeout
    Private ReadOnly _hostname As String
    Private ReadOnly _port As Integer
    Private ReadOnly _timeout_milliseconds As Integer

    Public Sub New(ByVal hostname As String, ByVal port As Integer, ByVal timeout_milliseconds As Integer)
        _hostname = hostname
        _port = port
        _timeout_milliseconds = timeout_milliseconds
    End Sub

    Public Function Connect() As Net.Sockets.TcpClient
        Dim client As New Net.Sockets.TcpClient
        Dim tentativo As IAsyncResult = client.BeginConnect(_hostname, _port, Nothing, Nothing)
        If Not tentativo.AsyncWaitHandle.WaitOne(_timeout_milliseconds) Then
            client.Close()
            Throw New TimeoutException("Connection to " & _hostname & ":" & _port & " timed out after " & _timeout_milliseconds & " ms")
        End If
        client.EndConnect(tentativo)
        Return client
    End Function
End Class
