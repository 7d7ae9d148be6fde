// Stand-in for the outside library Hik.Communication.Scs: the server side (see Communication.cs).
using System;
using System.Net;
using System.Net.Sockets;
using System.Threading;
using Hik.Collections;
using Hik.Communication.Scs.Communication;
using Hik.Communication.Scs.Communication.EndPoints;
using Hik.Communication.Scs.Communication.EndPoints.Tcp;
using Hik.Communication.Scs.Communication.Messages;
using Hik.Communication.Scs.Communication.Messengers;

namespace Hik.Communication.Scs.Server
{
    /// <summary>The server's end of one connected client.</summary>
    public interface IScsServerClient : IMessenger
    {
        /// <summary>
        /// The client in this stub has no Disconnected event and no RemoteEndPoint, both of which
        /// the SCS IScsServerClient offers.
        /// </summary>
        long ClientId { get; }
        CommunicationStates CommunicationState { get; }
        void Disconnect();
    }

    public interface IScsServer
    {
        event EventHandler<ServerClientEventArgs> ClientConnected;
        event EventHandler<ServerClientEventArgs> ClientDisconnected;
        ThreadSafeSortedList<long, IScsServerClient> Clients { get; }
        void Start();
        void Stop();
    }

    public class ServerClientEventArgs : EventArgs
    {
        public IScsServerClient Client { get; private set; }

        public ServerClientEventArgs(IScsServerClient client)
        {
            Client = client;
        }
    }

    public static class ScsServerFactory
    {
        public static IScsServer CreateServer(ScsEndPoint endPoint)
        {
            var tcp = endPoint as ScsTcpEndPoint;
            if (tcp == null) throw new ArgumentException("Only TCP end points are supported.", "endPoint");
            return new ScsTcpServer(tcp);
        }
    }

    internal class ScsTcpServer : IScsServer
    {
        private readonly ScsTcpEndPoint _endPoint;
        private TcpListener _listener;
        private long _lastClientId;

        public event EventHandler<ServerClientEventArgs> ClientConnected;
        public event EventHandler<ServerClientEventArgs> ClientDisconnected;
        public ThreadSafeSortedList<long, IScsServerClient> Clients { get; private set; }

        public ScsTcpServer(ScsTcpEndPoint endPoint)
        {
            _endPoint = endPoint;
            Clients = new ThreadSafeSortedList<long, IScsServerClient>();
        }

        public void Start()
        {
            var address = string.IsNullOrEmpty(_endPoint.IpAddress) ? IPAddress.Any : IPAddress.Parse(_endPoint.IpAddress);
            _listener = new TcpListener(address, _endPoint.TcpPort);
            // a restart may bind again while the last connections linger in TIME_WAIT
            _listener.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, true);
            _listener.Start();
            new Thread(AcceptLoop) { IsBackground = true, Name = "ScsTcpServer" }.Start(_listener);
        }

        public void Stop()
        {
            if (_listener != null) _listener.Stop();
            _listener = null;
            foreach (var client in Clients.GetAllItems()) client.Disconnect();
        }

        private void AcceptLoop(object state)
        {
            var listener = (TcpListener)state;
            try
            {
                while (true)
                {
                    var channel = new TcpChannel(listener.AcceptTcpClient());
                    var client = new ScsServerClient(Interlocked.Increment(ref _lastClientId), channel);
                    Clients[client.ClientId] = client;
                    channel.Disconnected += (s, e) =>
                    {
                        Clients.Remove(client.ClientId);
                        var gone = ClientDisconnected;
                        if (gone != null) gone(this, new ServerClientEventArgs(client));
                    };
                    var handler = ClientConnected;
                    if (handler != null) handler(this, new ServerClientEventArgs(client));
                    channel.Start();
                }
            }
            catch (Exception)
            {
                // the listener was stopped
            }
        }
    }

    internal class ScsServerClient : IScsServerClient
    {
        private readonly TcpChannel _channel;

        public event EventHandler<MessageEventArgs> MessageReceived;
        public long ClientId { get; private set; }

        public ScsServerClient(long clientId, TcpChannel channel)
        {
            ClientId = clientId;
            _channel = channel;
            channel.MessageReceived += (s, e) => { var handler = MessageReceived; if (handler != null) handler(this, e); };
        }

        public CommunicationStates CommunicationState
        {
            get { return _channel.CommunicationState; }
        }

        public void SendMessage(IScsMessage message)
        {
            _channel.SendMessage(message);
        }

        public void Disconnect()
        {
            _channel.Disconnect();
        }
    }
}
