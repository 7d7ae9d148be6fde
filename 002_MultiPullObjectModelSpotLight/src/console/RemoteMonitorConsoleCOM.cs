/*
 * Turns a stream of raw bytes into typed messages by matching them against a table of message
 * definitions read through DbMessages for one actor and message class. Callers push bytes with
 * EnqueData into a synchronized queue, and a background task polls it every 100 ms. The task uses
 * each definition's identity bytes to pick a candidate, dequeues a complete message once all its
 * bytes are present, and raises onReceiveMessage for it. GuessMessageHelper holds the candidates
 * whose identity matched while the queue was still too short, and that state carries over between
 * polling cycles. Static helpers read and write single fields inside a message's content, using
 * offsets worked out from field positions and lengths.
 */
using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Collections;
using System.Linq;
using System.Reflection;
using System.Text;
using System.Timers;
using System.Xml.Serialization;

using log4net;
using log4net.Config;

using MultiPullMessage.db;
using MultiPullMessage.model;
using System.Threading;
using System.Threading.Tasks;

namespace MultiPullObjectModelSpotLight.console
{
    /// <summary>
    /// Owns a worker task, so callers must call Dispose to stop it.
    /// </summary>
    public class RemoteMonitorConsoleCOM : IDisposable
    {
        /// <summary>
        /// One logger shared by all instances of the class.
        /// </summary>
        private static readonly ILog log = LogManager.GetLogger(MethodBase.GetCurrentMethod().DeclaringType);
        private DbMessages DBF;
        /// <summary>
        /// Message definitions for the actor and class given to the constructor. It stays null if
        /// the constructor rejects its arguments.
        /// </summary>
        public ReadOnlyCollection<Message> DB;
        /// <summary>
        /// Each entry is a boxed byte, so every read casts back to byte. In this class EnqueData is
        /// the only code that enqueues and analyze_buffer is the only code that dequeues.
        /// </summary>
        private Queue recievedDataSyncdQ;
        /// <summary>
        /// Timeout in milliseconds for pending guesses, passed to checkForTimeExeced.
        /// </summary>
        private const int MAX_GUESS_MESSAGE_WAITING = 3000;
        /// <summary>
        /// Names of messages whose identity matched the bytes seen so far but could not yet be
        /// confirmed or consumed. While this is non-empty, the parser looks only at these messages.
        /// </summary>
        private GuessMessageHelper GuessMessage;

        /// <summary>
        /// Each early return below leaves DB unset and starts no worker. EnqueData needs the queue,
        /// and the queue exists only when startWorker is true and every check passes.
        /// </summary>
        public RemoteMonitorConsoleCOM(int actor_dest, int message_class, bool startWorker)
        {
            DBF = new DbMessages();
            GuessMessage = new GuessMessageHelper();

            if (!DBF.getActors().ContainsKey(actor_dest)) { log.Error("Attenzione : Il parametro actor_dest [" + actor_dest + "] non è stato riconosciuto. Impossibile proseguire"); return; }
            if (!DBF.getMessageClass().ContainsKey(message_class)) { log.Error("Attenzione : Il parametro message_class [" + message_class + "] non è stato riconosciuto. Impossibile proseguire"); return; }

            DB = DBF.getDB(actor_dest, message_class);

            if (null == DB || DB.Count() == 0) { log.Error("Attenzione : Non sono stati trovati messaggi nel DB. Impossibile proseguire"); return; }

            if (startWorker)
            {
                // The wrapper makes single calls thread-safe. Peek followed by Dequeue is still
                // safe here because only the worker removes items.
                recievedDataSyncdQ = Queue.Synchronized(new Queue());
                // The source is set by its field initializer, which runs before this constructor
                // body, so the token is ready here.
                tokenQueueWorker = tokenQueueWorkerSource.Token;
                QueueWorker = new Task(new Action(analyze_buffer), tokenQueueWorker);
                QueueWorker.Start();
            }
        }
        /// <summary>
        /// Cancelled in Dispose. The worker checks it once per polling cycle.
        /// </summary>
        private CancellationTokenSource tokenQueueWorkerSource = new CancellationTokenSource();
        private CancellationToken tokenQueueWorker;
        private Task QueueWorker;
        /// <summary>
        /// Raised on the worker task's thread, not on the caller's thread.
        /// </summary>
        public event EventHandler<ReceiveMessageEventArgs> onReceiveMessage;


        /// <summary>
        /// Enqueues the bytes one at a time. The worker may see only part of a buffer, and the
        /// guess logic then waits for the rest.
        /// </summary>
        public void EnqueData(byte[] Buffer)
        {
            log.Debug("Ricevuti dati da seriale");
            Buffer.ToList().ForEach(b => recievedDataSyncdQ.Enqueue(b));
        }

        /// <summary>
        /// Runs until cancellation, or until an exception reaches the outer catch. Each cycle
        /// drains the queue into zero or more whole messages and then raises their events.
        /// </summary>
        private void analyze_buffer()
        {
            log.Debug("QueueWorker avviato...");
            try
            {
                while (true)
                {
                    if (tokenQueueWorker.IsCancellationRequested)
                    {
                        log.Debug("QueueWorker : Richiesto stop del task");
                        break; ;
                    }

                    // Sets the polling rate, so bytes that arrive during the pause are handled
                    // together in the next pass.
                    Thread.Sleep(100);

                    List<Message> validMessages = new List<Message>();
                    int queueLenghtInValidate = 0;
                    try
                    {
                        while (true)
                        {
                            // An empty queue ends this pass. queueLenghtInValidate then stays 0,
                            // which blocks the timeout discard below.
                            if (recievedDataSyncdQ.Count == 0) { break; }

                            // Queue length when this attempt started. It is recorded with each new
                            // guess.
                            queueLenghtInValidate = recievedDataSyncdQ.Count;


                            log.Debug("lunghezza coda " + recievedDataSyncdQ.Count);

                            // The head byte is used only for the full scan. In guess mode it is
                            // checked through the identity comparison below.
                            byte byteToCompare = (byte)recievedDataSyncdQ.Peek();
                            List<Message> candidateMessages = new List<Message>();

                            // While guesses are pending, candidates come only from the guessed
                            // names, not from the byte at the head of the queue. A guess whose
                            // remaining identity bytes differ is dropped; the rest are cleared
                            // after a message is consumed or the wait times out.
                            if (GuessMessage.count() > 0)
                            {
                                candidateMessages.AddRange(
                                    (from d in DB
                                     join g in GuessMessage.getGuessMessageNames() on d.name equals g
                                     select d).ToList().AsReadOnly());
                                log.Debug("DB Utilizzata join con GuessMessage");
                            }
                            else
                            {
                                // A definition qualifies only if exactly one of its identity
                                // fields is at position 0 and has the head byte as its value.
                                candidateMessages.AddRange((from d in DB where (from f in d.fields where f.position == 0 && f.isIdentity == true && f.value == byteToCompare select f).Count() == 1 select d).ToList().AsReadOnly());
                                log.Debug("DB Utilizzata full scan");
                            }

                            // No definition can start with this byte, so it is dropped and the
                            // next byte becomes the head.
                            if ((from m in candidateMessages select m).Count() == 0)
                            {
                                log.Error("Trovato Byte 0 [" + recievedDataSyncdQ.Peek() + "] non previsto - eliminato dalla coda");
                                recievedDataSyncdQ.Dequeue();
                                continue; // cerco il byte di inizio di nuovo
                            }
                            else
                            {
                                if ((from m in candidateMessages select m).Count() > 0)
                                {
                                    log.Debug("Trovati n. " + (from m in candidateMessages select m).Count() + " messaggi candidati con byte 0 corrispondente. Continuo la selezione.");

                                    // Loops over a copy because candidateMessages is changed
                                    // inside the loop.
                                    foreach (var message in (from m in candidateMessages select m).ToList())
                                    {
                                        log.Debug("Inizio controllo identity su messaggio  " + message.name);

                                        // Expected identity values, in field order. Their byte
                                        // offsets are computed below.
                                        var ipotetichIdentityCode = (from m in message.fields where (m.isIdentity == true) select new { pos = m.position, val = m.value })
                                                .OrderBy(o => o.pos).ToArray();

                                        int maxLengthIdentity = (from p in message.fields where p.isIdentity == true select p.position).Max();

                                        List<byte> realIdentityCode = new List<byte>();

                                        foreach (var pp in ipotetichIdentityCode)
                                        {
                                            // Only the first byte of each identity field is read,
                                            // at that field's offset. Fields beyond the bytes
                                            // queued so far are skipped, so realIdentityCode can
                                            // be shorter than the expected list.
                                            if (recievedDataSyncdQ.Count > calcolaOffsetIdentityField(message, pp.pos))
                                            {
                                                realIdentityCode.Add((byte)recievedDataSyncdQ.ToArray()[calcolaOffsetIdentityField(message, pp.pos)]);
                                            }
                                        }

                                        // Compares the bytes read with the same number of leading
                                        // expected values. For example, identity values
                                        // {0x02,0x10} at positions 0 and 2, with a 1-byte field at
                                        // position 0 and a 2-byte field at position 1, put the
                                        // second identity byte at offset 3. With only 2 bytes
                                        // queued, only 0x02 is compared, it matches, and the
                                        // message becomes a guess.
                                        if (((IStructuralEquatable)realIdentityCode.ToArray()).Equals((from o in ipotetichIdentityCode.Take(realIdentityCode.Count()).OrderBy(o => o.pos) select o.val).ToArray(), StructuralComparisons.StructuralEqualityComparer))
                                        {
                                            if (realIdentityCode.Count() == ipotetichIdentityCode.Count())
                                            {
                                                log.Debug("Messaggio " + message.name + " mantenuto perchè identità corrisponde. Continuo la selezione");
                                            }
                                            else
                                            {
                                                log.Debug("Messaggio " + message.name + " eliminato perchè la coda non contiene byte a sufficienza per la verifica dell'indentità");
                                                // A partial match leaves the candidate list but is
                                                // remembered. The next pass then tests only the
                                                // guessed names.
                                                GuessMessage.addGuess(message.name, queueLenghtInValidate);
                                                candidateMessages.Remove(message);
                                            }
                                        }
                                        else
                                        {
                                            log.Debug("Messaggio " + message.name + " eliminato perchè il resto identità non corrisponde.");
                                            // A mismatch removes the message both as a candidate
                                            // and as a guess.
                                            candidateMessages.Remove(message);
                                            GuessMessage.removeGuess(message.name);
                                        }
                                    }
                                }
                                // The byte is dropped only when nothing matches and nothing is
                                // pending. If guesses remain, the checks below wait for more data.
                                if (GuessMessage.count() == 0 && (from m in candidateMessages select m).Count() == 0)
                                {
                                    log.Error("Scarto byte [" + recievedDataSyncdQ.Peek() + "] per nessun Guess e Nessun messaggio con identity verificata");
                                    recievedDataSyncdQ.Dequeue();
                                    continue;
                                }
                                else if ((from m in candidateMessages select m).Count() == 1)
                                {
                                    // A message's full size is the sum of its field lengths.
                                    int sizeOfMessageToConsume = (from fields in candidateMessages[0].fields select fields.length).Sum();
                                    if (recievedDataSyncdQ.Count >= sizeOfMessageToConsume)
                                    {
                                        Message msgToConsume = getMessageStructure(candidateMessages[0].name);
                                        // Dequeues exactly one message's bytes into a fresh copy
                                        // of the definition. The loop then goes on to parse any
                                        // bytes that remain.
                                        msgToConsume.content = Enumerable.Range(0, sizeOfMessageToConsume).Select(i => (byte)recievedDataSyncdQ.Dequeue()).ToArray();
                                        validMessages.Add(msgToConsume);
                                        GuessMessage.clear();
                                        log.Debug("Messaggio " + msgToConsume.name + " promosso per completa disponibilità nella coda del suo contenuto.");
                                        continue;
                                    }
                                    else
                                    {
                                        log.Debug("Messaggio " + candidateMessages[0].name + " scartato per parziale disponibilità nella coda del suo contenuto.");
                                        GuessMessage.addGuess(candidateMessages[0].name, queueLenghtInValidate);
                                        // Not enough bytes yet. The pass stops and the message
                                        // waits as a guess until a later cycle or the timeout.
                                        break;
                                    }
                                }
                                else
                                {
                                    // With several candidates, the one with the most identity
                                    // fields wins, and on a tie the first in list order wins. If
                                    // every candidate became a guess, the list is empty,
                                    // FirstOrDefault gives null, and the pass stops.
                                    var msgToKeep = (from fields in candidateMessages.AsEnumerable()
                                                     select new
                                                     {
                                                         name = fields.name,
                                                         count = (from b in fields.fields where b.isIdentity == true select b).Count()
                                                     }).OrderByDescending(x => x.count).FirstOrDefault();

                                    if (msgToKeep == null) { break; }

                                    int sizeOfMessageToConsume = (from fields in (from m in candidateMessages where m.name == msgToKeep.name select m).First().fields select fields.length).Sum();

                                    if (recievedDataSyncdQ.Count >= sizeOfMessageToConsume)
                                    {
                                        Message msgToConsume = getMessageStructure((from m in candidateMessages where m.name == msgToKeep.name select m).First().name);

                                        msgToConsume.content = Enumerable.Range(0, sizeOfMessageToConsume).Select(i => (byte)recievedDataSyncdQ.Dequeue()).ToArray();
                                        validMessages.Add(msgToConsume);
                                        GuessMessage.clear();
                                        log.Debug("Messaggio " + (from m in candidateMessages where m.name == msgToKeep.name select m).First().name + " promosso per completa disponibilità nella coda del suo contenuto.");
                                        continue;
                                    }
                                    else
                                    {
                                        log.Debug("Messaggio " + (from m in candidateMessages where m.name == msgToKeep.name select m).First().name + " scartato per parziale disponibilità nella coda del suo contenuto.");
                                        GuessMessage.addGuess((from m in candidateMessages where m.name == msgToKeep.name select m).First().name, queueLenghtInValidate);
                                        break;
                                    }
                                }
                            }
                        }

                        // If guesses have waited past MAX_GUESS_MESSAGE_WAITING with no message
                        // produced, one head byte is dropped and the guesses are cleared. This
                        // lets the parser resynchronise on a stream that will never complete.
                        if (validMessages.Count() == 0 && GuessMessage.checkForTimeExeced(MAX_GUESS_MESSAGE_WAITING) && queueLenghtInValidate > 0)
                        {
                            if (recievedDataSyncdQ.Count > 0)
                            {
                                byte data = (byte)recievedDataSyncdQ.Dequeue();
                                log.Debug("Coda Bloccata scarto byte : " + data);
                                GuessMessage.clear();
                            }
                        }

                        // Events fire only after the pass ends and on this thread, so a slow
                        // handler delays the next poll.
                        foreach (var message in validMessages)
                        {
                            ReceiveMessageEventArgs e = new ReceiveMessageEventArgs { message = message };
                            OnRaiseOnReceiveMessage(e);
                        }
                        validMessages.Clear();
                    }
                    catch (Exception e)
                    {
                        // An error here loses only the current pass, and the next cycle starts
                        // fresh.
                        log.Error("Errori durante l'analisi del buffer", e);
                    }
                }
            }
            catch (Exception e)
            {
                // Reached only from outside the inner try, and it ends the worker for good.
                log.Error("Errori durante l'analisi del buffer", e);
            }
        }

        /// <summary>
        /// funzione di servizio per il metodo analyze_buffer() - esegue raise dell'evento
        /// </summary>
        /// <param name="e"></param>
        protected virtual void OnRaiseOnReceiveMessage(ReceiveMessageEventArgs e)
        {
            // Copying the handler to a local keeps an unsubscribe on another thread from emptying
            // it between the null check and the call.
            EventHandler<ReceiveMessageEventArgs> raiseEvent = onReceiveMessage;
            log.Debug("notificato evento OnRaiseOnReceiveMessage");
            if (raiseEvent != null)
            {
                raiseEvent(this, e);
            }
        }

        /// <summary>
        /// Looks the message up by exact name in the unfiltered definitions from a new DbMessages.
        /// First throws if no definition has that name.
        /// </summary>
        public static int calcolaOffsetIdentityField(string msgName, int posFieldIdentityField)
        {
            DbMessages dbf = new DbMessages();
            int offset = 0;
            // Adds the lengths of the fields that come before the requested position.
            foreach (var field in (from f in (from mg in dbf.getDB() where mg.name == msgName select mg).First().fields orderby f.position select f))
            {
                if (field.position == posFieldIdentityField) { break; }
                offset += field.length;
            }
            return offset;
        }

        /// <summary>
        /// Offset of a field inside the content is the total length of all lower-position fields.
        /// Lengths {1,2,4} at positions 0, 1 and 2 give offset 3 for position 2. If the position is
        /// absent, the result is the full message length.
        /// </summary>
        public static int calcolaOffsetIdentityField(Message msg, int posFieldIdentityField)
        {
            int offset = 0;
            foreach (var field in (from f in msg.fields orderby f.position select f))
            {
                if (field.position == posFieldIdentityField) { break; }
                offset += field.length;
            }
            return offset;
        }

        /// <summary>
        /// Writes two uppercase hex digits per byte with no separator, because Trim removes the
        /// space the format adds. For example, {0x0A,0xFF} gives "0AFF".
        /// </summary>
        static public string dumpHeader(byte[] header)
        {
            StringBuilder sb = new StringBuilder();
            foreach (var b in header)
            {
                sb.Append(string.Format("{0:X2} ", b).Trim());
            }
            return sb.ToString();
        }

        /// <summary>
        /// Writes decimal values, each followed by a comma, so {1,2} gives "1,2,".
        /// </summary>
        static private string dumpHeader(int[] header)
        {
            StringBuilder sb = new StringBuilder();
            foreach (var b in header)
            {
                sb.Append(b + ",");
            }
            return sb.ToString();
        }

        /// <summary>
        /// Builds a template by repeating each field's value over its length, in position order. A
        /// field with value 0x02 and length 2 adds 02 02.
        /// </summary>
        public byte[] generateSampleMessageContent(string msg_name)
        {
            List<byte> ret = new List<byte>();
            // Lookup is case-sensitive and limited to DB. An unknown name returns null.
            var msg = (from m in DB where m.name == msg_name select m).FirstOrDefault();

            if (msg == null) { return null; }

            foreach (var field in (from p in msg.fields orderby p.position select p))
            {
                for (int i = 0; i < field.length; i++)
                {
                    ret.Add(field.value);
                }
            }
            return ret.ToArray();
        }
        /// <summary>
        /// Returns the raw bytes of the field whose byteDescContent matches fieldName, ignoring
        /// case. More than one match gives null. With no match, fields[0] throws, and there is no
        /// catch here.
        /// </summary>
        static public byte[] getFieldValueAsBytes(Message msg, string fieldName)
        {
            if ((msg == null) || (fieldName == null)) return null;
            var fields = ((from n in msg.fields where n.byteDescContent.ToUpper() == fieldName.ToUpper() select n).ToList());

            if (fields.Count() > 1) return null;

            return (from contentBytes in msg.content
                    select contentBytes).Skip(calcolaOffsetIdentityField(msg, fields[0].position)).Take(fields[0].length).ToArray();
        }

        /// <summary>
        /// Decodes the field slice as UTF-8, turns NUL characters into spaces and trims. Any
        /// exception, including no matching field, returns "-1".
        /// </summary>
        static public string getFieldValueAsString(Message msg, string fieldName)
        {
            try
            {
                if ((msg == null) || (fieldName == null)) return null;
                var fields = ((from n in msg.fields where n.byteDescContent.ToUpper() == fieldName.ToUpper() select n).ToList());

                if (fields.Count() > 1) return null;

                return Encoding.UTF8.GetString(
                    (from contentBytes in msg.content
                     select contentBytes).Skip(calcolaOffsetIdentityField(msg, fields[0].position)).Take(fields[0].length).ToArray()).Replace((char)0, ' ').Trim();
            }
            catch (Exception) { return "-1"; }
        }

        /// <summary>
        /// Drops zero bytes and maps each other byte to the character with the same code.
        /// </summary>
        static private string bytesToString(byte[] data)
        {
            string ret = "";
            for (int i = 0; i < data.Length; i++)
            {
                if (data[i] != 0)
                    ret += ((char)data[i]).ToString();
            }
            return ret;
        }

        /// <summary>
        /// Reads a 1-byte field as its raw value. Longer fields are read as one decimal digit per
        /// byte, so bytes {1,2,3} give 123, and {10,5} gives 105 because bytes are not limited to
        /// 0–9. More than one match returns -1, and any exception returns 0.
        /// </summary>
        static public int getFieldValueAsInt(Message msg, string fieldName)
        {

            try
            {
                if ((msg == null) || (fieldName == null)) return 0;

                List<Field> fields = new List<Field>();
                fields = ((from n in msg.fields where n.byteDescContent.ToUpper() == fieldName.ToUpper() select n).ToList());

                if (fields.Count() > 1) return -1;
                if (fields.First().length == 1) { return (from contentBytes in msg.content select contentBytes).Skip(calcolaOffsetIdentityField(msg, fields[0].position)).Take(fields[0].length).ToArray()[0]; }
                else
                {
                    double retVal = 0;
                    for (int i = 0; i < fields.First().length; i++)
                    {
                        retVal += (from contentBytes in msg.content select contentBytes).Skip(calcolaOffsetIdentityField(msg, fields[0].position)).Take(fields[0].length).ToArray()[i] * Math.Pow(10.0, (fields.First().length - (i + 1)));
                    }
                    return (int)retVal;
                }
            }
            catch (Exception) { return 0; }
        }

        /// <summary>
        /// Assegna il value per il fieldName del messaggio dato e restituisce un array di byte da utilizzare
        /// poi nella send
        /// fieldValue deve essere in formato ASCII es "KO"
        /// </summary>
        /// 
        static public byte[] setFieldValue(Message msg, string fieldName, string fieldValue, bool asMPInt = false)
        {
            // Returns a new content array and leaves msg.content as it was.
            if ((msg == null) || (fieldName == null) || (fieldValue == null)) return null;

            byte[] fieldValToAdd;
            var field = (from n in msg.fields where n.byteDescContent.ToUpper() == fieldName.ToUpper() select n).ToList();

            if (field.Count() > 1) return null;

            // With asMPInt, the text is stored as numbers: a single byte for 1-byte fields,
            // otherwise one digit value per byte.
            if (asMPInt)
            {
                if (field[0].length == 1)
                {
                    fieldValToAdd = new byte[1];
                    int fieldValueAsIntegerNumber = 0;
                    // Only the low 8 bits are kept, so "300" stores 44. Text that is not a number
                    // stores 0.
                    if (int.TryParse(fieldValue, out fieldValueAsIntegerNumber))
                    {
                        fieldValToAdd[0] = (byte)fieldValueAsIntegerNumber;
                    }
                    else
                    {
                        fieldValToAdd[0] = (byte)0;
                    }
                }
                else
                {
                    // Each character becomes its digit value, and characters that are not numbers
                    // become 0, so "KO" gives {0,0}.
                    fieldValToAdd = new byte[fieldValue.Length];
                    for (int j = 0; j < fieldValue.Length; j++)
                    {
                        int val = 0;
                        if (char.IsNumber(fieldValue[j]))
                            val = (int)char.GetNumericValue(fieldValue[j]);
                        fieldValToAdd[j] = (byte)val;
                    }

                    // eventuale padding sx con zero per completezza quando il payload e' piu corto
                    if (fieldValToAdd.Length < ((from f in field select f).First().length))
                    {
                        // Pads on the left with zeros to the field length, so "42" in a 4-byte
                        // field becomes {0,0,4,2}.
                        byte[] arrayPadSxZero = new byte[((from f in field select f).First().length)];

                        (from f in arrayPadSxZero select f).ToList().ForEach(t => { t = 0; });
                        var offset = ((from f in field select f).First().length - fieldValToAdd.Length);
                        fieldValToAdd.CopyTo(arrayPadSxZero, (offset));
                        fieldValToAdd = arrayPadSxZero;
                    }
                }
            }
            else
            {
                // Without asMPInt, the text is stored as its UTF-8 bytes. These can be shorter
                // than the field.
                fieldValToAdd = Encoding.UTF8.GetBytes(fieldValue);
            }

            // Bytes beyond the field length are cut from the right, so the leftmost bytes are
            // kept.
            if (fieldValToAdd.Length > field[0].length) { fieldValToAdd = (from f in fieldValToAdd select f).Take(field[0].length).ToArray(); }

            // Joins the content before the field, the new bytes, and the content after them up to
            // the total message length. A value shorter than the field keeps the old bytes after
            // it, so setting "KO" in a 4-byte field holding "ABCD" gives "KOCD".
            return (((from f in msg.content select f).Take(calcolaOffsetIdentityField(msg, field[0].position)).Concat(fieldValToAdd)
                .Concat(((from f in msg.content select f).Skip(calcolaOffsetIdentityField(msg, field[0].position) + fieldValToAdd.Length).Take(((from f in msg.fields select f).Sum(t => t.length) - (calcolaOffsetIdentityField(msg, field[0].position) + fieldValToAdd.Length))).ToArray())).ToArray()));
        }

        /// <summary>
        /// Hex form of the field slice, produced by dumpHeader. Errors return "-1", and more than
        /// one match returns null.
        /// </summary>
        static public string getFieldValueAsHexString(Message msg, string fieldName)
        {
            try
            {
                if ((msg == null) || (fieldName == null)) return null;
                var fields = ((from n in msg.fields where n.byteDescContent.ToUpper() == fieldName.ToUpper() select n).ToList());

                if (fields.Count() > 1) return null;

                return (dumpHeader((from contentBytes in msg.content select contentBytes).Skip(calcolaOffsetIdentityField(msg, fields[0].position)).Take(fields[0].length).ToArray()));
            }
            catch (Exception) { return "-1"; }
        }

        /// <summary>
        /// restituisce la struttura del messaggio Richiesto
        /// </summary>
        /// <returns></returns>
        public Message getMessageStructure(string msg_name)
        {
            if (msg_name == null) return null;
            // The name is matched without regard to case.
            Message message = (from t in DB where t.name.ToUpper() == msg_name.ToUpper() select t).FirstOrDefault();
            if (message == null) return null;

            // A new Message carrying the definition's header values. Only its content is built
            // fresh here, which the parser then overwrites.
            Message messageCopy = new Message();
            messageCopy.name = message.name;
            messageCopy.mclass = message.mclass;
            messageCopy.fields = message.fields;
            messageCopy.destination = message.destination;
            messageCopy.source = message.source;
            // Passes the stored name rather than msg_name, because generateSampleMessageContent
            // matches names case-sensitively.
            messageCopy.content = generateSampleMessageContent(message.name);

            return messageCopy;
        }

        /// <summary>
        /// Signals the worker and returns at once without waiting for the task. The worker stops at
        /// the top of its next cycle, after the current pass ends.
        /// </summary>
        public void Dispose()
        {
            log.Debug("Richiamato Dispose");

            try
            {
                // The source is created by its field initializer, so this also works when the
                // constructor returned early and no worker was started.
                tokenQueueWorkerSource.Cancel();
                tokenQueueWorkerSource.Dispose();
                log.Debug("Fermato QueueWorker");
            }
            catch (Exception ex)
            {
                log.Error("Errori in fase di dispose del QueueWorker", ex);
            }
        }
    }
}
