Imports System

Namespace dorsato.pi.chipag5tomp.model

    ''' <summary>
    ''' Reply for a unit that MulticastReceiver queues per sender and serializes back as JSON when
    ''' that sender's next alive datagram arrives.
    ''' </summary>
    Public Class MpAliveResponse
        Public status As StatusEnum
        Public messageId As Integer

        Public Enum StatusEnum

            Ready = 0
            Busy = 1
            Err = 2
            Ok = 3
            Reset = 4

        End Enum
    End Class

End Namespace
