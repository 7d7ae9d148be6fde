Imports System.Collections.Generic

Namespace dorsato.pi.chipag5tomp.model

    ''' <summary>
    ''' Report answer that echoes the query's name, from and to and adds a records list, which
    ''' starts empty.
    ''' </summary>
    Public Class MpReportResponse
        Inherits MpReportRequest
        ''' <summary>
        ''' Copies the three query fields one by one, so request must not be Nothing or a
        ''' NullReferenceException is thrown.
        ''' </summary>
        Public Sub New(request As MpReportRequest)
            Me.from = request.from
            Me.name = request.name
            Me.to = request.to
        End Sub

        Public Sub New()
        End Sub

        Public Overridable Property records As IList(Of MpReportResponseRecord) = New List(Of MpReportResponseRecord)()

    End Class

End Namespace
