// Stand-in for the field devices that cannot be had here: the data concentrator of the ranges and
// the scoreboards, hall and PC monitors and transmitters behind it. It answers every frame the way
// the program reads the answer: ACK/EOT (06 04) after STX and after each command, and the results
// of a squad as a results frame (004's RISULTATI_TIPO_2: 0x11, range and relay as two ASCII digits
// each, for each of the six stands 50 targets '0'/'1'/'2' and one byte - the sixth stand's being
// the discipline - then EOT). What it answers is built from what it was sent: the squads it was
// given (names frames), the relay a range was synchronised to, and the targets an operator scores
// (Spara), '2' (not shot) until then.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;

namespace FieldDevice
{
    public class Concentratore
    {
        public static readonly byte[] Ack = { 0x06, 0x04 };

        /// <summary>Squads received, by "range-relay": the names frame as it came.</summary>
        public readonly Dictionary<string, byte[]> Squadre = new Dictionary<string, byte[]>();

        /// <summary>Targets scored, by "range-relay": six strings of 50 characters.</summary>
        public readonly Dictionary<string, string[]> Piattelli = new Dictionary<string, string[]>();

        /// <summary>Discipline code of a squad, by "range-relay" (1 until scored with another).</summary>
        public readonly Dictionary<string, byte> Discipline = new Dictionary<string, byte>();

        /// <summary>Current relay of each range, as the last sincro frame set it.</summary>
        public readonly Dictionary<int, int> BatteriaCorrente = new Dictionary<int, int>();

        /// <summary>Every frame received, in order.</summary>
        public readonly List<byte[]> Ricevuti = new List<byte[]>();

        private static string Chiave(int campo, int batteria)
        {
            return campo + "-" + batteria;
        }

        private static int Cifre(byte[] frame, int da)
        {
            return (frame[da] - '0') * 10 + (frame[da + 1] - '0');
        }

        private static bool Ascii(byte[] frame, int da, int n)
        {
            return frame.Length >= da + n && frame.Skip(da).Take(n).All(b => b >= '0' && b <= '9');
        }

        /// <summary>
        /// Scores a stand of a squad, as the range's keypad would: targets is up to 50 characters of
        /// '0' (lost), '1' (hit), '2' (not shot).
        /// </summary>
        public void Spara(int campo, int batteria, int posizione, string targets, byte disciplina = 1)
        {
            lock (this)
            {
                string[] squadra;
                if (!Piattelli.TryGetValue(Chiave(campo, batteria), out squadra))
                {
                    squadra = Enumerable.Repeat(new string('2', 50), 6).ToArray();
                    Piattelli[Chiave(campo, batteria)] = squadra;
                }
                squadra[posizione - 1] = (targets + new string('2', 50)).Substring(0, 50);
                Discipline[Chiave(campo, batteria)] = disciplina;
            }
        }

        /// <summary>The results frame of a squad (312 bytes).</summary>
        public byte[] Risultati(int campo, int batteria)
        {
            lock (this)
            {
                string[] squadra;
                if (!Piattelli.TryGetValue(Chiave(campo, batteria), out squadra))
                    squadra = Enumerable.Repeat(new string('2', 50), 6).ToArray();
                byte disciplina;
                if (!Discipline.TryGetValue(Chiave(campo, batteria), out disciplina)) disciplina = 1;
                var frame = new List<byte> { 0x11 };
                frame.AddRange(Encoding.ASCII.GetBytes(campo.ToString("00") + batteria.ToString("00")));
                for (int k = 0; k < 6; k++)
                {
                    frame.AddRange(Encoding.ASCII.GetBytes(squadra[k]));
                    frame.Add(k < 5 ? (byte)0 : disciplina);
                }
                frame.Add(0x04);
                return frame.ToArray();
            }
        }

        /// <summary>
        /// The answer to one frame, or null when it asks none. STX, names (0x0C), sincro (0x0D),
        /// reset and every display command are acknowledged, a 40-byte scoreboard packet on the mesh
        /// with 0xAC; a results request (0x0B) is answered
        /// with the squad's results frame, a transmitter's download (0x18, range as two digit bytes)
        /// with the results frame of each squad of that range.
        /// </summary>
        public byte[] Rispondi(byte[] frame)
        {
            if (frame == null || frame.Length == 0) return null;
            lock (this) Ricevuti.Add(frame);
            switch (frame[0])
            {
                case 0x0B:
                    if (frame.Length == 6 && Ascii(frame, 1, 4)) return Risultati(Cifre(frame, 1), Cifre(frame, 3));
                    break;
                case 0x0C:
                    if (Ascii(frame, 1, 4)) lock (this) Squadre[Chiave(Cifre(frame, 1), Cifre(frame, 3))] = frame;
                    break;
                case 0x0D:
                    if (Ascii(frame, 1, 4)) lock (this) BatteriaCorrente[Cifre(frame, 1)] = Cifre(frame, 3);
                    break;
                case 0x17:
                    // A 40-byte scoreboard packet (storyboard or smart message) is taken by the mesh
                    // adapter with 0xAC.
                    if (frame.Length == 40) return new byte[] { 0xAC };
                    break;
                case 0x18:
                    if (frame.Length >= 3)
                    {
                        int campo = frame[1] * 10 + frame[2];
                        List<int> batterie;
                        lock (this) batterie = Squadre.Keys.Concat(Piattelli.Keys).Distinct()
                            .Select(c => c.Split('-')).Where(c => int.Parse(c[0]) == campo).Select(c => int.Parse(c[1])).OrderBy(b => b).ToList();
                        return batterie.SelectMany(b => Risultati(campo, b)).ToArray();
                    }
                    break;
            }
            return Ack;
        }

        /// <summary>A frame as the log shows it.</summary>
        public static string Descrivi(byte[] frame)
        {
            return string.Join(" ", frame.Select(b => b.ToString("X2")));
        }
    }
}
