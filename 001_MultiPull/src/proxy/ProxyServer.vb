Imports System
Imports Hik.Communication.Scs.Communication.EndPoints.Tcp
Imports Hik.Communication.Scs.Communication.Messages
Imports Hik.Communication.Scs.Server
Imports MultiPullMessage.model
Imports MultiPullObjectModelSpotLight.console

Namespace proxy
''' <summary>
''' Server side of the chip proxy (Chip_Setup, mode 11): every message a charging unit sends by
''' multicast (MulticastReceiver.MultiCastMessageReceive) is passed on to each connected
''' ProxyClient, as the BinaryFormatter form of the Message in a raw-data message.
''' </summary>
Public Class ProxyServer
    Private server As IScsServer

    Public Sub Start(n_porta As Integer)
        If server Is Nothing Then
            Try
                server = ScsServerFactory.CreateServer(New ScsTcpEndPoint(n_porta))
                AddHandler server.ClientConnected, AddressOf Server_ClientChanged
                AddHandler server.ClientDisconnected, AddressOf Server_ClientChanged
                server.Start()
                AddHandler MulticastReceiver.Instance.MultiCastMessageReceive, AddressOf OnMultiCastMessageReceive

                info_socket = "ProxyServer ON: " & n_porta
            Catch ex As Exception
                server = Nothing
                info_socket = "ProxyServer OFF"
            End Try
        End If
    End Sub

    Public Sub [Stop]()
        If server IsNot Nothing Then
            RemoveHandler MulticastReceiver.Instance.MultiCastMessageReceive, AddressOf OnMultiCastMessageReceive
            server.Stop()
            server = Nothing

            info_socket = "ProxyServer OFF"
        End If
    End Sub

    Private Sub Server_ClientChanged(sender As Object, e As ServerClientEventArgs)
        info_socket = "ProxyServer ON - Clients: " & DirectCast(sender, IScsServer).Clients.Count
    End Sub

    Private Sub OnMultiCastMessageReceive(message As Message, IpAddress As String, IdMessage As Integer)
        Send(message)
    End Sub

    ''' <summary>
    ''' A client that cannot take the message is skipped; the server drops it when its connection
    ''' closes.
    ''' </summary>
    Public Sub Send(message As Message)
        Dim attivo As IScsServer = server
        If attivo Is Nothing Then Exit Sub
        Dim bytes As Byte() = RemoteMessageContentType.serializedGenObject(message)
        For Each client As IScsServerClient In attivo.Clients.GetAllItems()
            Try
                client.SendMessage(New ScsRawDataMessage(bytes))
            Catch ex As Exception
            End Try
        Next
    End Sub
End Class
End Namespace
