Imports System

Namespace dorsato.pi.chipag5tomp.model

    ''' <summary>
    ''' Heartbeat from a unit, decoded from a JSON datagram by MulticastReceiver and raised as an
    ''' alive event.
    ''' </summary>
    Public Class MpAlive
        Public unitName As String
        Public unitCode As String
        Public timestamp As String
        Public queueSize As Integer
    End Class

End Namespace
