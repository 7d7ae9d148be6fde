// Stand-in for the live-results gateway and its notification service, web services of the maker
// that cannot be had here. A small SOAP 1.1 server (document/literal, wrapped) on
// http://127.0.0.1:8731/LiveGateway/ that answers the operations of 005's clients the way they read
// the answers (namespaces as the clients declare them), keeping what it is sent:
//  - every operation that answers a GenericResponse (LiveMatchs' set-ups, LiveRanking) keeps the
//    request and answers error_code "0";
//  - LiveSessions' Initialize/LiveON/LiveOFF answer a session id of their own;
//  - getWebMatchs lists the matches set up (setupMatch) under the caller's csid;
//  - GetAttachments lists, for a competition, the files uploaded through setUpFileRanking;
//  - SendMailNotification keeps the mail when the header carries the licence key (sk) the mail is
//    sent under, and refuses it (error_code "1") when it carries none.
// Anything else is a SOAP fault. Run: mono LiveGateway.exe [prefix]
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Threading;
using System.Xml.Linq;

namespace LiveGateway
{
    public class Gateway : IDisposable
    {
        public static readonly XNamespace Soap = "http://schemas.xmlsoap.org/soap/envelope/";
        public static readonly XNamespace Matchs = "http://www.alsarix.it/LiveGateway";
        public static readonly XNamespace Ranking = "http://www.rankingvendor.example/LiveGateway";
        public static readonly XNamespace Services = "http://www.gateway-services.example/LiveGateway";

        private readonly HttpListener listener = new HttpListener();
        private int sessioni;

        /// <summary>Every request body (the operation element), in order.</summary>
        public readonly List<XElement> Richieste = new List<XElement>();
        /// <summary>Mails accepted.</summary>
        public readonly List<XElement> Posta = new List<XElement>();
        /// <summary>Files uploaded: the file request, name and bytes received so far.</summary>
        public readonly List<Tuple<XElement, string, MemoryStream, DateTime>> File = new List<Tuple<XElement, string, MemoryStream, DateTime>>();

        public event Action<string> Registro;

        public Gateway(string prefix)
        {
            listener.Prefixes.Add(prefix);
            listener.Start();
            new Thread(Ascolta) { IsBackground = true, Name = "LiveGateway" }.Start();
        }

        public void Dispose()
        {
            listener.Close();
        }

        private void Ascolta()
        {
            while (listener.IsListening)
            {
                HttpListenerContext ctx;
                try { ctx = listener.GetContext(); }
                catch (Exception) { return; }
                try { Servi(ctx); }
                catch (Exception ex) { Scrivi("error: " + ex.Message); }
            }
        }

        private void Servi(HttpListenerContext ctx)
        {
            XDocument request;
            using (var reader = new StreamReader(ctx.Request.InputStream, Encoding.UTF8))
                request = XDocument.Parse(reader.ReadToEnd());
            XElement header = request.Root.Element(Soap + "Header");
            XElement body = request.Root.Element(Soap + "Body").Elements().First();
            XElement common = header == null ? null : header.Elements().FirstOrDefault(e => e.Name.LocalName == "CommonHeader");
            lock (this) Richieste.Add(body);
            XElement result = Rispondi(body, common);
            Scrivi(body.Name.LocalName + (result == null ? ": not served" : ": " + (string)result.Descendants().FirstOrDefault(e => e.Name.LocalName == "error_code")));

            string xml = result == null
                ? new XElement(Soap + "Fault", new XElement("faultcode", "soap:Client"), new XElement("faultstring", "Operation not served: " + body.Name.LocalName)).ToString()
                : new XElement(body.Name.Namespace + (body.Name.LocalName + "Response"), new XElement(body.Name.Namespace + (body.Name.LocalName + "Result"), result.Elements())).ToString();
            byte[] bytes = Encoding.UTF8.GetBytes("<?xml version=\"1.0\" encoding=\"utf-8\"?><soap:Envelope xmlns:soap=\"" + Soap.NamespaceName + "\"><soap:Body>" + xml + "</soap:Body></soap:Envelope>");
            ctx.Response.StatusCode = result == null ? 500 : 200;
            ctx.Response.ContentType = "text/xml; charset=utf-8";
            ctx.Response.ContentLength64 = bytes.Length;
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length);
            ctx.Response.Close();
        }

        private static string Campo(XElement parent, string name)
        {
            var e = parent == null ? null : parent.Elements().FirstOrDefault(x => x.Name.LocalName == name);
            return e == null ? "" : e.Value;
        }

        private static XElement Esito(XNamespace ns, string code, string desc)
        {
            return new XElement("r", new XElement(ns + "error_code", code), new XElement(ns + "error_desc", desc));
        }

        /// <summary>The content of the operation's result element, or null for a fault.</summary>
        private XElement Rispondi(XElement body, XElement common)
        {
            string op = body.Name.LocalName;
            XNamespace ns = body.Name.Namespace;
            lock (this)
            {
                switch (op)
                {
                    case "Initialize":
                    case "LiveON":
                    case "LiveOFF":
                        var sessione = Esito(Services, "0", "");
                        sessione.AddFirst(new XElement(Services + "client_session_id", op == "Initialize" ? "S" + (++sessioni) : Campo(common, "csid")));
                        return sessione;
                    case "getWebMatchs":
                        var lista = new XElement(Matchs + "WebListOfMatchs",
                            Richieste.Where(r => r.Name.LocalName == "setupMatch").Select(r => r.Element(Matchs + "request"))
                                .Select(m => new XElement(Matchs + "macthInfo", new XElement(Matchs + "id", Campo(m, "ID")), new XElement(Matchs + "desgara", Campo(m, "desgara")),
                                    new XElement(Matchs + "date", Campo(m, "date")), new XElement(Matchs + "client_session_id", Campo(common, "csid")))));
                        return new XElement("r", lista, new XElement(Matchs + "OperationResult", Esito(Ranking, "0", "").Elements()));
                    case "setUpFileRanking":
                        string nome = Campo(body, "FileName");
                        var file = File.FirstOrDefault(f => f.Item2 == nome && Campo(f.Item1, "gara") == Campo(body.Element(ns + "request"), "gara"));
                        if (file == null || Campo(body, "Offset") == "0")
                        {
                            if (file != null) File.Remove(file);
                            file = Tuple.Create(body.Element(ns + "request"), nome, new MemoryStream(), DateTime.Now);
                            File.Add(file);
                        }
                        byte[] parte = Convert.FromBase64String(Campo(body, "buffer"));
                        file.Item3.Position = long.Parse(Campo(body, "Offset"));
                        file.Item3.Write(parte, 0, parte.Length);
                        return Esito(Ranking, "0", "");
                    case "GetAttachments":
                        string gara = Campo(body.Element(ns + "request"), "gara");
                        var allegati = new XElement(Services + "ListOfattachmentInfo",
                            File.Select((f, i) => new { f, id = i + 1 }).Where(x => Campo(x.f.Item1, "gara") == gara)
                                .Select(x => new XElement(Services + "attchmentInfo", new XElement(Services + "ID", x.id), new XElement(Services + "gara", gara),
                                    new XElement(Services + "filesize", x.f.Item3.Length), new XElement(Services + "gruppo", Campo(x.f.Item1, "gruppo")),
                                    new XElement(Services + "cod_gruppo", Campo(x.f.Item1, "cod_gruppo")), new XElement(Services + "nome", x.f.Item2),
                                    new XElement(Services + "created", x.f.Item4.ToString("s")))));
                        var risposta = Esito(Services, "0", "");
                        risposta.Add(allegati);
                        return risposta;
                    case "SendMailNotification":
                        if (Campo(common, "sk") == "") return Esito(Services, "1", "No licence key (sk): mail refused");
                        Posta.Add(body.Element(ns + "request"));
                        return Esito(Services, "0", "");
                    case "getQR":
                        return null;
                }
                if (ns == Matchs || ns == Ranking) return Esito(Ranking, "0", "");
                return null;
            }
        }

        private void Scrivi(string text)
        {
            var handler = Registro;
            if (handler != null) handler(text);
        }

        public static int Main(string[] args)
        {
            string prefix = args.Length > 0 ? args[0] : "http://127.0.0.1:8731/LiveGateway/";
            using (var gateway = new Gateway(prefix))
            {
                gateway.Registro += Console.WriteLine;
                Console.WriteLine("live gateway on " + prefix);
                Thread.Sleep(Timeout.Infinite);
            }
            return 0;
        }
    }
}
