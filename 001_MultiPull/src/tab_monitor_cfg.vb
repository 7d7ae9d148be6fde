''' <summary>
''' Holds one monitor's settings (id, language and version text) and derives from the version
''' whether the monitor is an 8.XX.
''' </summary>
Public Class tab_monitor_cfg

    Private _idMonitor As Integer
    Public Property IdMonitor() As Integer
        Get
            Return Me._idMonitor
        End Get
        Set(value As Integer)
            Me._idMonitor = value
        End Set
    End Property

    Private _idLingua As Integer
    Public Property IdLingua() As Integer
        Get
            Return Me._idLingua
        End Get
        Set(value As Integer)
            Me._idLingua = value
        End Set
    End Property

    Private _versione As String
    Public Property Versione() As String
        Get
            Return Me._versione
        End Get
        Set(value As String)
            Me._versione = value
        End Set
    End Property

    Public ReadOnly Property is8xx() As Boolean
        Get
            ' The test is an exact match after upper-casing, so "8.xx" and "8.XX" are true, while
            ' "8.10", an empty string and Nothing are false.
            Return IIf(Not String.IsNullOrEmpty(Me._versione) AndAlso Me._versione.ToUpper().Equals("8.XX"), True, False)
        End Get
    End Property

End Class
