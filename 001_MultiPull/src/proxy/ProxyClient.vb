Imports System
Imports Hik.Collections
Imports Hik.Communication.Scs.Communication.EndPoints.Tcp
Imports Hik.Communication.Scs.Communication.Messages
Imports Hik.Communication.Scs.Communication.Messengers
Imports Hik.Communication.Scs.Client
Imports Hik.Communication.Scs.Server
Imports MultiPullMessage.model
Imports MultiPullObjectModelSpotLight.console

Namespace proxy
''' <summary>
''' Keeps one TCP connection through the Scs client library and raises ProxyMessageReceive for each
''' raw-data message that deserializes to a Message. Start connects only when no client exists, Stop
''' disconnects and drops the client, and both write their state into the shared text info_socket.
''' </summary>
Public Class ProxyClient
    Private client As IScsClient

    Public Event ProxyMessageReceive(message As Message)

    Public Sub [Stop]()
        If client IsNot Nothing Then
            client.Disconnect()
            client = Nothing

            info_socket = "ProxyClient OFF"
        End If
    End Sub


    Public Sub Start(IP As String, n_porta As Integer)
        ' A call while a client exists is ignored, so Stop must come first before reconnecting to
        ' another address.
        If client Is Nothing Then

            Try

                client = ScsClientFactory.CreateClient(New ScsTcpEndPoint(IP, n_porta))
                ' The handler is attached before Connect so that no early message is missed.
                AddHandler client.MessageReceived, AddressOf Client_MessageReceived
                client.Connect()

                info_socket = "ProxyClient ON: " & IP & " - " & n_porta

            Catch ex As Exception
                ' A failed connect clears the client, so a later Start can try again.
                client = Nothing
                info_socket = "ProxyClient OFF"
            End Try
        End If
    End Sub

    Public Sub Client_MessageReceived(sender As Object, e As MessageEventArgs)
        ' Messages other than raw data, and data that does not deserialize to a Message, are
        ' dropped without notice.
        Dim scsRawDataMessage As ScsRawDataMessage = TryCast(e.Message, ScsRawDataMessage)

        If scsRawDataMessage IsNot Nothing Then

            Dim messageToReceive = TryCast(RemoteMessageContentType.deserializedGenObject(scsRawDataMessage.MessageData), Message)

            If messageToReceive IsNot Nothing Then
                RaiseEvent ProxyMessageReceive(messageToReceive)
                info_socket = "ProxyServer Message On"
            Else
            End If


        Else
        End If
    End Sub
End Class
End Namespace
