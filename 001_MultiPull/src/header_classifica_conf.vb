''' <summary>
''' Holds one configuration row for a classifica: code, group, series, criterio, monitor, type and
''' web setting, each behind a plain property over a private field.
''' </summary>
Public Class header_classifica_conf

    ''' <summary>
    ''' Integer fields such as this and _serie default to 0 and string fields to Nothing until they
    ''' are set.
    ''' </summary>
    Private _cod_class As Integer
    Public Property Cod_class() As Integer
        Get
            Return Me._cod_class
        End Get
        Set(value As Integer)
            Me._cod_class = value
        End Set
    End Property

    Private _gruppo As String
    Public Property Gruppo() As String
        Get
            Return Me._gruppo
        End Get
        Set(value As String)
            Me._gruppo = value
        End Set
    End Property

    Private _serie As Integer
    Public Property Serie() As Integer
        Get
            Return Me._serie
        End Get
        Set(value As Integer)
            Me._serie = value
        End Set
    End Property

    Private _criterio As String
    Public Property Criterio() As String
        Get
            Return Me._criterio
        End Get
        Set(value As String)
            Me._criterio = value
        End Set
    End Property

    Private _monitor As String
    Public Property Monitor() As String
        Get
            Return Me._monitor
        End Get
        Set(value As String)
            Me._monitor = value
        End Set
    End Property

    Private _tipo_classifica As String
    Public Property Tipo_classifica() As String
        Get
            Return Me._tipo_classifica
        End Get
        Set(value As String)
            Me._tipo_classifica = value
        End Set
    End Property

    Private _web As String
    Public Property Web() As String
        Get
            Return Me._web
        End Get
        Set(value As String)
            Me._web = value
        End Set
    End Property

    ''' <summary>
    ''' Shows only the group and the type, for example group "A" and type "B" give "[A, B]"; a field
    ''' left Nothing appears as an empty string inside the brackets.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return $"[{Me._gruppo}, {Me._tipo_classifica}]"
    End Function


End Class
