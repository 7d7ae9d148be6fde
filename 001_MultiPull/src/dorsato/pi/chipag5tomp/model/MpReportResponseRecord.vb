Imports System

Namespace dorsato.pi.chipag5tomp.model

    ''' <summary>
    ''' Row of a report: device, the codice_tiratore, amount spent, balance, timestamp and a credit
    ''' type.
    ''' </summary>
    Public Class MpReportResponseRecord
        Private _device As String

        Public Overridable Property device() As String
            Get
                Return Me._device
            End Get
            Set(value As String)
                Me._device = value
            End Set
        End Property


        Private _codice_tiratore As String

        Public Overridable Property codice_tiratore() As String
            Get
                Return Me._codice_tiratore
            End Get
            Set(value As String)
                Me._codice_tiratore = value
            End Set
        End Property

        Private _importo_speso As String

        ''' <summary>
        ''' The amount and the balance are kept as text, so nothing here parses, checks or rounds
        ''' them; callers must convert them before doing arithmetic.
        ''' </summary>
        Public Overridable Property importo_speso() As String
            Get
                Return Me._importo_speso
            End Get
            Set(value As String)
                Me._importo_speso = value
            End Set
        End Property

        Private _saldo As String

        Public Overridable Property saldo() As String
            Get
                Return Me._saldo
            End Get
            Set(value As String)
                Me._saldo = value
            End Set
        End Property

        Private _timestamp As String

        ''' <summary>
        ''' The timestamp is plain text as well, with no format enforced.
        ''' </summary>
        Public Overridable Property timestamp() As String
            Get
                Return Me._timestamp
            End Get
            Set(value As String)
                Me._timestamp = value
            End Set
        End Property


        Private _credit_type As Integer

        ''' <summary>
        ''' The only numeric field, it defaults to 0 when unset, and unlike the other properties it
        ''' is not Overridable, so a derived class cannot replace it.
        ''' </summary>
        Public Property credit_type() As Integer
            Get
                Return Me._credit_type
            End Get
            Set(value As Integer)
                Me._credit_type = value
            End Set
        End Property

    End Class


End Namespace
