using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Threading;
using System.Reflection;
using System.Text;
using log4net;
using MultiPullMessage;
using System.Linq;
using MultiPullMessage.model;
using MultiPullObjectModelSpotLight.helpers;
using System.Windows.Forms;

namespace MultiPullObjectModelSpotLight.console
{
    /// <summary>
    /// Owns the link to the USB mesh adapter. A background worker opens the adapter, writes queued
    /// packets through a byte handshake and forwards received bytes to MF. The public methods
    /// manage the monitor list and turn monitor actions into queued messages.
    /// </summary>
    public class RemoteMonitorConsoleUSB : IDisposable
    {
        /// <summary>
        /// The adapter's reply to the 0x02 start byte. It is compared as a whole array.
        /// </summary>
        public static readonly byte[] HAHDSHAKE_READ_BYTES = new byte[]{(byte)0x06,(byte)0x04};
        public const int MESH_PACKED_SIZE = 40;
        public const int USB_MESH_CONFIG_BAUD = 9600;
        public const byte MESH_ACKNOWLEDGE_BYTE_OK = 0xAC; //172
        public const byte MESH_ACKNOWLEDGE_BYTE_KO = 0xAD; //173
        public const byte HAHDSHAKE_WRITE_BYTE = 0x02;
        public const byte STORYBOARD_MESSAGE_CODE = 0x17; //CODICE SM    
        private SlideManager SM;
        private const int BG_QUEUE_WORKER_WRITE_WAIT_READ = 100;
        public const int MESH_HANDASHAKE_PHASE_BLOCKED = -1;
        public const int MESH_HANDASHAKE_PHASE_NONE = 0;
        public const int MESH_HANDASHAKE_PHASE_TO_START = 1;
        public const int MESH_HANDASHAKE_PHASE_SEND_OK = 2;
        public const int MESH_HANDASHAKE_PHASE_CD_READY = 3;
        public const int MESH_HANDASHAKE_PHASE_WAIT_ACK = 4;
        /// <summary>
        /// About 2 s at 100 ms per worker cycle before a stuck handshake is reset.
        /// </summary>
        private const int MaxWaitCicleForCDReply = 20;
        private DateTime LastDisconnectDateTime;
        /// <summary>
        /// Wait between reopen attempts while the adapter is missing.
        /// </summary>
        private const int WaitForDisconnectMs = 5000;
        
        //Generatore randome di TID
        private System.Random TIDGen = new System.Random();


        private static readonly ILog log = LogManager.GetLogger(MethodBase.GetCurrentMethod().DeclaringType);
        private List<MultiPullObjectModelSpotLight.model.RemoteMonitorUSB> _remoteMonitors { get; set; }
        private int packetSizeHeader = 7;
        private int packetSize = MESH_PACKED_SIZE;
        public bool MeshIsOpen = false;
        private BackgroundWorker MeshWorker = new BackgroundWorker();
        private Queue TxMeshQueue = Queue.Synchronized(new Queue()); //Coda dei messaggi per il dispositivo mesh in uscita
        private Queue TxMeshQueueSB = Queue.Synchronized(new Queue()); //Coda dei messaggi per il dispositivo mesh in uscita SLIDEBOARD
        private Queue DeleayWriteQueue = Queue.Synchronized(new Queue()); //Coda dei messaggi di ritardo per il blocco della scrittura    
        private int waitForMeshHandShake = MESH_HANDASHAKE_PHASE_NONE;
        private int AcualWaitCicleForCDReply = 0;
        private bool resetHandShake = false;
        private MessageFactoryAsync MF;

        public event EventHandler<ReadComplete2EventArgs> onReadComplete2;          //Evento che notifica il messaggio ricevuto dal dispositivo USB-MESH

        /// <summary>
        /// The worker starts in the constructor, so the adapter is opened as soon as the object
        /// exists.
        /// </summary>
        public RemoteMonitorConsoleUSB()
        {
            SM = new SlideManager();
            _remoteMonitors = new List<MultiPullObjectModelSpotLight.model.RemoteMonitorUSB>();

            MeshWorker.WorkerReportsProgress = true;
            MeshWorker.WorkerSupportsCancellation = true;
            MeshWorker.DoWork += new DoWorkEventHandler(MeshWorkerDo);
            MeshWorker.RunWorkerAsync();
            MF = new MessageFactoryAsync(4, -1, true);
            MF.onReceiveMessage += new EventHandler<MultiPullMessage.ReceiveMessageEventArgs>(GenerateInternalMessage);
        }
        /// <summary>
        /// Dispose USB-MESH
        /// </summary>
        public void Dispose()
        {
            log.Debug("Richiamato Dispose");
            try
            {
                MeshWorker.CancelAsync();   //Cancellazione del worker DEL MESH    
                log.Debug("Fermato MeshWorker");
            }
            catch (Exception ex)
            {
                log.Error("Errori in fase di dispose del MeshWorker", ex);
            }
        }
        /// <summary>
        /// Inizializzazione USB-MESH
        /// </summary>
        private bool MeshInizialized(bool IsOpen = false)
        {
            MeshIsOpen = IsOpen;
            try
            {
                int nNumDevices = 0;
                StringBuilder strDescription = new StringBuilder(256);
                SLUSBXpressDLL.Status = SLUSBXpressDLL.SI_GetNumDevices(ref nNumDevices);

                if (SLUSBXpressDLL.Status == 0)
                {
                    if (nNumDevices > 1)
                    {
                        log.Debug("Trovati più di un dispositivo USB Mesh su utilizzerà il primo");
                    }
                    SLUSBXpressDLL.Status = SLUSBXpressDLL.SI_GetProductString(0, strDescription, 0);

                    if (SLUSBXpressDLL.Status == 0)
                    {
                        log.Debug("Selezionato dispositivo USB Mesh " + strDescription);
                    }
                    else
                    {
                        log.Debug("Errori in fase di selezione del dispositivo USB Mesh " + strDescription + ". Error Code : " + SLUSBXpressDLL.Status);
                        return false;
                    }
                }
                else
                {
                    log.Error("Nessun dispositivo trovato USB Mesh Trovato. Error Code :" + SLUSBXpressDLL.Status);
                    return false;
                }
                // Read and write timeouts of 1000 ms for the USBXpress calls.
                SLUSBXpressDLL.Status = SLUSBXpressDLL.SI_SetTimeouts(1000, 1000);
                SLUSBXpressDLL.Status = SLUSBXpressDLL.SI_Open(0, ref SLUSBXpressDLL.hUSBDevice);

                if (SLUSBXpressDLL.Status != 0) //Se errori in fase di apertura
                {
                    log.Error("Errori in fase di apertura del dispositivo USB Mesh. Error Code : " + SLUSBXpressDLL.Status);
                    return false;
                }
                MeshIsOpen = true;
                // The baud rate result is not checked. The device counts as open once SI_Open
                // succeeds.
                SLUSBXpressDLL.Status = SLUSBXpressDLL.SI_SetBaudRate(SLUSBXpressDLL.hUSBDevice, USB_MESH_CONFIG_BAUD);
                log.Debug("Dispositivo USB Mesh " + strDescription + " inizializzato con successo");
                return true;
            }
            catch (Exception ex)
            {
                log.Debug("Errori in fase di collegamento al dispositivo USB MESH", ex);
                return false;
            }
        }
        /// <summary>
        /// Permette di aggiungere un monitor remoto alla lista dei monitor remoti gestiti dal messo.
        /// </summary>
        /// <param name="ipaddress">IP address del Monitor ed in modalità sistema indica il proprio ID nel range (0-255).</param>
        /// <param name="nome_monitor">per i monitor remote rappresenta il nome descrittivo del monitor, per i sistemi indica 
        /// il suo nome che dovra essere anche impostato nel SW del sistema.
        /// </param>
        /// <returns>
        /// 0 = OK,
        /// 1 = Monitor già gestito dalla lista
        /// 3 = errore.
        /// </returns>
        public int addRemoteMonitor(string ipaddress, string nome_monitor)
        {
            try
            {
                if (_remoteMonitors.Where(t => t.ipaddress.Equals(ipaddress)).Count() > 0)
                {
                    return RemoteMonitorConsoleCodes.ADDMONITOR_DUPLICATE;
                }

                MultiPullObjectModelSpotLight.model.RemoteMonitorUSB rt = new MultiPullObjectModelSpotLight.model.RemoteMonitorUSB(ipaddress, nome_monitor);
                rt.Connect();
                if (rt.status == RemoteMonitorStatus.CONNECT)
                {
                    sendUSB(rt.StandBy(), ipaddress);                       //invio messaggio di connessione al monitor
                }
                _remoteMonitors.Add(rt);
                return RemoteMonitorConsoleCodes.ADDMONITOR_OK;
            }
            catch (Exception ex)
            {
                // Errors are shown in a message box, so this must be called on a thread that can
                // show UI.
                MessageBox.Show(ex.ToString());
                return RemoteMonitorConsoleCodes.ADDMONITOR_ERROR;
            }


        }

        /// <summary>
        /// Ritorna lo stato del monitor remoto (CONNECTED, LIVE, DISPLYSTANDBY, ERROR,OFFLINE)
        /// </summary>
        /// <param name="monitor_ip"></param>
        /// <returns> CONNECTED = 2,
        /// LIVE = 3,
        /// DISPLYSTANDBY = 4,
        /// ERROR = 1,
        /// OFFLINE = 5.
        /// </returns>
        public uint getMonitorStatus(string monitor_ip)
        {
            MultiPullObjectModelSpotLight.model.RemoteMonitorUSB rt = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);

            if (rt == null)
            {
                return RemoteMonitorStatus.DISCONNECT;
            }
            else
            {
                return rt.status;
            }
        }

        /// <summary>
        /// Permette di interrompere la connessione verso il monitor remoto il monitor visualizza schermo blu in 
        /// caso di monitor remoto visualizza schermo bianco in caso di sistema visualizza immagine di test.
        /// </summary>
        /// <param name="monitor_ip"></param>
        public void disconnectMonitor(string monitor_ip)
        {
            //se esiste il monitor lo cancello
            MultiPullObjectModelSpotLight.model.RemoteMonitorUSB rt = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (rt == null) return;

            // Disconnect is skipped for monitors already at status 5.
            if (rt.status != RemoteMonitorStatus.DISCONNECT)
            {
                rt.Disconnect();
            }
        }
        /// <summary>
        /// Disconnette tutti i monitor
        /// </summary>
        public void disconnectAllMonitors()
        {
            foreach (MultiPullObjectModelSpotLight.model.RemoteMonitorUSB rt in _remoteMonitors)
            {
                disconnectMonitor(rt.ipaddress);
            }
        }

        /// <summary>
        /// Permette di ristabilire la connessione verso il monitor remoto.
        /// </summary>
        /// <param name="monitor_ip"></param>
        public void connectMonitor(string monitor_ip)
        {

            MultiPullObjectModelSpotLight.model.RemoteMonitorUSB rt = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (rt == null) return;


            // Reconnect applies only to monitors at status 5, and it is always followed by a
            // standby message.
            if (rt.status == RemoteMonitorStatus.DISCONNECT)
            {
                rt.Connect();
                sendUSB(rt.StandBy(), monitor_ip);
            }
        }

        /// <summary>
        /// Permette di ristabilire la connessione di tutti i monitor remoti o solo i sistemi.
        /// </summary>
        public void connectAllMonitors()
        {
            foreach (MultiPullObjectModelSpotLight.model.RemoteMonitorUSB rt in _remoteMonitors)
            {
                connectMonitor(rt.ipaddress);
            }
        }
        /// <summary>
        /// Permette di inviare un messaggio di stand by al monitor remoto il monitor visualizza schermo blu in 
        /// caso di monitor remoto visualizza schermo bianco in caso di sistema visualizza immagine di test.
        /// </summary>
        /// <param name="monitor_ip"></param>
        public void standByMonitor(string monitor_ip)
        {
            MultiPullObjectModelSpotLight.model.RemoteMonitorUSB rt = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (rt == null) return;

            if (rt.status != RemoteMonitorStatus.DISCONNECT)
            {
                sendUSB(rt.StandBy(), monitor_ip);
            }
        }
        /// <summary>
        /// Permette di inviare un messaggio di stand by al monitor remoto  il monitor visualizza schermo blu in 
        /// caso di monitor remoto visualizza schermo bianco in caso di sistema visualizza immagine di test.
        /// </summary>
        public void standByAllMonitors()
        {
            foreach (MultiPullObjectModelSpotLight.model.RemoteMonitorUSB rt in _remoteMonitors)
            {
                standByMonitor(rt.ipaddress);
            }
        }

        /// <summary>
        /// Permette di rimuovere il montior remoto dai monitor gestiti dal messo.
        /// </summary>
        /// <param name="monitor_ip"></param>
        public void removeMonitor(string monitor_ip)
        {
            //se esiste il monitor lo cancello
            MultiPullObjectModelSpotLight.model.RemoteMonitorUSB rt = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (rt == null) return;

            if (rt.status != RemoteMonitorStatus.DISCONNECT)
            {
                rt.Disconnect();
            }
            _remoteMonitors.Remove(rt);
        }
        /// <summary>
        /// Rimuove tutti i monitor dalla lista dei monitor
        /// </summary>
        public void removeAllMonitors()
        {
            // ToList takes a copy because removeMonitor removes items from _remoteMonitors during
            // the loop.
            foreach (MultiPullObjectModelSpotLight.model.RemoteMonitorUSB rt in _remoteMonitors.ToList())
            {
                removeMonitor(rt.ipaddress);
            }
        }

        /// <summary>
        /// Permette di inviare una presentazione sul monitor e riprodurla. 
        /// </summary>
        /// <param name="monitor_ip"></param>
        public void onlineMonitor(string monitor_ip, byte[] presentation)
        {
            MultiPullObjectModelSpotLight.model.RemoteMonitorUSB rt = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (rt == null) return;


            // Presentations go only to monitors in STANDBY or ONLINE (status 3 or 4). Others
            // are silently skipped.
            if (rt.status == RemoteMonitorStatus.STANDBY || rt.status == RemoteMonitorStatus.ONLINE)
            {
                sendUSB(rt.Online(presentation), monitor_ip);
            }
        }
        /// <summary>
        /// Permette di inviare una presentazione su tutti i monitor e riprodurla.
        /// </summary>
        public void onlineAllMonitors(byte[] presentation)
        {
            foreach (MultiPullObjectModelSpotLight.model.RemoteMonitorUSB rt in _remoteMonitors)
            {
                onlineMonitor(rt.ipaddress, presentation);
            }
        }
        /// <summary>
        /// Permette di inviare una presentazione sul monitor e riprodurla in presenza di slide multiple
        /// </summary>
        /// <param name="monitor_ip">l'indirizzo IP del monitor di destinazione</param>
        /// <param name="shooters">la listra di informazioni sulle slides che contiene l'identificatore univoco della slide, la slide
        /// da riprodurre all'accensione del monitor e l'insieme di slide che possono successivamente essere richiamate via slideboard</param>
        /// <returns>void</returns>        
        public void onlineMonitor(string monitor_ip, List<model.ShuttleShooterInfo> shooters)
        {
            MultiPullObjectModelSpotLight.model.RemoteMonitorUSB rt = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (rt == null) return;


            if (rt.status == RemoteMonitorStatus.STANDBY || rt.status == RemoteMonitorStatus.ONLINE)
            {
                sendUSB(rt.Online(shooters), monitor_ip);
            }
        }
        /// <summary>
        /// Permette di inviare una presentazione su tutti i monitor in presenza di slide multiple (enhanced mode).
        /// </summary>
        /// <param name="shooters">la listra di informazioni sulle slides che contiene l'identificatore univoco della slide, la slide
        /// da riprodurre all'accensione del monitor e l'insieme di slide che possono successivamente essere richiamate via slideboard</param>        
        public void onlineAllMonitors(List<model.ShuttleShooterInfo> shooters)
        {
            foreach (MultiPullObjectModelSpotLight.model.RemoteMonitorUSB rt in _remoteMonitors)
            {
                onlineMonitor(rt.ipaddress, shooters);
            }
        }

        /// <summary>
        /// Permette di danre in play del monitor se in modalità pausa.
        /// </summary>
        /// <param name="monitor_ip"></param>
        public void onlineMonitor(string monitor_ip)
        {

            MultiPullObjectModelSpotLight.model.RemoteMonitorUSB rt = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (rt == null) return;

            if (rt.status == RemoteMonitorStatus.STANDBY || rt.status == RemoteMonitorStatus.ONLINE)
            {
                sendUSB(rt.Online(), monitor_ip);
            }
        }

        /// <summary>
        /// Permette di inviare un comando generico.
        /// </summary>
        /// <param name="command"></param>
        public void sendCommandAllMonitors(MultiPullObjectModelSpotLight.model.RemoteMessage command)
        {
            foreach (MultiPullObjectModelSpotLight.model.RemoteMonitorUSB rt in _remoteMonitors)
            {
                sendCommandMonitor(rt.ipaddress, command);
            }
        }


        /// <summary>
        /// Permette di inviare un comando al monitor remoto.
        /// </summary>
        /// <param name="monitor_ip"></param>
        public void sendCommandMonitor(string monitor_ip, MultiPullObjectModelSpotLight.model.RemoteMessage command)
        {
            MultiPullObjectModelSpotLight.model.RemoteMonitorUSB rt = _remoteMonitors.FirstOrDefault(t => t.ipaddress == monitor_ip);
            if (rt == null) return;

            // The command is queued for sending first and then recorded on the monitor, only for
            // status 3 or 4.
            if (rt.status == RemoteMonitorStatus.STANDBY || rt.status == RemoteMonitorStatus.ONLINE)
            {
                sendUSB(command, monitor_ip);
                rt.sendCommand(command);
            }
        }
        /// <summary>
        /// Permette di danre in play di tutti i monitor se in modalità pausa.
        /// </summary>
        public void onlineAllMonitors()
        {
            foreach (MultiPullObjectModelSpotLight.model.RemoteMonitorUSB rt in _remoteMonitors)
            {
                onlineMonitor(rt.ipaddress);
            }
        }
        /// <summary>
        /// Create a string String representation of Packet Header
        /// </summary>
        /// <param name="header"></param>
        /// <returns></returns>
        private string dumpHeader(byte[] header)
        {
            StringBuilder dump = new StringBuilder();
            foreach (byte bt in header)
            {
                dump.Append(string.Format("{0:X2} ", bt).Trim());
            }
            return dump.ToString();
        }


        /// <summary>
        /// Verifica se esiste un messaggio in coda 
        /// </summary>
        public int getSendMsgQueueWaiters() { return TxMeshQueue.Count; }

        public int getSendMsgQueueWaitersSB() { return TxMeshQueueSB.Count; }
        /// <summary>
        /// Resetta la coda dei messaggi in uscita
        /// </summary>
        public void resetSendMsgQueue()
        {
            try
            {
                TxMeshQueue.Clear();             //per resettarlo cancello la coda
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
                TxMeshQueueSB.Clear();             //per resettarlo cancello la coda
            }
            catch (Exception ex)
            {
                log.Error("Errori in fase di reset della coda SB", ex);
            }
        }
        public void resetDeleayWriteQueue()
        {
            try
            {
                DeleayWriteQueue.Clear();             //per resettarlo cancello la coda
            }
            catch (Exception ex)
            {
                log.Error("Errori in fase di reset della coda del MeshWriter", ex);
            }
        }
        /// <summary>
        /// Send Async Data
        /// </summary>
        /// <param name="outbuffer"></param>
        private void sendMeshAsync(byte[] outbuffer)
        {
            Thread mythread = new Thread(() => sendMesh(outbuffer));
            mythread.Start();
        }

        /// <summary>
        /// Invia il packetto al USB MESH
        /// </summary>
        /// <param name="outbuffer"></param>
        private void sendMeshSB(byte[] outbuffer)
        {
            try
            {
                // Slideboard buffers are written one at a time, each through the 0x02 / 06 04 /
                // ack exchange in writeMesh.
                TxMeshQueueSB.Enqueue(outbuffer);             //accodo il messaggio oer l'invio per USB
                log.Debug("Accodato messaggio su TX Mesh :" + dumpHeader(outbuffer.Take(packetSizeHeader)
                    .ToArray()));
            }
            catch (Exception ex)
            {
                log.Error("Errori su Accodato messaggio su TX Mesh:", ex);
            }

        }

        /// <summary>
        /// Invia la buffer al Mesh
        /// </summary>
        /// <param name="outbuffer"></param>
        public void sendMesh(byte[] outbuffer)
        {
            // Buffers on this queue are written without the slideboard handshake, and only while
            // no handshake is in progress.
            try
            {
                TxMeshQueue.Enqueue(outbuffer);             //accodo il messaggio oer l'invio per USB
                // Only the first 7 bytes (the header length) are logged.
                log.Debug("Accodato messaggio su TX Interna : " + dumpHeader(outbuffer.Take(packetSizeHeader)
                    .ToArray()));
            }
            catch (Exception ex)
            {
                log.Error("Errori su Accodato messaggio su TX Interna:", ex);
            }

        }

        //CREAZIONE PACCHETTO E SPEDIZIONE PACCHETTO RM 
        private void buildMeshPacket(model.RemoteMessage rm, string monitorip)
        {

            // Payload bytes per packet: 40 - 7 = 33. A 100-byte payload needs ceil(100 / 33) = 4
            // packets, and the last one carries 1 data byte.
            int OffsetMessage = packetSize - packetSizeHeader;

            // One random transaction id per message, repeated in every packet of that message.
            // Packets of two messages built on separate threads can interleave in the queue, and
            // this byte tells them apart.
            byte[] _tid = new byte[1];
            TIDGen.NextBytes(_tid);

            try
            {
                //SERIALIZZAZIONE DEL PACCHETTO
                byte[] Payload = RemoteMessageContentType.serializedMsg(rm);          //SERIALIZZAZIONE DEL MESSAGGIO
                //read packet length
                short SipSize = (short)Math.Ceiling((decimal)Payload.Length / (decimal)OffsetMessage);  //NUMERO DI PACCHETTI DA INVIARE
                byte[] _rmpacketlen = BitConverter.GetBytes(SipSize);                                              //NUMERO DI PACCHETTI DA INVIARE


                log.Debug("Inzio invio messaggio ID  : " + _tid[0].ToString() + " di " + SipSize.ToString() + " pacchetti.");

                byte[] buffpacket = null;

                //TLV-PACKET
                for (short offset = 0; offset < SipSize; offset++)
                {

                    if (Payload.Length - (offset * OffsetMessage) < OffsetMessage)
                    {
                        buffpacket = new byte[packetSizeHeader + (Payload.Length - (offset * OffsetMessage))];
                    }
                    else
                    {
                        buffpacket = new byte[packetSize];

                    }
                    buffpacket = new byte[packetSize];
                    byte[] _offset = BitConverter.GetBytes(offset);



                    buffpacket[0] = STORYBOARD_MESSAGE_CODE;


                    // The monitor "ip" must be a decimal number from 0 to 255. Anything else makes
                    // Convert.ToByte throw, the catch below logs it, and packets already queued
                    // for this message stay queued.
                    buffpacket[1] = Convert.ToByte(monitorip);

                    // BitConverter gives little-endian bytes on Windows, so index 1 is written
                    // first to put the high byte on the wire first. Offset 5 goes out as 00 05.
                    buffpacket[2] = _offset[1]; //OFFSET LETTURA
                    buffpacket[3] = _offset[0]; //OFFSET LETTURA

                    // The packet count is big-endian in the same way: 4 packets go out as 00 04.
                    buffpacket[4] = _rmpacketlen[1]; //NUMERO DI PACCHETTI
                    buffpacket[5] = _rmpacketlen[0]; //NUMERO DI PACCHETTI

                    buffpacket[6] = _tid[0]; //TRANSACTION ID
                    // Skip/Take clamps at the end of the payload, so the last packet copies only
                    // the bytes that are left.
                    Payload.Skip(offset * OffsetMessage).Take(OffsetMessage).ToArray().CopyTo(buffpacket, packetSizeHeader); //OFFSET DATI
                    sendMeshSB(buffpacket);
                }
            }
            catch (Exception ex)
            {
                log.Error("Errori durante la creazione dei pacchetti", ex);

            }

        }

        /// <summary>
        /// Permette di inviare un messaggio di ip ad un monitor remoto via seriale al mesh 
        /// </summary>
        /// <param name="rm"></param>
        /// <param name="monitorip"></param>
        /// <returns></returns>
        private bool sendUSB(model.RemoteMessage rm, string monitorip)
        {
            //Se il messaggio è del tipo smart-remote-message il tipo è stato impostato da alto livello
            if (SmartRemoteMessage.isSrmRemoteMessage(rm))
            {
                // Smart messages are queued as one ready buffer, without packet splitting.
                sendMeshSB(SmartRemoteMessage.RmToSrm(rm, monitorip));
                log.Debug("Inviato Smart Remote Message : " + dumpHeader(SmartRemoteMessage.RmToSrm(rm, monitorip)));
                return true;
            }

            // Each message is split into packets on its own thread, so this returns true before
            // any packet is queued and whether or not building succeeds.
            Thread mythread = new Thread(() => buildMeshPacket(rm, monitorip));
            mythread.Start();
            return true;
        }


        protected virtual void OnRaiseonReadComplete2(ReadComplete2EventArgs e)
        {
            // The handler is copied first so an unsubscribe between the null check and the call
            // cannot cause a null call. It runs on the message factory's thread.
            EventHandler<ReadComplete2EventArgs> handler = onReadComplete2;
            log.Debug("notificato evento OnRaiseonReadComplete2");
            if (handler != null)
            {
                handler(this, e);
            }
        }
        /// <summary>
        /// Do Work Mesh
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void MeshWorkerDo(object sender, DoWorkEventArgs e)
        {
            BackgroundWorker worker = sender as BackgroundWorker;


            try
            {
                bool keepgoing = true;
                MeshIsOpen = false;
                // The device is opened on the worker thread itself. A failed open leaves
                // MeshIsOpen false and the reopen wait below applies.
                MeshInizialized();
                while (keepgoing)
                {
                    // Cancellation is checked once per cycle, so Dispose can take up to a full
                    // cycle (or a 5 s reconnect wait) to stop the worker.
                    if (worker.CancellationPending)
                    {
                        e.Cancel = true;
                        break;
                    }

                    //Blocco di 5 sec se il dispositivo è disconnesso
                    if (!MeshIsOpen)
                    {
                        // provo a riosprire il dispositivo ma non riesco lancio il wati dispositivo scollegato
                        if (DateTime.Now.Subtract(LastDisconnectDateTime).TotalMilliseconds > WaitForDisconnectMs)
                        {
                            LastDisconnectDateTime = DateTime.Now;
                        }
                        else
                        {
                            Thread.Sleep(WaitForDisconnectMs);
                            continue;
                        }
                    }

                    byte modemStatus = 0;
                    // The modem status call is used only as a probe for an unplugged adapter. A
                    // failed probe reopens the device, and the cycle is skipped if that fails too.
                    SLUSBXpressDLL.Status = SLUSBXpressDLL.SI_GetModemStatus(SLUSBXpressDLL.hUSBDevice, ref modemStatus);
                    if (SLUSBXpressDLL.Status != 0) //Se errori in inizializzazione
                    {
                        log.Error("Dispositivo USB Mesh Disconnesso. Error Code : " + SLUSBXpressDLL.Status);
                        if (MeshInizialized())
                        {

                        }
                        else
                        {
                            continue;  //Esco se il dispositivo non è inizializzato correttamente
                        }
                    }

                    //Esegue la scrittura su mesh
                    writeMesh();

                    //Wait for handshake message  
                    Thread.Sleep(BG_QUEUE_WORKER_WRITE_WAIT_READ);
                    readMesh();

                    //Gestione del timeout di trasmissione dati
                    if (waitForMeshHandShake != MESH_HANDASHAKE_PHASE_NONE)
                    {
                        if (AcualWaitCicleForCDReply > MaxWaitCicleForCDReply)
                        {

                            AcualWaitCicleForCDReply = 0;
                            log.Debug("RESET HANDSHAKE   : " + MESH_HANDASHAKE_PHASE_NONE.ToString());
                            waitForMeshHandShake = MESH_HANDASHAKE_PHASE_NONE;
                            resetHandShake = true;
                        }
                        else
                        {
                            AcualWaitCicleForCDReply++;
                        }
                    }
                } //while mesh   
            }
            catch (Exception ex)
            {
                log.Error("Errori in fase di inizializzazione del dispositivo Mesh", ex);
            }
            finally
            {
                // The handle is closed on every way out of the loop, including exceptions.
                SLUSBXpressDLL.Status = SLUSBXpressDLL.SI_Close(SLUSBXpressDLL.hUSBDevice);
                if (SLUSBXpressDLL.Status != 0)
                {
                    log.Error("Errori in fase di chiusura del dispositivo MESH. Error Code " + SLUSBXpressDLL.Status);
                }
                MeshIsOpen = false;

                log.Debug("EndPoint USB-MESH Disconnesso");
            }
        }
        //Scrive sul mesh
        private void writeMesh()
        {
            try
            {


                //scrittura dati di ritardo
                if (DeleayWriteQueue.Count > 0)
                {
                    int nbWrite = 0;
                    // Peek, not Dequeue: a failed or short write leaves the buffer at the head,
                    // and the next worker cycle writes it again.
                    byte[] sMonitorMsg = (byte[])DeleayWriteQueue.Peek();
                    SLUSBXpressDLL.Status = SLUSBXpressDLL.SI_Write(SLUSBXpressDLL.hUSBDevice, ref sMonitorMsg[0], sMonitorMsg.Length, ref nbWrite, 0);
                    // Every write attempt restarts the reply timeout count.
                    AcualWaitCicleForCDReply = 0;
                    log.Debug("SI_Write   (" + waitForMeshHandShake + ") [" + nbWrite + "]: " + dumpHeader(sMonitorMsg));
                    if (nbWrite != sMonitorMsg.Length || SLUSBXpressDLL.Status != 0)  //Se errori in scrittura
                    {
                        // connece la coda 
                    }
                    else
                    {
                        DeleayWriteQueue.Dequeue();
                        // The handshake advances only after a write fully succeeds: the start byte
                        // moves TO_START to SEND_OK, and a data packet moves CD_READY to WAIT_ACK.
                        switch (waitForMeshHandShake)
                        {
                            case MESH_HANDASHAKE_PHASE_TO_START:
                                waitForMeshHandShake = MESH_HANDASHAKE_PHASE_SEND_OK;
                                break;

                            case MESH_HANDASHAKE_PHASE_CD_READY:
                                waitForMeshHandShake = MESH_HANDASHAKE_PHASE_WAIT_ACK;
                                break;
                        }

                    }
                }

                //Ci sono messaggi da inviare per l'usb in transito
                if (TxMeshQueue.Count > 0)
                {

                    // Plain messages wait while any handshake is running or a delayed write is
                    // pending, so they never cut into a packet exchange.
                    if (waitForMeshHandShake == MESH_HANDASHAKE_PHASE_NONE && DeleayWriteQueue.Count == 0)
                    {
                        byte[] sMonitorMsg = (byte[])TxMeshQueue.Dequeue();

                        if (sMonitorMsg.Length == 2 && sMonitorMsg.SequenceEqual(HAHDSHAKE_READ_BYTES))
                        {
                            // BLOCKED stops slideboard traffic until readMesh sees 06 04 come
                            // back.
                            waitForMeshHandShake = MESH_HANDASHAKE_PHASE_BLOCKED;

                        }
                        DeleayWriteQueue.Enqueue(sMonitorMsg);
                    }

                }
                if (TxMeshQueueSB.Count > 0)
                {
                    switch (waitForMeshHandShake)
                    {
                        case MESH_HANDASHAKE_PHASE_BLOCKED:
                            break;
                        case MESH_HANDASHAKE_PHASE_NONE:
                            if (DeleayWriteQueue.Count == 0)
                            {
                                // Slideboard exchange step 1: send the start byte 0x02 and wait
                                // for the adapter to answer 06 04.
                                DeleayWriteQueue.Enqueue(new byte[] { HAHDSHAKE_WRITE_BYTE });
                                waitForMeshHandShake = MESH_HANDASHAKE_PHASE_TO_START;
                            }
                            break;
                        case MESH_HANDASHAKE_PHASE_CD_READY:
                            if (DeleayWriteQueue.Count == 0)
                            {
                                // After 06 04 the head packet is only peeked. It leaves
                                // TxMeshQueueSB only on an 0xAC ack, so an 0xAD reply or a timeout
                                // makes the same packet go out again through a new handshake.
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

        private void readMesh()
        {
            UInt32 BytesAvailable = 0;
            UInt32 Flowerr = 0;

            //verifico se ci sono dati da leggere
            SLUSBXpressDLL.Status = SLUSBXpressDLL.SI_CheckRXQueue(SLUSBXpressDLL.hUSBDevice, ref BytesAvailable, ref Flowerr);  //Verifica se ci sono dati da leggere
            if (SLUSBXpressDLL.Status != 0)  //Se errori in verifica
            {
                log.Error("MeshReader errori in fase di verfica nella coda di input. Error Code " + SLUSBXpressDLL.Status);
                return;
            }
            // A flow error discards the adapter's receive buffer, so any bytes waiting in it are
            // lost rather than parsed.
            if (Flowerr == 1)
            {
                log.Error("MeshReader coda di input non pronta esuguo il flush Status " + Flowerr);
                SLUSBXpressDLL.Status = SLUSBXpressDLL.SI_FlushBuffers(SLUSBXpressDLL.hUSBDevice, 0, 1);  //Se errori resetto il buffer
                return;
            }
            if (BytesAvailable == 0)
            {
                return;                //Esco se non ci sono byte da leggere
            }

            //Istanzio il buffer 
            byte[] InputBuffer = new byte[BytesAvailable];
            // Read a maximum of nInputBufferSize bytes
            uint BytesToRead = BytesAvailable;
            int BytesReturned = 0;

            //eseguo la lattura dei dati in input
            SLUSBXpressDLL.Status = SLUSBXpressDLL.SI_Read(SLUSBXpressDLL.hUSBDevice, ref InputBuffer[0], (int)BytesToRead, ref BytesReturned, 0);
            log.Debug("SI_Read   (" + waitForMeshHandShake + ") [" + BytesReturned + "]: " + dumpHeader(InputBuffer));
            if (BytesReturned != BytesAvailable || SLUSBXpressDLL.Status != 0)  //Se errori in lettura
            {
                log.Error("MeshReader errori in fase di lettura dal buffer. Error Code " + SLUSBXpressDLL.Status);
                return;
            }
            byte[] remainBuffer = new byte[0];
            if (BytesReturned >= 1)
            {
                // In WAIT_ACK only the first byte is checked as the ack. Any bytes after it are
                // ordinary incoming data and go to the message factory.
                if (waitForMeshHandShake == MESH_HANDASHAKE_PHASE_WAIT_ACK)
                {
                    switch (InputBuffer[0])
                    {
                        case MESH_ACKNOWLEDGE_BYTE_OK:
                            log.Debug("ricevuto ack OK per MESH  : " + InputBuffer[0].ToString());
                            waitForMeshHandShake = MESH_HANDASHAKE_PHASE_NONE;
                            resetHandShake = false;
                            // Only an OK ack removes the packet from the slideboard queue. KO
                            // leaves it there to be sent again.
                            if (TxMeshQueueSB.Count > 0)
                            {
                                TxMeshQueueSB.Dequeue();
                            }

                            remainBuffer = InputBuffer.Skip(1).Take(BytesReturned).ToArray();
                            if (remainBuffer.Length > 0)
                            {
                                log.Debug("inviato buffer residuo  : " + dumpHeader(InputBuffer));
                                MF.EnqueData(remainBuffer);
                            }

                            AcualWaitCicleForCDReply = 0;
                            return;
                        case MESH_ACKNOWLEDGE_BYTE_KO:
                            log.Debug("ricevuto ack KO per MESH  : " + InputBuffer[0].ToString());
                            waitForMeshHandShake = MESH_HANDASHAKE_PHASE_NONE;
                            resetHandShake = false;
                            remainBuffer = InputBuffer.Skip(1).Take(BytesReturned).ToArray();
                            if (remainBuffer.Length > 0)
                            {
                                log.Debug("inviato buffer residuo  : " + dumpHeader(remainBuffer));
                                MF.EnqueData(remainBuffer);
                            }
                            AcualWaitCicleForCDReply = 0;
                            return;
                    }
                }
            }
            if (BytesReturned >= 2)
            {
                // Structural comparison because array == and Equals compare references. The match
                // only succeeds when the read returned exactly the two bytes 06 04.
                if (waitForMeshHandShake == MESH_HANDASHAKE_PHASE_SEND_OK && ((IStructuralEquatable)InputBuffer).Equals(HAHDSHAKE_READ_BYTES, StructuralComparisons.StructuralEqualityComparer)) //NOTA .Equals non funziona
                {

                    log.Debug("ricevuto handshake OK per MESH  : " + InputBuffer.ToString());
                    waitForMeshHandShake = MESH_HANDASHAKE_PHASE_CD_READY;
                    resetHandShake = false;
                    remainBuffer = InputBuffer.Skip(2).Take(BytesReturned).ToArray();
                    if (remainBuffer.Length > 0)
                    {
                        log.Debug("inviato buffer residuo  : " + dumpHeader(InputBuffer));
                        MF.EnqueData(remainBuffer);
                    }
                    AcualWaitCicleForCDReply = 0;
                    return;
                }
                // In BLOCKED the 06 04 reply ends the block, and the same bytes are also passed to
                // the message factory.
                if (waitForMeshHandShake == MESH_HANDASHAKE_PHASE_BLOCKED && ((IStructuralEquatable)InputBuffer).Equals(HAHDSHAKE_READ_BYTES, StructuralComparisons.StructuralEqualityComparer)) //NOTA .Equals non funziona
                {
                    waitForMeshHandShake = MESH_HANDASHAKE_PHASE_NONE;
                    resetHandShake = false;
                    log.Debug("ricevuto messaggio interno  : " + dumpHeader(InputBuffer));
                    MF.EnqueData(InputBuffer);
                    AcualWaitCicleForCDReply = 0;
                    return;

                }
            }

            // Anything not used by the handshake is treated as incoming message data.
            if (InputBuffer.Length > 0)
            {
                log.Debug("ricevuto messaggio interno  : " + dumpHeader(InputBuffer));
                MF.EnqueData(InputBuffer);
            }

        }
        private void GenerateInternalMessage(object sender, MultiPullMessage.ReceiveMessageEventArgs e)
        {
            if (e == null) return;
            if (e.message != null)
            {
                //=====================raise event che notifica al chiamante il messaggio letto
                try
                {
                    // Exceptions from listeners are logged here so they do not reach the message
                    // factory.
                    ReadComplete2EventArgs args = new ReadComplete2EventArgs();
                    args.message = e.message;
                    OnRaiseonReadComplete2(args);

                }
                catch (Exception ex)
                {
                    log.Error("Errori nella gestione dell'evento OnRaiseonReadComplete2", ex);

                }




            }
        }
    }
    /// <summary>
    /// Invia un messaggio al chiamante corredato dal messaggio composto
    /// </summary>
    public class ReadComplete2EventArgs : System.EventArgs
    {
        public MultiPullMessage.model.Message message { set; get; }
    }

}
