Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading.Tasks
Imports System.Xml.Linq
Imports Xunit

''' <summary>
''' Part 005: the zipper and the SOAP clients, built from the program's own settings (001's app.config)
''' and answered by a one-request listener on 127.0.0.1.
''' </summary>
Public Class SelviRaTests

    ''' <summary>
    ''' SOAP 1.1 envelope namespace; the fake server wraps every answer in it, and Body and Header
    ''' look up the request's elements under it.
    ''' </summary>
    Private Shared ReadOnly SoapNs As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    ''' <summary>
    ''' Namespace the client's operation elements, their request fields and the SOAPAction value are
    ''' expected in, as the assertions below check.
    ''' </summary>
    Private Shared ReadOnly GatewayNs As XNamespace = "http://www.gateway-services.example/LiveGateway"
    ''' <summary>
    ''' The CommonHeader SOAP header is expected in this namespace, which is separate from the
    ''' operation namespace above.
    ''' </summary>
    Private Shared ReadOnly RankingNs As XNamespace = "http://www.rankingvendor.example/LiveGateway"

    ''' <summary>Answers one SOAP request with the given body and keeps what was asked.</summary>
    Private Class OneShotSoapServer
        Implements IDisposable

        ''' <summary>
        ''' Started in the constructor and closed in Dispose; the serving task accepts a single
        ''' context from it, so each server answers one call.
        ''' </summary>
        Private ReadOnly listener As New HttpListener()
        ''' <summary>
        ''' The task that serves the single request; Body waits on it, so Request and SoapAction are
        ''' filled before anything reads them.
        ''' </summary>
        Private ReadOnly served As Task
        Public ReadOnly Url As String
        ''' <summary>
        ''' Set on the pool thread once the request arrives; read it only after Body has waited on
        ''' the task, as the Initialize test does.
        ''' </summary>
        Public SoapAction As String
        Public Request As XDocument

        Public Sub New(ByVal responseBody As String)
            ' Port 0 lets the OS pick a free loopback port; the probe is stopped straight away so
            ' the HttpListener can take that port.
            Dim probe As New TcpListener(IPAddress.Loopback, 0)
            probe.Start()
            Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
            probe.Stop()
            ' HttpListener prefixes must end in "/"; the tests append an .asmx name, and that
            ' address still falls under the prefix.
            Url = "http://127.0.0.1:" & port & "/LiveGateway/"
            listener.Prefixes.Add(Url)
            listener.Start()
            ' GetContext blocks until a client posts, so it runs on a pool thread and the
            ' constructor returns with the listener already open.
            served = Task.Run(Sub()
                                  Dim ctx As HttpListenerContext = listener.GetContext()
                                  SoapAction = ctx.Request.Headers("SOAPAction")
                                  Using reader As New StreamReader(ctx.Request.InputStream)
                                      Request = XDocument.Parse(reader.ReadToEnd())
                                  End Using
                                  ' responseBody goes in raw between the Body tags, so it must be
                                  ' one well-formed element that carries its own namespace, as
                                  ' every test passes it.
                                  Dim bytes As Byte() = Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""" & SoapNs.NamespaceName & """><soap:Body>" & responseBody & "</soap:Body></soap:Envelope>")
                                  ctx.Response.ContentType = "text/xml; charset=utf-8"
                                  ' The length is the UTF-8 byte count, not the character count; a
                                  ' character such as "Ø" takes two bytes.
                                  ctx.Response.ContentLength64 = bytes.Length
                                  ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
                                  ' Closing the response sends it and ends the exchange, and only
                                  ' then does the client's call return.
                                  ctx.Response.Close()
                              End Sub)
        End Sub

        Public Function Body() As XElement
            ' Waits up to 10 s for the one request, so a client that never calls fails here
            ' instead of hanging; Single needs exactly one element in Body, the operation.
            Assert.True(served.Wait(10000))
            Return Request.Root.Element(SoapNs + "Body").Elements().Single()
        End Function

        Public Function Header() As XElement
            ' Returns Nothing when the request had no SOAP header, so chaining Element onto it
            ' would then throw.
            Return Request.Root.Element(SoapNs + "Header")
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Closing the listener also ends a GetContext that is still waiting if no request ever
            ' came.
            listener.Close()
        End Sub
    End Class

    <Fact>
    Public Sub SelviRa_ZipperRoundTripsText()
        ' 400 copies joined by ";" give long, repetitive text with an en dash, ü and Ø, so the
        ' packed form must be shorter and the round trip must keep those characters.
        Dim text As String = String.Join(";", Enumerable.Repeat("Classifica FITASC – Müller, Ørsted", 400))
        Dim packed As String = SelviRa.zipper.Class1.Compress(text)

        Assert.True(packed.Length < text.Length)
        Assert.Equal(text, SelviRa.zipper.Class1.DeCompress(packed))
    End Sub

    <Fact>
    Public Sub SelviRa_LiveSessionsInitializeGoesThroughItsExtension()
        Using server As New OneShotSoapServer("<InitializeResponse xmlns=""" & GatewayNs.NamespaceName & """><InitializeResult><client_session_id>S-42</client_session_id><error_code>0</error_code><error_desc /></InitializeResult></InitializeResponse>")
            Dim client As New SelviRa.LiveSessions()
            ' Timeout and Url come from the program's settings before the test points the client
            ' at the fake server.
            Assert.Equal(30000, client.Timeout)
            Assert.StartsWith("http://127.0.0.1:8731/", client.Url)
            client.Url = server.Url & "LiveSessions.asmx"
            ' Sent as the SOAP header; the assertion on csid below proves it reaches the wire in
            ' the header namespace.
            client.CommonHeaderValue = New SelviRa.CommonHeader With {.csid = "7", .sk = "", .action = "UPSERT"}

            Dim result As SelviRa.LiveInitializedResponse = client.Initialize(New SelviRa.LiveInitializiedRequest With {.HelloString = "hello"})

            Dim body As XElement = server.Body()
            Assert.Equal(GatewayNs + "Initialize", body.Name)
            Assert.Equal("hello", body.Element(GatewayNs + "request").Element(GatewayNs + "HelloString").Value)
            Assert.Equal("7", server.Header().Element(RankingNs + "CommonHeader").Element(RankingNs + "csid").Value)
            ' The SOAPAction header arrives quoted: the operation namespace, "/Initialize", and
            ' quote marks around both.
            Assert.Equal("""" & GatewayNs.NamespaceName & "/Initialize""", server.SoapAction)
            Assert.Equal("S-42", result.client_session_id)
            Assert.Equal("0", result.error_code)
        End Using
    End Sub

    <Fact>
    Public Sub SelviRa_NotificationServiceListsAttachmentsAsTheEmailFormAsks()
        Using server As New OneShotSoapServer("<GetAttachmentsResponse xmlns=""" & GatewayNs.NamespaceName & """><GetAttachmentsResult><error_code>0</error_code>" &
                                              "<ListOfattachmentInfo><attchmentInfo><ID>5</ID><gara>12</gara><filesize>2048</filesize><gruppo>Men</gruppo><cod_gruppo>M</cod_gruppo><nome>rank.pdf</nome><created>2024-05-01T10:00:00</created></attchmentInfo>" &
                                              "<attchmentInfo><ID>6</ID><gara>12</gara><filesize>10</filesize><nome>odt.pdf</nome><created>2024-05-01T11:00:00</created></attchmentInfo></ListOfattachmentInfo>" &
                                              "</GetAttachmentsResult></GetAttachmentsResponse>")
            Dim ns As New SelviRa.NotificationService()
            ns.Url = server.Url & "NotificationService.asmx"
            ns.CommonHeaderValue = New SelviRa.CommonHeader With {.csid = "7", .sk = "", .action = "UPSERT"}

            ' The proxy is passed as the async state, so the End call below is made on the object
            ' taken back from AsyncState; EndGetAttachments blocks until the answer is in.
            Dim ar As IAsyncResult = ns.BeginGetAttachments(New SelviRa.attachmentRequest With {.gara = 12}, Nothing, ns)
            Dim la As SelviRa.attachmentResponse = CType(ar.AsyncState, SelviRa.NotificationService).EndGetAttachments(ar)

            Assert.Equal("12", server.Body().Element(GatewayNs + "request").Element(GatewayNs + "gara").Value)
            Assert.Equal("0", la.error_code)
            ' The second attchmentInfo has no gruppo or cod_gruppo, and both still come back in
            ' document order.
            Assert.Equal({"rank.pdf", "odt.pdf"}, la.ListOfattachmentInfo.Select(Function(a) a.nome))
            ' filesize is read as a Long, so 2048 from the XML compares equal to 2048L.
            Assert.Equal(2048L, la.ListOfattachmentInfo(0).filesize)
        End Using
    End Sub
End Class
