' Supports asynchronous calls to a web service: each delegate below is the handler type for the
' completion event of one service operation, and it takes the sender and an argument object for
' that operation. SendMailNotificationCompletedEventArgs is the argument type for the
' mail-notification call. It keeps the raw results array handed over when the call finishes. It
' exposes the first entry of that array as a typed response, or throws instead if the call failed
' or was cancelled.
Option Strict On
Option Explicit On



''' <summary>
''' Inherits error, cancellation and user-state tracking from AsyncCompletedEventArgs and adds only
''' the typed Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SendMailNotificationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw return values of the completed call; only index 0 is ever read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in this assembly creates it when a call ends; exception and cancelled
    ''' go to the base class, which Result checks later.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As SelviRa.mailNotificationResponse
        Get
            ' RaiseExceptionIfNecessary throws when Error is set, wrapping that error, or when
            ' Cancelled is true, so reading Result after a failed or cancelled call raises an
            ' exception instead of returning data.
            Me.RaiseExceptionIfNecessary
            ' Casts the first results entry to the response type; under Option Strict On the
            ' conversion must be explicit, and an entry of another type throws
            ' InvalidCastException.
            Return CType(Me.results(0),SelviRa.mailNotificationResponse)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub GetAttachmentsCompletedEventHandler(ByVal sender As Object, ByVal e As GetAttachmentsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub InitializeCompletedEventHandler(ByVal sender As Object, ByVal e As InitializeCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub LiveOFFCompletedEventHandler(ByVal sender As Object, ByVal e As LiveOFFCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub LiveONCompletedEventHandler(ByVal sender As Object, ByVal e As LiveONCompletedEventArgs)

''' <summary>
''' Handler type for the completion event whose arguments are the
''' SendMailNotificationCompletedEventArgs defined above.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub SendMailNotificationCompletedEventHandler(ByVal sender As Object, ByVal e As SendMailNotificationCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub addLogoMacthsCompletedEventHandler(ByVal sender As Object, ByVal e As addLogoMacthsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub deleteWebMatchsCompletedEventHandler(ByVal sender As Object, ByVal e As deleteWebMatchsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub getLastReleaseCompletedEventHandler(ByVal sender As Object, ByVal e As getLastReleaseCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub getQRCompletedEventHandler(ByVal sender As Object, ByVal e As getQRCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub getWebMatchsCompletedEventHandler(ByVal sender As Object, ByVal e As getWebMatchsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub setUpDataRankingCompletedEventHandler(ByVal sender As Object, ByVal e As setUpDataRankingCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub setUpFileRankingCompletedEventHandler(ByVal sender As Object, ByVal e As setUpFileRankingCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub setUpGenericRankingCompletedEventHandler(ByVal sender As Object, ByVal e As setUpGenericRankingCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub setUpScoreCompletedEventHandler(ByVal sender As Object, ByVal e As setUpScoreCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub setupEpNomiCompletedEventHandler(ByVal sender As Object, ByVal e As setupEpNomiCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub setupMatchCompletedEventHandler(ByVal sender As Object, ByVal e As setupMatchCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")>  _
Public Delegate Sub setupPerformanceCompletedEventHandler(ByVal sender As Object, ByVal e As setupPerformanceCompletedEventArgs)
