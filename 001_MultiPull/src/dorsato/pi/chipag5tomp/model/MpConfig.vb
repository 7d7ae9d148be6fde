Imports System

Namespace dorsato.pi.chipag5tomp.model

    ''' <summary>
    ''' Field holder for a unit's name and code and its multicast settings: whether to send, whether
    ''' to send alive datagrams, and the group address and port.
    ''' </summary>
    Public Class MpConfig
        Public unitName As String
        Public unitCode As String
        Public sendMulticast As Boolean
        Public sendMulticastAlive As Boolean
        Public multicastGroup As String
        Public multicastPort As Integer
    End Class

End Namespace
