Imports System.Collections.Concurrent
Imports System.Data.SqlClient
Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.Text
Imports log4net
Imports Multi_Pull.dorsato.pi.chipag5tomp.model
Imports MultiPullMessage.model
Imports Newtonsoft.Json

Namespace proxy
''' <summary>
''' Listens for JSON datagrams on a configured multicast group and port and turns them into events.
''' Start reads the settings row, closes any open sockets, then opens receivers on the usable IPv4
''' interfaces and arms an asynchronous receive on each; OnReceiveSink handles one datagram and
''' re-arms that receive. A datagram with a complete proxy envelope raises MultiCastMessageReceive;
''' otherwise one with a unit name and code raises MultiCastAliveReceive and is answered with the
''' next response that sendToRu queued for that sender. Responses wait in sendQueue, which sendToRu
''' callers and the receive callbacks share under a lock.
''' </summary>
Public NotInheritable Class MulticastReceiver
    Private Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(MulticastReceiver))

    ''' <summary>
    ''' Keyed by the sender endpoint text in address:port form, as produced by IPEndPoint.ToString
    ''' in OnReceiveSink; every access goes through SyncLock on this dictionary.
    ''' </summary>
    Private sendQueue As Dictionary(Of String, ConcurrentQueue(Of MpAliveResponse)) = New Dictionary(Of String, ConcurrentQueue(Of MpAliveResponse))()


    ''' <summary>
    ''' Both events are raised from the receive callback, not from the thread that called Start, so
    ''' handlers must marshal to the UI thread themselves if they need it.
    ''' </summary>
    Public Event MultiCastMessageReceive(message As Message, IpAddress As String, IdMessage As Integer)
    Public Event MultiCastAliveReceive(message As MpAlive, IpAddress As String)

    Private Shared multicastReceiver As MulticastReceiver
    Private chip_mc_group As String
    Private chip_mc_port As Integer
    Private chip_mc_enabled As Boolean

    Private _listener_socket As UdpClient

    ''' <summary>
    ''' One entry per socket opened by Start; Stop closes them and clears the list, and a non-empty
    ''' list is what marks the receiver as running.
    ''' </summary>
    Private _list_udp_client As New List(Of UdpClient)

    Private Shared ReadOnly su_unix As Boolean = Environment.OSVersion.Platform = PlatformID.Unix


    ''' <summary>
    ''' The private constructor leaves Instance as the only way to get an object.
    ''' </summary>
    Private Sub New()
    End Sub


    Public Shared ReadOnly Property Instance() As MulticastReceiver
        Get
            ' The single instance is created on first access.
            If multicastReceiver Is Nothing Then

                multicastReceiver = New MulticastReceiver()
                log.Debug("Creata Istanza Singleton MulticastReceiver")
            End If

            Return multicastReceiver

        End Get


    End Property


    Private Sub readConfig()
        ' Reads the first settings row marked riga_buona = 1; when no row matches, the three
        ' fields keep their earlier values, which on a fresh instance leaves chip_mc_enabled
        ' False.
        Dim table As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_cfg WHERE riga_buona=" & 1)

        If table.Rows.Count > 0 Then
            chip_mc_group = IIf(IsDBNull(table.Rows(0)("chip_mc_group")), "230.0.0.0", table.Rows(0)("chip_mc_group"))
            chip_mc_port = IIf(IsDBNull(table.Rows(0)("chip_mc_port")), 4446, table.Rows(0)("chip_mc_port"))
            ' Any stored value above 0 switches receiving on, while 0, a negative value or null
            ' leaves it off.
            chip_mc_enabled = IIf(IIf(IsDBNull(table.Rows(0)("chip_mc_enabled")), False, table.Rows(0)("chip_mc_enabled")) > 0, True, False)
        End If

    End Sub

    Public Sub [Stop]()

        ' With no open sockets Stop does nothing and logs nothing.
        If Me._list_udp_client.Count > 0 Then

            For Each udpClient As UdpClient In Me._list_udp_client
                ' Each socket is closed in its own Try, so a failure on one is logged and the
                ' others still get closed.
                Try
                    ' Linux refuses a shutdown of a socket with no peer, which would skip the close.
                    If Not su_unix Then udpClient.Client.Shutdown(SocketShutdown.Both)
                    udpClient.Client.Close()
                    udpClient.Client.Dispose()
                    udpClient.Close()
                Catch ex As Exception
                    log.Error("MulticastReceiver : Errori durante la chiusura del socket ", ex)
                End Try
            Next


            ' Clearing the list lets a later Start open fresh sockets.
            Me._list_udp_client.Clear()
            log.Debug("MulticastReceiver : Fermato ")
        End If



    End Sub


    ''' <summary>
    ''' Collects at most one IPv4 address per usable adapter; adapters with no IPv4 address add
    ''' nothing, and the result can be empty.
    ''' </summary>
    Private Function GetAvailableIPAddress() As IEnumerable(Of IPAddress)

        Dim computerAdapters As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces()
        Dim computerIps As New List(Of IPAddress)

        For Each adapter As NetworkInterface In computerAdapters

            Dim properties As IPInterfaceProperties = adapter.GetIPProperties()

            ' Mono lists no multicast addresses, and on Linux the loopback has neither the multicast
            ' flag nor the Up state though multicast runs on it; Windows lists it as an up multicast
            ' adapter.
            Dim loopback As Boolean = adapter.NetworkInterfaceType = NetworkInterfaceType.Loopback
            ' On Windows only adapters that list multicast addresses go on; on Unix this test
            ' always passes and the two checks below do the filtering.
            If adapter.GetIPProperties().MulticastAddresses.Any() OrElse su_unix Then

                If Not adapter.SupportsMulticast AndAlso Not loopback Then
                    Continue For
                End If

                If Not OperationalStatus.Up = adapter.OperationalStatus AndAlso Not loopback Then
                    Continue For
                End If

                Dim adapterProperties As IPInterfaceProperties = adapter.GetIPProperties()
                Dim unicastIPAddressInformationCollection As UnicastIPAddressInformationCollection = adapterProperties.UnicastAddresses

                Dim ip As IPAddress = Nothing


                ' Only the first IPv4 unicast address of an adapter is taken, so a second address
                ' on the same adapter joins nothing.
                For Each ipAddress As UnicastIPAddressInformation In unicastIPAddressInformationCollection

                    If Not ipAddress.Address.AddressFamily = AddressFamily.InterNetwork Then
                        Continue For
                    End If


                    ip = ipAddress.Address
                    Exit For
                Next


                If ip Is Nothing Then
                    Continue For
                End If

                computerIps.Add(ip)
            End If

        Next

        Return computerIps
    End Function

    Public Sub Start()

        Try
            ' Reading the settings comes first, so a changed group, port or switch takes effect on
            ' the next Start.
            readConfig()
        Catch ex As Exception
            log.Error("MulticastReceiver : Errori durante la lettura della configurazione", ex)
            ' Returning here skips the Stop below, so sockets from an earlier Start keep receiving
            ' with their old settings.
            Return
        End Try


        If Me._list_udp_client.Count > 0 Then
            ' Open sockets are closed before the enabled check, so calling Start after the switch
            ' was turned off stops receiving.
            [Stop]()
        End If


        If Not chip_mc_enabled Then
            Return
        End If

        ' IPAddress.Parse throws FormatException on a malformed group string, and that exception
        ' leaves Start uncaught.
        Dim groupAddress As System.Net.IPAddress = System.Net.IPAddress.Parse(chip_mc_group)


        Dim udp_client As UdpClient = Nothing
        ' With no usable address no socket is opened, yet the start message is still logged.
        For Each ip As IPAddress In GetAvailableIPAddress()
            ' On Linux a socket bound to a unicast address gets no multicast, and sockets bound to
            ' the port would each get every datagram: there one socket joins on every interface.
            If udp_client Is Nothing OrElse Not su_unix Then
                udp_client = New UdpClient(AddressFamily.InterNetwork)
                Me._list_udp_client.Add(udp_client)

                ' ReuseAddress must be set before Bind so that several sockets, here or in other
                ' programs, can bind the same port.
                udp_client.Client.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
                ' A Windows socket option, which Mono refuses.
                If Not su_unix Then udp_client.AllowNatTraversal(True)
                udp_client.Client.Bind(New IPEndPoint(If(su_unix, IPAddress.Any, ip), Me.chip_mc_port))
                udp_client.JoinMulticastGroup(groupAddress, ip)
                ' The state array carries the socket and an endpoint made of the interface address
                ' and the port actually bound; OnReceiveSink passes this same array to each new
                ' receive.
                udp_client.BeginReceive(AddressOf OnReceiveSink, New Object() {udp_client, New IPEndPoint(ip, DirectCast(udp_client.Client.LocalEndPoint, IPEndPoint).Port)})
            Else
                ' On Unix the one socket created for the first address also joins the group on
                ' each further interface.
                udp_client.JoinMulticastGroup(groupAddress, ip)
            End If
        Next

        log.Debug("MulticastReceiver : Avviato su " & chip_mc_group & ":" & chip_mc_port)

    End Sub

    Private Sub OnReceiveSink(result As IAsyncResult)

        Try
            Dim remEP As IPEndPoint = Nothing
            Dim internalState As Object() = CType(result.AsyncState, Object())
            Dim socket As UdpClient = CType(internalState(0), UdpClient)
            Dim localEP As IPEndPoint = CType(internalState(1), IPEndPoint)

            ' EndReceive fills remEP with the sender, which later serves as the queue key and the
            ' reply address.
            Dim data As [Byte]() = socket.EndReceive(result, remEP)

            log.Debug("MulticastReceiver : Ricevuto messaggio da " & remEP.ToString())

            Dim jsonMessage As String = Encoding.UTF8.GetString(data, 0, data.Length)

            Try
                'e' un proxy?
                Dim message As MpProxy = JsonConvert.DeserializeObject(Of MpProxy)(jsonMessage)

                If message IsNot Nothing AndAlso message.unitName IsNot Nothing AndAlso message.unitCode IsNot Nothing AndAlso message.message IsNot Nothing AndAlso message.messageId > 0 Then

                    Try
                        ' A handler's exception is caught and logged, so it cannot stop the
                        ' receive loop.
                        RaiseEvent MultiCastMessageReceive(message.message, remEP.ToString(), message.messageId)
                    Catch ex As Exception
                        log.Error("MulticastReceiver : Errori durante la gestione dell'evento MultiCastProxyReceive", ex)
                    End Try


                Else


                    Try
                        Dim messageAlive As MpAlive = JsonConvert.DeserializeObject(Of MpAlive)(jsonMessage)


                        Try
                            If messageAlive IsNot Nothing AndAlso messageAlive.unitName IsNot Nothing AndAlso messageAlive.unitCode IsNot Nothing Then

                                RaiseEvent MultiCastAliveReceive(messageAlive, remEP.ToString())

                                ' A queued response goes out only when its sender sends an alive
                                ' datagram, and only one per datagram, so three queued responses
                                ' need three alive datagrams to drain.
                                Dim nextMessage As MpAliveResponse = getNextMessageForRu(remEP.ToString())

                                If nextMessage IsNot Nothing Then
                                    Dim jsonMessageResponse As String = JsonConvert.SerializeObject(nextMessage)
                                    Dim bytesResponse As [Byte]() = Encoding.UTF8.GetBytes(jsonMessageResponse.Trim())

                                    ' The reply goes to the sender's endpoint from the receiving
                                    ' socket; the returned task is not awaited, so a failed send
                                    ' is not reported here.
                                    socket.SendAsync(bytesResponse, bytesResponse.Length, remEP)
                                End If


                            End If
                        Catch ex As Exception
                            log.Error("MulticastReceiver : Errori durante la gestione dell'evento MultiCastAliveReceive", ex)
                        End Try

                    Catch ex As Exception
                        ' Text that is not valid JSON already fails at the proxy attempt above and
                        ' is dropped by the outer catch without this log line.
                        log.Debug("MulticastReceiver : Ricevuto messaggio non riconosciuto (fail decode)")
                    End Try


                End If
            Catch ex As Exception

            End Try
            ' Each datagram, handled or not, re-arms the receive; without this the socket would
            ' stop after one datagram.
            socket.BeginReceive(AddressOf OnReceiveSink, internalState)


        Catch ex As Exception
            ' After Stop closes a socket its pending callback throws at EndReceive and ends here;
            ' the retry below then fails on the closed socket and that is swallowed, which ends
            ' the loop for that socket.
            log.Error("MulticastReceiver : Errori durante la ricezione", ex)
            Try
                Dim retryState As Object() = CType(result.AsyncState, Object())
                CType(retryState(0), UdpClient).BeginReceive(AddressOf OnReceiveSink, retryState)
            Catch ex2 As Exception
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' The key must match the address:port text of the unit's alive datagrams, or the response is
    ''' never picked up; the first call for a key creates its queue.
    ''' </summary>
    Public Sub sendToRu(ipAdress As String, mpAliveResponse As MpAliveResponse)
        Dim mpAliveResponseQueue As ConcurrentQueue(Of MpAliveResponse) = Nothing

        SyncLock sendQueue
            If Not sendQueue.TryGetValue(ipAdress, mpAliveResponseQueue) Then
                mpAliveResponseQueue = New ConcurrentQueue(Of MpAliveResponse)()
                mpAliveResponseQueue.Enqueue(mpAliveResponse)
                sendQueue.Add(ipAdress, mpAliveResponseQueue)
            Else
                mpAliveResponseQueue.Enqueue(mpAliveResponse)
            End If
        End SyncLock


    End Sub

    ''' <summary>
    ''' An unknown sender gets an empty queue and Nothing is returned; a known sender gets its
    ''' oldest response, or Nothing when its queue is empty.
    ''' </summary>
    Private Function getNextMessageForRu(ipAdress As String) As MpAliveResponse
        Dim mpAliveResponseQueue As ConcurrentQueue(Of MpAliveResponse) = Nothing

        SyncLock sendQueue
            If Not sendQueue.TryGetValue(ipAdress, mpAliveResponseQueue) Then
                mpAliveResponseQueue = New ConcurrentQueue(Of MpAliveResponse)()
                sendQueue.Add(ipAdress, mpAliveResponseQueue)
            Else
                If mpAliveResponseQueue.Count > 0 Then

                    Dim nextMessage As MpAliveResponse = Nothing
                    If mpAliveResponseQueue.TryDequeue(nextMessage) Then
                        Return nextMessage
                    End If

                End If

            End If
        End SyncLock

        Return Nothing

    End Function


End Class
End Namespace
