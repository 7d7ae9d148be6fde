// Stand-in for the display PCs of the ranges and the clubhouse, which cannot be had here. One TCP
// listener (127.0.0.1:2345 unless told otherwise) takes both kinds of client the program has:
//  - a full-graphic scoreboard console (002's RemoteMonitor over the Scs replacement): a 4-byte
//    length in network byte order, then the BinaryFormatter form of an ScsRawDataMessage holding a
//    RemoteMessage. The monitor keeps its status (connect, online, stand-by, disconnect), the
//    storyboards it is sent (code 18) and the storyboard or slide it is told to show (codes 37, 19).
//  - a ranking monitor (GestioneClassifiche.ConnectAndSendUWP): a 4-byte length in the machine's
//    byte order, then UTF-8 JSON. A settings JSON (F_Setup_monitor's UwpMonConfig) is kept; the
//    hello ({"Dummy":...}) is answered, length first, with the settings last kept (empty when none);
//    anything else (a ranking) is kept as the last page shown.
// Run: mono RemoteMonitor.exe [ip] [port]
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Runtime.Serialization.Formatters.Binary;
using System.Text;
using System.Threading;
using Hik.Communication.Scs.Communication.Messages;
using MultiPullObjectModelSpotLight.console;
using MultiPullObjectModelSpotLight.model;

namespace RemoteMonitor
{
    public class Monitor : IDisposable
    {
        private readonly TcpListener listener;
        private volatile bool open = true;

        /// <summary>Every command received from a scoreboard console, in order.</summary>
        public readonly List<RemoteMessage> Comandi = new List<RemoteMessage>();
        /// <summary>Storyboards received, by name.</summary>
        public readonly Dictionary<string, StoryBoard> Storyboard = new Dictionary<string, StoryBoard>();
        /// <summary>Last status command (RemoteMonitorStatus), what is on show and the last ranking JSON.</summary>
        public uint Stato = RemoteMonitorStatus.DISCONNECT;
        public string InOnda = "";
        public string Impostazioni = "";
        public string Classifica = "";

        public event Action<string> Registro;

        public Monitor(IPAddress ip, int port)
        {
            listener = new TcpListener(ip, port);
            listener.Start();
            new Thread(Accetta) { IsBackground = true, Name = "RemoteMonitor" }.Start();
        }

        public void Dispose()
        {
            open = false;
            listener.Stop();
        }

        private void Accetta()
        {
            while (open)
            {
                TcpClient client;
                try { client = listener.AcceptTcpClient(); }
                catch (Exception) { return; }
                new Thread(() => Servi(client)) { IsBackground = true }.Start();
            }
        }

        private void Servi(TcpClient client)
        {
            using (client)
            {
                var stream = client.GetStream();
                var header = new byte[4];
                try
                {
                    while (open && Leggi(stream, header, 0, 4))
                    {
                        var first = new byte[1];
                        if (!Leggi(stream, first, 0, 1)) return;
                        bool json = first[0] == '{' || first[0] == '[';
                        int length = json ? BitConverter.ToInt32(header, 0) : (header[0] << 24) | (header[1] << 16) | (header[2] << 8) | header[3];
                        var body = new byte[length];
                        body[0] = first[0];
                        if (!Leggi(stream, body, 1, length - 1)) return;
                        if (json)
                        {
                            byte[] answer = Json(Encoding.UTF8.GetString(body));
                            if (answer != null) stream.Write(answer, 0, answer.Length);
                        }
                        else
                        {
                            var raw = (ScsRawDataMessage)new BinaryFormatter().Deserialize(new MemoryStream(body));
                            Comando(MultiPullObjectModelSpotLight.console.RemoteMessageContentType.deserializedMsg(raw.MessageData));
                        }
                    }
                }
                catch (Exception ex)
                {
                    Scrivi("connection closed: " + ex.Message);
                }
            }
        }

        private static bool Leggi(Stream stream, byte[] buffer, int offset, int count)
        {
            while (count > 0)
            {
                int n = stream.Read(buffer, offset, count);
                if (n <= 0) return false;
                offset += n;
                count -= n;
            }
            return true;
        }

        private void Comando(RemoteMessage rm)
        {
            lock (this)
            {
                Comandi.Add(rm);
                switch (rm.code)
                {
                    case RemoteMonitorStatus.CONNECT:
                    case RemoteMonitorStatus.STANDBY:
                    case RemoteMonitorStatus.ONLINE:
                    case RemoteMonitorStatus.DISCONNECT:
                    case RemoteMonitorStatus.RESET:
                        Stato = rm.code;
                        break;
                    case RemoteMonitorCommand.SEND_STORYBOARD:
                        var sb = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.deserializedGenObject(rm.content) as StoryBoard;
                        if (sb != null) Storyboard[sb.name ?? ""] = sb;
                        break;
                    case RemoteMonitorCommand.EXEC_MESSAGE_GATHERING:
                    case RemoteMonitorCommand.EXEC_STORYBOARD:
                        InOnda = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.deserializedGenObject(rm.content) as string ?? "";
                        break;
                }
            }
            Scrivi("command " + rm.code + " (content type " + rm.contentType + ")" + (rm.code == RemoteMonitorCommand.SEND_STORYBOARD ? ": storyboard " + string.Join(", ", Storyboard.Keys) : "") + (rm.code == RemoteMonitorCommand.EXEC_MESSAGE_GATHERING || rm.code == RemoteMonitorCommand.EXEC_STORYBOARD ? ": " + InOnda : ""));
        }

        private byte[] Json(string json)
        {
            string reply = null;
            lock (this)
            {
                if (json.Contains("\"Dummy\"")) reply = Impostazioni;
                else if (json.Contains("\"FontSize\"")) Impostazioni = json;
                else Classifica = json;
            }
            Scrivi("json " + (reply != null ? "hello" : json.Length + " chars"));
            if (reply == null) return null;
            byte[] data = Encoding.UTF8.GetBytes(reply);
            return BitConverter.GetBytes(data.Length).Concat(data).ToArray();
        }

        private void Scrivi(string text)
        {
            var handler = Registro;
            if (handler != null) handler(text);
        }

        public static int Main(string[] args)
        {
            var ip = IPAddress.Parse(args.Length > 0 ? args[0] : "127.0.0.1");
            int port = args.Length > 1 ? int.Parse(args[1]) : RemoteMonitorConsoleCodes.SOCKET_PORT;
            using (var monitor = new Monitor(ip, port))
            {
                monitor.Registro += Console.WriteLine;
                Console.WriteLine("monitor on " + ip + ":" + port);
                Thread.Sleep(Timeout.Infinite);
            }
            return 0;
        }
    }
}
