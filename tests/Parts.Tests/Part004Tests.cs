using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.Threading;
using MultiPullMessage;
using MultiPullMessage.model;
using Xunit;

namespace Parts.Tests
{
    /// <summary>
    /// Part 004: the message catalogue, and the two decoders over it as the USB consoles of 002 build them
    /// (MultiPull MP = actor 4, every class).
    /// </summary>
    public class Part004Tests
    {
        /// <summary>A results frame of the given length as the concentrator sends it: 0x11, field, squad,
        /// 6 × (50 hits + 1 byte) with the discipline last, the tail, 0x04.</summary>
        private static byte[] ResultsFrame(int length, string campo, string batteria, byte disciplina)
        {
            var frame = new byte[length];
            frame[0] = 0x11;
            Encoding.ASCII.GetBytes(campo + batteria).CopyTo(frame, 1);
            for (int k = 0; k < 6; k++)
            {
                for (int i = 0; i < 50; i++) frame[5 + k * 51 + i] = (byte)('0' + (i + k) % 3);
                frame[5 + k * 51 + 50] = 0x20;
            }
            frame[310] = disciplina;
            for (int i = 311; i < length - 1; i++) frame[i] = 0x33;
            frame[length - 1] = 0x04;
            return frame;
        }

        [Fact]
        public void Part004_CatalogueForMultiPullPassesItsOwnChecks()
        {
            var mf = new MessageFactory(4, -1);

            Assert.Equal(new[] { "ACK", "NAK", "RISULTATI_TIPO_2", "RISULTATI_TIPO_1", "RISULTATI_TIPO_3" }, mf.DB.Select(m => m.name));
            Assert.Equal(new[] { 2, 2, 312, 462, 1213 }, mf.DB.Select(m => m.fields.Sum(f => f.length)));
            string report = mf.chekDB();
            Assert.DoesNotContain("non superato", report);
            Assert.DoesNotContain("NON SUPERATO", report);
        }

        [Fact]
        public void Part004_AnalyzeBufferSkipsJunkAndJoinsPartialFrames()
        {
            var mf = new MessageFactory(4, -1);
            byte[] results = ResultsFrame(1213, "03", "07", 0x4E);

            // junk (0x06 0x99 starts an ACK and ends none), an ACK, then the first half of a type 3 results frame
            List<Message> first = mf.analyze_buffer(new byte[] { 0xFF, 0x00, 0xAC, 0x06, 0x99 }.Concat(new byte[] { 0x06, 0x04 }).Concat(results.Take(600)).ToArray());
            Assert.Equal(new[] { "ACK" }, first.Select(m => m.name));

            List<Message> second = mf.analyze_buffer(results.Skip(600).Concat(new byte[] { 0x15, 0x04 }).ToArray());
            Assert.Equal(new[] { "RISULTATI_TIPO_3", "NAK" }, second.Select(m => m.name));
            Message ris = second[0];
            Assert.Equal(results, ris.content);
            Assert.Equal("07", MessageFactory.getFieldValueAsString(ris, "batteria"));
            Assert.Equal(0x4E, MessageFactory.getFieldValueAsInt(ris, "DISCIPLINA"));
            Assert.Equal(Encoding.ASCII.GetString(results, 5 + 51, 50), MessageFactory.getFieldValueAsString(ris, "PIATTELLI2"));
            Assert.Equal(results.Skip(312 + 150).Take(150), MessageFactory.getFieldValueAsBytes(ris, "PRESTAZIONI2"));
        }

        [Fact]
        public void Part004_AsyncFactoryRaisesEachMessageOnce()
        {
            var mf = new MessageFactoryAsync(4, -1, true);
            var received = new List<Message>();
            mf.onReceiveMessage += (s, e) => { lock (received) received.Add(e.message); };
            try
            {
                // a type 2 frame is raised although its longer siblings could still be arriving
                mf.EnqueData(new byte[] { 0x13, 0x17 });
                mf.EnqueData(ResultsFrame(312, "11", "42", 0x01).Take(100).ToArray());
                Thread.Sleep(400);
                mf.EnqueData(ResultsFrame(312, "11", "42", 0x01).Skip(100).Concat(new byte[] { 0x06, 0x04 }).ToArray());
                for (int i = 0; i < 50; i++)
                {
                    lock (received) if (received.Count >= 2) break;
                    Thread.Sleep(100);
                }
                lock (received)
                {
                    Assert.Equal(new[] { "RISULTATI_TIPO_2", "ACK" }, received.Select(m => m.name));
                    Assert.Equal("42", MessageFactory.getFieldValueAsString(received[0], "BATTERIA"));
                }
            }
            finally
            {
                mf.Dispose();
            }
        }

        [Fact]
        public void Part004_AsyncFactoryDecodesAnAckAfterAStrayStartByte()
        {
            // A stray 06 waits for its EOT; the next byte is another 06, then the real ACK 06 04.
            var mf = new MessageFactoryAsync(4, -1, true);
            var received = new BlockingCollection<string>();
            mf.onReceiveMessage += (s, e) => received.Add(e.message.name);
            try
            {
                mf.EnqueData(new byte[] { 0x06 });
                Thread.Sleep(500);
                mf.EnqueData(new byte[] { 0x06, 0x04 });
                string name;
                Assert.True(received.TryTake(out name, TimeSpan.FromSeconds(2)), "the ACK waited for the guess to time out");
                Assert.Equal("ACK", name);
            }
            finally
            {
                mf.Dispose();
            }
        }
    }
}
