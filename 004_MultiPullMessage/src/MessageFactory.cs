/*
 * Turns a byte stream into typed protocol messages, using message definitions loaded for one
 * destination actor and one message class. The constructor fills DB and creates the receive queue,
 * and analyze_buffer appends each incoming buffer to that queue. It then repeatedly matches the
 * head of the queue against the identity bytes of each definition, consuming whole messages and
 * keeping incomplete ones queued for the next call. The static helpers locate a field by summing
 * the lengths of the fields that come before it, so they can read or rewrite its bytes inside
 * Message.content. chekDB validates the definitions and then feeds synthetic samples of every
 * message through analyze_buffer, which uses the same queue.
 */
using MultiPullMessage.db;
using MultiPullMessage.model;
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;
using System.Text;
using log4net;
using System.Reflection;

namespace MultiPullMessage
{
    public class MessageFactory
    {
        /// <summary>
        /// One logger per class, named after the declaring type.
        /// </summary>
        private static readonly ILog log = LogManager.GetLogger(MethodBase.GetCurrentMethod().DeclaringType);
        /// <summary>
        /// Message definitions for the actor and class chosen in the constructor. The field stays
        /// null when either parameter is unknown, and every lookup, sample and parse below reads
        /// from it.
        /// </summary>
        public ReadOnlyCollection<Message> DB;
        /// <summary>
        /// Bytes received but not yet consumed. They persist across analyze_buffer calls, so a
        /// message split over two buffers is completed on the second call. The queue is null when
        /// construction stopped early.
        /// </summary>
        private Queue<byte> recievedData;
        /// <summary>
        /// Serialises analyze_buffer, so that concurrent callers cannot interleave their enqueues
        /// and dequeues on the shared queue.
        /// </summary>
        private object thisLock = new Object();
        /// <summary>
        /// Set during a parse when a candidate may still match but the queue holds too few bytes.
        /// It stops the loop and leaves the remaining bytes queued for the next call.
        /// </summary>
        private bool GuessMessagge = false;
        private readonly DbMessages DBF;

        /// <summary>
        /// Each failed check logs and returns early, leaving DB and the queue null. The object is
        /// still constructed, so a caller has to check DB before using it.
        /// </summary>
        public MessageFactory(int actor_dest,int message_class)
        {
            log.Debug("Inizio");
            DBF = new DbMessages();
            if(!DBF.getActors().ContainsKey(actor_dest))
            {
                log.Error("Attenzione : Il parametro actor_dest [" + actor_dest + "] non è stato riconosciuto. Impossibile proseguire");
                return;
            }
            if (!DBF.getMessageClass().ContainsKey(message_class))
            {
                log.Error("Attenzione : Il parametro message_class [" + message_class + "] non è stato riconosciuto. Impossibile proseguire");
                return;
            }
            log.Debug("Predispongo il DB messaggi per  " + DBF.getActors()[actor_dest] + " con per classe messaggi " + DBF.getMessageClass()[message_class] + ".");
            DB = DBF.getDB(actor_dest,message_class);
            // An empty definition set would make every incoming byte unrecognised, so construction
            // stops before the queue is created.
            if (DB == null || DB.Count() == 0 )
            {
                log.Error("Attenzione : Non sono stati trovati messaggi nel DB. Impossibile proseguire");
                return;
            }
            recievedData = new Queue<byte>();
            log.Debug("Inizializzato DB e Coda");
        }



        /// <summary>
        /// Returns the messages completed by this buffer together with whatever bytes earlier calls
        /// left queued. An empty list means no message is complete yet. A null result means the
        /// buffer was empty, or something threw inside the try, for example a null Buffer or a
        /// queue that was never created.
        /// </summary>
        public List<Message> analyze_buffer(byte[] Buffer)
        {
            lock (thisLock)
            {
                // Reset on every call, so that a wait flagged by the previous buffer does not stop
                // parsing of the new data.
                GuessMessagge = false;
                try
                {
                    // An empty buffer returns null without examining bytes left queued by earlier
                    // calls.
                    if (Buffer.Length == 0 )
                    {
                        log.Debug("Passato buffer vuoto");
                        return null;	
                    }
                    var returnValue = new List<Message>();
                    byte headByte;

                    // New bytes go to the tail, behind any partial message already queued, so the
                    // stream order is preserved.
                    Buffer.ToList().ForEach(b =>recievedData.Enqueue(b));
                    log.Debug("Accodati " + Buffer.Length + " bytes");
                    log.Debug(dumpHeader(Buffer));

                    // Each pass either consumes one complete message, drops one byte, or stops.
                    // The loop ends when the queue is empty or when a candidate needs more data.
                    while (true)
                    {
                        if (recievedData.Count == 0 ) break;
                        log.Debug("lunghezza coda " + recievedData.Count);
                        // Peek, not Dequeue: the head byte stays in place, because it belongs to
                        // the message that may be consumed.
                        headByte = recievedData.Peek();
         
                        var msgFilter = new List<Message>();
                        // Candidates are definitions with exactly one identity field at position 0
                        // whose value equals the head byte. A definition with two such fields is
                        // never selected.
                        msgFilter.AddRange(DB.Where(d => d.fields.Where(f => f.position == 0 && f.isIdentity && f.value == headByte).Count() == 1).ToList().AsReadOnly());
                        if (msgFilter.Count() == 0)
                        {
                            // A head byte that starts no known message is dropped, and the next
                            // byte becomes the head, which resynchronises the stream.
                            recievedData.Dequeue();
                            log.Error("Trovato Byte 0 non previsto - eliminato dalla coda");
                        }
                        else
                        {
                            if (msgFilter.Count() > 0)
                            {
                                log.Debug("Trovati n. "+msgFilter.Count()+" messaggi candidati con byte 0 corrispondente. Continuo la selezione.");
                                // The loop walks a copy of the list, so removing a candidate from
                                // msgFilter inside it does not invalidate the enumeration.
                                foreach (Message msg in msgFilter.ToList() )
                                {
                                    log.Debug("Inizio controllo identity su messaggio  " + msg.name);
                                    // Identity positions and expected byte values, sorted by
                                    // position, so they line up with the bytes collected below.
                                    var idFieldsVal = msg.fields.Where(m => m.isIdentity == true).Select(m => new { pos = m.position, val = m.value }).OrderBy(o => o.pos).ToArray();
                                    var currentIdentityBytes = new List<byte>();
                                    foreach (var ids in idFieldsVal)
                                    {
                                        // The byte offset is the sum of the lengths of all earlier
                                        // fields. Example: fields at positions 0, 1 and 2 with
                                        // lengths 1, 2 and 1 put the position 2 identity at offset
                                        // 3. That byte is read only if the queue holds more than 3
                                        // bytes. Offsets grow with position, so the collected
                                        // bytes always form a prefix of the identity.
                                        if (recievedData.Count() > calcolaOffsetIdentityField(msg, ids.pos)) currentIdentityBytes.Add(recievedData.ToArray()[calcolaOffsetIdentityField(msg, ids.pos)]);
                                    }
                                    // Compares the collected bytes with the same number of
                                    // expected values. A wrong byte rules the candidate out, while
                                    // a short but matching prefix leaves open whether it will
                                    // match.
                                    if (((IStructuralEquatable)currentIdentityBytes.ToArray()).Equals(idFieldsVal.Take(currentIdentityBytes.Count()).OrderBy(o => o.pos).Select(t => t.val).ToArray(), StructuralComparisons.StructuralEqualityComparer))
                                    {
                                        // Example: with 3 bytes queued and identities at offsets 0
                                        // and 3, only the first byte is collected. Its count of 1
                                        // is not 2, so the candidate is dropped and the wait flag
                                        // is set.
                                        if (currentIdentityBytes.Count() == idFieldsVal.Count())
                                        {
                                            log.Debug("Messaggio " + msg.name + " mantenuto perchè identità corrisponde. Continuo la selezione");
                                        }
                                        else
                                        {
                                            log.Debug("Messaggio " + msg.name + " eliminato perchè la coda non contiene byte a sufficienza per la verifica dell'indentità");
                                            // Any candidate that might still match once more bytes
                                            // arrive makes the whole parse wait, even if another
                                            // candidate already matched fully.
                                            GuessMessagge = true;
                                            msgFilter.Remove(msg);
                                        }
                                    }
                                    else
                                    {
                                        log.Debug("Messaggio " + msg.name + " eliminato perchè il resto identità non corrisponde.");
                                        msgFilter.Remove(msg);
                                    }
                                }
                            }
                            // Stops before consuming anything, so the head byte and the bytes
                            // after it stay queued for the next buffer.
                            if (GuessMessagge)
                            {
                                break;
                            }

                            // A single survivor is consumed only once all of its bytes are
                            // present. Its total length is the sum of its field lengths.
                            if (msgFilter.Count() == 1)
                            {
                                int length = msgFilter[0].fields.Select(t => t.length).Sum();
                                if (recievedData.Count >= length)
                                {
                                    var msgToConsume = getMessageStructure(msgFilter[0].name);
                                    // Dequeues exactly length bytes into content, replacing the
                                    // sample bytes set by getMessageStructure. The next loop pass
                                    // starts at the byte that follows this message.
                                    msgToConsume.content = Enumerable.Range(0, length).Select(i => recievedData.Dequeue()).ToArray();
                                    returnValue.Add(msgToConsume);
                                    log.Debug("Messaggio " + msgToConsume.name + " promosso per completa disponibilità nella coda del suo contenuto.");
                                }
                                else
                                {
                                    log.Debug("Messaggio " + msgFilter[0].name + " scartato per parziale disponibilità nella coda del suo contenuto.");
                                    // The full length is not available yet, so the parse waits
                                    // without consuming anything.
                                    GuessMessagge=true;
                                    break;
                                }
                            }
                            else
                            {
                                //Raggio alla ricerca della chiave con valore più alto calcolata come : max (n. identity per tutti i messaggi da valutare)
                                var msgToKeep = msgFilter.AsEnumerable().Select(fields => new { name = fields.name, count = fields.fields.Where(b => b.isIdentity == true).Count() }).OrderByDescending(x => x.count).FirstOrDefault();
                                // msgToKeep is null only when every candidate was eliminated,
                                // because the first byte matched but a later identity byte did
                                // not. That head byte is then dropped. With two or more survivors,
                                // the one with the most identity fields wins. OrderByDescending is
                                // stable, so ties go to the earliest in DB order.
                                if (msgToKeep == null)
                                {
                                    recievedData.Dequeue();
                                    log.Error("Trovato Byte 0 con identità non corrispondente - eliminato dalla coda");
                                    continue;
                                }
                                // The chosen definition is looked up again by name to get its
                                // total length. If names repeat in DB, the first with that name is
                                // used.
                                int length = msgFilter.Where(m => m.name == msgToKeep.name).First().fields.Select(t => t.length).Sum();
                                if (recievedData.Count >= length)
                                {
                                    var msgToConsume = getMessageStructure((msgFilter.Where(m => m.name == msgToKeep.name)).First().name);
                                    msgToConsume.content = Enumerable.Range(0, length).Select(i => recievedData.Dequeue()).ToArray();
                                    returnValue.Add(msgToConsume);
                                    log.Debug("Messaggio " + msgFilter.Where(m => m.name == msgToKeep.name).First().name + " promosso per completa disponibilità nella coda del suo contenuto.");
                                }
                                else
                                {
                                    log.Debug("Messaggio " + msgFilter.Where(m => m.name == msgToKeep.name).First().name + " scartato per parziale disponibilità nella coda del suo contenuto.");
                                    GuessMessagge = true;
                                    break;
                                }
                            }
                        }
                                                  
                    }
                    if(returnValue.Count() == 0 && !GuessMessagge && recievedData.Count()>0 ) log.Debug("Coda Bloccata scarto byte : " + recievedData.Dequeue());
                    return returnValue;
                }
                catch(Exception ex)
                {
                    // Any exception is logged at debug level and returned as null. Messages
                    // already dequeued in this call are not returned, and their bytes are gone
                    // from the queue.
                    log.Debug("Errori durante l'analisi del buffer", ex);
                    return null;
                }
         
            }
        }

        /// <summary>
        /// Same offset rule as the Message overload, but applied to the first definition with this
        /// exact name from a freshly created DbMessages and its parameterless getDB, not to this
        /// instance's DB. An unknown name makes First throw.
        /// </summary>
        public static int calcolaOffsetIdentityField(string msgName, int posFieldIdentityField)
        {
            DbMessages dbf = new DbMessages();
            int returnValue = 0;
            foreach (Field f in dbf.getDB().Where(m => m.name == msgName).First().fields.OrderBy(p => p.position))
            {
                // The requested field's own length is not added, so the result is its starting
                // byte. If the position is not found, the result is the message's total length.
                if (f.position == posFieldIdentityField) break;
                returnValue += f.length;
            }
            return returnValue;
        }

        /// <summary>
        /// Byte offset of the field at the given position: the summed lengths of all fields with a
        /// lower position. Example: lengths 1, 2 and 1 at positions 0, 1 and 2 give 0, 1 and 3.
        /// Every field read and write below relies on this.
        /// </summary>
        public static int calcolaOffsetIdentityField(Message msg, int posFieldIdentityField)
        {
             int returnValue = 0;
             // Sorting by position, not list order, keeps the offsets right when fields are stored
             // out of order.
             foreach (Field f in msg.fields.OrderBy(p => p.position))
            {
                if (f.position == posFieldIdentityField) break;
                returnValue += f.length;
            }
            return returnValue;
        }

        public  static string dumpHeader(byte[] header)
        {
            StringBuilder sb = new StringBuilder();
            // Each byte becomes two uppercase hex digits. Trim removes the space from the format,
            // so no separators remain: {0x0A, 0xFF} gives "0AFF".
            foreach (byte b in header)
                sb.Append(String.Format("{0:X2} ", b).Trim());
            return sb.ToString();
        }

        /// <summary>
        /// Builds a sample message by repeating each field's fixed value across its length.
        /// Example: fields (length 1, value 0x02), (length 2, value 0), (length 1, value 0x05) give
        /// 02 00 00 05. The name lookup is case-sensitive, and an unknown name returns null.
        /// </summary>
        public byte[] generateSampleMessageContent(string msg_name)
        {
            var returnValue = new List<byte>();
            Message Msg = DB.Where(m => m.name == msg_name).FirstOrDefault();
            if (Msg == null) return null;
            // Position order matches the offsets used by the parser, so the identity bytes land
            // where analyze_buffer expects them.
            foreach (Field F in Msg.fields.OrderBy(p => p.position))
            {
                for (int i = 0; i < F.length; i++)
                {
                    returnValue.Add(F.value);
                }
            }
            return returnValue.ToArray();
        }

        /// <summary>
        /// Runs every check in turn, and the checks never stop early. Each check appends its
        /// heading and one line per failure, and the report is returned as text. The final check
        /// calls analyze_buffer, so it takes the lock and parses through the shared queue. Any
        /// bytes it does not consume stay queued for later real traffic.
        /// </summary>
        public string chekDB()
        {
            var returnMsg = new StringBuilder();

            // A zero identity value would be indistinguishable from the zero padding that samples
            // use in non-identity fields.
            log.Debug("Check 1 controllo se ci sono messaggi con field di tipo indentity aventi il fixed value = 0x00");
            returnMsg.AppendLine("Check 1 controllo se ci sono messaggi con field di tipo indentity aventi il fixed value = 0x00");
    
            foreach (Message msg in DB)
            {
                var errif1 = msg.fields.Where(f => f.isIdentity == true && f.value == 0).Count();
                if (errif1 > 0)
                {
                    log.Debug("Check 1 non superato per  messaggio " + msg.name);
                    returnMsg.AppendLine("Check 1 non superato per  messaggio " + msg.name);
                }
                    
            }

            log.Debug("Check 2 controllo se ci sono messaggi con field di tipo non indentity aventi il fixed value != 0x00");
            returnMsg.AppendLine("Check 2 controllo se ci sono messaggi con field di tipo non indentity aventi il fixed value != 0x00");

            foreach (Message msg in DB)
            {
                // Non-identity fields are expected to be 0, since generateSampleMessageContent
                // writes that value into sample payloads.
                var errif2 = msg.fields.Where(f => f.isIdentity == false && f.value != 0).Count();
                if (errif2 > 0)
                {
                    log.Debug("Check 2 non superato per  messaggio " + msg.name);
                    returnMsg.AppendLine("Check 2 non superato per  messaggio " + msg.name);
                }
            }

            log.Debug("Check 3 controllo se ci sono messaggi con lo stesso nome");
            returnMsg.AppendLine("Check 3 controllo se ci sono messaggi con lo stesso nome");
            // Duplicate names matter because getMessageStructure and the offset helpers take only
            // the first message with a given name.
            var chkDups3 = DB.GroupBy(d => d.name)
                    .Where(grp => grp.Count() > 1)
                    .Select(grp => grp.Key);
            foreach (string key in chkDups3)
            {
                log.Debug("Check 3 non superato per  messaggio " + key);
                returnMsg.AppendLine("Check 3 non superato per  messaggio " + key);
            }

            log.Debug("Check 4 controllo se ci sono messaggi aventi campi con sequenza posizione doppia");
            returnMsg.AppendLine("Check 4 controllo se ci sono messaggi aventi campi con sequenza posizione doppia");
            foreach (Message msg in DB)
            {
                // One report line is written per duplicated position, so a message can appear more
                // than once.
                var chkDups4 = msg.fields.GroupBy(f => f.position)
                               .Where(grp => grp.Count() > 1)
                               .Select(grp => grp.Key);
                foreach (int key in chkDups4)
                {
                    log.Debug("Check 4 non superato per  messaggio " + msg.name);
                    returnMsg.AppendLine("Check 4 non superato per  messaggio " + msg.name);
                }
            }


            log.Debug("Check 5 controllo se ci sono messaggi aventi campi con sequenza posizione non ordinata");
            returnMsg.AppendLine("Check 5 controllo se ci sono messaggi aventi campi con sequenza posizione non ordinata");
    
            foreach (Message msg in DB)
            {
                // Passes only when the sorted positions are exactly 0, 1, …, n-1. Example:
                // positions {0, 2, 1} pass, while {0, 1, 3} or {1, 2} fail.
                int[] test = new int[msg.fields.Count()];
                for (int i = 0; i < test.Length; i++)
                {
                    test[i] = i;
                }

                // A gap or a repeat in the positions breaks the offset sums used by every field
                // accessor.
                var test2 = msg.fields.OrderBy(o => o.position).Select(p => p.position).ToArray();
                if (!((IStructuralEquatable)test).Equals(test2, StructuralComparisons.StructuralEqualityComparer))
                {
                    log.Debug("Check 5 non superato per  messaggio " + msg.name);
                    returnMsg.AppendLine("Check 5 non superato per  messaggio " + msg.name);
                }
                    
            }


            log.Debug("Check 6 controllo che le sequenze delle id entity partano tutte da position 0");
            returnMsg.AppendLine("Check 6 controllo che le sequenze delle id entity partano tutte da position 0");

            // Messages with no identity fields are skipped here; Check 8 reports them.
            foreach (Message m in  DB.Where(d => d.fields.Any(t => t.isIdentity) && d.fields.Where(t => t.isIdentity).Min(m => m.position) > 0))
            {
                log.Debug("Check 6 non superato per  messaggio " + m.name);
                returnMsg.AppendLine("Check 6 non superato per  messaggio " + m.name);
            }

            log.Debug("Check 7 controllo che la lunghezza delle identity siano sempre di un byte");
            returnMsg.AppendLine("Check 7 controllo che la lunghezza delle identity siano sempre di un byte");

            // The parser reads one byte per identity field, so a longer identity field would be
            // compared on its first byte only.
            foreach (Message m in  DB.Where(d => d.fields.Where(t => t.isIdentity == true && t.length != 1).Count() > 0))
            {
                log.Debug("Check 7 non superato per  messaggio " + m.name);
                returnMsg.AppendLine("Check 7 non superato per  messaggio " + m.name);
            }

            log.Debug("Check 8 controllo che il messaggio abbia almeno un campo con identity = true");
            returnMsg.AppendLine("Check 8 controllo che il messaggio abbia almeno un campo con identity = true");

            // A message without identity fields can never be chosen as a candidate in
            // analyze_buffer.
            foreach (Message m in DB.Where(d => d.fields.Where(t => t.isIdentity == true).Count() == 0))
            {
                log.Debug("Check 8 non superato per  messaggio " + m.name);
                returnMsg.AppendLine("Check 8 non superato per  messaggio " + m.name);
            }

            log.Debug("Check 9 controllo che non ci siano campi con nome uguale");
            returnMsg.AppendLine("Check 9 controllo che non ci siano campi con nome uguale");

            foreach (Message msg in DB)
            {
                // Despite the heading, duplicates are detected on byteDescContent, the key that
                // the get/set field helpers look up. One line is written per duplicated key.
                var chkDups9 = msg.fields.GroupBy(f => f.byteDescContent)
                               .Where(grp => grp.Count() > 1)
                               .Select(grp => grp.Key);
                foreach (string key in chkDups9)
                {
                    log.Debug("Check 9 non superato per  messaggio " + msg.name);
                    returnMsg.AppendLine("Check 9 non superato per  messaggio " + msg.name);
                }
            }



            log.Debug("Check 10  controllo che non ci siano chiavi deboli ovvero che il messaggi non abbiamo una parte della chiave in comune con un altro messaggio di lunghezza superiore o ugale");
            returnMsg.AppendLine("Check 10  controllo che non ci siano chiavi deboli ovvero che il messaggi non abbiamo una parte della chiave in comune con un altro messaggio di lunghezza superiore o uguale");



			// For each ordered pair of differently named messages, reports msgCompareTo when its
			// identity sequence is a prefix of msgToCheck's identity sequence, in both position
			// and value, and its total length is not greater.
			foreach (var msgCompareTo in DB)
			{
				int msgCompareToLength = msgCompareTo.fields.Select(t => t.length).Sum();
				var msgCompareToIdList = msgCompareTo.fields.Where(k => k.isIdentity == true).ToList().OrderBy(o => o.position).ToList();


				foreach (var msgToCheck in DB.Where(m => m.name != msgCompareTo.name))
				{
					int reliable = 0;
					int msgToCheckLength = msgToCheck.fields.Select(t => t.length).Sum();
					var msgToCheckIdList = msgToCheck.fields.Where(k => k.isIdentity == true).ToList().OrderBy(o => o.position).ToList();


					// msgToCheck must have at least as many identity fields, so indexing it up to
					// msgCompareTo's count stays in range.
					if (msgToCheckIdList.Count < msgCompareToIdList.Count) continue;

					// Counts identities that agree index by index, after both lists have been
					// sorted by position. Example: ids (0:0x02) against (0:0x02, 2:0x05) gives
					// reliable = 1, which equals the count of 1.
					for (int i = 0; i < msgCompareToIdList.Count(); i++)
					{
						if (msgCompareToIdList[i].position == msgToCheckIdList[i].position && msgCompareToIdList[i].value == msgToCheckIdList[i].value) reliable++;
					}

					// Equal identity sets in both directions are reported twice, once for each
					// ordering of the pair.
					if (reliable == msgCompareToIdList.Count && msgCompareToLength <= msgToCheckLength)
					{
						log.Debug("Check 10 non superato per  messaggio tra " + msgCompareTo.name + " e " + msgToCheck.name);
						returnMsg.AppendLine("Check 10 non superato per  messaggio tra " + msgCompareTo.name + " e " + msgToCheck.name);
					}
				}


			}

			log.Debug("Check Analyze FINAL controllo che analizzado tutti i messaggi inviati contemporaneamente su singolo array questi siano riconosciuti senza errori");
            returnMsg.AppendLine("Check Analyze FINAL controllo che analizzado tutti i messaggi inviati contemporaneamente su singolo array questi siano riconosciuti senza errori");


            // Concatenates the sample of every message, each followed by the same three filler
            // bytes. The parse must then skip those bytes as unmatched heads.
            byte[] bufferToAnalyze = new byte[0]; ;

            foreach (Message msg in DB)
            {
                bufferToAnalyze = bufferToAnalyze.Concat(generateSampleMessageContent(msg.name).ToArray()).Concat(new byte[] { 0x13, 0x17,0x32 }).ToArray();
            }

            int countOriginal = DB.Count();
            // Every sample should come back as one message. A null result or a different count
            // marks the check as failed.
            var recheck = analyze_buffer(bufferToAnalyze);
            if (recheck == null)
            {
                log.Debug("Check Analyze FINAL controllo NON SUPERATO");
                returnMsg.AppendLine("Check Analyze FINAL controllo NON SUPERATO");
                return returnMsg.ToString();
            }
            if(countOriginal != recheck.Count())
            {
                log.Debug("Check Analyze FINAL controllo NON SUPERATO");
                returnMsg.AppendLine("Check Analyze FINAL controllo NON SUPERATO");
                return returnMsg.ToString();
            }
            return returnMsg.ToString();
        }

        /// <summary>
        /// Returns the raw bytes of the field whose byteDescContent matches fieldName, ignoring
        /// case. Null inputs or a duplicated name return null.
        /// </summary>
        public static byte[] getFieldValueAsBytes(Message msg, string fieldName)
        {
            if (msg == null || fieldName == null) return null;
            List<Field> Fields = msg.fields.Where(n => n.byteDescContent.ToUpper() == fieldName.ToUpper()).ToList();
            if (Fields.Count() > 1) return null;
            // With no matching field, Fields[0] throws to the caller, because this method has no
            // catch.
            return msg.content.Skip(calcolaOffsetIdentityField(msg, Fields[0].position)).Take(Fields[0].length).ToArray();
        }

        /// <summary>
        /// Decodes the field as UTF-8, turns NUL padding into spaces and trims. Any exception,
        /// including an unknown field name, returns "-1".
        /// </summary>
        public static string getFieldValueAsString(Message msg, string fieldName)
        {
            try
            {
                if (msg == null || fieldName == null) return null;
                List<Field> Fields = msg.fields.Where(n => n.byteDescContent.ToUpper() == fieldName.ToUpper()).ToList();
                if (Fields.Count() > 1) return null;
                return Encoding.UTF8.GetString(msg.content.Skip(calcolaOffsetIdentityField(msg, Fields[0].position)).Take(Fields[0].length).ToArray()).Replace('\0', ' ').Trim();
            }
            catch (Exception)
            {
                return "-1";
            }

        }

        /// <summary>
        /// Null inputs and exceptions return 0, and a duplicated field name returns -1. A caller
        /// cannot tell these results apart from real field values.
        /// </summary>
        public static int getFieldValueAsInt(Message msg, string fieldName)
        {
            List<Field> Fields = new List<Field>();
            try
            {
                if (msg == null || fieldName == null) return 0;
                Fields = new List<Field>();
                Fields = msg.fields.Where(n => n.byteDescContent.ToUpper() == fieldName.ToUpper()).ToList();
                if (Fields.Count() > 1) return -1;
                // A single-byte field returns the byte's value directly, in the range 0–255.
                if (Fields.First().length == 1) return msg.content.Skip(calcolaOffsetIdentityField(msg, Fields[0].position)).Take(Fields[0].length).ToArray()[0];
                double result = 0;
                // Longer fields are read as one decimal digit per byte, most significant first.
                // Example: bytes 01 02 03 give 1·100 + 2·10 + 3 = 123. A byte above 9 still gets
                // its place weight, so 0x0A in the tens place adds 100.
                for (int i = 0; i < Fields.First().length; i++)
                {
                    result += msg.content.Skip(calcolaOffsetIdentityField(msg, Fields[0].position)).Take(Fields[0].length).ToArray()[i] * Math.Pow(10, Fields.First().length - (i+1));
                }
                return (int)result;
            }
            catch (Exception)
            {
                return 0;
            }

        }

        /// <summary>
        /// Returns a new content array with the field replaced, and msg.content itself is not
        /// changed. A duplicated name, or any null argument, returns null.
        /// </summary>
        public static Byte[] setFieldValue(Message msg, string fieldName, string fieldValue,bool asMPInt=false)
        {
            if (msg == null || fieldName == null || fieldValue == null) return null;
            List<Field> Fields = msg.fields.Where(n => n.byteDescContent.ToUpper() == fieldName.ToUpper()).ToList();
            if (Fields.Count() > 1) return null;
            Byte[] value;
            // With asMPInt, the value is written in the digit-per-byte form that
            // getFieldValueAsInt reads back.
            if (asMPInt)
            {
                if (Fields[0].length == 1)
                {
                    value = new Byte[1];
                    int intValue;
                    if (Int32.TryParse(fieldValue, out intValue))
                    {
                        // In the default unchecked context, the cast keeps only the low byte, so
                        // "300" is stored as 44. Unparsable text stores 0.
                        value[0] = (Byte)intValue;
					}
					else
					{
						value[0] = 0;
					}
				}
				else
				{
					value = new Byte[fieldValue.Length];
					for (int i = 0; i < fieldValue.Length; i++)
					{
                        int valueByte=0;
                        if(Char.IsNumber(fieldValue[i]))
                        {
                            // Each numeric character becomes one byte holding its digit value, and
                            // any other character becomes 0.
                            valueByte=(int)Char.GetNumericValue(fieldValue[i]);
                        }
						value[i] = (Byte)valueByte;
					}

					if(value.Length < Fields[0].length)
					{
                        byte[] temparray=new byte[Fields[0].length];
                        // Short values are right-aligned with leading zero bytes. Example: "42" in
                        // a 4-byte field becomes 00 00 04 02.
                        var offset = Fields[0].length-value.Length;
                        value.CopyTo(temparray, offset);
                        value = temparray;
					}

                }

				
			}
            else
            {
                // Without asMPInt, the text is stored as UTF-8 bytes.
                value = Encoding.UTF8.GetBytes(fieldValue);
            }

			// Longer values are cut to the field length, so a multi-byte UTF-8 character can be
			// split.
			if (value.Length > Fields[0].length) {
				value = value.Take(Fields[0].length).ToArray();
			}
			// Keeps the bytes before the field, inserts value, and then resumes right after
			// value.Length, so the result stays at the total message length. A shorter UTF-8 value
			// leaves the old tail of the field: setting "XY" into a 4-byte field holding "ABCD"
			// gives "XYCD".
			return msg.content.Take(calcolaOffsetIdentityField(msg, Fields[0].position)).Concat(value).Concat(msg.content.Skip(calcolaOffsetIdentityField(msg, Fields[0].position) + value.Length).Take(msg.fields.Sum(t => t.length) - (calcolaOffsetIdentityField(msg, Fields[0].position) + value.Length)).ToArray()).ToArray();
        }

        /// <summary>
        /// Same case-insensitive lookup as the other accessors. The result is the field's bytes in
        /// the separator-free hex form produced by dumpHeader.
        /// </summary>
        public static string getFieldValueAsHexString(Message msg, string fieldName)
        {
            if (msg == null || fieldName == null) return null;
            List<Field> Fields = msg.fields.Where(n => n.byteDescContent.ToUpper() == fieldName.ToUpper()).ToList();
            if (Fields.Count() > 1) return null;
            return dumpHeader(msg.content.Skip(calcolaOffsetIdentityField(msg, Fields[0].position)).Take(Fields[0].length).ToArray());
        }

        /// <summary>
        /// Builds a new Message from the definition whose name matches, ignoring case, with content
        /// prefilled with sample bytes. analyze_buffer then overwrites that content with the
        /// received bytes.
        /// </summary>
        public Message getMessageStructure(string msg_name)
        {
            if (msg_name == null) return null;
            Message item = DB.Where(t => t.name.ToUpper() == msg_name.ToUpper()).FirstOrDefault();
            if (item == null) return null;

            Message returnValue = new Message();

            returnValue.name = item.name;
            returnValue.mclass = item.mclass;
            returnValue.fields = item.fields;
            returnValue.destination = item.destination;
            returnValue.source = item.source;
            // The exact stored name is passed on here, because generateSampleMessageContent
            // matches names case-sensitively.
            returnValue.content = generateSampleMessageContent(item.name);

            return returnValue;
        }







    }
}
