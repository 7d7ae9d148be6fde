Imports System
Imports MultiPullMessage.model

Namespace dorsato.pi.chipag5tomp.model

    ''' <summary>
    ''' JSON envelope around a Message; MulticastReceiver accepts it only with name, code and
    ''' message set and a messageId above zero.
    ''' </summary>
    Public Class MpProxy
        Public unitName As String
        Public unitCode As String
        Public timestamp As String
        Public messageId As Integer
        Public message As Message
    End Class

End Namespace
