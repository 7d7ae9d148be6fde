' Wraps a SOAP web service behind typed methods. Each remote operation takes a request object or
' array, is sent through the base SoapHttpClientProtocol, and returns a GenericResponse,
' LiveGetMatchsResponse or LiveQrResponse. Every operation is offered three ways that share one
' wire call: a blocking call, a Begin/End pair built on IAsyncResult, and an ...Async method whose
' outcome arrives through a matching ...Completed event. The constructor reads the endpoint URL
' and timeout from application settings. All eight operations attach CommonHeaderValue as a SOAP
' header, so it has to be assigned before any call that needs it.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The binding attribute ties the methods below to the service's LiveMatchsSoap binding.
''' DebuggerStepThrough makes the debugger step over these members. The designer category keeps the
''' class opening as code rather than in a visual designer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="LiveMatchsSoap", [Namespace]:="http://www.alsarix.it/LiveGateway")>  _
Public Class LiveMatchs
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Backing store for CommonHeaderValue. Each call's SOAP header is read from it when that call
    ''' is serialized, so assigning a new value affects only calls started afterwards.
    ''' </summary>
    Private commonHeaderValueField As CommonHeader
    
    ''' <summary>
    ''' Callback delegate passed to InvokeAsync for setupMatch. It is created on first use and then
    ''' reused, and the seven fields below follow the same pattern, one per operation.
    ''' </summary>
    Private setupMatchOperationCompleted As System.Threading.SendOrPostCallback
    
    Private setupEpNomiOperationCompleted As System.Threading.SendOrPostCallback
    
    Private setUpScoreOperationCompleted As System.Threading.SendOrPostCallback
    
    Private getWebMatchsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private deleteWebMatchsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private addLogoMacthsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private setupPerformanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private getQROperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' AppSettingsReader throws if a key is absent or its text can't convert to the requested type.
    ''' A missing or malformed LiveMatchs_EndPoint or LiveMatchs_Timeout therefore fails
    ''' construction rather than the first call.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Dim urlSetting As System.Configuration.AppSettingsReader = New System.Configuration.AppSettingsReader
        ' Timeout is in milliseconds and limits synchronous calls. For example, a setting of 30000
        ' lets a blocking call wait 30 seconds for the reply before it fails.
        Me.Timeout = CType(urlSetting.GetValue("LiveMatchs_Timeout", GetType(Integer)),Integer)
        ' Every Invoke, BeginInvoke and InvokeAsync below posts to this Url. It can be reassigned
        ' after construction to target another endpoint.
        Me.Url = CType(urlSetting.GetValue("LiveMatchs_EndPoint", GetType(String)),String)
    End Sub
    
    ''' <summary>
    ''' The SoapHeader attribute strings on the operations refer to this property by its exact name,
    ''' so renaming it without changing those strings breaks header serialization.
    ''' </summary>
    Public Property CommonHeaderValue() As CommonHeader
        Get
            Return Me.commonHeaderValueField
        End Get
        Set
            Me.commonHeaderValueField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Raised when a setupMatchAsync call finishes, whether it succeeded, failed or was cancelled,
    ''' and only if a handler is attached. It runs on the synchronization context that was current
    ''' when the call started.
    ''' </summary>
    Public Event setupMatchCompleted As setupMatchCompletedEventHandler
    
    Public Event setupEpNomiCompleted As setupEpNomiCompletedEventHandler
    
    Public Event setUpScoreCompleted As setUpScoreCompletedEventHandler
    
    Public Event getWebMatchsCompleted As getWebMatchsCompletedEventHandler
    
    Public Event deleteWebMatchsCompleted As deleteWebMatchsCompletedEventHandler
    
    Public Event addLogoMacthsCompleted As addLogoMacthsCompletedEventHandler
    
    Public Event setupPerformanceCompleted As setupPerformanceCompletedEventHandler
    
    Public Event getQRCompleted As getQRCompletedEventHandler
    
    ''' <summary>
    ''' The document method attribute fixes the SOAPAction, the namespaces and the wrapped literal
    ''' layout, so the body is an element named setupMatch holding the request parameter. The seven
    ''' operations below use the same layout with their own action names.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("CommonHeaderValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.alsarix.it/LiveGateway/setupMatch", RequestNamespace:="http://www.alsarix.it/LiveGateway", ResponseNamespace:="http://www.alsarix.it/LiveGateway", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function setupMatch(ByVal request As LiveMacthSetupRequest) As GenericResponse
        ' Invoke finds this method's attributes through the name string, which must match the
        ' method's own name. It serializes the parameter array, posts it, and blocks until the
        ' reply arrives or Timeout expires; a SOAP fault surfaces as SoapException.
        Dim results() As Object = Me.Invoke("setupMatch", New Object() {request})
        ' The operation's single return value is the first element of the results array.
        Return CType(results(0),GenericResponse)
    End Function
    
    ''' <summary>
    ''' Starts the same call without blocking. The callback runs when the call ends, and the
    ''' returned IAsyncResult must be handed to EndsetupMatch to obtain the response.
    ''' </summary>
    Public Function BeginsetupMatch(ByVal request As LiveMacthSetupRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("setupMatch", New Object() {request}, callback, asyncState)
    End Function
    
    Public Function EndsetupMatch(ByVal asyncResult As System.IAsyncResult) As GenericResponse
        ' EndInvoke waits if the call is still running and rethrows any error the call hit, so
        ' failures on the Begin path surface here rather than in BeginsetupMatch.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GenericResponse)
    End Function
    
    Public Overloads Sub setupMatchAsync(ByVal request As LiveMacthSetupRequest)
        ' Passes Nothing as userState, so the completed event carries no state to tell one call
        ' from another.
        Me.setupMatchAsync(request, Nothing)
    End Sub
    
    Public Overloads Sub setupMatchAsync(ByVal request As LiveMacthSetupRequest, ByVal userState As Object)
        ' The delegate is built only on the first asynchronous call; later calls reuse the stored
        ' one.
        If (Me.setupMatchOperationCompleted Is Nothing) Then
            Me.setupMatchOperationCompleted = AddressOf Me.OnsetupMatchOperationCompleted
        End If
        ' InvokeAsync captures the current synchronization context and returns at once. When the
        ' call ends, the stored callback runs on that context with an InvokeCompletedEventArgs.
        ' userState is also the key CancelAsync uses to find this call.
        Me.InvokeAsync("setupMatch", New Object() {request}, Me.setupMatchOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Bridges the untyped base-class callback to the typed public event.
    ''' </summary>
    Private Sub OnsetupMatchOperationCompleted(ByVal arg As Object)
        ' setupMatchCompletedEvent is the hidden field Visual Basic creates for the event. It is
        ' Nothing while no handler is attached, and in that case the outcome is dropped without
        ' raising anything.
        If (Not (Me.setupMatchCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error is set when the call failed and Cancelled when it was stopped, so handlers
            ' must check both before relying on the results array passed along here.
            RaiseEvent setupMatchCompleted(Me, New setupMatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The request is an array, yet it travels as one parameter holding all its items.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("CommonHeaderValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.alsarix.it/LiveGateway/setupEpNomi", RequestNamespace:="http://www.alsarix.it/LiveGateway", ResponseNamespace:="http://www.alsarix.it/LiveGateway", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function setupEpNomi(ByVal request() As LiveEpNomiSetupRequest) As GenericResponse
        ' The array is wrapped in its own one-element Object array. Passing it straight through
        ' would let array covariance turn each item into a separate parameter and break the call's
        ' shape.
        Dim results() As Object = Me.Invoke("setupEpNomi", New Object() {request})
        Return CType(results(0),GenericResponse)
    End Function
    
    Public Function BeginsetupEpNomi(ByVal request() As LiveEpNomiSetupRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("setupEpNomi", New Object() {request}, callback, asyncState)
    End Function
    
    Public Function EndsetupEpNomi(ByVal asyncResult As System.IAsyncResult) As GenericResponse
        ' The same pairing rule holds: each BeginsetupEpNomi result goes to exactly one
        ' EndsetupEpNomi call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GenericResponse)
    End Function
    
    Public Overloads Sub setupEpNomiAsync(ByVal request() As LiveEpNomiSetupRequest)
        Me.setupEpNomiAsync(request, Nothing)
    End Sub
    
    Public Overloads Sub setupEpNomiAsync(ByVal request() As LiveEpNomiSetupRequest, ByVal userState As Object)
        If (Me.setupEpNomiOperationCompleted Is Nothing) Then
            Me.setupEpNomiOperationCompleted = AddressOf Me.OnsetupEpNomiOperationCompleted
        End If
        ' Shares the completion path used by setupMatchAsync; only the operation name, stored
        ' delegate and event differ.
        Me.InvokeAsync("setupEpNomi", New Object() {request}, Me.setupEpNomiOperationCompleted, userState)
    End Sub
    
    Private Sub OnsetupEpNomiOperationCompleted(ByVal arg As Object)
        If (Not (Me.setupEpNomiCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent setupEpNomiCompleted(Me, New setupEpNomiCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("CommonHeaderValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.alsarix.it/LiveGateway/setUpScore", RequestNamespace:="http://www.alsarix.it/LiveGateway", ResponseNamespace:="http://www.alsarix.it/LiveGateway", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function setUpScore(ByVal request() As LiveScoreRequest) As GenericResponse
        ' Like setupEpNomi, the array of score requests is sent as a single wrapped parameter.
        Dim results() As Object = Me.Invoke("setUpScore", New Object() {request})
        Return CType(results(0),GenericResponse)
    End Function
    
    Public Function BeginsetUpScore(ByVal request() As LiveScoreRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("setUpScore", New Object() {request}, callback, asyncState)
    End Function
    
    Public Function EndsetUpScore(ByVal asyncResult As System.IAsyncResult) As GenericResponse
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GenericResponse)
    End Function
    
    Public Overloads Sub setUpScoreAsync(ByVal request() As LiveScoreRequest)
        Me.setUpScoreAsync(request, Nothing)
    End Sub
    
    Public Overloads Sub setUpScoreAsync(ByVal request() As LiveScoreRequest, ByVal userState As Object)
        If (Me.setUpScoreOperationCompleted Is Nothing) Then
            Me.setUpScoreOperationCompleted = AddressOf Me.OnsetUpScoreOperationCompleted
        End If
        ' If the same userState is reused while a call with it is still pending, the two can't be
        ' told apart for cancellation, so a distinct state object per call is needed.
        Me.InvokeAsync("setUpScore", New Object() {request}, Me.setUpScoreOperationCompleted, userState)
    End Sub
    
    Private Sub OnsetUpScoreOperationCompleted(ByVal arg As Object)
        If (Not (Me.setUpScoreCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent setUpScoreCompleted(Me, New setUpScoreCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("CommonHeaderValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.alsarix.it/LiveGateway/getWebMatchs", RequestNamespace:="http://www.alsarix.it/LiveGateway", ResponseNamespace:="http://www.alsarix.it/LiveGateway", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getWebMatchs(ByVal request As LiveGetMacthsRequest) As LiveGetMatchsResponse
        ' Unlike the setup operations, this one returns LiveGetMatchsResponse, and the cast below
        ' uses that type.
        Dim results() As Object = Me.Invoke("getWebMatchs", New Object() {request})
        ' If the reply carries no value, results(0) is Nothing and so is the returned response, so
        ' callers must handle a Nothing result.
        Return CType(results(0),LiveGetMatchsResponse)
    End Function
    
    Public Function BegingetWebMatchs(ByVal request As LiveGetMacthsRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("getWebMatchs", New Object() {request}, callback, asyncState)
    End Function
    
    Public Function EndgetWebMatchs(ByVal asyncResult As System.IAsyncResult) As LiveGetMatchsResponse
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' EndgetWebMatchs must cast to the same response type as the synchronous path, or the
        ' Begin/End route would fail at run time.
        Return CType(results(0),LiveGetMatchsResponse)
    End Function
    
    Public Overloads Sub getWebMatchsAsync(ByVal request As LiveGetMacthsRequest)
        Me.getWebMatchsAsync(request, Nothing)
    End Sub
    
    Public Overloads Sub getWebMatchsAsync(ByVal request As LiveGetMacthsRequest, ByVal userState As Object)
        If (Me.getWebMatchsOperationCompleted Is Nothing) Then
            Me.getWebMatchsOperationCompleted = AddressOf Me.OngetWebMatchsOperationCompleted
        End If
        Me.InvokeAsync("getWebMatchs", New Object() {request}, Me.getWebMatchsOperationCompleted, userState)
    End Sub
    
    Private Sub OngetWebMatchsOperationCompleted(ByVal arg As Object)
        ' When no handler is attached to getWebMatchsCompleted, the fetched matches are discarded.
        If (Not (Me.getWebMatchsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getWebMatchsCompleted(Me, New getWebMatchsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("CommonHeaderValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.alsarix.it/LiveGateway/deleteWebMatchs", RequestNamespace:="http://www.alsarix.it/LiveGateway", ResponseNamespace:="http://www.alsarix.it/LiveGateway", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function deleteWebMatchs(ByVal request() As macthInfo) As GenericResponse
        ' The items are sent as one wrapped array parameter, the same way as the other array
        ' operations.
        Dim results() As Object = Me.Invoke("deleteWebMatchs", New Object() {request})
        Return CType(results(0),GenericResponse)
    End Function
    
    Public Function BegindeleteWebMatchs(ByVal request() As macthInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("deleteWebMatchs", New Object() {request}, callback, asyncState)
    End Function
    
    Public Function EnddeleteWebMatchs(ByVal asyncResult As System.IAsyncResult) As GenericResponse
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GenericResponse)
    End Function
    
    Public Overloads Sub deleteWebMatchsAsync(ByVal request() As macthInfo)
        Me.deleteWebMatchsAsync(request, Nothing)
    End Sub
    
    Public Overloads Sub deleteWebMatchsAsync(ByVal request() As macthInfo, ByVal userState As Object)
        If (Me.deleteWebMatchsOperationCompleted Is Nothing) Then
            Me.deleteWebMatchsOperationCompleted = AddressOf Me.OndeleteWebMatchsOperationCompleted
        End If
        ' Returns immediately; the outcome is reported only through deleteWebMatchsCompleted.
        Me.InvokeAsync("deleteWebMatchs", New Object() {request}, Me.deleteWebMatchsOperationCompleted, userState)
    End Sub
    
    Private Sub OndeleteWebMatchsOperationCompleted(ByVal arg As Object)
        If (Not (Me.deleteWebMatchsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent deleteWebMatchsCompleted(Me, New deleteWebMatchsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("CommonHeaderValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.alsarix.it/LiveGateway/addLogoMacths", RequestNamespace:="http://www.alsarix.it/LiveGateway", ResponseNamespace:="http://www.alsarix.it/LiveGateway", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function addLogoMacths(ByVal request() As LiveLogo) As GenericResponse
        ' The logo items are posted as a single wrapped array parameter; the reply is read as a
        ' GenericResponse like the other setup calls.
        Dim results() As Object = Me.Invoke("addLogoMacths", New Object() {request})
        Return CType(results(0),GenericResponse)
    End Function
    
    Public Function BeginaddLogoMacths(ByVal request() As LiveLogo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("addLogoMacths", New Object() {request}, callback, asyncState)
    End Function
    
    Public Function EndaddLogoMacths(ByVal asyncResult As System.IAsyncResult) As GenericResponse
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GenericResponse)
    End Function
    
    Public Overloads Sub addLogoMacthsAsync(ByVal request() As LiveLogo)
        Me.addLogoMacthsAsync(request, Nothing)
    End Sub
    
    Public Overloads Sub addLogoMacthsAsync(ByVal request() As LiveLogo, ByVal userState As Object)
        If (Me.addLogoMacthsOperationCompleted Is Nothing) Then
            Me.addLogoMacthsOperationCompleted = AddressOf Me.OnaddLogoMacthsOperationCompleted
        End If
        ' Uses its own stored delegate, so completions of different operations never reach each
        ' other's events.
        Me.InvokeAsync("addLogoMacths", New Object() {request}, Me.addLogoMacthsOperationCompleted, userState)
    End Sub
    
    Private Sub OnaddLogoMacthsOperationCompleted(ByVal arg As Object)
        If (Not (Me.addLogoMacthsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent addLogoMacthsCompleted(Me, New addLogoMacthsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("CommonHeaderValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.alsarix.it/LiveGateway/setupPerformance", RequestNamespace:="http://www.alsarix.it/LiveGateway", ResponseNamespace:="http://www.alsarix.it/LiveGateway", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function setupPerformance(ByVal request() As LivePerformanceRequest) As GenericResponse
        ' The performance items are sent as one array parameter and answered with a
        ' GenericResponse.
        Dim results() As Object = Me.Invoke("setupPerformance", New Object() {request})
        Return CType(results(0),GenericResponse)
    End Function
    
    Public Function BeginsetupPerformance(ByVal request() As LivePerformanceRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("setupPerformance", New Object() {request}, callback, asyncState)
    End Function
    
    Public Function EndsetupPerformance(ByVal asyncResult As System.IAsyncResult) As GenericResponse
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GenericResponse)
    End Function
    
    Public Overloads Sub setupPerformanceAsync(ByVal request() As LivePerformanceRequest)
        Me.setupPerformanceAsync(request, Nothing)
    End Sub
    
    Public Overloads Sub setupPerformanceAsync(ByVal request() As LivePerformanceRequest, ByVal userState As Object)
        If (Me.setupPerformanceOperationCompleted Is Nothing) Then
            Me.setupPerformanceOperationCompleted = AddressOf Me.OnsetupPerformanceOperationCompleted
        End If
        Me.InvokeAsync("setupPerformance", New Object() {request}, Me.setupPerformanceOperationCompleted, userState)
    End Sub
    
    Private Sub OnsetupPerformanceOperationCompleted(ByVal arg As Object)
        If (Not (Me.setupPerformanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The performance result reaches subscribers only through this event, with the same
            ' Error and Cancelled checks as the others.
            RaiseEvent setupPerformanceCompleted(Me, New setupPerformanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("CommonHeaderValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.alsarix.it/LiveGateway/getQR", RequestNamespace:="http://www.alsarix.it/LiveGateway", ResponseNamespace:="http://www.alsarix.it/LiveGateway", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getQR(ByVal request As LiveQrRequest) As LiveQrResponse
        ' Sends a single LiveQrRequest rather than an array, and the reply is a LiveQrResponse.
        Dim results() As Object = Me.Invoke("getQR", New Object() {request})
        Return CType(results(0),LiveQrResponse)
    End Function
    
    Public Function BegingetQR(ByVal request As LiveQrRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("getQR", New Object() {request}, callback, asyncState)
    End Function
    
    Public Function EndgetQR(ByVal asyncResult As System.IAsyncResult) As LiveQrResponse
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The cast targets LiveQrResponse, matching the synchronous getQR.
        Return CType(results(0),LiveQrResponse)
    End Function
    
    Public Overloads Sub getQRAsync(ByVal request As LiveQrRequest)
        Me.getQRAsync(request, Nothing)
    End Sub
    
    Public Overloads Sub getQRAsync(ByVal request As LiveQrRequest, ByVal userState As Object)
        If (Me.getQROperationCompleted Is Nothing) Then
            Me.getQROperationCompleted = AddressOf Me.OngetQROperationCompleted
        End If
        ' Completion flows through OngetQROperationCompleted on the captured context.
        Me.InvokeAsync("getQR", New Object() {request}, Me.getQROperationCompleted, userState)
    End Sub
    
    Private Sub OngetQROperationCompleted(ByVal arg As Object)
        If (Not (Me.getQRCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getQRCompleted(Me, New getQRCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Shadows hides the base class's protected CancelAsync behind a public one so callers can
    ''' reach it. Passing the userState given to an ...Async call stops that call, which then
    ''' completes through its event with Cancelled set. Blocking and Begin/End calls don't register
    ''' a userState and are unaffected.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub
End Class
