// Stand-in for the outside library Hik.Communication.Scs: the client side (see Communication.cs).
using System;
using System.Net.Sockets;
using Hik.Communication.Scs.Communication;
using Hik.Communication.Scs.Communication.EndPoints;
using Hik.Communication.Scs.Communication.EndPoints.Tcp;
using Hik.Communication.Scs.Communication.Messages;
using Hik.Communication.Scs.Communication.Messengers;

namespace Hik.Communication.Scs.Client
{
    /// <summary>
    /// Opens a plain TCP client for a TCP end point and waits up to ConnectTimeout for it to
    /// connect. Sending and receiving then go through a channel.
    /// </summary>
    public interface IScsClient : IMessenger, IDisposable
    {
        /// <summary>Milliseconds that Connect waits for the server.</summary>
        int ConnectTimeout { get; set; }
        CommunicationStates CommunicationState { get; }
        void Connect();
        void Disconnect();
    }

    public static class ScsClientFactory
    {
        public static IScsClient CreateClient(ScsEndPoint endpoint)
        {
            var tcp = endpoint as ScsTcpEndPoint;
            if (tcp == null) throw new ArgumentException("Only TCP end points are supported.", "endpoint");
            return new ScsTcpClient(tcp);
        }
    }

    internal class ScsTcpClient : IScsClient
    {
        private readonly ScsTcpEndPoint _endPoint;
        private TcpChannel _channel;

        public event EventHandler<MessageEventArgs> MessageReceived;

        public int ConnectTimeout { get; set; }

        public ScsTcpClient(ScsTcpEndPoint endPoint)
        {
            _endPoint = endPoint;
            // Connect waits 5 seconds by default here, whereas the library's own default is 15
            // seconds.
            ConnectTimeout = 5000;
        }

        public CommunicationStates CommunicationState
        {
            get { return _channel == null ? CommunicationStates.Disconnected : _channel.CommunicationState; }
        }

        public void Connect()
        {
            if (CommunicationState == CommunicationStates.Connected) throw new InvalidOperationException("Already connected.");
            var tcp = new TcpClient();
            var pending = tcp.BeginConnect(_endPoint.IpAddress, _endPoint.TcpPort, null, null);
            if (!pending.AsyncWaitHandle.WaitOne(ConnectTimeout))
            {
                tcp.Close();
                throw new TimeoutException("No answer from " + _endPoint + ".");
            }
            try
            {
                tcp.EndConnect(pending);
            }
            catch (Exception)
            {
                tcp.Close();
                throw;
            }
            var channel = new TcpChannel(tcp);
            channel.MessageReceived += (s, e) => { var handler = MessageReceived; if (handler != null) handler(this, e); };
            _channel = channel;
            channel.Start();
        }

        public void Disconnect()
        {
            if (_channel != null) _channel.Disconnect();
        }

        public void SendMessage(IScsMessage message)
        {
            if (_channel == null) throw new InvalidOperationException("Not connected.");
            _channel.SendMessage(message);
        }

        public void Dispose()
        {
            Disconnect();
        }
    }
}
