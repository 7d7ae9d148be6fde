' Wraps a SOAP web service that exposes three operations, Initialize, LiveON and LiveOFF, each
' taking a LiveInitializiedRequest and returning a LiveInitializedResponse. The LiveSessions
' client reads its endpoint and timeout from application settings when it is built, and it sends
' CommonHeaderValue as a SOAP header on all three operations. Each operation comes in three forms:
' a blocking call, a Begin/End pair and an event-based Async call. For the Async form, a
' per-operation callback turns the framework's InvokeCompletedEventArgs into a typed event, and
' that event's args class holds back any failure until Result is read. The request and response
' classes are plain property bags that the XML serializer maps to and from the message body.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' The binding name and namespace, together with the SoapAction URI on each operation below,
''' identify each call in the request, so they must match what the service publishes;
''' DebuggerStepThrough makes the debugger step over this code.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Web.Services.WebServiceBindingAttribute(Name:="LiveSessionsSoap", [Namespace]:="http://www.gateway-services.example/LiveGateway")> _
Public Class LiveSessions
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Backing store for CommonHeaderValue; it is read when each call is serialized, so the one
    ''' object set here goes out with every operation made through this instance until it is
    ''' replaced.
    ''' </summary>
    Private commonHeaderValueField As CommonHeader

    ''' <summary>
    ''' Completion delegate for InitializeAsync, created on first use and reused by later calls
    ''' rather than allocated each time.
    ''' </summary>
    Private InitializeOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Same role as InitializeOperationCompleted, for LiveONAsync.
    ''' </summary>
    Private LiveONOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Same role again, for LiveOFFAsync.
    ''' </summary>
    Private LiveOFFOperationCompleted As System.Threading.SendOrPostCallback

    '''<remarks/>
    Public Sub New()
        MyBase.New()
        ' AppSettingsReader.GetValue throws InvalidOperationException when a key is missing or its
        ' value can't convert to the requested type, so both settings below must be present for
        ' the constructor to succeed.
        Dim settingsReader As System.Configuration.AppSettingsReader = New System.Configuration.AppSettingsReader()
        ' Timeout is in milliseconds: a setting of 30000 lets a synchronous call wait 30 seconds
        ' for the reply before it fails with a WebException.
        Me.Timeout = CType(settingsReader.GetValue("LiveSessions_Timeout", GetType(System.Int32)), Integer)
        ' Every call goes to this endpoint; assigning Url later redirects subsequent calls made
        ' through the same instance.
        Me.Url = CType(settingsReader.GetValue("LiveSessions_EndPoint", GetType(System.String)), String)
    End Sub

    '''<remarks/>
    Public Property CommonHeaderValue() As CommonHeader
        Get
            Return Me.commonHeaderValueField
        End Get
        Set(ByVal value As CommonHeader)
            Me.commonHeaderValueField = value
        End Set
    End Property

    '''<remarks/>
    Public Event InitializeCompleted As InitializeCompletedEventHandler

    '''<remarks/>
    Public Event LiveONCompleted As LiveONCompletedEventHandler

    '''<remarks/>
    Public Event LiveOFFCompleted As LiveOFFCompletedEventHandler

    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("CommonHeaderValue"), _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.gateway-services.example/LiveGateway/Initialize", RequestNamespace:="http://www.gateway-services.example/LiveGateway", ResponseNamespace:="http://www.gateway-services.example/LiveGateway", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped), _
     myextensionattribute()> _
    Public Function Initialize(ByVal request As LiveInitializiedRequest) As LiveInitializedResponse
        ' Invoke finds this method's SOAP attributes by the name passed, so the string must equal
        ' the method name; it blocks until the reply arrives, throws SoapException on a service
        ' fault, and returns the deserialized out values with the return value first.
        Dim results() As Object = Me.Invoke("Initialize", New Object() {request})
        ' The wrapped response element is already deserialized as LiveInitializedResponse, so the
        ' cast only narrows Object.
        Return CType(results(0), LiveInitializedResponse)
    End Function

    '''<remarks/>
    Public Function BeginInitialize(ByVal request As LiveInitializiedRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Returns at once; the callback runs when the call finishes, and EndInitialize must then
        ' receive this same IAsyncResult to obtain the response or the error.
        Return Me.BeginInvoke("Initialize", New Object() {request}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Function EndInitialize(ByVal asyncResult As System.IAsyncResult) As LiveInitializedResponse
        ' EndInvoke waits if the call is still running and rethrows any failure the call met, so
        ' errors from a Begin call surface here and not in the callback.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), LiveInitializedResponse)
    End Function

    '''<remarks/>
    Public Overloads Sub InitializeAsync(ByVal request As LiveInitializiedRequest)
        ' No userState is attached; use the other overload to tag the call for CancelAsync or to
        ' tell completions apart.
        Me.InitializeAsync(request, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub InitializeAsync(ByVal request As LiveInitializiedRequest, ByVal userState As Object)
        If (Me.InitializeOperationCompleted Is Nothing) Then
            Me.InitializeOperationCompleted = AddressOf Me.OnInitializeOperationCompleted
        End If
        ' InvokeAsync captures the caller's synchronization context, so on a UI thread
        ' InitializeCompleted is raised back on that thread; userState travels unchanged into the
        ' event args to identify this call.
        Me.InvokeAsync("Initialize", New Object() {request}, Me.InitializeOperationCompleted, userState)
    End Sub

    Private Sub OnInitializeOperationCompleted(ByVal arg As Object)
        ' InitializeCompletedEvent is the hidden field Visual Basic declares for the event, and it
        ' is Nothing while no handler is attached; in that case the outcome, including any error,
        ' is dropped without notice.
        If (Not (Me.InitializeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw results array is passed on unread, so a failed call causes no error here;
            ' the error appears only when a handler reads Result.
            RaiseEvent InitializeCompleted(Me, New InitializeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("CommonHeaderValue"), _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.gateway-services.example/LiveGateway/LiveON", RequestNamespace:="http://www.gateway-services.example/LiveGateway", ResponseNamespace:="http://www.gateway-services.example/LiveGateway", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped), _
     myextensionattribute()> _
    Public Function LiveON(ByVal request As LiveInitializiedRequest) As LiveInitializedResponse
        ' Sends the LiveON action with the same request and response types as Initialize; only the
        ' action name and SoapAction URI differ.
        Dim results() As Object = Me.Invoke("LiveON", New Object() {request})
        Return CType(results(0), LiveInitializedResponse)
    End Function

    '''<remarks/>
    Public Function BeginLiveON(ByVal request As LiveInitializiedRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The name string must match the LiveON method so that its SOAP attributes are found for
        ' the asynchronous call.
        Return Me.BeginInvoke("LiveON", New Object() {request}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Function EndLiveON(ByVal asyncResult As System.IAsyncResult) As LiveInitializedResponse
        ' Any failure of the LiveON call is rethrown here.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), LiveInitializedResponse)
    End Function

    '''<remarks/>
    Public Overloads Sub LiveONAsync(ByVal request As LiveInitializiedRequest)
        Me.LiveONAsync(request, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub LiveONAsync(ByVal request As LiveInitializiedRequest, ByVal userState As Object)
        If (Me.LiveONOperationCompleted Is Nothing) Then
            Me.LiveONOperationCompleted = AddressOf Me.OnLiveONOperationCompleted
        End If
        ' Completion goes through OnLiveONOperationCompleted to the LiveONCompleted event, which
        ' is raised on the caller's synchronization context.
        Me.InvokeAsync("LiveON", New Object() {request}, Me.LiveONOperationCompleted, userState)
    End Sub

    Private Sub OnLiveONOperationCompleted(ByVal arg As Object)
        ' With no LiveONCompleted handler attached, the result and any error are discarded.
        If (Not (Me.LiveONCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent LiveONCompleted(Me, New LiveONCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("CommonHeaderValue"), _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.gateway-services.example/LiveGateway/LiveOFF", RequestNamespace:="http://www.gateway-services.example/LiveGateway", ResponseNamespace:="http://www.gateway-services.example/LiveGateway", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped), _
     myextensionattribute()> _
    Public Function LiveOFF(ByVal request As LiveInitializiedRequest) As LiveInitializedResponse
        ' LiveOFF mirrors LiveON: it has the same request shape and the same response type, but a
        ' different action.
        Dim results() As Object = Me.Invoke("LiveOFF", New Object() {request})
        Return CType(results(0), LiveInitializedResponse)
    End Function

    '''<remarks/>
    Public Function BeginLiveOFF(ByVal request As LiveInitializiedRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Pair with EndLiveOFF, using the returned IAsyncResult, to collect the outcome.
        Return Me.BeginInvoke("LiveOFF", New Object() {request}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Function EndLiveOFF(ByVal asyncResult As System.IAsyncResult) As LiveInitializedResponse
        ' Any failure of the LiveOFF call is rethrown here.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), LiveInitializedResponse)
    End Function

    '''<remarks/>
    Public Overloads Sub LiveOFFAsync(ByVal request As LiveInitializiedRequest)
        Me.LiveOFFAsync(request, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub LiveOFFAsync(ByVal request As LiveInitializiedRequest, ByVal userState As Object)
        If (Me.LiveOFFOperationCompleted Is Nothing) Then
            Me.LiveOFFOperationCompleted = AddressOf Me.OnLiveOFFOperationCompleted
        End If
        ' Completion goes through OnLiveOFFOperationCompleted to LiveOFFCompleted.
        Me.InvokeAsync("LiveOFF", New Object() {request}, Me.LiveOFFOperationCompleted, userState)
    End Sub

    Private Sub OnLiveOFFOperationCompleted(ByVal arg As Object)
        ' With no LiveOFFCompleted handler attached, the result and any error are discarded.
        If (Not (Me.LiveOFFCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent LiveOFFCompleted(Me, New LiveOFFCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' Forwards to the base method, which cancels the pending Async-style call started with
        ' this userState; that call's completed event then reports Cancelled, and reading Result
        ' throws.
        MyBase.CancelAsync(userState)
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.gateway-services.example/LiveGateway")> _
Public Class LiveInitializedResponse

    ''' <summary>
    ''' Session identifier returned in the reply body, next to the error fields.
    ''' </summary>
    Private client_session_idField As String

    ''' <summary>
    ''' Errors reported in these fields arrive inside an ordinary reply, so Invoke doesn't throw for
    ''' them and callers must inspect error_code themselves.
    ''' </summary>
    Private error_codeField As String

    Private error_descField As String

    '''<remarks/>
    Public Property client_session_id() As String
        Get
            Return Me.client_session_idField
        End Get
        Set(ByVal value As String)
            Me.client_session_idField = value
        End Set
    End Property

    '''<remarks/>
    Public Property error_code() As String
        Get
            Return Me.error_codeField
        End Get
        Set(ByVal value As String)
            Me.error_codeField = value
        End Set
    End Property

    '''<remarks/>
    Public Property error_desc() As String
        Get
            Return Me.error_descField
        End Get
        Set(ByVal value As String)
            Me.error_descField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.gateway-services.example/LiveGateway")> _
Public Class LiveInitializiedRequest

    ''' <summary>
    ''' HelloString is the request's only element, and Initialize, LiveON and LiveOFF all send this
    ''' same type; when it is left Nothing, the serializer omits the element.
    ''' </summary>
    Private helloStringField As String

    '''<remarks/>
    Public Property HelloString() As String
        Get
            Return Me.helloStringField
        End Get
        Set(ByVal value As String)
            Me.helloStringField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class InitializeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Raw out values of the call; they may be Nothing when the call failed or was cancelled, so
    ''' read them only through Result.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Friend, so only code in this assembly, here the completion handler, constructs these args.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As LiveInitializedResponse
        Get
            ' RaiseExceptionIfNecessary runs before the array is touched: it throws
            ' TargetInvocationException wrapping Error, or InvalidOperationException when
            ' Cancelled. A timed-out call therefore yields an exception whose InnerException is
            ' the WebException, not a NullReferenceException from results(0).
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), LiveInitializedResponse)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class LiveONCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Raw out values for LiveON; read them only through Result.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As LiveInitializedResponse
        Get
            ' Throws the stored error or the cancellation before indexing, as in
            ' InitializeCompletedEventArgs.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), LiveInitializedResponse)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class LiveOFFCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Raw out values for LiveOFF; read them only through Result.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As LiveInitializedResponse
        Get
            ' Throws the stored error or the cancellation before indexing the results.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), LiveInitializedResponse)
        End Get
    End Property
End Class
