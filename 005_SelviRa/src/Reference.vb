' Defines the XML shapes of requests and replies exchanged with a SOAP gateway, plus the
' event-argument wrappers that hand back the results of its asynchronous calls. Each data class
' pairs a private backing field with a public read/write property. XmlSerializer reads and writes
' those public properties as child elements named after the property, in the namespace given by
' XmlTypeAttribute. Request objects are filled by the caller and serialized outward; reply objects
' are rebuilt from the returned XML and carry a GenericResponse status. Each CompletedEventArgs
' class keeps the raw result array of one finished call and returns its first element, typed, only
' after the base class has checked for an error or a cancellation.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' Reply holding two image strings plus the GenericResponse status. XmlTypeAttribute sets the
''' namespace the serializer expects on incoming elements; if it stops matching the reply, those
''' elements are not bound and the properties stay Nothing. Serializable permits runtime
''' serialization, DebuggerStepThrough lets the debugger step over these accessors, and
''' DesignerCategory("code") keeps the IDE from opening the class in a designer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.alsarix.it/LiveGateway")> _
Public Class LiveQrResponse

    ''' <summary>
    ''' Holds the image payload as text exactly as received; nothing here decodes it, and a missing
    ''' element leaves it Nothing.
    ''' </summary>
    Private club_qr_imgField As String

    Private match_qr_imgField As String

    ''' <summary>
    ''' Stores whatever GenericResponse the serializer builds from the reply, or Nothing when the
    ''' element is absent, so callers should test for Nothing before reading status members.
    ''' </summary>
    Private operationResultField As GenericResponse

    ''' <summary>
    ''' Property names double as XML element names, so renaming one changes the wire format even
    ''' though every caller still compiles.
    ''' </summary>
    Public Property club_qr_img() As String
        Get
            Return Me.club_qr_imgField
        End Get
        Set(value As String)
            Me.club_qr_imgField = value
        End Set
    End Property

    Public Property match_qr_img() As String
        Get
            Return Me.match_qr_imgField
        End Get
        Set(value As String)
            Me.match_qr_imgField = value
        End Set
    End Property

    Public Property OperationResult() As GenericResponse
        Get
            Return Me.operationResultField
        End Get
        Set(value As GenericResponse)
            Me.operationResultField = value
        End Set
    End Property
End Class

''' <summary>
''' Request carrying one plain Integer; because it is not Nullable, the element is always written,
''' and an unset request sends 0 instead of leaving the value out.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.alsarix.it/LiveGateway")> _
Public Class LiveQrRequest

    Private garaField As Integer

    Public Property gara() As Integer
        Get
            Return Me.garaField
        End Get
        Set(value As Integer)
            Me.garaField = value
        End Set
    End Property
End Class

''' <summary>
''' Sends one keyed value, named by chiave and carried in valoreNum or valoreText. Nothing here
''' makes the two value properties exclusive. As a Decimal, valoreNum is always serialized, 0 when
''' unset, while a Nothing valoreText is left out of the XML.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.alsarix.it/LiveGateway")> _
Public Class LivePerformanceRequest

    ''' <summary>
    ''' Nullable so the caller can send "no value" as something distinct from 0.
    ''' </summary>
    Private n_campoField As System.Nullable(Of Integer)

    Private chiaveField As String

    ''' <summary>
    ''' Decimal keeps the exact decimal digits assigned, with no binary rounding, and it cannot be
    ''' nil.
    ''' </summary>
    Private valoreNumField As Decimal

    Private valoreTextField As String

    ''' <summary>
    ''' Unlike n_campo and giorno in this class, gara is a plain Integer and so is always sent, with
    ''' 0 as the unset value.
    ''' </summary>
    Private garaField As Integer

    Private giornoField As System.Nullable(Of Integer)

    ''' <summary>
    ''' With IsNullable:=True an empty Nullable is written as an element marked nil instead of being
    ''' dropped: n_campo = Nothing gives &lt;n_campo xsi:nil="true" /&gt;, while n_campo = 3 gives
    ''' &lt;n_campo&gt;3&lt;/n_campo&gt;.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property n_campo() As System.Nullable(Of Integer)
        Get
            Return Me.n_campoField
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.n_campoField = value
        End Set
    End Property

    Public Property chiave() As String
        Get
            Return Me.chiaveField
        End Get
        Set(value As String)
            Me.chiaveField = value
        End Set
    End Property

    Public Property valoreNum() As Decimal
        Get
            Return Me.valoreNumField
        End Get
        Set(value As Decimal)
            Me.valoreNumField = value
        End Set
    End Property

    Public Property valoreText() As String
        Get
            Return Me.valoreTextField
        End Get
        Set(value As String)
            Me.valoreTextField = value
        End Set
    End Property

    Public Property gara() As Integer
        Get
            Return Me.garaField
        End Get
        Set(value As Integer)
            Me.garaField = value
        End Set
    End Property

    ''' <summary>
    ''' Follows the same nil rule as n_campo: Nothing is sent as an explicit nil element, not
    ''' omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property giorno() As System.Nullable(Of Integer)
        Get
            Return Me.giornoField
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.giornoField = value
        End Set
    End Property
End Class

''' <summary>
''' Logo record made of one Integer and five strings. A string left as Nothing is omitted from the
''' XML, while an empty string "" is written as an empty element, so the receiver can tell the two
''' apart.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.alsarix.it/LiveGateway")> _
Public Class LiveLogo

    Private logo_typeField As String

    Private garaField As Integer

    Private logo_idField As String

    Private logo_remote_filenameField As String

    Private logo_descField As String

    ''' <summary>
    ''' Kept as a String, so any binary image must already be encoded as text by the caller before
    ''' it is assigned; the property does not encode it.
    ''' </summary>
    Private logo_imgField As String

    Public Property logo_type() As String
        Get
            Return Me.logo_typeField
        End Get
        Set(value As String)
            Me.logo_typeField = value
        End Set
    End Property

    Public Property gara() As Integer
        Get
            Return Me.garaField
        End Get
        Set(value As Integer)
            Me.garaField = value
        End Set
    End Property

    Public Property logo_id() As String
        Get
            Return Me.logo_idField
        End Get
        Set(value As String)
            Me.logo_idField = value
        End Set
    End Property

    Public Property logo_remote_filename() As String
        Get
            Return Me.logo_remote_filenameField
        End Get
        Set(value As String)
            Me.logo_remote_filenameField = value
        End Set
    End Property

    Public Property logo_desc() As String
        Get
            Return Me.logo_descField
        End Get
        Set(value As String)
            Me.logo_descField = value
        End Set
    End Property

    Public Property logo_img() As String
        Get
            Return Me.logo_imgField
        End Get
        Set(value As String)
            Me.logo_imgField = value
        End Set
    End Property
End Class

''' <summary>
''' One entry of the match list in LiveGetMatchsResponse. The class name is also the element name of
''' each array item in that list, so the spelling must stay as it is for incoming items to bind.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.alsarix.it/LiveGateway")> _
Public Class macthInfo

    Private idField As Integer

    Private desgaraField As String

    ''' <summary>
    ''' Kept as a String rather than Date, so no date parsing happens while the reply is read;
    ''' callers get the text unchanged and must parse it themselves.
    ''' </summary>
    Private dateField As String

    ''' <summary>
    ''' Carried as opaque text; nothing in this class reads or checks it.
    ''' </summary>
    Private client_session_idField As String

    Public Property id() As Integer
        Get
            Return Me.idField
        End Get
        Set(value As Integer)
            Me.idField = value
        End Set
    End Property

    Public Property desgara() As String
        Get
            Return Me.desgaraField
        End Get
        Set(value As String)
            Me.desgaraField = value
        End Set
    End Property

    ''' <summary>
    ''' The brackets escape the VB keyword Date, so both the property and its XML element are named
    ''' date.
    ''' </summary>
    Public Property [date]() As String
        Get
            Return Me.dateField
        End Get
        Set(value As String)
            Me.dateField = value
        End Set
    End Property

    Public Property client_session_id() As String
        Get
            Return Me.client_session_idField
        End Get
        Set(value As String)
            Me.client_session_idField = value
        End Set
    End Property
End Class

''' <summary>
''' Reply pairing the list of matches with the GenericResponse status; either member can arrive as
''' Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.alsarix.it/LiveGateway")> _
Public Class LiveGetMatchsResponse

    ''' <summary>
    ''' An array with no XmlArray attributes is serialized as a WebListOfMatchs wrapper holding one
    ''' macthInfo element per entry. When the wrapper is missing the property stays Nothing, so
    ''' loops must check for Nothing as well as for zero length.
    ''' </summary>
    Private webListOfMatchsField() As macthInfo

    Private operationResultField As GenericResponse

    Public Property WebListOfMatchs() As macthInfo()
        Get
            Return Me.webListOfMatchsField
        End Get
        Set(value As macthInfo())
            Me.webListOfMatchsField = value
        End Set
    End Property

    Public Property OperationResult() As GenericResponse
        Get
            Return Me.operationResultField
        End Get
        Set(value As GenericResponse)
            Me.operationResultField = value
        End Set
    End Property
End Class

''' <summary>
''' Request with a single string; when csk is Nothing the element is left out entirely, not sent
''' empty.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.alsarix.it/LiveGateway")> _
Public Class LiveGetMacthsRequest

    Private cskField As String

    Public Property csk() As String
        Get
            Return Me.cskField
        End Get
        Set(value As String)
            Me.cskField = value
        End Set
    End Property
End Class

''' <summary>
''' Score request in which ID is the only plain Integer, always sent, 0 by default. Every other
''' number is Nullable with IsNullable:=True, so each unset one goes out as an explicit nil element.
''' The strings piattelli, macchine and desgara are sent unchanged, or omitted when Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.alsarix.it/LiveGateway")> _
Public Class LiveScoreRequest

    ''' <summary>
    ''' Exposed through the ID property, so the XML element is ID in upper case, and XML names are
    ''' case-sensitive.
    ''' </summary>
    Private idField As Integer

    Private n_campoField As System.Nullable(Of Integer)

    Private batteriaField As System.Nullable(Of Integer)

    Private pettoraleField As System.Nullable(Of Integer)

    Private giornoField As System.Nullable(Of Integer)

    ''' <summary>
    ''' Content and format are not checked here; the string is passed through as given.
    ''' </summary>
    Private piattelliField As String

    Private macchineField As String

    Private disciplinaField As System.Nullable(Of Integer)

    Private desgaraField As String

    ''' <summary>
    ''' Nullable here, while gara in LiveQrRequest and LivePerformanceRequest is a plain Integer.
    ''' Code copying between them must handle the empty case, since reading Value of an empty
    ''' Nullable throws InvalidOperationException.
    ''' </summary>
    Private garaField As System.Nullable(Of Integer)

    Public Property ID() As Integer
        Get
            Return Me.idField
        End Get
        Set(value As Integer)
            Me.idField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property n_campo() As System.Nullable(Of Integer)
        Get
            Return Me.n_campoField
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.n_campoField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property batteria() As System.Nullable(Of Integer)
        Get
            Return Me.batteriaField
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.batteriaField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property pettorale() As System.Nullable(Of Integer)
        Get
            Return Me.pettoraleField
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.pettoraleField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property giorno() As System.Nullable(Of Integer)
        Get
            Return Me.giornoField
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.giornoField = value
        End Set
    End Property

    Public Property piattelli() As String
        Get
            Return Me.piattelliField
        End Get
        Set(value As String)
            Me.piattelliField = value
        End Set
    End Property

    Public Property macchine() As String
        Get
            Return Me.macchineField
        End Get
        Set(value As String)
            Me.macchineField = value
        End Set
    End Property

    ''' <summary>
    ''' An unset discipline is sent as nil, not as 0, so the receiver can tell "not given" from a
    ''' real code of zero.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property disciplina() As System.Nullable(Of Integer)
        Get
            Return Me.disciplinaField
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.disciplinaField = value
        End Set
    End Property

    Public Property desgara() As String
        Get
            Return Me.desgaraField
        End Get
        Set(value As String)
            Me.desgaraField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property gara() As System.Nullable(Of Integer)
        Get
            Return Me.garaField
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.garaField = value
        End Set
    End Property
End Class

''' <summary>
''' Flat record for up to six entries, where slot k is spread across nomeK, pettoraleK, nazK, quaK
''' and bibK sharing the same digit. Slots are tied together only by that digit. Filling nome3 but
''' not pettorale3 still sends pettorale3 as 0, while qua3 and bib3 go out as nil and a Nothing naz3
''' is omitted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.alsarix.it/LiveGateway")> _
Public Class LiveEpNomiSetupRequest

    Private idField As Integer

    ''' <summary>
    ''' In this class n_campo, batteria and giorno are plain Integers that are always sent, unlike
    ''' the Nullable versions in LiveScoreRequest.
    ''' </summary>
    Private n_campoField As Integer

    Private batteriaField As Integer

    Private desgaraField As String

    Private giornoField As Integer

    Private squadraField As Integer

    Private serieField As String

    Private nome1Field As String

    Private nome2Field As String

    Private nome3Field As String

    Private nome4Field As String

    Private nome5Field As String

    Private nome6Field As String

    ''' <summary>
    ''' Not Nullable, so an unused slot still sends 0 rather than nil.
    ''' </summary>
    Private pettorale1Field As Integer

    Private pettorale2Field As Integer

    Private pettorale3Field As Integer

    Private pettorale4Field As Integer

    Private pettorale5Field As Integer

    Private pettorale6Field As Integer

    ''' <summary>
    ''' A Nothing value drops this element from the XML; an empty string sends an empty element.
    ''' </summary>
    Private naz1Field As String

    Private naz2Field As String

    Private naz3Field As String

    Private naz4Field As String

    Private naz5Field As String

    Private naz6Field As String

    ''' <summary>
    ''' Nullable with IsNullable:=True on its property, so an unused slot is sent as nil.
    ''' </summary>
    Private qua1Field As System.Nullable(Of Integer)

    Private qua2Field As System.Nullable(Of Integer)

    Private qua3Field As System.Nullable(Of Integer)

    Private qua4Field As System.Nullable(Of Integer)

    Private qua5Field As System.Nullable(Of Integer)

    Private qua6Field As System.Nullable(Of Integer)

    ''' <summary>
    ''' Same nil rule as the qua fields: an unset bib is written as an explicit nil element.
    ''' </summary>
    Private bib1Field As System.Nullable(Of Integer)

    Private bib2Field As System.Nullable(Of Integer)

    Private bib3Field As System.Nullable(Of Integer)

    Private bib4Field As System.Nullable(Of Integer)

    Private bib5Field As System.Nullable(Of Integer)

    Private bib6Field As System.Nullable(Of Integer)

    ''' <summary>
    ''' Nullable, so an unset value is sent as nil rather than omitted or sent as 0.
    ''' </summary>
    Private garaField As System.Nullable(Of Integer)

    Public Property ID() As Integer
        Get
            Return Me.idField
        End Get
        Set(value As Integer)
            Me.idField = value
        End Set
    End Property

    Public Property n_campo() As Integer
        Get
            Return Me.n_campoField
        End Get
        Set(value As Integer)
            Me.n_campoField = value
        End Set
    End Property

    Public Property batteria() As Integer
        Get
            Return Me.batteriaField
        End Get
        Set(value As Integer)
            Me.batteriaField = value
        End Set
    End Property

    Public Property desgara() As String
        Get
            Return Me.desgaraField
        End Get
        Set(value As String)
            Me.desgaraField = value
        End Set
    End Property

    Public Property giorno() As Integer
        Get
            Return Me.giornoField
        End Get
        Set(value As Integer)
            Me.giornoField = value
        End Set
    End Property

    Public Property squadra() As Integer
        Get
            Return Me.squadraField
        End Get
        Set(value As Integer)
            Me.squadraField = value
        End Set
    End Property

    Public Property serie() As String
        Get
            Return Me.serieField
        End Get
        Set(value As String)
            Me.serieField = value
        End Set
    End Property

    Public Property nome1() As String
        Get
            Return Me.nome1Field
        End Get
        Set(value As String)
            Me.nome1Field = value
        End Set
    End Property

    Public Property nome2() As String
        Get
            Return Me.nome2Field
        End Get
        Set(value As String)
            Me.nome2Field = value
        End Set
    End Property

    Public Property nome3() As String
        Get
            Return Me.nome3Field
        End Get
        Set(value As String)
            Me.nome3Field = value
        End Set
    End Property

    Public Property nome4() As String
        Get
            Return Me.nome4Field
        End Get
        Set(value As String)
            Me.nome4Field = value
        End Set
    End Property

    Public Property nome5() As String
        Get
            Return Me.nome5Field
        End Get
        Set(value As String)
            Me.nome5Field = value
        End Set
    End Property

    Public Property nome6() As String
        Get
            Return Me.nome6Field
        End Get
        Set(value As String)
            Me.nome6Field = value
        End Set
    End Property

    Public Property pettorale1() As Integer
        Get
            Return Me.pettorale1Field
        End Get
        Set(value As Integer)
            Me.pettorale1Field = value
        End Set
    End Property

    Public Property pettorale2() As Integer
        Get
            Return Me.pettorale2Field
        End Get
        Set(value As Integer)
            Me.pettorale2Field = value
        End Set
    End Property

    Public Property pettorale3() As Integer
        Get
            Return Me.pettorale3Field
        End Get
        Set(value As Integer)
            Me.pettorale3Field = value
        End Set
    End Property

    Public Property pettorale4() As Integer
        Get
            Return Me.pettorale4Field
        End Get
        Set(value As Integer)
            Me.pettorale4Field = value
        End Set
    End Property

    Public Property pettorale5() As Integer
        Get
            Return Me.pettorale5Field
        End Get
        Set(value As Integer)
            Me.pettorale5Field = value
        End Set
    End Property

    Public Property pettorale6() As Integer
        Get
            Return Me.pettorale6Field
        End Get
        Set(value As Integer)
            Me.pettorale6Field = value
        End Set
    End Property

    Public Property naz1() As String
        Get
            Return Me.naz1Field
        End Get
        Set(value As String)
            Me.naz1Field = value
        End Set
    End Property

    Public Property naz2() As String
        Get
            Return Me.naz2Field
        End Get
        Set(value As String)
            Me.naz2Field = value
        End Set
    End Property

    Public Property naz3() As String
        Get
            Return Me.naz3Field
        End Get
        Set(value As String)
            Me.naz3Field = value
        End Set
    End Property

    Public Property naz4() As String
        Get
            Return Me.naz4Field
        End Get
        Set(value As String)
            Me.naz4Field = value
        End Set
    End Property

    Public Property naz5() As String
        Get
            Return Me.naz5Field
        End Get
        Set(value As String)
            Me.naz5Field = value
        End Set
    End Property

    Public Property naz6() As String
        Get
            Return Me.naz6Field
        End Get
        Set(value As String)
            Me.naz6Field = value
        End Set
    End Property

    ''' <summary>
    ''' For example, qua1 = Nothing writes &lt;qua1 xsi:nil="true" /&gt;, and qua1 = 2 writes
    ''' &lt;qua1&gt;2&lt;/qua1&gt;.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property qua1() As System.Nullable(Of Integer)
        Get
            Return Me.qua1Field
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.qua1Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property qua2() As System.Nullable(Of Integer)
        Get
            Return Me.qua2Field
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.qua2Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property qua3() As System.Nullable(Of Integer)
        Get
            Return Me.qua3Field
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.qua3Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property qua4() As System.Nullable(Of Integer)
        Get
            Return Me.qua4Field
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.qua4Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property qua5() As System.Nullable(Of Integer)
        Get
            Return Me.qua5Field
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.qua5Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property qua6() As System.Nullable(Of Integer)
        Get
            Return Me.qua6Field
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.qua6Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property bib1() As System.Nullable(Of Integer)
        Get
            Return Me.bib1Field
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.bib1Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property bib2() As System.Nullable(Of Integer)
        Get
            Return Me.bib2Field
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.bib2Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property bib3() As System.Nullable(Of Integer)
        Get
            Return Me.bib3Field
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.bib3Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property bib4() As System.Nullable(Of Integer)
        Get
            Return Me.bib4Field
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.bib4Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property bib5() As System.Nullable(Of Integer)
        Get
            Return Me.bib5Field
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.bib5Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property bib6() As System.Nullable(Of Integer)
        Get
            Return Me.bib6Field
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.bib6Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property gara() As System.Nullable(Of Integer)
        Get
            Return Me.garaField
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.garaField = value
        End Set
    End Property
End Class

''' <summary>
''' Match setup request: ID and giorni are plain Integers, always sent; the other members are
''' strings. The eight campo slots are fixed, and each one is sent only when it is not Nothing.
''' Setting campo1 to campo3 and leaving the rest Nothing sends just three campo elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Serializable(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.alsarix.it/LiveGateway")> _
Public Class LiveMacthSetupRequest

    Private idField As Integer

    ''' <summary>
    ''' Sent as given; nothing here checks it against the number of days or fields used elsewhere in
    ''' the request.
    ''' </summary>
    Private giorniField As Integer

    Private desgaraField As String

    ''' <summary>
    ''' A single string; any list encoded inside it is up to the caller and is not split or checked
    ''' here.
    ''' </summary>
    Private disciplineField As String

    Private campo1Field As String

    Private campo2Field As String

    Private campo3Field As String

    Private campo4Field As String

    Private campo5Field As String

    Private campo6Field As String

    Private campo7Field As String

    Private campo8Field As String

    Private dateField As String

    Public Property ID() As Integer
        Get
            Return Me.idField
        End Get
        Set(value As Integer)
            Me.idField = value
        End Set
    End Property

    Public Property giorni() As Integer
        Get
            Return Me.giorniField
        End Get
        Set(value As Integer)
            Me.giorniField = value
        End Set
    End Property

    Public Property desgara() As String
        Get
            Return Me.desgaraField
        End Get
        Set(value As String)
            Me.desgaraField = value
        End Set
    End Property

    Public Property discipline() As String
        Get
            Return Me.disciplineField
        End Get
        Set(value As String)
            Me.disciplineField = value
        End Set
    End Property

    Public Property campo1() As String
        Get
            Return Me.campo1Field
        End Get
        Set(value As String)
            Me.campo1Field = value
        End Set
    End Property

    Public Property campo2() As String
        Get
            Return Me.campo2Field
        End Get
        Set(value As String)
            Me.campo2Field = value
        End Set
    End Property

    Public Property campo3() As String
        Get
            Return Me.campo3Field
        End Get
        Set(value As String)
            Me.campo3Field = value
        End Set
    End Property

    Public Property campo4() As String
        Get
            Return Me.campo4Field
        End Get
        Set(value As String)
            Me.campo4Field = value
        End Set
    End Property

    Public Property campo5() As String
        Get
            Return Me.campo5Field
        End Get
        Set(value As String)
            Me.campo5Field = value
        End Set
    End Property

    Public Property campo6() As String
        Get
            Return Me.campo6Field
        End Get
        Set(value As String)
            Me.campo6Field = value
        End Set
    End Property

    Public Property campo7() As String
        Get
            Return Me.campo7Field
        End Get
        Set(value As String)
            Me.campo7Field = value
        End Set
    End Property

    Public Property campo8() As String
        Get
            Return Me.campo8Field
        End Get
        Set(value As String)
            Me.campo8Field = value
        End Set
    End Property

    ''' <summary>
    ''' As in macthInfo, the bracketed name maps to an element called date, carried as unparsed
    ''' text.
    ''' </summary>
    Public Property [date]() As String
        Get
            Return Me.dateField
        End Get
        Set(value As String)
            Me.dateField = value
        End Set
    End Property
End Class

''' <summary>
''' Result holder for one asynchronous call. The call's outcome is stored in the
''' AsyncCompletedEventArgs base, and its return value sits in an object array that Result reads.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class setupMatchCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Raw return values of the finished call; only element 0 is read, and any further elements are
    ''' ignored.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Friend, so only code in the same assembly can create it; the base constructor stores the
    ''' error, the cancelled flag and the caller's userState token.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error if the call
    ''' failed, or an InvalidOperationException if it was cancelled. Read Result only after checking
    ''' Error and Cancelled, or inside a Try.
    ''' </summary>
    Public ReadOnly Property Result() As GenericResponse
        Get
            Me.RaiseExceptionIfNecessary()
            ' CType on Nothing returns Nothing, while an element of any other type throws
            ' InvalidCastException.
            Return CType(Me.results(0), GenericResponse)
        End Get
    End Property
End Class

''' <summary>
''' Same pattern as setupMatchCompletedEventArgs, delivering a GenericResponse once the base class
''' has checked the outcome.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class setupEpNomiCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Keeps the caller's array by reference; later changes to that array show through Result.
        Me.results = results
    End Sub

    ''' <summary>
    ''' Reading Result on a failed or cancelled call throws instead of returning Nothing, so
    ''' handlers must check Error and Cancelled first.
    ''' </summary>
    Public ReadOnly Property Result() As GenericResponse
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), GenericResponse)
        End Get
    End Property
End Class

''' <summary>
''' Completion wrapper returning a GenericResponse; its Result throws, just like the others, when
''' the call failed or was cancelled.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class setUpScoreCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' The exception check runs on every read, so each access to a failed result throws again.
    ''' </summary>
    Public ReadOnly Property Result() As GenericResponse
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), GenericResponse)
        End Get
    End Property
End Class

''' <summary>
''' Unlike most wrappers here, this one delivers a LiveGetMatchsResponse, whose list and status
''' members may each be Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class getWebMatchsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' After the base check, element 0 is cast to LiveGetMatchsResponse; callers still need to test
    ''' WebListOfMatchs for Nothing before looping.
    ''' </summary>
    Public ReadOnly Property Result() As LiveGetMatchsResponse
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), LiveGetMatchsResponse)
        End Get
    End Property
End Class

''' <summary>
''' Completion wrapper whose Result is a GenericResponse, guarded by the same error and cancellation
''' check.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class deleteWebMatchsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' Throws TargetInvocationException wrapping Error on failure, and InvalidOperationException on
    ''' cancellation.
    ''' </summary>
    Public ReadOnly Property Result() As GenericResponse
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), GenericResponse)
        End Get
    End Property
End Class

''' <summary>
''' Completion wrapper for a call whose result is a GenericResponse; userState set by the caller
''' comes back through the base class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class addLogoMacthsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' Casting runs only after the exception check, so a failed call never reaches the cast.
    ''' </summary>
    Public ReadOnly Property Result() As GenericResponse
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), GenericResponse)
        End Get
    End Property
End Class

''' <summary>
''' Completion wrapper returning a GenericResponse, used the same way as the others in this group.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class setupPerformanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' Element 0 must be a GenericResponse or Nothing, since any other type makes the cast throw
    ''' InvalidCastException.
    ''' </summary>
    Public ReadOnly Property Result() As GenericResponse
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), GenericResponse)
        End Get
    End Property
End Class

''' <summary>
''' Completion wrapper delivering a LiveQrResponse, whose image strings and OperationResult may be
''' Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class getQRCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' Throws on a failed or cancelled call; otherwise casts element 0 to LiveQrResponse, and a
    ''' Nothing element yields Nothing.
    ''' </summary>
    Public ReadOnly Property Result() As LiveQrResponse
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), LiveQrResponse)
        End Get
    End Property
End Class
