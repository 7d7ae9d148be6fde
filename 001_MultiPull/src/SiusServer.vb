Imports System.ComponentModel
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Text
''' <summary>
''' Receive state for one connection; sb carries an unfinished message from one read to the next.
''' </summary>
Public Class StateObject
    ' Client  socket.
    Public workSocket As Socket = Nothing
    ' Size of receive buffer.
    Public Const BufferSize As Integer = 1024
    ' Receive buffer.
    Public buffer() As Byte = New Byte(BufferSize - 1) {}
    ' Received data string.
    Public sb As String
End Class

''' <summary>
''' Serves one device at a time: each accepted connection replaces client, and Send always writes to
''' the latest one. Accepts run on a BackgroundWorker and reads complete on socket callback threads,
''' so SilusReceiveMessage is not raised on the UI thread.
''' </summary>
Friend Class SiusServer
    '	Listen for connections with client

    ' Thread signal.
    Public Shared allDone As New ManualResetEvent(False)
    Private Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(SiusServer))

    Public Event SilusReceiveMessage(ByVal sender As Object, ByVal e As SilusMessage)

    Private client As Socket
    Private listener As Socket
    Private SocketWorker As BackgroundWorker
    Public port As Integer

    ''' <summary>
    ''' CR ends a message; LF is stripped before splitting, so both CRLF and bare CR endings work.
    ''' </summary>
    Public Const SilusMessageDelimiter As Char = Chr(13) '\r CR
    Public Const SilusRecordDelimiter As Char = Chr(59)  ';


    Public Function getServerBindIp() As String
        If Not listener Is Nothing AndAlso Not listener.LocalEndPoint Is Nothing Then
            Return DirectCast(listener.LocalEndPoint, IPEndPoint).Address.ToString()
        Else
            Return "N.A."
        End If
    End Function
    Public Function getClientConnectIp() As String
        If Not client Is Nothing AndAlso Not client.RemoteEndPoint Is Nothing Then
            Return DirectCast(client.RemoteEndPoint, IPEndPoint).Address.ToString()
        Else
            Return "N.A."
        End If
    End Function
    ''' <summary>
    ''' Socket.Connected reflects the last socket operation, so a silently dropped device can still
    ''' read as True.
    ''' </summary>
    Public Function getListnerStatus() As Boolean
        If Not client Is Nothing AndAlso client.Connected Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Sub New()
        SocketWorker = New BackgroundWorker
    End Sub

    ''' <summary>
    ''' Order matters: the cancel flag is set first, then closing the listener completes the pending
    ''' BeginAccept, whose callback sets allDone and lets the worker loop see the cancellation and
    ''' exit. If no listener was ever created, Close throws and is only logged.
    ''' </summary>
    Public Sub StopListening()
        Try
            SocketWorker.CancelAsync()
            allDone.Reset()
            listener.Close()
            If Not client Is Nothing Then client.Close()
            client = Nothing

        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub

    Private Sub SocketWorkerDo(ByVal sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        Try
            Dim worker As BackgroundWorker = DirectCast(sender, BackgroundWorker)
            Do
                If (worker.CancellationPending = True) Then
                    e.Cancel = True
                    Exit Do
                Else
                    ' Cleared before each accept so a leftover signal cannot start a second accept
                    ' at once.
                    allDone.Reset()
                    ' Start an asynchronous socket to listen for connections.

                    listener.BeginAccept(New AsyncCallback(AddressOf AcceptCallback), listener)
                    allDone.WaitOne() ' Wait until a connection is made before continuing.

                End If
            Loop

        Catch ex As System.Exception
            log.Error(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Listens only on the IPv4 address whose text, with the " IP: " prefix, equals vg_sius_ip
    ''' exactly; with no match it returns without a socket, a worker or any error.
    ''' </summary>
    Public Sub StartListening()
        ' Data buffer for incoming data.
        Dim bytes() As Byte = New [Byte](1023) {}

        ' Establish the local endpoint for the socket.
        Dim ipHostInfo As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName())

        ' Nome del PC dove gira il Multipull
        Dim hostname As String = System.Net.Dns.GetHostName()
        Dim iphe As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(hostname)
        Dim i As Integer
        ' Ottengo l'indirizzo ip su cui Multipull o deve stare in Ascolto
        ' vg_sius_ip è = " IP: " & f(i).ToString()
        ' quindi provo a ricavare l'ip su cui sta in ascolto il multipull
        Dim myip As System.Net.IPAddress = Nothing

        For i = 0 To iphe.AddressList.Length - 1
            If iphe.AddressList(i).AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                If vg_sius_ip = " IP: " & iphe.AddressList(i).ToString() Then
                    myip = iphe.AddressList(i)
                    Exit For
                End If
            End If
        Next

        If IsNothing(myip) Then Exit Sub

        Dim localEndPoint As New IPEndPoint(myip, vg_sius_port)

        ' Create a TCP/IP socket.
        listener = New Socket(myip.AddressFamily, SocketType.Stream, ProtocolType.Tcp)
        Try
            ' Bind the socket to the local endpoint and listen for incoming connections.
            listener.Bind(localEndPoint)
            ' Up to 100 connections may queue, but they are accepted one at a time.
            listener.Listen(100)

            SocketWorker.WorkerReportsProgress = True
            SocketWorker.WorkerSupportsCancellation = True

            ' Call once per instance: RunWorkerAsync throws while the worker is still busy.
            AddHandler SocketWorker.DoWork, AddressOf SocketWorkerDo
            SocketWorker.RunWorkerAsync()

        Catch ex As System.Exception

            log.Error(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Set comes first so the accept loop resumes even when EndAccept throws, as it does once the
    ''' listener is closed.
    ''' </summary>
    Private Sub AcceptCallback(ByVal ar As IAsyncResult)
        ' Signal the main thread to continue.
        allDone.Set()
        Try

            ' Get the socket that handles the client request.
            Dim listener As System.Net.Sockets.Socket = ar.AsyncState
            client = listener.EndAccept(ar)
            ' Create the state object.
            Dim state As New StateObject

            state.workSocket = client
            ' The greeting goes out before the first read is posted.
            Send("MultiPull Connected..." & vbCrLf)

            client.BeginReceive(state.buffer, 0, StateObject.BufferSize, 0, New AsyncCallback(AddressOf ReadCallback), state)
        Catch ex As System.Exception
            log.Error(ex)
            client = Nothing
        End Try


    End Sub

    ''' <summary>
    ''' Buffered text plus new bytes, with LF removed, is split on CR; a trailing piece without CR
    ''' is kept for the next read. Example: "A;1\rB;" raises {A,1} and keeps "B;"; a following "2\r"
    ''' then raises {B,2}.
    ''' </summary>
    Private Sub ReadCallback(ByVal ar As IAsyncResult)
        Try
            ' Retrieve the state object and the handler socket
            ' from the asynchronous state object.

            Dim myMessage As String = String.Empty

            Dim state As StateObject = ar.AsyncState
            Dim handler As Socket = state.workSocket
            Dim MessageEnd As Boolean = False
            ' Read data from the client socket. 
            Dim bytesRead As Integer = handler.EndReceive(ar)

            ' Zero bytes means the device closed the connection.
            If bytesRead > 0 Then
                ' There  might be more data, so store the data received so far.
                state.sb += System.Text.Encoding.ASCII.GetString(state.buffer, 0, bytesRead)
                myMessage = state.sb.Replace(vbLf, "")

                If myMessage.EndsWith(SilusMessageDelimiter) = True Then
                    MessageEnd = True
                End If

                state.sb = ""
                '  *** Questa parte è susceptible
                'Parsing dei dati
                Dim messaggi() As String = myMessage.Split(New Char() {SilusMessageDelimiter}, StringSplitOptions.RemoveEmptyEntries)
                Dim iterator As Integer = messaggi.Count

                ' The Length check avoids indexing an empty array when the read held only LF or CR
                ' characters.
                If MessageEnd = False AndAlso messaggi.Length > 0 Then
                    iterator = iterator - 1
                    state.sb += messaggi(messaggi.Length - 1)

                End If

                For i As Integer = 0 To iterator - 1 Step 1
                    ' Handlers run synchronously here; the next read is posted only after all of
                    ' them return.
                    RaiseEvent SilusReceiveMessage(Me, New SilusMessage With {.record = messaggi(i).Split(SilusRecordDelimiter)})

                Next

            Else
                handler.Close()
                Exit Sub
            End If
            handler.BeginReceive(state.buffer, 0, StateObject.BufferSize, 0, New  _
            AsyncCallback(AddressOf ReadCallback), state)

        Catch ex As System.Net.Sockets.SocketException
            ' Only the connection still served is dropped: an older one, replaced by a later
            ' accept, failing leaves the current device in place.
            If client Is DirectCast(ar.AsyncState, StateObject).workSocket Then client = Nothing
            log.Error(ex)
        Catch ex As ObjectDisposedException
            ' StopListening closed the socket while this read was pending.
        End Try

    End Sub 'ReadCallback End
    '#### Rewrite del metodo di invio per handling Error exception
    Public Sub Send(ByVal data As String)
        log.Debug("Tentativo di Invio messaggio al client sius")
        ' ASCII encoding sends any non-ASCII character as '?'.
        Dim byteData As Byte() = System.Text.Encoding.ASCII.GetBytes(data)

        ' With no connected device client is Nothing, and the catch below handles the resulting
        ' exception.
        Try
            ' The socket is passed as state so SendCallback ends the send on the same socket even
            ' if client is replaced meanwhile.
            client.BeginSend(byteData, 0, byteData.Length, 0, New AsyncCallback(AddressOf SendCallback), client)
            log.Debug("Messaggio Inviato al client sius, in attesa di callBack")
        Catch ex As Exception
            epmenu.SetText("Sius Client is Nothing !")
            epmenu.Setlog("Sius Client is Nothing !")
            log.Error(ex)

        End Try

    End Sub

    Private Sub SendCallback(ByVal ar As IAsyncResult)

        Try
            ' Retrieve the socket from the state object.
            Dim handler As System.Net.Sockets.Socket = ar.AsyncState

            ' Complete sending the data to the remote device.
            Dim bytesSent As Integer = handler.EndSend(ar)
            log.Debug("Ritorno OK da callBack, il messaggio è stato inviato al client Sius.")

        Catch ex As System.Net.Sockets.SocketException
            ' Dropping client after a failed send makes getListnerStatus report False, unless a
            ' later accept has already replaced the socket that failed.
            If client Is ar.AsyncState Then client = Nothing
            log.Error(ex)
        Catch ex As ObjectDisposedException
            ' StopListening closed the socket while this send was pending.
        End Try


    End Sub

End Class
