using System.Collections.Generic;
using MultiPullMessage.model;

namespace MultiPullMessage.db
{
    public partial class DbMessages
    {
        /// <summary>
        /// inizializzatore del catalogo dei messaggi.
        /// Class 3 is what MultiPull MP (actor 4) receives from the data concentrator CD (actor 1) and decodes
        /// through the USB consoles: the replies ACK 06 04 and NAK 15 04, and the squad results frames that
        /// open with 0x11 and close with 0x04, 312, 462 or 1213 bytes long (types 2, 1 and 3 of F_DC_Risultati).
        /// A field with a non-zero value is an identity byte; every other field holds 0.
        /// </summary>
        private void MessageFactory()
        {
            archive.Add(CdToMp("ACK", NewField(0, 1, "ACK", 0x06), NewField(1, 1, "EOT", 0x04)));
            archive.Add(CdToMp("NAK", NewField(0, 1, "NAK", 0x15), NewField(1, 1, "EOT", 0x04)));

            // The three results frames differ only by length, so their closing 0x04 is an identity byte too.
            // Type 1 carries 150 more bytes after the discipline; type 3 one byte, then 150 bytes of timings
            // for each shooter (25 records of 6 bytes: b, tB, pt, ...). The synchronous decoder waits while the closing
            // byte of a longer frame may still come, so chekDB's stream of samples needs the longest frame last.
            archive.Add(CdToMp("RISULTATI_TIPO_2", Risultati()));
            archive.Add(CdToMp("RISULTATI_TIPO_1", Risultati(NewField(15, 150, "RISERVATO6"))));
            archive.Add(CdToMp("RISULTATI_TIPO_3", Risultati(NewField(15, 1, "RISERVATO6"),
                NewField(16, 150, "PRESTAZIONI1"), NewField(17, 150, "PRESTAZIONI2"), NewField(18, 150, "PRESTAZIONI3"),
                NewField(19, 150, "PRESTAZIONI4"), NewField(20, 150, "PRESTAZIONI5"), NewField(21, 150, "PRESTAZIONI6"))));
        }

        /// <summary>
        /// A results frame: 0x11, field and squad as two ASCII digits each, then for each of the 6 shooters
        /// 50 hits ('0', '1', '2') and one byte, the sixth shooter's being the discipline code, then the
        /// given tail and the closing 0x04.
        /// </summary>
        private static Field[] Risultati(params Field[] tail)
        {
            var fields = new List<Field> { NewField(0, 1, "INIZIO", 0x11), NewField(1, 2, "CAMPO"), NewField(2, 2, "BATTERIA") };
            for (int k = 1; k <= 6; k++)
            {
                fields.Add(NewField(fields.Count, 50, "PIATTELLI" + k));
                fields.Add(NewField(fields.Count, 1, k < 6 ? "RISERVATO" + k : "DISCIPLINA"));
            }
            fields.AddRange(tail);
            fields.Add(NewField(fields.Count, 1, "FINE", 0x04));
            return fields.ToArray();
        }

        private static Message CdToMp(string name, params Field[] fields)
        {
            return new Message { name = name, fields = new List<Field>(fields), source = new[] { 1 }, destination = new[] { 4 }, mclass = 3 };
        }

        private static Field NewField(int position, int length, string name, byte value = 0)
        {
            return new Field { position = position, length = length, byteDescContent = name, value = value, isIdentity = value != 0 };
        }
    }
}
