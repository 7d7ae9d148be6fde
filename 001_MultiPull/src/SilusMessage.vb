''' <summary>
''' Event arguments carrying one received record as an array of string fields, exposed through the
''' record property.
''' </summary>
Public Class SilusMessage
    Inherits EventArgs
    Private m_record As String()
    Public Property record As String()
        Get
            Return m_record
        End Get
        Set(ByVal value As String())
            m_record = value
        End Set
    End Property
End Class
