/*
 * Keeps a registry of remote monitors, one per IP address string, and drives them by address. Each
 * per-monitor method finds its monitor with FirstOrDefault, returns quietly when there is no
 * match, checks a state and then calls the matching RemoteMonitor operation. The ...All methods
 * loop over the registry and call the per-monitor method for each address. Most gates read the
 * monitor's own status value, but connectMonitor and getMonitorConnectionStatus read the physical
 * link state from the communication library.
 */
namespace MultiPullObjectModelSpotLight.console
{
    #region Using Directives
    using System;
    using System.Collections.Generic;
    using System.Linq;
    using System.Drawing;
    using MultiPullObjectModelSpotLight.model;
    using Hik.Communication.Scs.Communication;
    using MultiPullObjectModelSpotLight.helpers;
    #endregion

    public class RemoteMonitorConsole
    {
        SlideManager SM;

        /// <summary>
        /// Registry of known monitors; addRemoteMonitor is the only way in and refuses a repeated
        /// address, so each lookup by ipaddress finds at most one entry.
        /// </summary>
        private List<RemoteMonitor> _remoteMonitors
        {
            get;
            set;
        }

        public RemoteMonitorConsole()
        {
            this.SM = new SlideManager();
            
            _remoteMonitors = new List<RemoteMonitor>();
        }

        /// <summary>
        /// Returns DUPLICATE (1) when an entry with exactly the same ipaddress string exists,
        /// leaving the list unchanged, or OK (0) after appending a new RemoteMonitor. It returns
        /// ERROR (3) when anything in the try throws, including the RemoteMonitor constructor; the
        /// exception text then appears in a modal message box, so the call waits until the user
        /// closes it.
        /// </summary>
        public int addRemoteMonitor(String ipaddress, String nome_monitor)
        {
            try
            {
                if (_remoteMonitors.Where(t => t.ipaddress.Equals(ipaddress)).Count() > 0)
                {
                    return RemoteMonitorConsoleCodes.ADDMONITOR_DUPLICATE;
                }

                this._remoteMonitors.Add(new RemoteMonitor(ipaddress, nome_monitor));
                return RemoteMonitorConsoleCodes.ADDMONITOR_OK;
            }
            catch (Exception ex)
            {

                System.Windows.Forms.MessageBox.Show(ex.ToString());
                return RemoteMonitorConsoleCodes.ADDMONITOR_ERROR;
            }
        }

        // restituisce la risoluzione di un monitor noto
        public Rectangle getMonitorResolution(String monitor_ip)
        {
            var target = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (target == null)
            {
                // Rectangle is a value type, so an unknown address is reported as a 0x0 rectangle
                // at the origin; callers should test for an empty size.
                return new Rectangle() { Height=0, Width=0};
            }
            return target.resolution;
           
        }

        // restituisce lo stato di connessione di un monitor noto
        public uint getMonitorConnectionStatus(String monitor_ip)
        {
            var target = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (target == null)
            {
                return RemoteMonitorStatus.DISCONNECT;
            }

            // Uses the live link state rather than the status field: only Connected maps to
            // CONNECT, while Disconnected, any other state and an unknown address all give
            // DISCONNECT.
            CommunicationStates communicationStatus = target.getPhisicalStatus();

            switch (communicationStatus)
            {
                case CommunicationStates.Connected :
                    return RemoteMonitorStatus.CONNECT;
                case CommunicationStates.Disconnected :
                    return RemoteMonitorStatus.DISCONNECT;
            }

            return RemoteMonitorStatus.DISCONNECT;

        }

        /// <summary>
        /// Returns the monitor's own status value rather than the link state; an unknown address
        /// reads as DISCONNECT.
        /// </summary>
        public uint getMonitorStatus(string monitor_ip)
        {
            var target = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (target == null)
            {
                return RemoteMonitorStatus.DISCONNECT;
            }
            return target.status;

        }

        public void disconnectMonitor(String monitor_ip)
        {
            var target = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (target == null) return;
            // A monitor already marked DISCONNECT is not asked to disconnect again.
            if (target.status != RemoteMonitorStatus.DISCONNECT)
            {
                target.Disconnect();
            }
        }

        public void disconnectAllMonitors()
        {
            foreach (var target in _remoteMonitors)
            {
                disconnectMonitor(target.ipaddress);
            }
        }

        public void connectMonitor(String monitor_ip)
        {
            var target = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (target == null) return;
            // This gate checks the physical link, not the status field, so a monitor whose link is
            // in any state other than Disconnected is left alone.
            if (target.getPhisicalStatus() == CommunicationStates.Disconnected)
            {
                target.Connect();
            }

        }

        public void connectAllMonitors()
        {
            foreach (var target in _remoteMonitors)
            {
                connectMonitor(target.ipaddress);
            }
        }

        public void standByMonitor(String monitor_ip)
        {
            var target = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (target == null) return;
            // Monitors marked DISCONNECT are skipped.
            if (target.status != RemoteMonitorStatus.DISCONNECT)
            {
                target.StandBy();
            }
            
        }

        public void standByAllMonitors()
        {
            foreach (var target in _remoteMonitors)
            {
                standByMonitor(target.ipaddress);
            }
        }

        public void removeMonitor(String monitor_ip)
        {
            var target = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (target == null) return;
            // Closes the link first when the status is not DISCONNECT, then drops the entry from
            // the registry.
            if (target.status != RemoteMonitorStatus.DISCONNECT)
            {
                target.Disconnect();
            }
            _remoteMonitors.Remove(target);
        }

        public void removeAllMonitors()
        {
            // Iterates a copy because removeMonitor shrinks _remoteMonitors; enumerating the live
            // list would throw InvalidOperationException after the first removal.
            foreach (var target in _remoteMonitors.ToList())
            {
                removeMonitor(target.ipaddress);
            }
        }

        public void onlineMonitor(String monitor_ip, byte[] presentation)
        {
            var target = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (target == null) return;
            // Only STANDBY, ONLINE or RESET monitors receive the presentation; CONNECT, BUSY and
            // DISCONNECT are skipped without error.
            if ((target.status == RemoteMonitorStatus.STANDBY) ||
                (target.status == RemoteMonitorStatus.ONLINE) || target.status == RemoteMonitorStatus.RESET)
            {
                target.Online(presentation);
            }
            
        }

        public void onlineAllMonitors(byte[] presentation)
        {
            foreach (var target in _remoteMonitors)
            {
                onlineMonitor(target.ipaddress, presentation);
            }
        }

        /// <summary>
        /// Same gate as the byte-array overload, but hands the shooter list to
        /// RemoteMonitor.Online.
        /// </summary>
        public void onlineMonitor(String monitor_ip, List<ShuttleShooterInfo> shooters)
        {
            var target = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (target == null) return;
            if ((target.status == RemoteMonitorStatus.STANDBY) ||
                (target.status == RemoteMonitorStatus.ONLINE) || target.status == RemoteMonitorStatus.RESET)
            {
                target.Online(shooters);
            }

        }
        public void onlineAllMonitors(List<ShuttleShooterInfo> shooters)
        {
            foreach (var target in _remoteMonitors)
            {
                onlineMonitor(target.ipaddress, shooters);
            }
        }

        public void onlineMonitor(String monitor_ip)
        {
            var target = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (target == null) return;
            if ((target.status == RemoteMonitorStatus.STANDBY) ||
                (target.status == RemoteMonitorStatus.ONLINE) || target.status == RemoteMonitorStatus.RESET)
            {
                target.Online();
            }
        }

        public void sendCommandAllMonitors(RemoteMessage command)
        {
            foreach (var target in _remoteMonitors)
            {
                sendCommandMonitor(target.ipaddress, command);
            }
        }

        public void sendCommandMonitor(String monitor_ip, RemoteMessage command)
        {
            var target = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (target == null) return;
            // No status gate here: the command is passed on whatever the monitor's state, and only
            // an unknown address is ignored.
            target.sendCommand(command);
        }

        public void onlineAllMonitors()
        {
            foreach (var target in _remoteMonitors)
            {
                onlineMonitor(target.ipaddress);
            }
        }

    }
}
