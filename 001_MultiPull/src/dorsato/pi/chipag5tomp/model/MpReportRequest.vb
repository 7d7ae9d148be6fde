Imports System

Namespace dorsato.pi.chipag5tomp.model

    ''' <summary>
    ''' Report query by name with a from and to range, both kept as strings; the brackets let the
    ''' keyword To serve as a property name.
    ''' </summary>
    Public Class MpReportRequest
        Public Overridable Property name As String
        Public Overridable Property from As String
        Public Overridable Property [to] As String
    End Class

End Namespace
