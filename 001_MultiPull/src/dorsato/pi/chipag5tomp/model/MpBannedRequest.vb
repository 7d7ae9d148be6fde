Imports System
Imports System.Collections.Generic

Namespace dorsato.pi.chipag5tomp.model

    ''' <summary>
    ''' Holds a list of strings that starts empty, never Nothing, after construction.
    ''' </summary>
    Public Class MpBannedRequest

        Public Overridable Property BannedList As IList(Of String) = New List(Of String)()

    End Class

End Namespace
