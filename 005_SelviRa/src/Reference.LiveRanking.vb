' Client proxy for a SOAP web service that accepts ranking data in three shapes: an array of flat
' records, a file payload sent as bytes with an offset and a size, and a generic table of columns
' and rows under a header section. LiveRanking reads its endpoint and timeout from application
' settings when it is constructed. It attaches the shared CommonHeader value to every operation as
' a SOAP header, and offers each operation in synchronous, Begin/End and event-based forms that
' all go through the base SoapHttpClientProtocol. The other classes are XML-serializable shapes of
' the request and response bodies. Three event-args classes hand a GenericResponse to handlers of
' the event-based calls, and those calls report nothing unless a handler is attached before they
' complete.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Inherits the SOAP-over-HTTP plumbing. Every public operation below passes Invoke, BeginInvoke or
''' InvokeAsync the web method name and an Object array. The order of that array must match the
''' parameter list of the synchronous method with that name, because the serializer maps arguments
''' by position and not by name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="LiveRankingSoap", [Namespace]:="http://www.rankingvendor.example/LiveGateway")>  _
Public Class LiveRanking
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' One header instance is shared by every call made through this proxy. Whatever it holds when
    ''' a call is serialized is what goes on the wire, so callers sharing a proxy who change it
    ''' between calls affect each other's requests.
    ''' </summary>
    Private commonHeaderValueField As CommonHeader
    
    ''' <summary>
    ''' These completion delegates are created lazily on the first event-based call of each
    ''' operation and then reused. Each is bound to its own handler, so an operation raises only its
    ''' own Completed event.
    ''' </summary>
    Private setUpDataRankingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private setUpFileRankingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private setUpGenericRankingOperationCompleted As System.Threading.SendOrPostCallback
    
    '''<remarks/>
    Public Sub New()
        MyBase.New
        ' AppSettingsReader converts the configured text to the requested type. A missing key, or
        ' a value that cannot be converted, makes GetValue throw, so construction fails instead of
        ' falling back to a default.
        Dim urlSetting As System.Configuration.AppSettingsReader = New System.Configuration.AppSettingsReader()
        ' Timeout is in milliseconds, so a setting of 30000 lets a request run for 30 seconds
        ' before it is abandoned with an exception.
        Me.Timeout = CType(urlSetting.GetValue("LiveRanking_Timeout", GetType(Integer)),Integer)
        ' The endpoint comes only from configuration, so one build can target different servers by
        ' changing settings alone.
        Me.Url = CType(urlSetting.GetValue("LiveRanking_EndPoint", GetType(String)),String)
    End Sub
    
    ''' <summary>
    ''' The SoapHeader attribute on each web method names this property as a string. Renaming the
    ''' property without updating those attributes breaks every call, because the header member is
    ''' then not found.
    ''' </summary>
    Public Property CommonHeaderValue() As CommonHeader
        Get
            Return Me.commonHeaderValueField
        End Get
        Set
            Me.commonHeaderValueField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Event setUpDataRankingCompleted As setUpDataRankingCompletedEventHandler
    
    '''<remarks/>
    Public Event setUpFileRankingCompleted As setUpFileRankingCompletedEventHandler
    
    '''<remarks/>
    Public Event setUpGenericRankingCompleted As setUpGenericRankingCompletedEventHandler
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("CommonHeaderValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.rankingvendor.example/LiveGateway/setUpDataRanking", RequestNamespace:="http://www.rankingvendor.example/LiveGateway", ResponseNamespace:="http://www.rankingvendor.example/LiveGateway", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     myextensionattribute()>  _
    Public Function setUpDataRanking(ByVal request() As LiveRankingDataRequest) As GenericResponse
        ' Invoke serializes the request array as the body and blocks until a response or a fault
        ' arrives. It returns the deserialized values with the return value first. A SOAP fault
        ' surfaces as a SoapException and a transport failure as a WebException.
        Dim results() As Object = Me.Invoke("setUpDataRanking", New Object() {request})
        ' Only element 0 is read because this operation has no ByRef parameters.
        Return CType(results(0),GenericResponse)
    End Function
    
    '''<remarks/>
    Public Function BeginsetUpDataRanking(ByVal request() As LiveRankingDataRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same call without blocking and returns at once. The callback may run on
        ' another thread when the response arrives. The caller must pair this with
        ' EndsetUpDataRanking to get the result or the error.
        Return Me.BeginInvoke("setUpDataRanking", New Object() {request}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndsetUpDataRanking(ByVal asyncResult As System.IAsyncResult) As GenericResponse
        ' EndInvoke blocks if the call is still running and rethrows any fault or transport error.
        ' Errors from the asynchronous call therefore appear here and not in
        ' BeginsetUpDataRanking.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GenericResponse)
    End Function
    
    '''<remarks/>
    Public Overloads Sub setUpDataRankingAsync(ByVal request() As LiveRankingDataRequest)
        ' Passing Nothing as userState means the Completed handler cannot tell concurrent calls
        ' apart, and CancelAsync cannot single one of them out.
        Me.setUpDataRankingAsync(request, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub setUpDataRankingAsync(ByVal request() As LiveRankingDataRequest, ByVal userState As Object)
        ' Testing for Nothing builds the delegate only once. The same instance then serves every
        ' pending call of this operation.
        If (Me.setUpDataRankingOperationCompleted Is Nothing) Then
            Me.setUpDataRankingOperationCompleted = AddressOf Me.OnsetUpDataRankingOperationCompleted
        End If
        ' InvokeAsync captures the current synchronization context, so completion is raised on the
        ' starting thread when that thread has one, such as a UI thread. The base class keys
        ' pending calls by userState, so it must be unique among calls still in flight.
        Me.InvokeAsync("setUpDataRanking", New Object() {request}, Me.setUpDataRankingOperationCompleted, userState)
    End Sub
    
    Private Sub OnsetUpDataRankingOperationCompleted(ByVal arg As Object)
        ' This tests the event's hidden backing field directly. When no handler is attached, the
        ' results, any exception and the cancelled flag are dropped without ever being observed.
        If (Not (Me.setUpDataRankingCompletedEvent) Is Nothing) Then
            ' The argument arrives typed as Object. The cast exposes Results, Error, Cancelled and
            ' UserState, which are passed into the typed args so handlers can read Result as a
            ' GenericResponse.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent setUpDataRankingCompleted(Me, New setUpDataRankingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("CommonHeaderValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.rankingvendor.example/LiveGateway/setUpFileRanking", RequestNamespace:="http://www.rankingvendor.example/LiveGateway", ResponseNamespace:="http://www.rankingvendor.example/LiveGateway", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     myextensionattribute()>  _
    Public Function setUpFileRanking(ByVal request As LiveRankingFileRequest, ByVal FileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal buffer() As Byte, ByVal Offset As Long, ByVal filesize As Long) As GenericResponse
        ' Arguments go out in declared order: request, file name, bytes, then Offset and filesize.
        ' Buffer is written as base64 text, which makes it a third larger, so a 3000-byte buffer
        ' becomes 4000 characters of XML.
        Dim results() As Object = Me.Invoke("setUpFileRanking", New Object() {request, FileName, buffer, Offset, filesize})
        Return CType(results(0),GenericResponse)
    End Function
    
    '''<remarks/>
    Public Function BeginsetUpFileRanking(ByVal request As LiveRankingFileRequest, ByVal FileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal filesize As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The base64 attribute appears only on the synchronous signature. This form sends through
        ' the same method name, so it uses the same encoding. The five arguments must stay in the
        ' same order as in setUpFileRanking.
        Return Me.BeginInvoke("setUpFileRanking", New Object() {request, FileName, buffer, Offset, filesize}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndsetUpFileRanking(ByVal asyncResult As System.IAsyncResult) As GenericResponse
        ' Any fault from the file upload is rethrown here, not when BeginsetUpFileRanking
        ' returned.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GenericResponse)
    End Function
    
    '''<remarks/>
    Public Overloads Sub setUpFileRankingAsync(ByVal request As LiveRankingFileRequest, ByVal FileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal filesize As Long)
        ' Passes Nothing as userState, so this call cannot be told apart from other pending
        ' uploads or cancelled on its own.
        Me.setUpFileRankingAsync(request, FileName, buffer, Offset, filesize, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub setUpFileRankingAsync(ByVal request As LiveRankingFileRequest, ByVal FileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal filesize As Long, ByVal userState As Object)
        If (Me.setUpFileRankingOperationCompleted Is Nothing) Then
            Me.setUpFileRankingOperationCompleted = AddressOf Me.OnsetUpFileRankingOperationCompleted
        End If
        ' The same five-argument order as the synchronous form is required. Completion goes to
        ' OnsetUpFileRankingOperationCompleted on the captured synchronization context.
        Me.InvokeAsync("setUpFileRanking", New Object() {request, FileName, buffer, Offset, filesize}, Me.setUpFileRankingOperationCompleted, userState)
    End Sub
    
    Private Sub OnsetUpFileRankingOperationCompleted(ByVal arg As Object)
        ' With no handler attached, the outcome of the upload, including any error, is discarded.
        If (Not (Me.setUpFileRankingCompletedEvent) Is Nothing) Then
            ' The base class's completion data is rewrapped in setUpFileRankingCompletedEventArgs,
            ' so handlers get a typed Result.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent setUpFileRankingCompleted(Me, New setUpFileRankingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("CommonHeaderValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.rankingvendor.example/LiveGateway/setUpGenericRanking", RequestNamespace:="http://www.rankingvendor.example/LiveGateway", ResponseNamespace:="http://www.rankingvendor.example/LiveGateway", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     myextensionattribute()>  _
    Public Function setUpGenericRanking(ByVal request As LiveRankingGenericRequest) As GenericResponse
        ' Uses the same pattern as the other operations with a single LiveRankingGenericRequest.
        ' Its header, columns and rows are serialized as nested elements of that one argument.
        Dim results() As Object = Me.Invoke("setUpGenericRanking", New Object() {request})
        Return CType(results(0),GenericResponse)
    End Function
    
    '''<remarks/>
    Public Function BeginsetUpGenericRanking(ByVal request As LiveRankingGenericRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The caller must call EndsetUpGenericRanking with the returned IAsyncResult to get the
        ' response or the error.
        Return Me.BeginInvoke("setUpGenericRanking", New Object() {request}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndsetUpGenericRanking(ByVal asyncResult As System.IAsyncResult) As GenericResponse
        ' Blocks until the call ends, then rethrows any fault or returns the GenericResponse at
        ' index 0.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),GenericResponse)
    End Function
    
    '''<remarks/>
    Public Overloads Sub setUpGenericRankingAsync(ByVal request As LiveRankingGenericRequest)
        ' Passes Nothing as userState, so this call cannot be cancelled selectively.
        Me.setUpGenericRankingAsync(request, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub setUpGenericRankingAsync(ByVal request As LiveRankingGenericRequest, ByVal userState As Object)
        If (Me.setUpGenericRankingOperationCompleted Is Nothing) Then
            Me.setUpGenericRankingOperationCompleted = AddressOf Me.OnsetUpGenericRankingOperationCompleted
        End If
        ' Completion is routed to OnsetUpGenericRankingOperationCompleted through the cached
        ' delegate.
        Me.InvokeAsync("setUpGenericRanking", New Object() {request}, Me.setUpGenericRankingOperationCompleted, userState)
    End Sub
    
    Private Sub OnsetUpGenericRankingOperationCompleted(ByVal arg As Object)
        ' With no handler attached, the completion data is dropped.
        If (Not (Me.setUpGenericRankingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the base results so that reading Result rethrows a failure or cancellation
            ' before it returns the response.
            RaiseEvent setUpGenericRankingCompleted(Me, New setUpGenericRankingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' The base class exposes CancelAsync only to derived types. This Shadows member makes it
        ' public so callers can cancel a pending event-based call by the userState they supplied.
        ' The Completed event then reports Cancelled, and reading Result throws.
        MyBase.CancelAsync(userState)
    End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.rankingvendor.example/LiveGateway"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.rankingvendor.example/LiveGateway", IsNullable:=false)>  _
Public Class CommonHeader
    Inherits System.Web.Services.Protocols.SoapHeader
    
    ''' <summary>
    ''' Serialized as the SOAP header element sent with each operation. csid, sk and action become
    ''' child elements in that order, and any of them left as Nothing is omitted from the header.
    ''' </summary>
    Private csidField As String
    
    Private skField As String
    
    Private actionField As String
    
    ''' <summary>
    ''' Attributes on the header element that match no property are collected here when a header is
    ''' read and written back on output, so they are kept rather than lost.
    ''' </summary>
    Private anyAttrField() As System.Xml.XmlAttribute
    
    '''<remarks/>
    Public Property csid() As String
        Get
            Return Me.csidField
        End Get
        Set
            Me.csidField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property sk() As String
        Get
            Return Me.skField
        End Get
        Set
            Me.skField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property action() As String
        Get
            Return Me.actionField
        End Get
        Set
            Me.actionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAnyAttributeAttribute()>  _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set
            Me.anyAttrField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.rankingvendor.example/LiveGateway")>  _
Public Class RowData
    
    ''' <summary>
    ''' One cell of a generic table row. columnId is a plain Integer, so it is always written, as 0
    ''' when unset. The string fields are left out when they are Nothing.
    ''' </summary>
    Private columnIdField As Integer
    
    Private textField As String
    
    ''' <summary>
    ''' Colours, font size and variant are free strings. Their format is passed to the service
    ''' unchecked.
    ''' </summary>
    Private bgcolorField As String
    
    Private fgcolorField As String
    
    Private fontsizeField As String
    
    Private fontvariantField As String
    
    ''' <summary>
    ''' dataType is also a free string. Nothing here checks it against the text value.
    ''' </summary>
    Private dataTypeField As String
    
    '''<remarks/>
    Public Property columnId() As Integer
        Get
            Return Me.columnIdField
        End Get
        Set
            Me.columnIdField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property text() As String
        Get
            Return Me.textField
        End Get
        Set
            Me.textField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property bgcolor() As String
        Get
            Return Me.bgcolorField
        End Get
        Set
            Me.bgcolorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property fgcolor() As String
        Get
            Return Me.fgcolorField
        End Get
        Set
            Me.fgcolorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property fontsize() As String
        Get
            Return Me.fontsizeField
        End Get
        Set
            Me.fontsizeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property fontvariant() As String
        Get
            Return Me.fontvariantField
        End Get
        Set
            Me.fontvariantField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property dataType() As String
        Get
            Return Me.dataTypeField
        End Get
        Set
            Me.dataTypeField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.rankingvendor.example/LiveGateway")>  _
Public Class Row
    
    ''' <summary>
    ''' A row of the generic table. id is always written, and bgcolor is omitted when Nothing.
    ''' </summary>
    Private idField As Integer
    
    Private bgcolorField As String
    
    ''' <summary>
    ''' Written as a RowDataSet wrapper element holding one RowData element per entry. An empty
    ''' array gives an empty wrapper, and Nothing leaves the wrapper out entirely.
    ''' </summary>
    Private rowDataSetField() As RowData
    
    '''<remarks/>
    Public Property id() As Integer
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property bgcolor() As String
        Get
            Return Me.bgcolorField
        End Get
        Set
            Me.bgcolorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property RowDataSet() As RowData()
        Get
            Return Me.rowDataSetField
        End Get
        Set
            Me.rowDataSetField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.rankingvendor.example/LiveGateway")>  _
Public Class Column
    
    ''' <summary>
    ''' Column definition for the generic table. id is always sent, as 0 if unset, and the remaining
    ''' string fields are omitted when Nothing.
    ''' </summary>
    Private idField As Integer
    
    Private textField As String
    
    ''' <summary>
    ''' size is a string, not a number, so whatever text is set is sent unchanged.
    ''' </summary>
    Private sizeField As String
    
    Private bgcolorField As String
    
    Private fgcolorField As String
    
    Private fontsizeField As String
    
    Private fontvariantField As String
    
    '''<remarks/>
    Public Property id() As Integer
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property text() As String
        Get
            Return Me.textField
        End Get
        Set
            Me.textField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property size() As String
        Get
            Return Me.sizeField
        End Get
        Set
            Me.sizeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property bgcolor() As String
        Get
            Return Me.bgcolorField
        End Get
        Set
            Me.bgcolorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property fgcolor() As String
        Get
            Return Me.fgcolorField
        End Get
        Set
            Me.fgcolorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property fontsize() As String
        Get
            Return Me.fontsizeField
        End Get
        Set
            Me.fontsizeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property fontvariant() As String
        Get
            Return Me.fontvariantField
        End Get
        Set
            Me.fontvariantField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.rankingvendor.example/LiveGateway")>  _
Public Class HeaderSection
    
    ''' <summary>
    ''' gara is nullable and marked IsNullable. An unset value is still sent, as an element carrying
    ''' xsi:nil, rather than being dropped.
    ''' </summary>
    Private garaField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' nome and descrizione are plain strings, so they are omitted when Nothing.
    ''' </summary>
    Private nomeField As String
    
    Private descrizioneField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property gara() As System.Nullable(Of Integer)
        Get
            Return Me.garaField
        End Get
        Set
            Me.garaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property nome() As String
        Get
            Return Me.nomeField
        End Get
        Set
            Me.nomeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property descrizione() As String
        Get
            Return Me.descrizioneField
        End Get
        Set
            Me.descrizioneField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.rankingvendor.example/LiveGateway")>  _
Public Class LiveRankingGenericRequest
    
    ''' <summary>
    ''' Body of setUpGenericRanking. The property names become the element names, so renaming
    ''' header, columsSet or rowsSet changes the XML the service receives.
    ''' </summary>
    Private headerField As HeaderSection
    
    ''' <summary>
    ''' Each array is written as a wrapper holding one element per entry, named after the item type.
    ''' Nothing omits the wrapper.
    ''' </summary>
    Private columsSetField() As Column
    
    Private rowsSetField() As Row
    
    '''<remarks/>
    Public Property header() As HeaderSection
        Get
            Return Me.headerField
        End Get
        Set
            Me.headerField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property columsSet() As Column()
        Get
            Return Me.columsSetField
        End Get
        Set
            Me.columsSetField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property rowsSet() As Row()
        Get
            Return Me.rowsSetField
        End Get
        Set
            Me.rowsSetField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.rankingvendor.example/LiveGateway")>  _
Public Class LiveRankingFileRequest
    
    ''' <summary>
    ''' Metadata sent with each file payload. gara here is a plain Integer, unlike the nullable gara
    ''' in HeaderSection and LiveRankingDataRequest, so an unset value goes out as 0, not as nil.
    ''' </summary>
    Private garaField As Integer
    
    ''' <summary>
    ''' The string fields are omitted from the request when they are Nothing.
    ''' </summary>
    Private statusField As String
    
    Private gruppoField As String
    
    Private cod_gruppoField As String
    
    Private nomeField As String
    
    '''<remarks/>
    Public Property gara() As Integer
        Get
            Return Me.garaField
        End Get
        Set
            Me.garaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property gruppo() As String
        Get
            Return Me.gruppoField
        End Get
        Set
            Me.gruppoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property cod_gruppo() As String
        Get
            Return Me.cod_gruppoField
        End Get
        Set
            Me.cod_gruppoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property nome() As String
        Get
            Return Me.nomeField
        End Get
        Set
            Me.nomeField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.rankingvendor.example/LiveGateway")>  _
Public Class GenericResponse
    
    ''' <summary>
    ''' Body returned by all three operations. A fault or transport failure throws before this
    ''' object is built, so these strings carry only what a normal reply contains.
    ''' </summary>
    Private error_codeField As String
    
    Private error_descField As String
    
    '''<remarks/>
    Public Property error_code() As String
        Get
            Return Me.error_codeField
        End Get
        Set
            Me.error_codeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property error_desc() As String
        Get
            Return Me.error_descField
        End Get
        Set
            Me.error_descField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.rankingvendor.example/LiveGateway")>  _
Public Class LiveRankingDataRequest
    
    ''' <summary>
    ''' One entry of the array sent by setUpDataRanking. Elements are written in property
    ''' declaration order, and the Integer ID is always present.
    ''' </summary>
    Private idField As Integer
    
    Private gruppoField As String
    
    Private specialitaField As String
    
    ''' <summary>
    ''' Every Nullable(Of Integer) field here is marked IsNullable, so a missing value is sent as an
    ''' xsi:nil element. String fields left as Nothing are left out entirely.
    ''' </summary>
    Private garaField As System.Nullable(Of Integer)
    
    Private cod_gruppoField As System.Nullable(Of Integer)
    
    Private posizioneField As System.Nullable(Of Integer)
    
    Private nomeField As String
    
    Private pettoraleField As System.Nullable(Of Integer)
    
    Private totaleField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' serie1 through serie8 are eight separate fields, not an array. Each is its own element, so
    ''' supporting more would mean adding properties.
    ''' </summary>
    Private serie1Field As System.Nullable(Of Integer)
    
    Private serie2Field As System.Nullable(Of Integer)
    
    Private serie3Field As System.Nullable(Of Integer)
    
    Private serie4Field As System.Nullable(Of Integer)
    
    Private serie5Field As System.Nullable(Of Integer)
    
    Private serie6Field As System.Nullable(Of Integer)
    
    Private serie7Field As System.Nullable(Of Integer)
    
    Private serie8Field As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' tot_qualifica and tot_finale are sent exactly as set. Nothing here derives them from the
    ''' serie values or from totale.
    ''' </summary>
    Private tot_qualificaField As System.Nullable(Of Integer)
    
    Private tot_finaleField As System.Nullable(Of Integer)
    
    Private recordField As String
    
    Private shoot_off_quaField As String
    
    Private shoot_off_finField As String
    
    Private cod_atletaField As String
    
    Private premiatoField As String
    
    Private desgaraField As String
    
    Private rankField As System.Nullable(Of Integer)
    
    Private caratteristicaField As String
    
    Private nazField As String
    
    Private teamField As String
    
    '''<remarks/>
    Public Property ID() As Integer
        Get
            ' The property is named ID while the field is idField. The serializer uses the
            ' property name, so the element on the wire is ID.
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property gruppo() As String
        Get
            Return Me.gruppoField
        End Get
        Set
            Me.gruppoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property specialita() As String
        Get
            Return Me.specialitaField
        End Get
        Set
            Me.specialitaField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property gara() As System.Nullable(Of Integer)
        Get
            Return Me.garaField
        End Get
        Set
            Me.garaField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property cod_gruppo() As System.Nullable(Of Integer)
        Get
            Return Me.cod_gruppoField
        End Get
        Set
            Me.cod_gruppoField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property posizione() As System.Nullable(Of Integer)
        Get
            Return Me.posizioneField
        End Get
        Set
            Me.posizioneField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property nome() As String
        Get
            Return Me.nomeField
        End Get
        Set
            Me.nomeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property pettorale() As System.Nullable(Of Integer)
        Get
            Return Me.pettoraleField
        End Get
        Set
            Me.pettoraleField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property totale() As System.Nullable(Of Integer)
        Get
            Return Me.totaleField
        End Get
        Set
            Me.totaleField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property serie1() As System.Nullable(Of Integer)
        Get
            Return Me.serie1Field
        End Get
        Set
            Me.serie1Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property serie2() As System.Nullable(Of Integer)
        Get
            Return Me.serie2Field
        End Get
        Set
            Me.serie2Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property serie3() As System.Nullable(Of Integer)
        Get
            Return Me.serie3Field
        End Get
        Set
            Me.serie3Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property serie4() As System.Nullable(Of Integer)
        Get
            Return Me.serie4Field
        End Get
        Set
            Me.serie4Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property serie5() As System.Nullable(Of Integer)
        Get
            Return Me.serie5Field
        End Get
        Set
            Me.serie5Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property serie6() As System.Nullable(Of Integer)
        Get
            Return Me.serie6Field
        End Get
        Set
            Me.serie6Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property serie7() As System.Nullable(Of Integer)
        Get
            Return Me.serie7Field
        End Get
        Set
            Me.serie7Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property serie8() As System.Nullable(Of Integer)
        Get
            Return Me.serie8Field
        End Get
        Set
            Me.serie8Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property tot_qualifica() As System.Nullable(Of Integer)
        Get
            Return Me.tot_qualificaField
        End Get
        Set
            Me.tot_qualificaField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property tot_finale() As System.Nullable(Of Integer)
        Get
            Return Me.tot_finaleField
        End Get
        Set
            Me.tot_finaleField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property record() As String
        Get
            Return Me.recordField
        End Get
        Set
            Me.recordField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property shoot_off_qua() As String
        Get
            Return Me.shoot_off_quaField
        End Get
        Set
            Me.shoot_off_quaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property shoot_off_fin() As String
        Get
            Return Me.shoot_off_finField
        End Get
        Set
            Me.shoot_off_finField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property cod_atleta() As String
        Get
            Return Me.cod_atletaField
        End Get
        Set
            Me.cod_atletaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property premiato() As String
        Get
            Return Me.premiatoField
        End Get
        Set
            Me.premiatoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property desgara() As String
        Get
            Return Me.desgaraField
        End Get
        Set
            Me.desgaraField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property rank() As System.Nullable(Of Integer)
        Get
            Return Me.rankField
        End Get
        Set
            Me.rankField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property caratteristica() As String
        Get
            Return Me.caratteristicaField
        End Get
        Set
            Me.caratteristicaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property naz() As String
        Get
            Return Me.nazField
        End Get
        Set
            Me.nazField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property team() As String
        Get
            Return Me.teamField
        End Get
        Set
            Me.teamField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class setUpDataRankingCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the raw result array from the completed call. Result reads element 0 of it.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Declared Friend, so only code in this assembly, such as the proxy's completion callback,
    ''' creates these. The exception, cancelled flag and userState go to the base class, which acts
    ''' on them when Result is read.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As GenericResponse
        Get
            ' RaiseExceptionIfNecessary throws an InvalidOperationException if the call was
            ' cancelled, or a TargetInvocationException wrapping Error if it failed. Handlers
            ' should check Error and Cancelled before reading Result.
            Me.RaiseExceptionIfNecessary
            ' Reached only after a successful call, when results holds the response with the
            ' GenericResponse at index 0.
            Return CType(Me.results(0),GenericResponse)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class setUpFileRankingCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnsetUpFileRankingOperationCompleted from the base class's completion data.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As GenericResponse
        Get
            ' Throws if the upload failed or was cancelled, so Error and Cancelled should be
            ' checked first.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GenericResponse)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class setUpGenericRankingCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnsetUpGenericRankingOperationCompleted from the base class's completion data.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As GenericResponse
        Get
            ' Reading Result after a failed or cancelled call throws here instead of returning
            ' Nothing.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),GenericResponse)
        End Get
    End Property
End Class
