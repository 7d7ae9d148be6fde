using System;
using System.Collections.Generic;
using MultiPullObjectModelSpotLight.console;

namespace MultiPullObjectModelSpotLight.model
{
    /// <summary>
    /// A monitor reached through the USB mesh adapter. It sends nothing itself: it keeps the
    /// monitor's status and builds the status messages that the USB console sends.
    /// </summary>
    public class RemoteMonitorUSB
    {
        public const uint STATUS_CONNECTED = RemoteMonitorStatus.CONNECT;
        public const uint STATUS_STANDBY = RemoteMonitorStatus.STANDBY;
        public const uint STATUS_ONLINE = RemoteMonitorStatus.ONLINE;
        public const uint STATUS_UNREACHABLE = RemoteMonitorStatus.DISCONNECT;

        /// <summary>The monitor's number on the mesh, "0" to "255".</summary>
        public string ipaddress { get; private set; }
        public string name { get; private set; }
        public uint status { get; private set; }

        public RemoteMonitorUSB(string ipaddress, string name)
        {
            this.ipaddress = ipaddress;
            this.name = name;
            status = STATUS_UNREACHABLE;
        }

        public void Connect()
        {
            status = STATUS_CONNECTED;
        }

        public void Disconnect()
        {
            status = STATUS_UNREACHABLE;
        }

        public RemoteMessage StandBy()
        {
            status = STATUS_STANDBY;
            return new RemoteMessage { code = RemoteMonitorStatus.STANDBY, contentType = console.RemoteMessageContentType.NOTHING };
        }

        public RemoteMessage Online(byte[] presentation)
        {
            status = STATUS_ONLINE;
            return new RemoteMessage { code = RemoteMonitorStatus.ONLINE, contentType = console.RemoteMessageContentType.MHTML, content = presentation };
        }

        public RemoteMessage Online(List<ShuttleShooterInfo> shooters)
        {
            status = STATUS_ONLINE;
            return new RemoteMessage { code = RemoteMonitorStatus.ONLINE, contentType = console.RemoteMessageContentType.SHOOTHER_LIST, content = console.RemoteMessageContentType.serializedGenObject(shooters) };
        }

        public RemoteMessage Online()
        {
            status = STATUS_ONLINE;
            return new RemoteMessage { code = RemoteMonitorStatus.ONLINE, contentType = console.RemoteMessageContentType.NOTHING };
        }

        /// <summary>
        /// Records a command the console has sent: a status command sets the status.
        /// </summary>
        public void sendCommand(RemoteMessage command)
        {
            if (command.code == RemoteMonitorStatus.STANDBY || command.code == RemoteMonitorStatus.ONLINE) status = command.code;
        }
    }
}
