' Wraps a SOAP web service with two operations. GetAttachments takes an attachmentRequest and
' returns an attachmentResponse holding an array of attchmentInfo records; SendMailNotification
' takes a mailNotificationRequest and returns a mailNotificationResponse. The NotificationService
' client takes its endpoint and timeout from application settings and sends CommonHeaderValue as a
' SOAP header on both operations. Each operation is exposed as a blocking call, a Begin/End pair
' and an event-based Async call whose completion flows through a lazily created callback into a
' typed event. The remaining classes are data contracts whose properties the XML serializer maps
' to and from message elements.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' The binding name and namespace, with each operation's SoapAction URI, identify calls to the
''' service and must match what it publishes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Web.Services.WebServiceBindingAttribute(Name:="NotificationServiceSoap", [Namespace]:="http://www.gateway-services.example/LiveGateway")> _
Public Class NotificationService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Header object read at every call, shared by GetAttachments and SendMailNotification; set it
    ''' before calling.
    ''' </summary>
    Private commonHeaderValueField As CommonHeader

    ''' <summary>
    ''' Created on the first GetAttachmentsAsync call and reused afterwards.
    ''' </summary>
    Private GetAttachmentsOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Created on the first SendMailNotificationAsync call and reused afterwards.
    ''' </summary>
    Private SendMailNotificationOperationCompleted As System.Threading.SendOrPostCallback

    '''<remarks/>
    Public Sub New()
        MyBase.New()
        ' GetValue throws InvalidOperationException if either key below is missing or
        ' unconvertible, so construction fails without both settings.
        Dim settingsReader As System.Configuration.AppSettingsReader = New System.Configuration.AppSettingsReader()
        ' Milliseconds: a setting of 60000 allows each synchronous call one minute before a
        ' WebException.
        Me.Timeout = CType(settingsReader.GetValue("NotificationService_Timeout", GetType(System.Int32)), Integer)
        ' All calls through this instance go to this endpoint unless Url is reassigned.
        Me.Url = CType(settingsReader.GetValue("NotificationService_EndPoint", GetType(System.String)), String)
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
    Public Event GetAttachmentsCompleted As GetAttachmentsCompletedEventHandler

    '''<remarks/>
    Public Event SendMailNotificationCompleted As SendMailNotificationCompletedEventHandler

    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("CommonHeaderValue"), _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.gateway-services.example/LiveGateway/GetAttachments", RequestNamespace:="http://www.gateway-services.example/LiveGateway", ResponseNamespace:="http://www.gateway-services.example/LiveGateway", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped), _
     myextensionattribute()> _
    Public Function GetAttachments(ByVal request As attachmentRequest) As attachmentResponse
        ' The operation name must equal the method name for Invoke to find its SOAP attributes;
        ' the call blocks and raises SoapException on a service fault.
        Dim results() As Object = Me.Invoke("GetAttachments", New Object() {request})
        ' Element 0 holds the deserialized return value; a reply whose error fields are set still
        ' arrives here without an exception.
        Return CType(results(0), attachmentResponse)
    End Function

    '''<remarks/>
    Public Function BeginGetAttachments(ByVal request As attachmentRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Returns immediately; hand the resulting IAsyncResult to EndGetAttachments to get the
        ' response.
        Return Me.BeginInvoke("GetAttachments", New Object() {request}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Function EndGetAttachments(ByVal asyncResult As System.IAsyncResult) As attachmentResponse
        ' Rethrows any failure of the asynchronous call, so check for errors here and not only in
        ' the callback.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), attachmentResponse)
    End Function

    '''<remarks/>
    Public Overloads Sub GetAttachmentsAsync(ByVal request As attachmentRequest)
        ' Starts the call with no userState, so completions of concurrent calls can't be told
        ' apart.
        Me.GetAttachmentsAsync(request, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub GetAttachmentsAsync(ByVal request As attachmentRequest, ByVal userState As Object)
        If (Me.GetAttachmentsOperationCompleted Is Nothing) Then
            Me.GetAttachmentsOperationCompleted = AddressOf Me.OnGetAttachmentsOperationCompleted
        End If
        ' Completion is posted to the caller's synchronization context, and userState comes back
        ' unchanged in the event args.
        Me.InvokeAsync("GetAttachments", New Object() {request}, Me.GetAttachmentsOperationCompleted, userState)
    End Sub

    Private Sub OnGetAttachmentsOperationCompleted(ByVal arg As Object)
        ' GetAttachmentsCompletedEvent is Visual Basic's hidden event field and is Nothing while
        ' no handler is attached; in that case the outcome, including errors, is silently lost.
        If (Not (Me.GetAttachmentsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results may be absent on failure; GetAttachmentsCompletedEventArgs defers the error
            ' until Result is read.
            RaiseEvent GetAttachmentsCompleted(Me, New GetAttachmentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("CommonHeaderValue"), _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.gateway-services.example/LiveGateway/SendMailNotification", RequestNamespace:="http://www.gateway-services.example/LiveGateway", ResponseNamespace:="http://www.gateway-services.example/LiveGateway", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped), _
     myextensionattribute()> _
    Public Function SendMailNotification(ByVal request As mailNotificationRequest) As mailNotificationResponse
        ' Same blocking pattern as GetAttachments, for the mail operation.
        Dim results() As Object = Me.Invoke("SendMailNotification", New Object() {request})
        Return CType(results(0), mailNotificationResponse)
    End Function

    '''<remarks/>
    Public Function BeginSendMailNotification(ByVal request As mailNotificationRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Pair with EndSendMailNotification, using the returned IAsyncResult.
        Return Me.BeginInvoke("SendMailNotification", New Object() {request}, callback, asyncState)
    End Function

    '''<remarks/>
    Public Function EndSendMailNotification(ByVal asyncResult As System.IAsyncResult) As mailNotificationResponse
        ' Failures of the asynchronous send are rethrown here.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), mailNotificationResponse)
    End Function

    '''<remarks/>
    Public Overloads Sub SendMailNotificationAsync(ByVal request As mailNotificationRequest)
        ' No userState is attached to this call.
        Me.SendMailNotificationAsync(request, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub SendMailNotificationAsync(ByVal request As mailNotificationRequest, ByVal userState As Object)
        If (Me.SendMailNotificationOperationCompleted Is Nothing) Then
            Me.SendMailNotificationOperationCompleted = AddressOf Me.OnSendMailNotificationOperationCompleted
        End If
        ' Routes completion through OnSendMailNotificationOperationCompleted on the caller's
        ' synchronization context.
        Me.InvokeAsync("SendMailNotification", New Object() {request}, Me.SendMailNotificationOperationCompleted, userState)
    End Sub

    Private Sub OnSendMailNotificationOperationCompleted(ByVal arg As Object)
        ' No handler attached means the send's outcome is discarded.
        If (Not (Me.SendMailNotificationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent SendMailNotificationCompleted(Me, New SendMailNotificationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' Forwards to the base class, which cancels the pending Async-style call started with this
        ' userState; its completed event then reports Cancelled.
        MyBase.CancelAsync(userState)
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.gateway-services.example/LiveGateway")> _
Public Class mailNotificationResponse

    ''' <summary>
    ''' The send's only reply content is these error fields; Invoke returns normally even when they
    ''' report a problem, so callers must check them.
    ''' </summary>
    Private error_codeField As String

    Private error_descField As String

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
Public Class mailNotificationRequest

    ''' <summary>
    ''' Every field of the request is a plain String whose format this class doesn't enforce; any
    ''' field left Nothing is omitted from the message by the serializer.
    ''' </summary>
    Private mailRecipientsField As String

    Private mailObjectField As String

    Private mailMessageField As String

    ''' <summary>
    ''' mailAttachments is a single String, not a list of attchmentInfo records.
    ''' </summary>
    Private mailAttachmentsField As String

    Private mailFormatField As String

    Private mailTemplateField As String

    ''' <summary>
    ''' Sent as its own element alongside mailAttachments.
    ''' </summary>
    Private mailAttachmentsModeField As String

    '''<remarks/>
    Public Property mailRecipients() As String
        Get
            Return Me.mailRecipientsField
        End Get
        Set(ByVal value As String)
            Me.mailRecipientsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property mailObject() As String
        Get
            Return Me.mailObjectField
        End Get
        Set(ByVal value As String)
            Me.mailObjectField = value
        End Set
    End Property

    '''<remarks/>
    Public Property mailMessage() As String
        Get
            Return Me.mailMessageField
        End Get
        Set(ByVal value As String)
            Me.mailMessageField = value
        End Set
    End Property

    '''<remarks/>
    Public Property mailAttachments() As String
        Get
            Return Me.mailAttachmentsField
        End Get
        Set(ByVal value As String)
            Me.mailAttachmentsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property mailFormat() As String
        Get
            Return Me.mailFormatField
        End Get
        Set(ByVal value As String)
            Me.mailFormatField = value
        End Set
    End Property

    '''<remarks/>
    Public Property mailTemplate() As String
        Get
            Return Me.mailTemplateField
        End Get
        Set(ByVal value As String)
            Me.mailTemplateField = value
        End Set
    End Property

    '''<remarks/>
    Public Property mailAttachmentsMode() As String
        Get
            Return Me.mailAttachmentsModeField
        End Get
        Set(ByVal value As String)
            Me.mailAttachmentsModeField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.gateway-services.example/LiveGateway")> _
Public Class attchmentInfo

    ''' <summary>
    ''' ID, gara, filesize and created are value types and can't be Nothing: when a reply lacks one
    ''' of these elements, the property keeps its default, 0 or Date.MinValue, which reads like real
    ''' data.
    ''' </summary>
    Private idField As Long

    Private garaField As Integer

    Private filesizeField As Long

    Private gruppoField As String

    Private cod_gruppoField As String

    Private nomeField As String

    ''' <summary>
    ''' Serialized as an XML dateTime value.
    ''' </summary>
    Private createdField As Date

    '''<remarks/>
    Public Property ID() As Long
        Get
            Return Me.idField
        End Get
        Set(ByVal value As Long)
            Me.idField = value
        End Set
    End Property

    '''<remarks/>
    Public Property gara() As Integer
        Get
            Return Me.garaField
        End Get
        Set(ByVal value As Integer)
            Me.garaField = value
        End Set
    End Property

    '''<remarks/>
    Public Property filesize() As Long
        Get
            Return Me.filesizeField
        End Get
        Set(ByVal value As Long)
            Me.filesizeField = value
        End Set
    End Property

    '''<remarks/>
    Public Property gruppo() As String
        Get
            Return Me.gruppoField
        End Get
        Set(ByVal value As String)
            Me.gruppoField = value
        End Set
    End Property

    '''<remarks/>
    Public Property cod_gruppo() As String
        Get
            Return Me.cod_gruppoField
        End Get
        Set(ByVal value As String)
            Me.cod_gruppoField = value
        End Set
    End Property

    '''<remarks/>
    Public Property nome() As String
        Get
            Return Me.nomeField
        End Get
        Set(ByVal value As String)
            Me.nomeField = value
        End Set
    End Property

    '''<remarks/>
    Public Property created() As Date
        Get
            Return Me.createdField
        End Get
        Set(ByVal value As Date)
            Me.createdField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.gateway-services.example/LiveGateway")> _
Public Class attachmentResponse

    ''' <summary>
    ''' As in mailNotificationResponse, these fields report errors inside a normal reply.
    ''' </summary>
    Private error_codeField As String

    Private error_descField As String

    ''' <summary>
    ''' Serialized as a wrapper element named after the property, holding one attchmentInfo element
    ''' per record; it stays Nothing if the reply has no wrapper, so check it before iterating.
    ''' </summary>
    Private listOfattachmentInfoField() As attchmentInfo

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

    '''<remarks/>
    Public Property ListOfattachmentInfo() As attchmentInfo()
        Get
            Return Me.listOfattachmentInfoField
        End Get
        Set(ByVal value() As attchmentInfo)
            Me.listOfattachmentInfoField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.gateway-services.example/LiveGateway")> _
Public Class attachmentRequest

    ''' <summary>
    ''' With IsNullable True, Nothing is sent as an element marked xsi:nil instead of being left
    ''' out, so the service receives the gara element in either case.
    ''' </summary>
    Private garaField As Integer?

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property gara() As Integer?
        Get
            Return Me.garaField
        End Get
        Set(ByVal value As Integer?)
            Me.garaField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class GetAttachmentsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Raw out values of GetAttachments; read them only through Result.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Friend, so only the completion handler in this assembly builds these args.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As attachmentResponse
        Get
            ' Throws TargetInvocationException wrapping the call's error, or
            ' InvalidOperationException if cancelled, before results is indexed.
            Me.RaiseExceptionIfNecessary()
            ' Reached only for a completed call, so results(0) holds the deserialized
            ' attachmentResponse.
            Return CType(Me.results(0), attachmentResponse)
        End Get
    End Property
End Class
