using FTD2XX_NET;
using log4net;
using MultiPullMessage;
using MultiPullMessage.model;
using MultiPullObjectModelSpotLight.helpers;
using MultiPullObjectModelSpotLight.model;
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Reflection;
using System.Text;
using System.Threading;
using System.Windows.Forms;
using Message = MultiPullMessage.model.Message;

namespace MultiPullObjectModelSpotLight.console
{
    public class ReceiveMessageEventArgs : EventArgs
    {
        public Message message { get; set; }       
        public int campo { get; set; }
    }

    public class RemoteMonitorConsoleUSBFT : IDisposable
    {

        private List<RemoteMonitorUSB> _remoteMonitors
        {
            get;
            set;
        }
        public event EventHandler<ReadComplete2EventArgs> onReadComplete2;

        /// <summary>
        /// CONSTANTI PER L'INIZIALIZZAZIONE DEL DEVICEENDPOINT
        /// </summary>
        public static readonly byte[] HAHDSHAKE_READ_BYTES = { 0x06, 0x04 };
        public const int MESH_PACKED_SIZE = 40;
        public const int USB_MESH_CONFIG_BAUD = 9600;
        public const byte MESH_ACKNOWLEDGE_BYTE_OK = 0xAC;
        public const byte MESH_ACKNOWLEDGE_BYTE_KO = 0xAD;
        public const byte HAHDSHAKE_WRITE_BYTE = 0x02;
        public const byte STORYBOARD_MESSAGE_CODE = 0x17;

        MultiPullObjectModelSpotLight.helpers.SlideManager SM;
        private Random TIDGen = new Random();
        private int packetSizeHeader = 7;
        private int packetSize = MESH_PACKED_SIZE;

        /// <summary>
        /// LOGGER
        /// </summary>
        private static readonly ILog log = LogManager.GetLogger(MethodBase.GetCurrentMethod().DeclaringType);

        /// <summary>
        /// PARAMETRI UTILIZZATI PER LA GESTIONE INPUT OUTPUT DEL DISPOSITIVO USB-MESH
        /// </summary>        
        public bool MeshIsOpen = false;
        BackgroundWorker MeshWorker = new BackgroundWorker();
        Queue TxMeshQueue = Queue.Synchronized(new Queue());
        Queue TxMeshQueueSB = Queue.Synchronized(new Queue());
        Queue DeleayWriteQueue = Queue.Synchronized(new Queue());
        const int BG_QUEUE_WORKER_WRITE_WAIT_READ = 100;
        public const int MESH_HANDASHAKE_PHASE_BLOCKED = -1;
        public const int MESH_HANDASHAKE_PHASE_NONE = 0;
        public const int MESH_HANDASHAKE_PHASE_TO_START = 1;
        public const int MESH_HANDASHAKE_PHASE_SEND_OK = 2;
        public const int MESH_HANDASHAKE_PHASE_CD_READY = 3;
        public const int MESH_HANDASHAKE_PHASE_WAIT_ACK = 4;
        public const int MESH_READ_FT_TIMEOUT = 1000;
        public const int MESH_WRITE_FT_TIMEOUT = 1000;
        private int waitForMeshHandShake = MESH_HANDASHAKE_PHASE_NONE;
        const int MaxWaitCicleForCDReply = 20;
        int AcualWaitCicleForCDReply = 0;
        private bool resetHandShake = false;

        /// <summary>
        /// PARAMETRI UTILIZZATI PER GLI IDENTIFICATIVI DEL DISPOSITIVO USB-MESH
        /// </summary>        
        private DateTime LastDisconnectDateTime;
        const int WaitForDisconnectMs = 5000;

        MessageFactory MF;
        FTDI myFtdiDevice;




        public RemoteMonitorConsoleUSBFT()
        {
            SM = new MultiPullObjectModelSpotLight.helpers.SlideManager();
            _remoteMonitors = new List<RemoteMonitorUSB>();
            MeshWorker.WorkerReportsProgress = true;
            MeshWorker.WorkerSupportsCancellation = true;
            MeshWorker.DoWork += MeshWorkerDo;
            MF = new MessageFactory(4, -1);
            MeshWorker.RunWorkerAsync();
        }


        public void Dispose()
        {
            log.Debug("Richiamato Dispose");
            try
            {
                // This only sets a cancellation flag. The loop sees it at the top of its next
                // cycle, which can take seconds, and the device is closed there.
                MeshWorker.CancelAsync();
                log.Debug("Fermato MeshWorker");
            }
            catch (Exception ex)
            {
                log.Error("Errori in fase di dispose del MeshWorker", ex);
            }
        }

        #region CONNESSIONE USB-MESH e INIZIALIZZAZIONE ENDPOINT E MESSAGEFACTORY

        /// <summary>
        /// MeshIsOpen takes the argument first and becomes true only after every setup step
        /// succeeds. Any failure leaves the worker treating the device as closed.
        /// </summary>
        private bool MeshInizialized(bool IsOpen = false)
        {
            MeshIsOpen = IsOpen;
           

            try
            {
                // Ricerca dispositivo USBFT
                uint ftdiDeviceCount = 0;
                FTDI.FT_STATUS ftStatus = FTDI.FT_STATUS.FT_OK;
                if (myFtdiDevice == null)
                {
                    myFtdiDevice = new FTDI();
                }
                // Numero di dispositivi colelgati
                ftStatus = myFtdiDevice.GetNumberOfDevices(ref ftdiDeviceCount);

                // Eseguita chiamata con successo?
                if (ftStatus == FTDI.FT_STATUS.FT_OK)
                {
                    // When several adapters are present, only the first in the list is used.
                    if (ftdiDeviceCount > 1)
                    {
                        log.Debug("Trovati più di un dispositivo USBFT Mesh su utilizzerà il primo");
                    }
                    // nessun dispositivo collegato?
                    if (ftdiDeviceCount == 0)
                    {
                        log.Debug("Dispositivo FT non trovato tentativo di restore il restore");
                        // provo a riscanditi per verificare se il dispositivo è nascosto dalla dll
                        myFtdiDevice.Rescan();
                        return false;
                    }

                    // Allocazione della memoria
                    FTDI.FT_DEVICE_INFO_NODE[] ftdiDeviceList = new FTDI.FT_DEVICE_INFO_NODE[ftdiDeviceCount];

                    // Ottengo l'elenco dei dispositivi collegati
                    ftStatus = myFtdiDevice.GetDeviceList(ftdiDeviceList);

                    // Eseguita chiamata con successo?
                    if (ftStatus == FTDI.FT_STATUS.FT_OK)
                    {
                        // Visualizzo le info
                        for (uint i = 0; i < ftdiDeviceCount; i++)
                        {
                            log.Debug("Device Index: " + i.ToString());
                            log.Debug("Flags: " + String.Format("{0:x}", ftdiDeviceList[i].Flags));
                            log.Debug("Type: " + ftdiDeviceList[i].Type.ToString());
                            log.Debug("ID: " + String.Format("{0:x}", ftdiDeviceList[i].ID));
                            log.Debug("Location ID: " + String.Format("{0:x}", ftdiDeviceList[i].LocId));
                            log.Debug("Serial Number: " + ftdiDeviceList[i].SerialNumber.ToString());
                            log.Debug("Description: " + ftdiDeviceList[i].Description.ToString());
                        }
                    }
                    // Utilizzo il primo dispositivo
                    ftStatus = myFtdiDevice.OpenBySerialNumber(ftdiDeviceList[0].SerialNumber);
                    if (ftStatus != FTDI.FT_STATUS.FT_OK)
                    {
                        // Errore in fase di inizializzazione
                        log.Error("Failed to open device (error " + ftStatus.ToString() + ")");

                        return false;
                    }
                    // Informazioni su quale dispositivo si è provveduto ad aprire...
                    log.Debug("Selezionato dispositivo USB Mesh " + ftdiDeviceList[0].SerialNumber.ToString());

                    // Set Baud rate
                    ftStatus = myFtdiDevice.SetBaudRate(USB_MESH_CONFIG_BAUD);
                    if (ftStatus != FTDI.FT_STATUS.FT_OK)
                    {
                        // Errore in fase di inizializzazione
                        log.Error("Failed to set Baud rate (error " + ftStatus.ToString() + ")");

                        return false;
                    }

                    // Set data characteristics - Data bits, Stop bits, Parity
                    ftStatus = myFtdiDevice.SetDataCharacteristics(FTDI.FT_DATA_BITS.FT_BITS_8,
                        FTDI.FT_STOP_BITS.FT_STOP_BITS_1, FTDI.FT_PARITY.FT_PARITY_NONE);
                    if (ftStatus != FTDI.FT_STATUS.FT_OK)
                    {
                        // Errore in fase di inizializzazione
                        log.Error("Failed to set data characteristics (error " + ftStatus.ToString() + ")");

                        return false;
                    }
                    // Set timeouts
                    ftStatus = myFtdiDevice.SetTimeouts(MESH_READ_FT_TIMEOUT, MESH_WRITE_FT_TIMEOUT);
                    if (ftStatus != FTDI.FT_STATUS.FT_OK)
                    {
                        // Errore in fase di inizializzazione
                        log.Error("Failed to set timeouts (error " + ftStatus.ToString() + ")");

                        return false;
                    }

                    // Dispositivo inizializzato con successo
                    MeshIsOpen = true;
                    log.Debug("Dispositivo USB Mesh " + ftdiDeviceList[0].SerialNumber.ToString() + " inizializzato con successo");

                }
                else
                {
                    // Errore in fase di ricerca del dispositivio USBFT-MESH
                    log.Error("Nessun dispositivo trovato USB Mesh Trovato. Error Code :" + ftStatus);
                    return false;
                }
                return true;
            }
            catch (Exception ex)
            {
                log.Debug("Errori in fase di collegamento al dispositivo USB MESH", ex);
                // The device object is created before any call that can throw here, so it is not
                // null in this handler.
                myFtdiDevice.Rescan();
                return false;
            }
        }

        #endregion // CONNESSIONE USB-MESH e INIZIALIZZAZIONE ENDPOINT E MESSAGEFACTORY

        #region DEVICE MANAGEMENT

        public int addRemoteMonitor(string ipaddress, string nome_monitor)
        {
            try
            {
                // Return codes: 0 means added, 1 means the address is already registered, 3 means
                // an exception occurred. A duplicate leaves the existing entry untouched.
                if (_remoteMonitors.Where(t => t.ipaddress.Equals(ipaddress)).Count() > 0)
                    return RemoteMonitorConsoleCodes.ADDMONITOR_DUPLICATE; //monitor già aggiunto

                var rm = new RemoteMonitorUSB(ipaddress, nome_monitor);
                rm.Connect();
                // Standby is sent only if the connect succeeded. The monitor is registered either
                // way, so connectMonitor can retry it later.
                if (rm.status == RemoteMonitorUSB.STATUS_CONNECTED)
                    sendUSB(rm.StandBy(), ipaddress);

                _remoteMonitors.Add(rm);

                return RemoteMonitorConsoleCodes.ADDMONITOR_OK;
            }
            catch (Exception ee)
            {
                MessageBox.Show(ee.ToString());
                return RemoteMonitorConsoleCodes.ADDMONITOR_ERROR; //address is not valid..
            }
        }

        public uint getMonitorStatus(string monitor_ip)
        {
            var val = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (val == null) return RemoteMonitorUSB.STATUS_UNREACHABLE;
            return val.status;
        }

        public void disconnectMonitor(string monitor_ip)
        {
            var val = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (val == null) return;
            if (val.status != RemoteMonitorUSB.STATUS_UNREACHABLE)
                val.Disconnect();
        }

        public void disconnectAllMonitors()
        {
            // Disconnecting does not change the list, so iterating it directly works here.
            foreach (var monitor in _remoteMonitors)
            {
                disconnectMonitor(monitor.ipaddress);
            }
        }

        public void connectMonitor(string monitor_ip)
        {
            var val = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (val == null) return;

            // Only monitors marked unreachable are reconnected, and each one is put in standby
            // right away.
            if (val.status == RemoteMonitorUSB.STATUS_UNREACHABLE)
            {
                val.Connect();
                sendUSB(val.StandBy(), monitor_ip);
            }
        }

        public void connectAllMonitors()
        {
            foreach (var monitor in _remoteMonitors)
            {
                connectMonitor(monitor.ipaddress);
            }
        }

        public void standByMonitor(string monitor_ip)
        {
            var val = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (val == null) return;
            if (val.status != RemoteMonitorUSB.STATUS_UNREACHABLE)
            {
                sendUSB(val.StandBy(), monitor_ip);
            }
        }

        public void standByAllMonitors()
        {
            foreach (var monitor in _remoteMonitors)
            {
                standByMonitor(monitor.ipaddress);
            }
        }

        public void removeMonitor(string monitor_ip)
        {
            var val = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (val == null) return;

            if (val.status != RemoteMonitorUSB.STATUS_UNREACHABLE)
            {
                val.Disconnect();
            }

            _remoteMonitors.Remove(val);
        }

        public void removeAllMonitors()
        {
            // A copy is iterated because removeMonitor removes entries from the list.
            foreach (var monitor in _remoteMonitors.ToList())
            {
                removeMonitor(monitor.ipaddress);
            }
        }


        public void onlineMonitor(string monitor_ip, byte[] presentation)
        {
            var val = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (val == null) return;

            // Presentation content is sent only to monitors in standby or online, so a
            // disconnected monitor must be connected first.
            if (val.status == RemoteMonitorUSB.STATUS_STANDBY || val.status == RemoteMonitorUSB.STATUS_ONLINE)
            {
                sendUSB(val.Online(presentation), monitor_ip);
            }
        }

        public void onlineAllMonitors(byte[] presentation)
        {
            foreach (var monitor in _remoteMonitors)
            {
                onlineMonitor(monitor.ipaddress, presentation);
            }
        }

        public void onlineMonitor(string monitor_ip, List<ShuttleShooterInfo> shooters)
        {
            var val = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (val == null) return;

            if (val.status == RemoteMonitorUSB.STATUS_STANDBY || val.status == RemoteMonitorUSB.STATUS_ONLINE)
            {
                sendUSB(val.Online(shooters), monitor_ip);
            }
        }

        public void onlineAllMonitors(List<ShuttleShooterInfo> shooters)
        {
            foreach (var monitor in _remoteMonitors)
            {
                onlineMonitor(monitor.ipaddress, shooters);
            }
        }

        public void onlineMonitor(string monitor_ip)
        {
            var val = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (val == null) return;

            if (val.status == RemoteMonitorUSB.STATUS_STANDBY || val.status == RemoteMonitorUSB.STATUS_ONLINE)
            {
                sendUSB(val.Online(), monitor_ip);
            }
        }

        public void sendCommandAllMonitors(RemoteMessage command)
        {
            foreach (var monitor in _remoteMonitors)
            {
                sendCommandMonitor(monitor.ipaddress, command);
            }
        }

        public void sendCommandMonitor(string monitor_ip, RemoteMessage command)
        {
            var val = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (val == null) return;

            // The command is queued for transmission before the monitor records it. Monitors in
            // other states get neither.
            if (val.status == RemoteMonitorUSB.STATUS_STANDBY || val.status == RemoteMonitorUSB.STATUS_ONLINE)
            {
                sendUSB(command, monitor_ip);
                val.sendCommand(command);
            }
        }


        public void onlineAllMonitors()
        {
            foreach (var monitor in _remoteMonitors)
            {
                onlineMonitor(monitor.ipaddress);
            }
        }
        #endregion


        /// <summary>
        /// RESTITUISCE L'HEADER IN ESADECIMALI DI UN BUFFER BINARIO
        /// </summary>
        /// <param name="header">buffer contentente il dato binario</param>
        /// <returns>header in esadecimali</returns>
        private string dumpHeader(byte[] header)
        {
            StringBuilder sb = new StringBuilder();
            foreach (byte b in header)
            {
                // Trim removes the space the format adds, so the bytes are joined without
                // separators: 0x06 0x04 gives "0604".
                sb.Append((string.Format("{0:X2} ", b)).Trim());
            }
            return sb.ToString();
        }

        #region IO Attribute

        /// <summary>
        /// Corrisponde al numero di messaggi in transito in attesa di scrittura su dispositivo USB-MESH
        /// </summary>
        /// <returns></returns>
        public int getSendMsgQueueWaiters()
        {
            // This counts internal messages not yet moved to the write buffer. Buffers already
            // moved there are not included.
            return TxMeshQueue.Count;
        }
        public int getSendMsgQueueWaitersSB()
        {
            return TxMeshQueueSB.Count;
        }
        /// <summary>
        /// Elimina completamente il contenuto della coda di I/O TxMesh
        /// </summary>
        public void resetSendMsgQueue()
        {
            try
            {
                // Clearing does not touch the write buffer or the handshake phase, so a buffer
                // already moved there is still written.
                TxMeshQueue.Clear();
            }
            catch (Exception ex)
            {
                log.Error("Errori in fase di reset della coda", ex);
            }
        }
        public void resetSendMsgQueueSB()
        {
            try
            {
                // Clearing this queue while a handshake is under way leaves the phase as it is. An
                // ack then finds the queue empty and dequeues nothing.
                TxMeshQueueSB.Clear();
            }
            catch (Exception ex)
            {
                log.Error("Errori in fase di reset della coda SB", ex);
            }
        }

        /// <summary>
        /// Elimina completamente il contenuto della DeleayWriteQueue
        /// </summary>
        public void resetDeleayWriteQueue()
        {
            try
            {
                // Clearing this queue drops a pending handshake byte or packet, but the phase
                // stays set until the 20-cycle timeout resets it.
                DeleayWriteQueue.Clear();
            }
            catch (Exception ex)
            {
                log.Error("Errori in fase di reset della coda del MeshWriter", ex);
            }
        }

        /// <summary>
        /// Esegue un invio asincrono di un messaggio tramite la chiamata al metodo sendMesh
        /// </summary>
        /// <param name="outbuffer">Buffer binario da inviare al dispositivo USB-MESH</param>
        private void sendMeshAsync(byte[] outbuffer)
        {
            // Each call starts its own thread to enqueue the buffer, so the order of several calls
            // in the queue is not guaranteed.
            Thread async = new Thread(() => sendMesh(outbuffer));
            async.Start();
        }


        /// <summary>
        /// Esegue l'accodamento di un messaggio all'interno della coda Txmesh che verrà processata
        /// dal thread MeshWorker
        /// </summary>
        /// <param name="outbuffer">Buffer binario da inviare al dispositivo USB-MESH</param>
        private void sendMeshSB(byte[] outbuffer)
        {
            try
            {
                TxMeshQueueSB.Enqueue(outbuffer);
                log.Debug("Accodato messaggio su TX Mesh :" + dumpHeader(outbuffer.Take(packetSizeHeader).ToArray()));
            }
            catch (Exception ex)
            {
                log.Error("Errori su Accodato messaggio su TX Mesh:", ex);
            }

        }









        /// <summary>
        /// Esegue l'accodamento di un messaggio all'interno della coda Txmesh che verrà processata
        /// dal thread MeshWorker
        /// </summary>
        /// <param name="outbuffer">Buffer binario da inviare al dispositivo USB-MESH</param>
        public void sendMesh(byte[] outbuffer)
        {
            try
            {
                TxMeshQueue.Enqueue(outbuffer);
                log.Debug("Accodato messaggio su TX Interna : " + dumpHeader(outbuffer.Take(packetSizeHeader).ToArray()));
            }
            catch (Exception ex)
            {
                log.Error("Errori su Accodato messaggio su TX Interna:", ex);
            }

        }



        private void buildMeshPacket(RemoteMessage rm, string monitorip)
        {

            int sizePayload = packetSize - packetSizeHeader;

            // One random byte is drawn per message and copied into every packet of it, so all
            // packets of one message share the same ID. Only 256 values exist, so two messages can
            // get the same ID.
            var token = new byte[1];
            TIDGen.NextBytes(token);

            
            try
            {
                byte[] raw_message = RemoteMessageContentType.serializedMsg(rm);
                // The payload per packet is packetSize minus packetSizeHeader, 40 - 7 = 33 bytes,
                // so a 100-byte serialized message gives Ceiling(100 / 33) = 4 packets. Decimal
                // division keeps the fraction so the last partial packet is counted. An empty
                // message gives 0 packets and nothing is queued.
                Int16 numeroPackets = (Int16)Math.Ceiling((decimal)raw_message.Length / (decimal)sizePayload);
                var b_TotalPackets = BitConverter.GetBytes(numeroPackets);

                log.Debug("Inzio invio messaggio ID  : " + token[0] + " di " + numeroPackets + " pacchetti.");

                Int16 numeroPacket;
                byte[] outputBuffer;

                for (numeroPacket = 0; numeroPacket < numeroPackets; numeroPacket++)
                {
                    //estraggo il pacchetto giusto
                    outputBuffer = new byte[packetSize];
                    var b_numeroPacket = BitConverter.GetBytes(numeroPacket);

                    outputBuffer[0] = STORYBOARD_MESSAGE_CODE;

                    // The monitor address is parsed as a decimal number into one byte, so it must
                    // be "0" to "255". Any other text throws, the catch below logs it, and no
                    // packet of that message is queued.
                    outputBuffer[1] = Convert.ToByte(monitorip);
                    // On a little-endian machine BitConverter puts the low byte at index 0. Taking
                    // index 1 first writes the packet number high byte first, so packet 3 becomes
                    // 0x00, 0x03.
                    outputBuffer[2] = b_numeroPacket[1];
                    outputBuffer[3] = b_numeroPacket[0];

                    // The total packet count uses the same high-byte-first order as the packet
                    // number, so a receiver reads both fields the same way.
                    outputBuffer[4] = b_TotalPackets[1];
                    outputBuffer[5] = b_TotalPackets[0];

                    outputBuffer[6] = token[0];

                    // Each packet carries bytes [n*33, n*33+33) of the message, starting at offset
                    // 7. The last packet is usually shorter, and its unused tail stays zero
                    // because the buffer is freshly allocated. With 100 bytes, packet 3 carries a
                    // single byte followed by 32 zeros.
                    raw_message.Skip(numeroPacket * sizePayload).Take(sizePayload).ToArray().CopyTo(outputBuffer, packetSizeHeader);
                    sendMeshSB(outputBuffer);
                }
            }
            catch (Exception ex)
            {
                log.Error("Errori durante la creazione dei pacchetti", ex);
            }

        }





        #endregion


        #region RemoteMonitor

        private bool sendUSB(RemoteMessage rm, string monitorip)
        {
            // Smart remote messages go out as a single buffer on the SB queue. All other messages
            // are split into 40-byte packets on a separate thread so the caller does not wait.
            if (MultiPullObjectModelSpotLight.helpers.SmartRemoteMessage.isSrmRemoteMessage(rm))
            {
                sendMeshSB(MultiPullObjectModelSpotLight.helpers.SmartRemoteMessage.RmToSrm(rm, monitorip));
                log.Debug("Inviato Smart Remote Message : " + dumpHeader(MultiPullObjectModelSpotLight.helpers.SmartRemoteMessage.RmToSrm(rm, monitorip)));
                return true;
            }
            else
            {
                // A new thread is started for each message. The packets of one message enter the
                // SB queue in order, one after another.
                Thread async = new Thread(() => buildMeshPacket(rm, monitorip));
                async.Start();
                return true;
            }
        }

        /// <summary>
        /// solleva l'evento onReadComplete2
        /// </summary>
        /// <param name="e">argomenti da fornire nell'evento</param>
        protected virtual void OnRaiseonReadComplete2(ReadComplete2EventArgs e)
        {
            // Copia a livello locale dell'evento onReceive
            EventHandler<ReadComplete2EventArgs> handler = onReadComplete2;
            log.Debug("notificato evento OnRaiseonReadComplete2");
            // Evento onReceive != null?
            if (handler != null)
            {
                // Notifico il Subscriber che un messaggio è stato ricevuto. 
                handler(this, e);
            }
        }
        #endregion // RemoteMonitor

        #region MeshWorker

        /// <summary>
        /// Effettua la gestione dei MessaggiIn e MessaggiOut da e verso il dispositivo USB-MESH gestendo tutte e fasi di Read/Write
        /// a gestione del HandShake.
        /// </summary>        
        void MeshWorkerDo(object sender, DoWorkEventArgs e)
        {
            BackgroundWorker myWorker = sender as BackgroundWorker;
            try
            {
                // ciclo di attesa dei messaggi
                bool bWorkerQueueLoop = true;

                // flag di indicazione se il device USB-MESH è stato inizializzato correttmenete
                MeshIsOpen = false;
                // Richiedo l'inizializzazione del dispositivo USB-MESH
                MeshInizialized();

                while (bWorkerQueueLoop == true)
                {
                    // richiesto BWThread termination?
                    if (myWorker.CancellationPending)
                    {
                        // Setto l'evento di cancellazione worker su true e esco dal worker thread
                        e.Cancel = true;
                        break;
                    }

                    // Verifico se il dispositivo USB-MESH è correttamente inizializzato altrimenti attendi il tempo definito
                    if (!MeshIsOpen)
                    {
                        // PROTEZIONE DA CICLI INFINITI DI CHIUSURA ED APERTURA DEL DISPOSITIVO LANCIATI DALLA
                        // DLL IN CASO DI DISCONNESSIONE
                        if ((DateTime.Now.Subtract(LastDisconnectDateTime)).TotalMilliseconds > WaitForDisconnectMs)
                        {
                            // RIABILITO IL DISPOSITIVO
                            LastDisconnectDateTime = DateTime.Now;
                        }
                        else
                        {
                            // WAIT ALTRIMENTI TORNO A DORMIRE
                            Thread.Sleep(WaitForDisconnectMs);
                            continue;

                        }
                    }


                    // Richiedi lo stato del device USB-MESH
                    byte modemStatus = 0;
                    FTDI.FT_STATUS ftStatus = FTDI.FT_STATUS.FT_OK;


                    // The modem status query is used as a liveness probe. If it fails, the device
                    // is reinitialized and this cycle's I/O is skipped unless the reopen succeeds.
                    ftStatus = myFtdiDevice.GetModemStatus(ref modemStatus);
                    // errore nella lettura del dispositivo
                    if (ftStatus != FTDI.FT_STATUS.FT_OK)
                    {
                        // ricercare il nuovo dispositvo
                        log.Error("Dispositivo USB Mesh Disconnesso. Error Code : " + ftStatus);
                        if (MeshInizialized())
                        {
                            // se va a buon fine continuo nel ciclo
                        }
                        else
                        {
                            // in caso di errore lo eseguo qui in automatico
                            continue;
                        }
                    }

                    // The order matters: write, wait 100 ms for the adapter to answer, then read.
                    // Phase changes from the write must be in place before its reply is
                    // interpreted.
                    writeMesh();

                    //attesa ricezione messaggio                    
                    Thread.Sleep(BG_QUEUE_WORKER_WRITE_WAIT_READ);


                    readMesh();

                    // FIX HANDSHAKE ERROR
                    // Attendo al massimo 20 cicli il comando di CD ready, altrimenti lo ripeto
                    // la coda salva sempre l'ultimo messaggio letto
                    if (waitForMeshHandShake != MESH_HANDASHAKE_PHASE_NONE)
                    {
                        // The loop sleeps at least 100 ms per cycle, so a handshake with no reply
                        // is abandoned after 21 cycles, a bit over 2 seconds. The phase then goes
                        // back to NONE, and the next SB packet starts a new handshake.
                        if (AcualWaitCicleForCDReply > MaxWaitCicleForCDReply)
                        {
                            AcualWaitCicleForCDReply = 0;
                            log.Debug("RESET HANDSHAKE   : " + MESH_HANDASHAKE_PHASE_NONE);
                            // si rimette in attesa di un nuovo utilizzo
                            waitForMeshHandShake = MESH_HANDASHAKE_PHASE_NONE;

                            // non lo faccio punto cercare tutto, mi basta rimettere in ordine il sistema
                            resetHandShake = true;
                        }
                        else
                        {
                            AcualWaitCicleForCDReply++;
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                log.Error("Errori in fase di inizializzazione del dispositivo Mesh", ex);
            }
            finally
            {
                // The device is closed on every exit from the loop, whether by cancellation or by
                // an exception.
                FTDI.FT_STATUS ftStatus = FTDI.FT_STATUS.FT_OK;
                ftStatus = myFtdiDevice.Close();
                if (ftStatus != FTDI.FT_STATUS.FT_OK)
                {
                    // Errore in fase di chiusura del dispositivo                    
                    log.Error("Errori in fase di chiusura del dispositivo MESH. Error Code " + ftStatus);
                }
                MeshIsOpen = false;
                log.Debug("EndPoint USB-MESH Disconnesso");
            }
        }


        /// <summary>
        /// Gestisce tutte e funzionalità di trasferimento dati verso il dispositivo USB-MESH
        /// </summary>
        private void writeMesh()

        {
            try
            {
                // se ho qualcosa nel buffer di scrittura lo pesco e lo elaboro
                if (DeleayWriteQueue.Count > 0)
                {
                    // Scrivo sul dispositivo
                    uint bytesWritten = 0;
                    // Peek rather than Dequeue, so a partial or failed write leaves the buffer in
                    // place and the whole buffer is written again on the next cycle.
                    var dataToWrite = (byte[])DeleayWriteQueue.Peek();
                    FTDI.FT_STATUS ftStatus = FTDI.FT_STATUS.FT_OK;
                    ftStatus = myFtdiDevice.Write(dataToWrite, dataToWrite.Length, ref bytesWritten);
                    // The timeout counter restarts on every write attempt, so the 20-cycle limit
                    // counts cycles since the last write, not since the handshake began.
                    AcualWaitCicleForCDReply = 0;

                    log.Debug("SI_Write   (" + waitForMeshHandShake + ") [" + bytesWritten + "]: " + dumpHeader(dataToWrite));
                    // Tutto scritto? no aspetta e riprova
                    if ((bytesWritten != dataToWrite.Length) || (ftStatus != FTDI.FT_STATUS.FT_OK))
                    {
                        //errore durante la scrittura MESH
                    }
                    else
                    {
                        // il buffer è stato svuotato completamente, lo tolgo dalla coda
                        DeleayWriteQueue.Dequeue();

                        // The phase advances only after a complete write. TO_START becomes SEND_OK
                        // once the handshake byte is out, and CD_READY becomes WAIT_ACK once the
                        // data packet is out. Other phases are left as they are.
                        switch (waitForMeshHandShake)
                        {
                            case MESH_HANDASHAKE_PHASE_TO_START:
                                // scrivo la fase di verifica servizio allestro dispositivo USB-MESH
                                waitForMeshHandShake = MESH_HANDASHAKE_PHASE_SEND_OK;
                                break;
                            case MESH_HANDASHAKE_PHASE_CD_READY:
                                // scrivo la fase di restituisce l'ack per verificare il termine della trasmissione 
                                waitForMeshHandShake = MESH_HANDASHAKE_PHASE_WAIT_ACK;
                                break;
                            default:
                                break;

                        }
                    }
                 }
                // controllo il buffer di trasmissione nella coda, se c'è qualcosa lo sposto nella deleay write
                // ma solo se non ho altre elaborazioni in corso di scrittura su USB-MESH
                if (TxMeshQueue.Count > 0)
                {
                    // A buffer from the internal queue is moved only when no handshake is running
                    // and nothing is waiting to be written, so it never lands between the
                    // handshake byte and its packet.
                    if (waitForMeshHandShake == MESH_HANDASHAKE_PHASE_NONE && DeleayWriteQueue.Count == 0)
                    {
                        // Alla ricezione di un messaggio interno, attivo l'handshake a priori
                        // all'invio del messaggio in coda
                        var dataInQueue = (byte[])TxMeshQueue.Dequeue();

                        // When this holds, the phase becomes BLOCKED. That stops all SB traffic
                        // until the read side sees 0x06 0x04 and returns the phase to NONE.
                        if (dataInQueue.Length == 2 && dataInQueue.SequenceEqual(HAHDSHAKE_READ_BYTES))
                        {
                            // non fare handshake 
                            waitForMeshHandShake = MESH_HANDASHAKE_PHASE_BLOCKED;
                        }
                        //metto il messaggio sulla coda                        
                        DeleayWriteQueue.Enqueue(dataInQueue);
                    }
                }

                // gestione della coda delle scritture, se ci sono dati nel buffer
                // li invio, ma solo a condizione di aver effettuato
                // handshake
                if (TxMeshQueueSB.Count > 0)
                {
                    // SB packets go out only through the handshake. In phase NONE the single
                    // handshake byte is queued first. In CD_READY the head packet is queued. In
                    // any other phase nothing is added until the read side or the timeout moves
                    // the phase.
                    switch (waitForMeshHandShake)
                    {
                        case MESH_HANDASHAKE_PHASE_BLOCKED:
                            break;
                        case MESH_HANDASHAKE_PHASE_NONE:
                            if (DeleayWriteQueue.Count == 0)
                            {
                                // fase di inizializzazione dell'handshake                                
                                DeleayWriteQueue.Enqueue(new byte[1] { HAHDSHAKE_WRITE_BYTE });
                                waitForMeshHandShake = MESH_HANDASHAKE_PHASE_TO_START;
                            }
                            break;
                        case MESH_HANDASHAKE_PHASE_CD_READY:
                            if (DeleayWriteQueue.Count == 0)
                            {
                                // dopo aver atteso il CD Carrelo
                                DeleayWriteQueue.Enqueue(TxMeshQueueSB.Peek());
                            }
                            break;
                    }

                }
            }
            catch (Exception ex)
            {
                log.Error("MeshWriter errori in fase di invio del pacchetto", ex);
            }

        }


        /// <summary>
        /// Gestisce tutte e funzionalità di ricezione dal dispositivo USB-MESH
        /// tenendo conto dello stato di handshake
        /// </summary>
        private void readMesh()
        {

            // Chiedo al device di tirarmi fino in fondo il buffer di ricezione...
            uint numBytesAvailable = 0;
            uint numBytesRead = 0;
            byte[] readData;

            FTDI.FT_STATUS ftStatus = FTDI.FT_STATUS.FT_OK;
            // Numero di bytes ricevuti da USB-MESH in attesa di essere letti
            ftStatus = myFtdiDevice.GetRxBytesAvailable(ref numBytesAvailable);
            if (ftStatus != FTDI.FT_STATUS.FT_OK)
            {
                // Errore in fase di inizializzazione
                log.Error("MeshReader errori in fase di verfica nella coda di input. Error Code " + ftStatus);                
            }
            // Se ci sono dati in attesa li leggo
            else if (numBytesAvailable > 0)
            {
                // Alloco le memoria necessaria               
                readData = new byte[numBytesAvailable];
                uint numBytesToRead = numBytesAvailable;

                // Leggo tutti i bytes disponibili
                ftStatus = myFtdiDevice.Read(readData, numBytesToRead, ref numBytesRead);


                log.Debug("SI_Read   (" + waitForMeshHandShake + ") [" + numBytesRead + "]: " + dumpHeader(readData));



                // A short or failed read drops the bytes read, and the handshake phase is left
                // unchanged.
                if (numBytesRead != numBytesAvailable || ftStatus != FTDI.FT_STATUS.FT_OK)
                {
                    log.Error("MeshReader errori in fase di lettura dal buffer. Error Code " + ftStatus);
                }
                else
                {
                    byte[] tmp_buffer = new byte[0];



                    // MESSAGGI AL VOLO
                    if (numBytesRead >= 1)
                    {
                        //case 1 : ricevuto AcK positivi dal device
                        if (waitForMeshHandShake == MESH_HANDASHAKE_PHASE_WAIT_ACK)
                        {
                            // The ack byte is looked for only while WAIT_ACK is active. In any
                            // other phase a leading 0xAC or 0xAD is treated as ordinary data and
                            // passed to the message factory.
                            switch (readData[0])
                            {
                                case MESH_ACKNOWLEDGE_BYTE_OK:
                                    log.Debug("ricevuto ack OK per MESH  : " + readData[0]);
                                    waitForMeshHandShake = MESH_HANDASHAKE_PHASE_NONE;
                                    resetHandShake = false;
                                    // This is the only place an SB packet leaves its queue, so
                                    // each packet costs one full handshake: 0x02 out, 0x06 0x04
                                    // back, packet out, ack back.
                                    if (TxMeshQueueSB.Count > 0)
                                        TxMeshQueueSB.Dequeue();
                                    // Any bytes after the ack in the same read belong to an
                                    // incoming message and are passed on. For example, 0xAC
                                    // followed by 10 bytes forwards those 10 bytes.
                                    tmp_buffer = readData.Skip(1).Take((int)numBytesRead).ToArray();
                                    if (tmp_buffer.Length != 0)
                                    {
                                        log.Debug("inviato buffer residuo  : " + dumpHeader(readData));
                                        GenerateInternalMessage(tmp_buffer);
                                    }
                                    AcualWaitCicleForCDReply = 0;
                                    return;
                                case MESH_ACKNOWLEDGE_BYTE_KO:
                                    log.Debug("ricevuto ack KO per MESH  : " + readData[0]);
                                    waitForMeshHandShake = MESH_HANDASHAKE_PHASE_NONE;
                                    resetHandShake = false;
                                    tmp_buffer = readData.Skip(1).Take((int)numBytesRead).ToArray();
                                    if (tmp_buffer.Length != 0)
                                    {
                                        log.Debug("inviato buffer residuo  : " + dumpHeader(tmp_buffer));
                                        GenerateInternalMessage(tmp_buffer);
                                    }
                                    AcualWaitCicleForCDReply = 0;
                                    return;
                            }
                        }

                    }

                    // MESSAGGI AL VOLO                        
                    if (numBytesRead >= 2)
                    {
                        // case 2 : è previsto un handshake
                        if (waitForMeshHandShake == MESH_HANDASHAKE_PHASE_SEND_OK && StructuralComparisons.StructuralEqualityComparer.Equals(readData, HAHDSHAKE_READ_BYTES))
                        {
                            log.Debug("ricevuto handshake OK per MESH  : " + readData);
                            waitForMeshHandShake = MESH_HANDASHAKE_PHASE_CD_READY;
                            resetHandShake = false;
                            // Because the match above needs an exact two-byte read, this remainder
                            // is always empty.
                            tmp_buffer = readData.Skip(2).Take((int)numBytesRead).ToArray();
                            if (tmp_buffer.Length != 0)
                            {
                                log.Debug("inviato buffer residuo  : " + dumpHeader(readData));
                                GenerateInternalMessage(tmp_buffer);
                            }
                            AcualWaitCicleForCDReply = 0;
                            return;
                        }

                        // case 3 : ricevuto messaggio asincrono a priori
                        if (waitForMeshHandShake == MESH_HANDASHAKE_PHASE_BLOCKED && StructuralComparisons.StructuralEqualityComparer.Equals(readData, HAHDSHAKE_READ_BYTES))
                        {
                            waitForMeshHandShake = MESH_HANDASHAKE_PHASE_NONE;
                            resetHandShake = false;
                            log.Debug("ricevuto messaggio interno  : " + dumpHeader(readData));
                            GenerateInternalMessage(readData);
                            AcualWaitCicleForCDReply = 0;
                            return;
                        }
                    }

                    // CASO DEFAULT
                    if (readData.Length != 0)
                    {
                        log.Debug("ricevuto messaggio interno  : " + dumpHeader(readData));
                        GenerateInternalMessage(readData);
                    }
                }
            }

        }

        /// <summary>
        /// Metodo per la creazione del messaggio interno da inviare
        /// </summary>
        /// <param name="buffer">buffer contenente il dato esterno</param>
        private void GenerateInternalMessage(byte[] buffer)
        {

            // The factory is given raw adapter bytes. A null result means nothing is raised, and
            // each message found is raised as its own event.
            List<Message> nMessages = MF.analyze_buffer(buffer);

            if (nMessages != null)
            {
                foreach (Message m in nMessages)
                {

                    ReadComplete2EventArgs RC2Args = new ReadComplete2EventArgs { message = m };
                    // A failing subscriber is logged per message, so one bad handler does not stop
                    // the remaining messages or the worker loop.
                    try
                    {
                        OnRaiseonReadComplete2(RC2Args);
                    }
                    catch (Exception ex)
                    {
                        log.Error("Errori nella gestione dell'evento OnRaiseonReadComplete2", ex);
                    }
                }
            }
        }


        #endregion
    }
}
