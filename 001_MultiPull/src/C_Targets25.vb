' A Windows Forms partial class: its constructor runs the designer's InitializeComponent, and its
' five properties store and return values unchanged through private backing fields, with no
' validation or conversion.
Partial Public Class C_Targets25
    Public Sub New()

        ' La chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Starts as Nothing until a caller assigns it.
    ''' </summary>
    Private _stringa_piattelli As String
    Public Property stringa_piattelli() As String
        Get
            Return _stringa_piattelli
        End Get
        Set(value As String)
            _stringa_piattelli = value
        End Set
    End Property

    Private _tipo_disciplina As Integer
    Public Property tipo_disciplina() As Integer
        Get
            Return _tipo_disciplina
        End Get
        Set(value As Integer)
            ' Any Integer is accepted, as no range is enforced here.
            _tipo_disciplina = value
        End Set
    End Property

    Private _riga As Integer
    Public Property riga() As Integer
        Get
            Return _riga
        End Get
        Set(value As Integer)
            _riga = value
        End Set
    End Property

    Private _stringa_macchine As String
    Public Property stringa_macchine() As String
        Get
            Return _stringa_macchine
        End Get
        Set(value As String)
            _stringa_macchine = value
        End Set
    End Property

    Private _n_piattelli As Integer
    Public Property n_piattelli() As Integer
        Get
            Return _n_piattelli
        End Get
        Set(value As Integer)
            ' The setter does not compare this count with stringa_piattelli, so callers must keep
            ' the two consistent.
            _n_piattelli = value
        End Set
    End Property

End Class
