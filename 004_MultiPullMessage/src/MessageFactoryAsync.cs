using log4net;
using log4net.Config;
using System.Reflection;

namespace MultiPullMessage
{
  using System;
  using System.Collections;
  using System.Collections.Generic;
  using System.Collections.ObjectModel;
  using System.Diagnostics;
  using System.Linq;
  using System.Text;
  using System.Threading;
  using System.Threading.Tasks;

  using MultiPullMessage.db;
  using MultiPullMessage.model;

  public class MessageFactoryAsync
  {
    #region Private Fields

    /// <summary>
    /// Oggetto per la gestione del database da file
    /// </summary>
    private DbMessages DBF;

    /// <summary>
    /// Database da file
    /// </summary>
    public ReadOnlyCollection<Message> DB;

    /// <summary>
    /// Inizializzazione del sistema di log
    /// </summary>
    private static readonly ILog log = LogManager.GetLogger(MethodBase.GetCurrentMethod().DeclaringType);

    /// <summary>
    /// Dati in coda per la sincronizzazione
    /// </summary>
    private Queue recievedDataSyncdQ;

    /// <summary>
    /// Token per la gestione del ciclo di lettura della coda
    /// </summary>
    private CancellationTokenSource tokenQueueWorkerSource = new CancellationTokenSource();

    /// <summary>
    /// Tempo massimo di attesa dei messaggi candidati
    /// </summary>
    private const int MAX_GUESS_MESSAGE_WAITING = 3000; //milliseconds

    /// <summary>
    /// Contiene i messaggi candidati in attesa
    /// </summary>
    private GuessMessageHelper GuessMessage;

    /// <summary>
    /// Token di cancellazione del ciclo di lettura della coda
    /// </summary>
    private CancellationToken tokenQueueWorker;

    /// <summary>
    /// task per la gestione del ciclo di lettura della coda
    /// </summary>
    private Task QueueWorker;

    #endregion

    #region Events

    /// <summary>
    /// evento di ricezione messsaggio
    /// </summary>
    public event EventHandler<ReceiveMessageEventArgs> onReceiveMessage;

    #endregion

    #region Public Constructors

    /// <summary>
    /// Costruttore dell'oggetto
    /// </summary>
    /// <param name="actor_dest">  </param>
    /// <param name="message_class">  </param>
    public MessageFactoryAsync(int actor_dest, int message_class, bool startWorker)
    {
      DBF = new DbMessages();

      GuessMessage = new GuessMessageHelper();

      // On an unknown actor or class, or an empty catalogue, only an error is logged. DB or the
      // queue then stays null and the worker is not started.
      if (!DBF.getActors().ContainsKey(actor_dest))
      {
        log.Error("Attenzione : Il parametro actor_dest [" + actor_dest + "] non è stato riconosciuto. Impossibile proseguire");
      }
      else if (!DBF.getMessageClass().ContainsKey(message_class))
      {
        log.Error("Attenzione : Il parametro message_class [" + message_class + "] non è stato riconosciuto. Impossibile proseguire");
      }
      else
      {
        DB = DBF.getDB(actor_dest, message_class);
        if (DB == null || DB.Count() == 0)
        {
          log.Error("Attenzione : Non sono stati trovati messaggi nel DB. Impossibile proseguire");
        }
        else if (startWorker)
        {
          // A synchronized queue, because EnqueData runs on the caller's thread while
          // analyze_buffer reads on the worker task.
          recievedDataSyncdQ = Queue.Synchronized(new Queue());

          tokenQueueWorker = tokenQueueWorkerSource.Token;

          QueueWorker = new Task(analyze_buffer, tokenQueueWorker);

          QueueWorker.Start();
        }
      }
    }
#endregion

#region Public Methods

    /// <summary>
    /// Procedura di inserimento dei byte in coda
    /// </summary>
    /// <param name="Buffer">  </param>
    public void EnqueData(byte[] Buffer)
    {
    // Needs the worker to have been started. The queue exists only when startWorker was true and
    // the catalogue loaded.
    log.Debug("Ricevuti dati da seriale");

    //inseriti in coda i byte che arrivano dalla stazione (EndPointConnect) 

    Buffer.ToList().ForEach(b => recievedDataSyncdQ.Enqueue(b));
    }


#endregion

#region Private Methods

    /// <summary>
    /// Gestore della coda di byte
    /// </summary>
    private void analyze_buffer()
    {
      log.Debug("QueueWorker avviato...");
      #region try
      try
      {
        //azione della funzione - gira dentro la coda di QueueWorker
        bool waiting = true;
        while (waiting)
        {
          // Cancellation is checked only here, so a stop request takes effect after the current
          // pass and its sleep.
          if (tokenQueueWorker.IsCancellationRequested)
          {
            log.Debug("QueueWorker : Richiesto stop del task");
            break;
          }
          //attendi inserimento nella coda
            Thread.Sleep(200);
          //lista dei messaggi da promuovere
          List<Message> msgToPromote = new List<Message>();
          // Keeps the queue length from the last inner iteration. It is stored with guesses and
          // stops the timeout from dropping bytes when the pass found the queue empty.
          int countQueueItem = 0;
          #region try
          try
          {
            while (true)
            {
              #region if
              if (recievedDataSyncdQ.Count == 0)
              {
                break;
              }
              #endregion
              countQueueItem = recievedDataSyncdQ.Count;
              log.Debug("lunghezza coda " + recievedDataSyncdQ.Count);

              byte primoByte = (byte)recievedDataSyncdQ.Peek();
              
              //lista messaggi candidati da selezionare
              List<Message> msgCandidati = new List<Message>();

              // While guesses are pending, candidates come only from the guessed names and the
              // first byte is not checked again. This lets a partial message be resumed once more
              // bytes arrive.
              if (GuessMessage.count() > 0)
              {
                //userà la GuessMessage solo se ci sono elementi in lista
                msgCandidati.AddRange(DB.Join(GuessMessage.getGuessMessageNames(), d => d.name, g => g, (d, g) => d).ToList().AsReadOnly());
                #region log
                log.Debug("DB Utilizzata join con GuessMessage");
                #endregion
              }
              else
              {
                //user full scan
                msgCandidati.AddRange(DB.Where(d => d.fields.Where(f => f.position == 0 && f.isIdentity && f.value == primoByte).Count() == 1).ToList().AsReadOnly());
                #region log
                log.Debug("DB Utilizzata full scan");
                #endregion
              }

              // se non trovo il byte identificativo del messaggio dalla coda lo scarto
              #region if
              if (msgCandidati.Count() == 0)
              {
                // No catalogue message starts with this byte, so it cannot begin a message and is
                // discarded.
                log.Error("Trovato Byte 0 [" + recievedDataSyncdQ.Peek() + "] non previsto - eliminato dalla coda");
                recievedDataSyncdQ.Dequeue();
              }
              #endregion
              else
              {
                #region log
                if (msgCandidati.Count() > 0)
                {
                  log.Debug("Trovati n. " + msgCandidati.Count() + " messaggi candidati con byte 0 corrispondente. Continuo la selezione.");


                  List<Message> msgScartati = new List<Message>();

                  //Inizio verifica che ci sia corrispondenza di IDENTITA' totale tra i messaggi

                  foreach (Message db in msgCandidati.ToList())
                  {
                    log.Debug("Inizio controllo identity su messaggio  " + db.name);


                    /* costruisco la lista dei campi identità (sort by position) in questo caso del db es.
                         * 2531
                         * 2537
                         * 3001
                         * ricordando che
                         * int 0 = identity.posizione
                         * byte 1 = identity.valore
                         */
                    var identityFields = db.fields.Where(m => m.isIdentity == true).Select(m => new { pos = m.position, val = m.value }).OrderBy(o => o.pos).ToArray();

                    int maxIdentyPosition = db.fields.Where(p => p.isIdentity == true).Max(m => m.position);

                    List<byte> bufferIdentityMessage = new List<byte>();
                    //recupero il valore dell'identity nel messaggio istanza igonorando eventuali non identity
                    foreach (var identityField in identityFields)
                    {
                      //prendo il byteCodeByte della posizione dell'identity
                      if (recievedDataSyncdQ.Count > calcolaOffsetIdentityField(db, identityField.pos))
                      {
                        // Each read takes a fresh snapshot of the queue. Nothing is dequeued while
                        // candidates are being checked, so the queue head stays the candidate
                        // message's first byte.
                        bufferIdentityMessage.Add((byte)recievedDataSyncdQ.ToArray()[calcolaOffsetIdentityField(db, identityField.pos)]);
                      }
                    }

                    // Compares only the identity bytes already in the queue against the same
                    // number of expected values in position order. A message whose identity is
                    // only partly received can still match here and is then held as a guess below.
                    if (((IStructuralEquatable)bufferIdentityMessage.ToArray()).Equals(identityFields.OrderBy(o => o.pos).Take(bufferIdentityMessage.Count()).Select(t => t.val).ToArray(),StructuralComparisons.StructuralEqualityComparer))
                    {
                      if (bufferIdentityMessage.Count() == identityFields.Count())
                      {
                        log.Debug("Messaggio " + db.name + " mantenuto perchè identità corrisponde. Continuo la selezione");
                        //mantengo il messaggio perchè promuovibile


                      }
                      else
                      {
                        log.Debug("Messaggio " + db.name + " eliminato perchè la coda non contiene byte a sufficienza per la verifica dell'indentità");
                        //elimino il messaggio non più promuovibile perchè non ha abbastanza identity nella coda
                        GuessMessage.addGuess(db.name, countQueueItem);
                        msgCandidati.Remove(db);
                      }
                    }
                    else
                    {
                      log.Debug("Messaggio " + db.name + " eliminato perchè il resto identità non corrisponde.");
                      //elimino il messaggio non più promuovibile perchè si scopre che è realmente differente
                      msgCandidati.Remove(db);
                      GuessMessage.removeGuess(db.name);
                    }
                  }
                  #endregion
                }

                #region if
                // Reached when every candidate failed the identity check and nothing is pending.
                // Dropping the head byte lets the next byte be tried as a message start.
                if (GuessMessage.count() == 0 && msgCandidati.Count() == 0)
                {
                  log.Error("Scarto byte [" + recievedDataSyncdQ.Peek() + "] per nessun Guess e Nessun messaggio con identity verificata");
                  //non ci sono messaggi candidati per tale identificazione e non ci sono GuessMessage pendenti
                  recievedDataSyncdQ.Dequeue();
                }
                #endregion
                else if (msgCandidati.Count() == 1)
                {

                  //Trovato un solo candidato procedo con verifica lunghezza

                  int size = msgCandidati[0].fields.Select(t => t.length).Sum();

                  //se non ho abbastanza byte in coda per il messaggio non lo faccio uscire - resta in coda
                  if (recievedDataSyncdQ.Count >= size)
                  {
                    //in questo caso il messaggio è promuovibile
                    Message message = getMessageStructure(msgCandidati[0].name);
                    // Takes exactly the message's total length from the queue head. This replaces
                    // the sample content that getMessageStructure filled in, so the event carries
                    // the received bytes.
                    message.content = Enumerable.Range(0, size).Select(i => (byte)recievedDataSyncdQ.Dequeue()).ToArray();

                    msgToPromote.Add(message);

                    //resetto tutti i candidati
                    GuessMessage.clear();

                    log.Debug("Messaggio " + message.name + " promosso per completa disponibilità nella coda del suo contenuto.");
                  }
                  else
                  {
                    log.Debug("Messaggio " + msgCandidati[0].name + " scartato per parziale disponibilità nella coda del suo contenuto.");
                    GuessMessage.addGuess(msgCandidati[0].name, countQueueItem);
                    // Stops the pass and leaves the bytes queued. The next pass, about 200 ms
                    // later, retries with the guess list.
                    break;
                  }
                }
                else
                {
                  //se ci sono più messaggi candidati e risultano promuovibili scelgo quello che ha la lunghezza maggiore del contenuto

                  #region log
                  log.Debug("Trovati n. " + msgCandidati.Count() + " candidati validati. Ne seleziono uno per lunghezza massima ");
                  #endregion

                  //seleziono il messaggio da far promuovere sulla base del contenuto con lunghezza maggiore che ha identity sequence maggiore
                  var msgToKeep = msgCandidati.AsEnumerable().Select(fields => new { name = fields.name, count = fields.fields.Where(b => b.isIdentity).Count() }).OrderByDescending(x => x.count).FirstOrDefault();

                  if (msgToKeep != null)
                  {

                  int size = msgCandidati.First(m => m.name == msgToKeep.name).fields.Select(t => t.length).Sum();
                    if (recievedDataSyncdQ.Count >= size)
                    {
                      //in questo caso il messaggio è promuovibile
                      Message message = getMessageStructure(msgCandidati.First(m => m.name == msgToKeep.name).name);
                      message.content = Enumerable.Range(0, size).Select(i => (byte)recievedDataSyncdQ.Dequeue()).ToArray();

                      msgToPromote.Add(message);

                      //resetto tutti i candidati
                      GuessMessage.clear();

                      log.Debug("Messaggio " + msgCandidati.First(m => m.name == msgToKeep.name).name + " promosso per completa disponibilità nella coda del suo contenuto.");
                    }
                    else
                    {
                      log.Debug("Messaggio " + msgCandidati.First(m => m.name == msgToKeep.name).name + " scartato per parziale disponibilità nella coda del suo contenuto.");
                      GuessMessage.addGuess(msgCandidati.First(m => m.name == msgToKeep.name).name, countQueueItem);
                      break;
                    }
                    
                  }
                  else
                  {
                    break;
                  }

                }
              }

            }

             //se non ho messaggi promuovibili e il tempo massimo qualificato è passato riallineo la coda per stato bloccato.
            if (msgToPromote.Count() == 0 && GuessMessage.checkForTimeExeced(MAX_GUESS_MESSAGE_WAITING) && countQueueItem > 0)
            {
              if (recievedDataSyncdQ.Count > 0)
              {
                byte messaggioPersoCheBlocca = (byte)recievedDataSyncdQ.Dequeue();
                log.Debug("Coda Bloccata scarto byte : " + messaggioPersoCheBlocca);
                GuessMessage.clear();
              }
            }

           //lancio eventi di promozione per i messaggi riconosciuti dalla logica
        foreach (Message msg in msgToPromote)
        {
          ReceiveMessageEventArgs e = new ReceiveMessageEventArgs() { message = msg };
          OnRaiseOnReceiveMessage(e);
        }
                      //pulisco la lista per le prossime istanze di promozione
                  msgToPromote.Clear();
          }
          catch (Exception ex)
          {
            // An exception ends only the current pass. The outer loop keeps running with whatever
            // is left in the queue.
            log.Error("Errori durante l'analisi del buffer", ex);
          }
          #endregion
        }
              
  }
      catch (Exception ex)
      {
        log.Error("Errori durante l'analisi del buffer", ex);
      }
      #endregion
    }


    /// <summary>
    /// Metodo virtual per la gestione del lancio evento
    /// </summary>
    /// <param name="e">  </param>
    protected virtual void OnRaiseOnReceiveMessage(ReceiveMessageEventArgs e)
    {
      // Copies the handler to a local first, so an unsubscribe between the null check and the call
      // cannot leave it null.
      EventHandler<ReceiveMessageEventArgs> raiseEvent = onReceiveMessage;
     log.Debug("notificato evento OnRaiseOnReceiveMessage");
      if (raiseEvent != null)
      {
        raiseEvent(this, e);
      }
    }

    /// <summary>
    /// calcolaOffsetIdentityField
    /// </summary>
    /// <returns>The <see cref="int"/>.</returns>
    /// <param name="msgName">
    /// msg name
    /// </param>
    /// <param name="posFieldIdentityField">
    /// pos field identity field
    /// </param>
    public static int calcolaOffsetIdentityField(string msgName, int posFieldIdentityField)
    {
      // Loads a fresh DbMessages on every call and looks in the full catalogue, not in this
      // instance's DB. First throws if the name is absent.
      DbMessages DBF = new DbMessages();
      int offset = 0;
      Message msg = DBF.getDB().Where(m => m.name == msgName).First();
      foreach (var f in msg.fields.OrderBy(p => p.position))
      {
        if (f.position == posFieldIdentityField)
        {
          //al raggiungimento della posizione di identity mi fermo
          break;
        }
        else
        {
          offset += f.length;
        }
      }
      return offset;
    }

    /// <summary>
    /// calcolaOffsetIdentityField
    /// </summary>
    /// <returns>The <see cref="int"/>.</returns>
    /// <param name="msg">
    /// msg
    /// </param>
    /// <param name="posFieldIdentityField">
    /// pos field identity field
    /// </param>
    public static int calcolaOffsetIdentityField(Message msg, int posFieldIdentityField)
    {
      // Offset is the sum of the lengths of all fields with a lower position. For example, with
      // lengths 1, 2, 4 at positions 0, 1, 2, position 2 starts at offset 3. A position not found
      // gives the total length.
      int offset = 0;
      foreach (var f in msg.fields.OrderBy(p => p.position))
      {
        if (f.position == posFieldIdentityField)
        {
          //al raggiungimento della posizione di identity mi fermo
          break;
        }
        else
        {
          offset += f.length;
        }
      }
      return offset;
    }

    /// <summary>
    /// Procedura per la stampa dell'header di un pacchetto
    /// </summary>
    /// <param name="header">  </param>
    public static string dumpHeader(byte[] header)
    {
      StringBuilder sb = new StringBuilder();
      foreach (byte x in header)
      {
        //write the formatted output
        sb.Append(string.Format("{0:X2} ", x).Trim());
      }
      return sb.ToString();
    }
    /// <summary>
    /// Procedura per la stampa dell'header di un pacchetto
    /// </summary>
    /// <param name="header">  </param>
    private static string dumpHeader(int[] header)
    {
      StringBuilder sb = new StringBuilder();
      foreach (int x in header)
      {
        //write the formatted output
        sb.Append(x + ",");
      }
      return sb.ToString();
    }

    /// <summary>
    /// generateSampleMessageContent
    /// </summary>
    /// <returns>The <see cref="byte[]"/>.</returns>
    /// <param name="msg_name">
    /// msg_name
    /// </param>


    public byte[] generateSampleMessageContent(string msg_name)
    {
      List<byte> message = new List<byte>();
      Message m = DB.Where(m1 => m1.name == msg_name).FirstOrDefault();
      if (m == null)
        return null;
      else
      {
        // Each field is filled with its own value repeated over its length. For example, value
        // 0x05 with length 3 gives 05 05 05. Identity fields therefore carry their expected bytes.
        foreach (var f in m.fields.OrderBy(p => p.position))
        {
          for (int i = 0; i < f.length; i++)
          {
            message.Add(f.value);
          }
        }
        return message.ToArray();
      }
    }

    /// <summary>
    /// getFieldValueAsBytes
    /// </summary>
    /// <returns>The <see cref="byte[]"/>.</returns>
    /// <param name="msg">
    /// msg
    /// </param>
    /// <param name="fieldName">
    /// field name
    /// </param>
    public static byte[] getFieldValueAsBytes(Message msg, string fieldName)
    {
      if (msg == null || fieldName == null)
        return null;
      // Field names are matched case-insensitively on byteDescContent. Exactly one match is
      // required, otherwise null is returned.
      var matchedFields = msg.fields.Where(n => n.byteDescContent.ToUpper() == fieldName.ToUpper()).ToList();
      if (matchedFields.Count() != 1)
        return null;
      return msg.content.Skip(calcolaOffsetIdentityField(msg, matchedFields[0].position)).Take(matchedFields[0].length).ToArray();
    }

    /// <summary>
    /// getFieldValueAsString
    /// </summary>
    /// <returns>The <see cref="string"/>.</returns>
    /// <param name="msg">
    /// msg
    /// </param>
    /// <param name="fieldName">
    /// field name
    /// </param>
    public static string getFieldValueAsString(Message msg, string fieldName)
    {
        try
      {
        if (msg == null || fieldName == null)
          return null;
        List<Field> matchedFields = msg.fields.Where(n => n.byteDescContent.ToUpper() == fieldName.ToUpper()).ToList();
        if (matchedFields.Count() > 1)
          return null;
        // Null bytes become spaces and are then trimmed, so padding at either end disappears. If
        // no field matches, indexing throws and "-1" is returned.
        return Encoding.UTF8.GetString(msg.content.Skip(calcolaOffsetIdentityField(msg, matchedFields[0].position)).Take(matchedFields[0].length).ToArray()).Replace('\0', ' ').Trim();
      }
      catch (Exception)
      {
        return "-1";
      }
    }

    #region no
    /// <summary>
    /// bytesToString
    /// </summary>
    /// <returns>The <see cref="string"/>.</returns>
    /// <param name="data">
    /// data
    /// </param>
    private static string bytesToString(byte[] data)
    {
      string temp = "";
      for (int i = 0; i < data.Length; i++)
      {
        if (data[i] != 0)
          temp += ((char)data[i]);
      }
      return temp;
    }
    #endregion

    /// <summary>
    /// getFieldValueAsInt
    /// </summary>
    /// <returns>The <see cref="int"/>.</returns>
    /// <param name="msg">
    /// msg
    /// </param>
    /// <param name="fieldName">
    /// field name
    /// </param>
    public static int getFieldValueAsInt(Message msg, string fieldName)
    {
      try
      {
        if (msg == null || fieldName == null)
          return 0;
        List<Field> matchedFields = new List<Field>();
        matchedFields = msg.fields.Where(n => n.byteDescContent.ToUpper() == fieldName.ToUpper()).ToList();
        if (matchedFields.Count() > 1)
          return -1;
        // A one-byte field returns the raw byte, from 0 to 255.
        if (matchedFields.First().length == 1)
        {
          return msg.content.Skip(calcolaOffsetIdentityField(msg, matchedFields[0].position)).Take(matchedFields[0].length).ToArray()[0];
        }
        //else process it
        double value = 0;
        for (int i = 0; i < matchedFields.First().length; i++)
        {
          // Wider fields treat each byte as one decimal digit, most significant first. For
          // example, bytes {1,2,3} give 1*100 + 2*10 + 3 = 123.
          value += msg.content.Skip(calcolaOffsetIdentityField(msg, matchedFields[0].position)).Take(matchedFields[0].length).ToArray()[i] * Math.Pow(10, matchedFields.First().length - (i + 1));
        }
        return (int)value;
      }
      catch (Exception)
      {
        // Any failure returns 0, including no matching field, which makes First throw.
        return 0;
      }
    }

    /// <summary>
    /// setFieldValue
    /// </summary>
    /// <returns>The <see cref="byte[]"/>.</returns>
    /// <param name="msg">
    /// msg
    /// </param>
    /// <param name="fieldName">
    /// field name
    /// </param>
    /// <param name="fieldValue">
    /// field value
    /// </param>
    /// <param name="asMPInt">
    /// as MP int
    /// </param>
    public static byte[] setFieldValue(Message msg, string fieldName, string fieldValue, bool asMPInt = false)
    {
      if (msg == null || fieldName == null || fieldValue == null)
        return null;
      byte[] data;
      List<Field> matchedFields = msg.fields.Where(n => n.byteDescContent.ToUpper() == fieldName.ToUpper()).ToList();
      if (matchedFields.Count() != 1)
        return null;

      // asMPInt stores numbers one decimal digit per byte, in the form getFieldValueAsInt reads
      // back.
      if (asMPInt)
      {
        //verifico se un solo char, altrimenti elaboro come array di byte di uguale lunghezza del campo 
        if (matchedFields[0].length == 1)
        {
          data = new byte[1];
          int temp;
          if (Int32.TryParse(fieldValue, out temp))
          {
            // Casting keeps only the low 8 bits, so 300 is stored as 44. Unparsable text stores 0.
            data[0] = (byte)temp;
          }
          else
          {
            data[0] = (byte)0;
          }
        }
        else
        {
          //converto il campo in bytearray in ASCII poi azzero quelli che non corrispondono a [0-9]

           data = new byte[fieldValue.Length];
          for (int i = 0; i < fieldValue.Length; i++)
          {
                        int tmp = 0;
                        //elimino tutti che non sono numerici
                        if (Char.IsNumber(fieldValue[i]))
                        {
                            tmp = (int)Char.GetNumericValue(fieldValue[i]);
                        }
 
            data[i] = (byte)tmp;
          }
         // Shorter input is right-aligned with leading zeros. For example, "42" in a length-4
         // field gives {0,0,4,2}.
         if (data.Length < matchedFields[0].length)
            {
          //se la stringa ottenuta è minore della configurazione del campo la allineo a destra riempiendo con zeri
            byte[] a = new byte[matchedFields[0].length];
            a.ToList().ForEach(t => t = (byte)0);
            int offset = (matchedFields[0].length - data.Length);
            data.CopyTo(a, offset);
            data = a;

          }
        }
      }


      else
      {
        data = Encoding.UTF8.GetBytes(fieldValue);
      }


      // Longer data is cut to the field length, keeping its leading bytes. With asMPInt this drops
      // the low-order digits.
      if (data.Length > matchedFields[0].length)
      {
        data = data.Take(matchedFields[0].length).ToArray();
      }

      // Rebuilds the content as the bytes before the field, then the new data, then the rest after
      // it, up to the message's total length. The Message itself is not changed, and the caller
      // must assign the returned array.
      return msg.content.Take(calcolaOffsetIdentityField(msg,matchedFields[0].position)).Concat(data).Concat(msg.content.Skip(calcolaOffsetIdentityField(msg, matchedFields[0].position) + (data.Length)).Take(msg.fields.Sum(t => t.length) - ((calcolaOffsetIdentityField(msg, matchedFields[0].position)) + data.Length))).ToArray();
    }
    

    /// <summary>
    /// getFieldValueAsHexString
    /// </summary>
    /// <returns>The <see cref="string"/>.</returns>
    /// <param name="msg">
    /// msg
    /// </param>
    /// <param name="fieldName">
    /// field name
    /// </param>
    public static string getFieldValueAsHexString(Message msg, string fieldName)
    {
      try
      {
        if (msg == null || fieldName == null)
          return null;
        var matchedFields = msg.fields.Where(n => n.byteDescContent.ToUpper() == fieldName.ToUpper()).ToList();
        if (matchedFields.Count() > 1)
          return null;
        // Same lookup as the other getters. Output has no separators, and "-1" is returned when
        // the lookup throws.
        return dumpHeader(msg.content.Skip(calcolaOffsetIdentityField(msg, matchedFields[0].position)).Take(matchedFields[0].length).ToArray());
      }
      catch (Exception)
      {
        return "-1";
      }
    }

    /// <summary>
    /// getMessageStructure
    /// </summary>
    /// <returns>The <see cref="Message"/>.</returns>
    /// <param name="msg_name">
    /// msg_name
    /// </param>
    public Message getMessageStructure(string msg_name)
    {
      if (msg_name == null)
        return null;
      // The name is matched case-insensitively, and the first match wins.
      var x = DB.Where(t => t.name.ToUpper() == msg_name.ToUpper()).FirstOrDefault();


      if (x == null)
        return null;

      // i am cloning because i must not change the original structure
      Message newMessage = new Message();
      newMessage.name = x.name;
      newMessage.mclass = x.mclass;
      // Fields share the catalogue's list, so only content is separate per instance. Changes made
      // through fields reach the catalogue entry.
      newMessage.fields = x.fields;
      newMessage.destination = x.destination;
      newMessage.source = x.source;
      newMessage.content = generateSampleMessageContent(x.name);
      return newMessage;
    }

    /// <summary>
    /// Dispose wrapper
    /// </summary>
    public void Dispose()
    {
      log.Debug("Richiamato Dispose");
      try
      {
        //termino il token dalla coda
        tokenQueueWorkerSource.Cancel();
        tokenQueueWorkerSource.Dispose();
        log.Debug("Fermato QueueWorker");
      }
      catch (Exception ex)
      {
        log.Error("Errori in fase di dispose del QueueWorker", ex);
      }
    }
    #endregion
  }



}
