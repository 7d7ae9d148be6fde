/*
 * Drives one remote display over TCP through the SCS library. The constructor builds the client
 * and hooks the receive handler before its first connection attempt. Every outgoing command goes
 * through send, which serializes it, transmits it only while the socket is connected, and then
 * records any status code in status. Of the incoming raw messages, only SCREEN_INFO replies are
 * used, to update resolution. status reflects what was last sent successfully, not what the
 * monitor confirmed; getPhisicalStatus reports the socket state itself.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using Hik.Communication.Scs.Client;
using Hik.Communication.Scs.Communication;
using Hik.Communication.Scs.Communication.EndPoints.Tcp;
using Hik.Communication.Scs.Communication.Messages;
using MultiPullObjectModelSpotLight.console;

namespace MultiPullObjectModelSpotLight.model
{
    /// <summary>
    /// A monitor reached over TCP at ipaddress:2345. Each RemoteMessage goes as an
    /// ScsRawDataMessage holding its BinaryFormatter form. status follows the last status command
    /// sent (RemoteMonitorStatus); the monitor's SCREEN_INFO reply gives its resolution.
    /// </summary>
    public class RemoteMonitor
    {
        private readonly IScsClient client;

        public string ipaddress { get; private set; }
        public string name { get; private set; }
        public Rectangle resolution { get; private set; }
        public uint status { get; private set; }

        /// <summary>
        /// Tries to connect at once; a monitor that does not answer stays listed as disconnected.
        /// </summary>
        public RemoteMonitor(string ipaddress, string name)
        {
            this.ipaddress = ipaddress;
            this.name = name;
            status = RemoteMonitorStatus.DISCONNECT;
            client = ScsClientFactory.CreateClient(new ScsTcpEndPoint(ipaddress, RemoteMonitorConsoleCodes.SOCKET_PORT));
            // Subscribed before Connect, so a reply that arrives right after the connection opens
            // still reaches the handler.
            client.MessageReceived += client_MessageReceived;
            // A failed first connection is swallowed and status stays DISCONNECT; Connect can be
            // called again later.
            try
            {
                Connect();
            }
            catch (Exception)
            {
            }
        }

        public CommunicationStates getPhisicalStatus()
        {
            return client.CommunicationState;
        }

        public void Connect()
        {
            // If client.Connect throws, the CONNECT message is not sent and status is not changed;
            // both happen only after a successful connection.
            client.Connect();
            send(new RemoteMessage { code = RemoteMonitorStatus.CONNECT, contentType = console.RemoteMessageContentType.NOTHING });
        }

        public void Disconnect()
        {
            // The DISCONNECT message has to go before client.Disconnect, because send drops
            // everything once the client is not connected. status is then set explicitly, because
            // for a monitor that was already offline send returns early.
            send(new RemoteMessage { code = RemoteMonitorStatus.DISCONNECT, contentType = console.RemoteMessageContentType.NOTHING });
            client.Disconnect();
            status = RemoteMonitorStatus.DISCONNECT;
        }

        public void StandBy()
        {
            send(new RemoteMessage { code = RemoteMonitorStatus.STANDBY, contentType = console.RemoteMessageContentType.NOTHING });
        }

        public void Online(byte[] presentation)
        {
            send(new RemoteMessage { code = RemoteMonitorStatus.ONLINE, contentType = console.RemoteMessageContentType.MHTML, content = presentation });
        }

        public void Online(List<ShuttleShooterInfo> shooters)
        {
            send(new RemoteMessage { code = RemoteMonitorStatus.ONLINE, contentType = console.RemoteMessageContentType.SHOOTHER_LIST, content = console.RemoteMessageContentType.serializedGenObject(shooters) });
        }

        public void Online()
        {
            send(new RemoteMessage { code = RemoteMonitorStatus.ONLINE, contentType = console.RemoteMessageContentType.NOTHING });
        }

        public void sendCommand(RemoteMessage command)
        {
            send(command);
        }

        /// <summary>
        /// Sends nothing while the monitor is not connected.
        /// </summary>
        private void send(RemoteMessage rm)
        {
            // Returning here also skips the status update, so a command given while offline leaves
            // status unchanged.
            if (client.CommunicationState != CommunicationStates.Connected) return;
            client.SendMessage(new ScsRawDataMessage(console.RemoteMessageContentType.serializedMsg(rm)));
            // Only these five status codes change status; any other code passed in through
            // sendCommand leaves it as it is.
            switch (rm.code)
            {
                case RemoteMonitorStatus.CONNECT:
                case RemoteMonitorStatus.STANDBY:
                case RemoteMonitorStatus.ONLINE:
                case RemoteMonitorStatus.DISCONNECT:
                case RemoteMonitorStatus.RESET:
                    status = rm.code;
                    break;
            }
        }

        private void client_MessageReceived(object sender, MessageEventArgs e)
        {
            var raw = e.Message as ScsRawDataMessage;
            if (raw == null) return;
            RemoteMessage rm = console.RemoteMessageContentType.deserializedMsg(raw.MessageData);
            if (rm.contentType == console.RemoteMessageContentType.SCREEN_INFO)
            {
                resolution = (Rectangle)console.RemoteMessageContentType.deserializedGenObject(rm.content);
            }
        }
    }
}
