// Stand-in for the outside library Hik.Communication.Scs (TCP messaging), which no registry serves.
// A small working replacement over TCP: each message goes as a 4-byte length (network byte order)
// followed by the BinaryFormatter form of the message object. Only what the project calls.
using System;
using System.IO;
using System.Net.Sockets;
using System.Runtime.Serialization.Formatters.Binary;
using System.Threading;
using Hik.Communication.Scs.Communication.Messages;

namespace Hik.Communication.Scs.Communication
{
    public enum CommunicationStates
    {
        Connected,
        Disconnected
    }

    /// <summary>
    /// One open TCP connection: frames, sends and receives messages on its own reader thread.
    /// </summary>
    internal class TcpChannel
    {
        private readonly TcpClient _tcp;
        private readonly NetworkStream _stream;
        private readonly object _sendLock = new object();
        private volatile bool _open = true;

        public event EventHandler<MessageEventArgs> MessageReceived;
        public event EventHandler Disconnected;

        public TcpChannel(TcpClient tcp)
        {
            _tcp = tcp;
            _stream = tcp.GetStream();
        }

        public CommunicationStates CommunicationState
        {
            get { return _open ? CommunicationStates.Connected : CommunicationStates.Disconnected; }
        }

        public void Start()
        {
            new Thread(ReadLoop) { IsBackground = true, Name = "ScsTcpChannel" }.Start();
        }

        public void SendMessage(IScsMessage message)
        {
            // A send on a closed channel throws InvalidOperationException in this stub, whereas
            // SCS throws its own CommunicationStateException.
            if (!_open) throw new InvalidOperationException("The connection is closed.");
            var ms = new MemoryStream();
            new BinaryFormatter().Serialize(ms, message);
            int length = (int)ms.Length;
            var frame = new byte[4 + length];
            frame[0] = (byte)(length >> 24);
            frame[1] = (byte)(length >> 16);
            frame[2] = (byte)(length >> 8);
            frame[3] = (byte)length;
            Array.Copy(ms.GetBuffer(), 0, frame, 4, length);
            try
            {
                lock (_sendLock) _stream.Write(frame, 0, frame.Length);
            }
            catch (Exception)
            {
                Disconnect();
                throw;
            }
        }

        public void Disconnect()
        {
            if (!_open) return;
            _open = false;
            try { _tcp.Close(); } catch (Exception) { }
            var handler = Disconnected;
            if (handler != null) handler(this, EventArgs.Empty);
        }

        private void ReadLoop()
        {
            try
            {
                var header = new byte[4];
                while (_open && ReadExactly(header))
                {
                    // The header's length is used as it comes, with no upper bound, whereas the
                    // SCS binary protocol refuses any message longer than 128 MB.
                    int length = (header[0] << 24) | (header[1] << 16) | (header[2] << 8) | header[3];
                    var body = new byte[length];
                    if (!ReadExactly(body)) break;
                    var message = (IScsMessage)new BinaryFormatter { Binder = new MessageTypeBinder() }.Deserialize(new MemoryStream(body));
                    var handler = MessageReceived;
                    if (handler != null) handler(this, new MessageEventArgs(message));
                }
            }
            catch (Exception)
            {
            }
            Disconnect();
        }

        /// <summary>Lets a received frame build only the message classes of this library.</summary>
        private sealed class MessageTypeBinder : System.Runtime.Serialization.SerializationBinder
        {
            /// <summary>
            /// Only types from this stub's own assembly are built. SCS's deserialization binder
            /// resolves a type from any assembly loaded in the application domain. Here a message
            /// class defined elsewhere throws, which ends the read loop and disconnects the
            /// channel.
            /// </summary>
            public override Type BindToType(string assemblyName, string typeName)
            {
                Type t = Type.GetType(typeName + ", " + assemblyName, false);
                if (t == null || t.Assembly != typeof(ScsMessage).Assembly)
                    throw new System.Runtime.Serialization.SerializationException("Type not allowed: " + typeName);
                return t;
            }
        }

        private bool ReadExactly(byte[] buffer)
        {
            int read = 0;
            while (read < buffer.Length)
            {
                int n = _stream.Read(buffer, read, buffer.Length - read);
                if (n <= 0) return false;
                read += n;
            }
            return true;
        }
    }
}

namespace Hik.Communication.Scs.Communication.EndPoints
{
    public abstract class ScsEndPoint
    {
    }
}

namespace Hik.Communication.Scs.Communication.EndPoints.Tcp
{
    public class ScsTcpEndPoint : ScsEndPoint
    {
        public string IpAddress { get; set; }
        public int TcpPort { get; set; }

        public ScsTcpEndPoint(int tcpPort)
        {
            TcpPort = tcpPort;
        }

        public ScsTcpEndPoint(string ipAddress, int port)
        {
            IpAddress = ipAddress;
            TcpPort = port;
        }

        public override string ToString()
        {
            return "tcp://" + IpAddress + ":" + TcpPort;
        }
    }
}

namespace Hik.Communication.Scs.Communication.Messages
{
    public interface IScsMessage
    {
        string MessageId { get; }
        string RepliedMessageId { get; set; }
    }

    [Serializable]
    public class ScsMessage : IScsMessage
    {
        public string MessageId { get; set; }
        public string RepliedMessageId { get; set; }

        public ScsMessage()
        {
            MessageId = Guid.NewGuid().ToString();
        }
    }

    [Serializable]
    public class ScsRawDataMessage : ScsMessage
    {
        public byte[] MessageData { get; set; }

        public ScsRawDataMessage()
        {
        }

        public ScsRawDataMessage(byte[] messageData)
        {
            MessageData = messageData;
        }
    }

    public class MessageEventArgs : EventArgs
    {
        public IScsMessage Message { get; private set; }

        public MessageEventArgs(IScsMessage message)
        {
            Message = message;
        }
    }
}

namespace Hik.Communication.Scs.Communication.Messengers
{
    /// <summary>
    /// What sends and receives messages: a client, or a server's view of one connected client.
    /// </summary>
    public interface IMessenger
    {
        event EventHandler<MessageEventArgs> MessageReceived;
        void SendMessage(IScsMessage message);
    }
}
