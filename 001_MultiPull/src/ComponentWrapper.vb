Imports System.ComponentModel

''' <summary>
'''  Wrapper per la descrizione della Grid che espone le componenti disponibili  
''' </summary>
Public Class ComponentWrapper
    Implements INotifyPropertyChanged

    Private _indirizzo As String
    Private _coda As String
    Private _data As Date

    Public Sub New(ipAddress As String, message As dorsato.pi.chipag5tomp.model.MpAlive)
        Indirizzo = ipAddress
        ' A Nothing message throws here.
        Coda = message.queueSize
        ' The receipt time comes from the local clock when the row is built, not from the message.
        Data = Date.Now
    End Sub

    ''' <summary>
    '''  Indirizzo IP della componente
    ''' </summary>
    Public Property Indirizzo() As String
        Get
            Return _indirizzo
        End Get
        Set(ByVal value As String)
            _indirizzo = value
            ' The name passed here must match the property name exactly, or the bound grid column
            ' will not refresh. Renaming a property means updating its string too. The event fires
            ' on every assignment, even when the value is unchanged.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("Indirizzo"))
        End Set
    End Property

    ''' <summary>
    '''  Grandezza della coda dei messaggi della componente   
    ''' </summary>
    Public Property Coda() As String
        Get
            Return _coda
        End Get
        Set(ByVal value As String)
            _coda = value
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("Coda"))
        End Set
    End Property
    ''' <summary>
    '''  Data ricezione ultimo messaggio
    ''' </summary>
    Public Property Data() As Date
        Get
            Return _data
        End Get
        Set(ByVal value As Date)
            _data = value
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("Data"))
        End Set
    End Property

    Public Event PropertyChanged(sender As Object, e As PropertyChangedEventArgs) Implements INotifyPropertyChanged.PropertyChanged
End Class
