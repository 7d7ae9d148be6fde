/*
 * Exercises the monitor messaging layer: converting messages to and from the fixed 40-byte smart
 * packet, building and serializing storyboards, and sending through the TCP, USB and COM consoles.
 * Messages are built with the Text helper and checked after passing through the same serializers
 * the consoles use. The TCP test runs a loopback SCS server that plays the monitor. The USB test
 * puts a fake adapter into the static SLUSBXpressDLL.Adapter and plays the handshake bytes by
 * hand. Each wait for a message uses Next, a timed TryTake or a bounded polling loop, so a lost
 * message fails the test instead of hanging it.
 */
using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Threading;
using Hik.Communication.Scs.Communication.EndPoints.Tcp;
using Hik.Communication.Scs.Communication.Messages;
using Hik.Communication.Scs.Server;
using MultiPullObjectModelSpotLight.console;
using MultiPullObjectModelSpotLight.helpers;
using MultiPullObjectModelSpotLight.model;
using Xunit;
using RemoteMessageContentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType;

namespace Parts.Tests
{
    /// <summary>
    /// Part 002: the monitor messages, the storyboards that carry them, and the two ways they reach
    /// a monitor (TCP at port 2345, and the USB mesh adapter).
    /// </summary>
    public class Part002Tests
    {
        /// <summary>
        /// Builds a TEXT message whose content is the string serialized by the same helper the
        /// consoles use, so deserializedGenObject gives the string back.
        /// </summary>
        private static RemoteMessage Text(uint code, string text)
        {
            return new RemoteMessage { code = code, contentType = RemoteMessageContentType.TEXT, content = RemoteMessageContentType.serializedGenObject(text) };
        }

        /// <summary>
        /// Traces the packet header: storyboard "12" becomes byte 12 at offset 1, the TEXT content
        /// type shows as 4 at offset 6, and code 37 sits at offset 7.
        /// </summary>
        [Fact]
        public void Part002_SmartRemoteMessageRoundTrip()
        {
            // A storyboard name goes into the 40-byte packet, padded, and comes back trimmed.
            byte[] srm = SmartRemoteMessage.RmToSrm(Text(37, "Final"), "12");
            Assert.Equal(40, srm.Length);
            Assert.Equal(new byte[] { 0x17, 12, 0, 0, 0, 0, 4, 37 }, srm.Take(8).ToArray());
            Assert.True(SmartRemoteMessage.isSrmRemoteMessage(srm));
            RemoteMessage back = SmartRemoteMessage.SrmToRm(srm);
            Assert.Equal(37u, back.code);
            Assert.Equal("Final", RemoteMessageContentType.deserializedGenObject(back.content));

            // A layout travels as its one-digit number and comes back as the dictionary key.
            back = SmartRemoteMessage.SrmToRm(SmartRemoteMessage.RmToSrm(Text(10, "Ranking"), "3"));
            // The layout name comes back upper-cased, so the receiver gets the layout key rather
            // than the text that was sent.
            Assert.Equal("RANKING", RemoteMessageContentType.deserializedGenObject(back.content));

            // An unknown layout, or a data message, is not a smart message and goes in packets.
            Assert.False(SmartRemoteMessage.isSrmRemoteMessage(Text(10, "NoSuchLayout")));
            // Code 35 is the rows message; even with text content it is not treated as a smart
            // message.
            Assert.False(SmartRemoteMessage.isSrmRemoteMessage(Text(35, "rows")));
        }

        /// <summary>
        /// Covers storyboard creation, replacing a gathering by name, replacing a ranking message
        /// by group, and a serialize/deserialize round trip of the whole storyboard.
        /// </summary>
        [Fact]
        public void Part002_StoryBoardIsBuiltReplacedAndSerialized()
        {
            var ranking = new MessageGathering
            {
                name = "Class_1",
                rmessage = new List<RemoteMessage>
                {
                    Text(10, "Ranking"),
                    new RemoteMessage { code = 16, contentType = 7, content = RemoteMessageContentType.serializedGenObject(new List<Ranking> { new Ranking { gruppo = "Open;", cod_gruppo = 1, nome = "A" } }) },
                }
            };
            var names = new MessageGathering
            {
                name = "Names_2",
                rmessage = new List<RemoteMessage> { new RemoteMessage { code = 35, contentType = 13, content = RemoteMessageContentType.serializedGenObject(new WorkoutRows()) } }
            };

            StoryBoard sb = StoryBoardManager.createNewStoryBoard(ranking, "Story");
            // A 21-character name makes creation return null, while the 5-character "Story"
            // succeeds.
            Assert.Null(StoryBoardManager.createNewStoryBoard(ranking, new string('x', 21)));
            sb = StoryBoardManager.addMessageGatheringToStoryBoard(sb, names);
            Assert.Equal(new[] { "Class_1", "Names_2" }, sb.rgathering.Select(g => g.name));

            // A gathering of the same name, in any case, replaces the old one and moves to the end.
            var renamed = new MessageGathering { name = "CLASS_1", rmessage = ranking.rmessage };
            // The result is not reassigned, so the check below relies on the call changing sb in
            // place.
            StoryBoardManager.addMessageGatheringToStoryBoard(sb, renamed);
            Assert.Equal(new[] { "Names_2", "CLASS_1" }, sb.rgathering.Select(g => g.name));

            // A new ranking replaces the message of the same group only.
            var sameGroup = new RemoteMessage { code = 16, contentType = 7, content = RemoteMessageContentType.serializedGenObject(new List<Ranking> { new Ranking { gruppo = "Open;", cod_gruppo = 1, nome = "B" } }) };
            var otherGroup = new RemoteMessage { code = 16, contentType = 7, content = RemoteMessageContentType.serializedGenObject(new List<Ranking> { new Ranking { gruppo = "Lady;", cod_gruppo = 2 } }) };
            // The match is at index 1 because the ranking message follows the layout text at index
            // 0; the gathering name matches regardless of case.
            MessageGatheringItem item = StoryBoardManager.getMessageGatheringItemBeforeReplace(sb, sameGroup, "class_1", true);
            Assert.Equal(1, item.indexMessageToReplace);
            // Null when the new ranking's group differs from the stored one, so nothing is
            // replaced.
            Assert.Null(StoryBoardManager.getMessageGatheringItemBeforeReplace(sb, otherGroup, "class_1", true));
            var noRows = new RemoteMessage { code = 16, contentType = 7, content = RemoteMessageContentType.serializedGenObject(new List<Ranking>()) };
            // An empty ranking list gives null as well, since there is no group to match.
            Assert.Null(StoryBoardManager.getMessageGatheringItemBeforeReplace(sb, noRows, "class_1", true));

            // The storyboard goes to the monitor as one BinaryFormatter object (FullGraphicScoreboard).
            var copy = (StoryBoard)RemoteMessageContentType.deserializedGenObject(RemoteMessageContentType.serializedGenObject(sb));
            var rows = (WorkoutRows)RemoteMessageContentType.deserializedGenObject(copy.rgathering[0].rmessage[0].content);
            // Index 0 is Names_2 after the reorder above, and a default WorkoutRows deserializes
            // with rows numbered 1 to 6.
            Assert.Equal(new[] { 1, 2, 3, 4, 5, 6 }, rows._rows.Select(r => r._riga));
        }

        /// <summary>
        /// Runs a real TCP exchange between the console and a fake monitor on loopback, using the
        /// console's own port.
        /// </summary>
        [Fact]
        public void Part002_RemoteMonitorConsoleTalksToATcpMonitor()
        {
            var received = new BlockingCollection<RemoteMessage>();
            IScsServer monitor = ScsServerFactory.CreateServer(new ScsTcpEndPoint("127.0.0.1", RemoteMonitorConsoleCodes.SOCKET_PORT));
            // Each client's raw messages are deserialized and queued in arrival order, so the test
            // can read them back in sequence.
            monitor.ClientConnected += (s, e) => e.Client.MessageReceived += (s2, m) =>
            {
                RemoteMessage rm = RemoteMessageContentType.deserializedMsg(((ScsRawDataMessage)m.Message).MessageData);
                received.Add(rm);
                // Answering CONNECT with a 1024x768 SETUP_SIZE is what later gives the console a
                // nonzero resolution.
                if (rm.code == RemoteMonitorStatus.CONNECT)
                {
                    var info = new RemoteMessage { code = RemoteMonitorCommand.SETUP_SIZE, contentType = RemoteMessageContentType.SCREEN_INFO, content = RemoteMessageContentType.serializedGenObject(new Rectangle(0, 0, 1024, 768)) };
                    e.Client.SendMessage(new ScsRawDataMessage(RemoteMessageContentType.serializedMsg(info)));
                }
            };
            monitor.Start();
            try
            {
                var rmc = new RemoteMonitorConsole();
                Assert.Equal(RemoteMonitorConsoleCodes.ADDMONITOR_OK, rmc.addRemoteMonitor("127.0.0.1", "Board"));
                // A second add for the same address is reported as a duplicate and does not open a
                // new connection.
                Assert.Equal(RemoteMonitorConsoleCodes.ADDMONITOR_DUPLICATE, rmc.addRemoteMonitor("127.0.0.1", "Board"));
                Assert.Equal(RemoteMonitorStatus.CONNECT, rmc.getMonitorConnectionStatus("127.0.0.1"));
                Assert.Equal(RemoteMonitorStatus.CONNECT, Next(received).code);

                // Online needs a monitor in standby first.
                rmc.onlineMonitor("127.0.0.1");
                rmc.standByMonitor("127.0.0.1");
                rmc.onlineMonitor("127.0.0.1");
                rmc.sendCommandMonitor("127.0.0.1", Text(37, "Story"));
                // STANDBY is the first message after CONNECT, so the first onlineMonitor call sent
                // nothing to the monitor.
                Assert.Equal(RemoteMonitorStatus.STANDBY, Next(received).code);
                Assert.Equal(RemoteMonitorStatus.ONLINE, Next(received).code);
                RemoteMessage command = Next(received);
                Assert.Equal(37u, command.code);
                Assert.Equal("Story", RemoteMessageContentType.deserializedGenObject(command.content));
                // The final's shooters list is told apart from the content-less status messages by its content type.
                rmc.sendCommandMonitor("127.0.0.1", new RemoteMessage { code = RemoteMonitorCommand.SEND_SHOOTHERS_FINAL, contentType = RemoteMessageContentType.SHOOTHERS_FINAL });
                Assert.NotEqual(RemoteMessageContentType.NOTHING, Next(received).contentType);
                Assert.Equal(RemoteMonitorStatus.ONLINE, rmc.getMonitorStatus("127.0.0.1"));
                // The monitor's screen size reaches the console on its own receiving thread.
                for (int i = 0; i < 50 && rmc.getMonitorResolution("127.0.0.1").Width == 0; i++) Thread.Sleep(100);
                Assert.Equal(1024, rmc.getMonitorResolution("127.0.0.1").Width);

                rmc.disconnectMonitor("127.0.0.1");
                Assert.Equal(RemoteMonitorStatus.DISCONNECT, Next(received).code);
                Assert.Equal(RemoteMonitorStatus.DISCONNECT, rmc.getMonitorConnectionStatus("127.0.0.1"));
            }
            finally
            {
                monitor.Stop();
            }
        }

        /// <summary>
        /// Drives the USB console against a fake adapter and feeds the adapter's replies by hand to
        /// step through the send handshake.
        /// </summary>
        [Fact]
        public void Part002_UsbConsoleSendsThroughTheMeshHandshake()
        {
            var adapter = new SiUsbAdapter();
            // The console reaches the adapter through this static, so the finally block clears it
            // again.
            SLUSBXpressDLL.Adapter = adapter;
            var mesh = new RemoteMonitorConsoleUSB();
            try
            {
                // Adding a monitor sends it standby: start byte 02, the adapter answers 06 04, then the
                // 40-byte smart message goes out and the adapter acknowledges it with AC.
                Assert.Equal(0, mesh.addRemoteMonitor("12", "Board"));
                Assert.Equal(new byte[] { 0x02 }, Next(adapter.Written));
                adapter.Send(0x06, 0x04);
                byte[] packet = Next(adapter.Written);
                Assert.Equal(new byte[] { 0x17, 12, 0, 0, 0, 0, RemoteMessageContentType.NOTHING, (byte)RemoteMonitorStatus.STANDBY }, packet.Take(8).ToArray());
                // One send is counted as waiting because the packet is out but its acknowledgment
                // has not arrived.
                Assert.Equal(1, mesh.getSendMsgQueueWaitersSB());
                adapter.Send(0xAC);
                // Waits for up to 5 s for the acknowledgment to clear the waiting send.
                for (int i = 0; i < 50 && mesh.getSendMsgQueueWaitersSB() > 0; i++) Thread.Sleep(100);
                Assert.Equal(0, mesh.getSendMsgQueueWaitersSB());

                // The queue reset while a packet waits for its ack: the ack still arrives, and the
                // adapter goes on sending.
                Assert.Equal(0, mesh.addRemoteMonitor("13", "Board"));
                Assert.Equal(new byte[] { 0x02 }, Next(adapter.Written));
                adapter.Send(0x06, 0x04);
                Next(adapter.Written);
                mesh.resetSendMsgQueueSB();
                adapter.Send(0xAC);
                // Gives the late acknowledgment time to be handled before checking that a new
                // monitor still starts with byte 02.
                Thread.Sleep(1000);
                Assert.Equal(0, mesh.addRemoteMonitor("14", "Board"));
                Assert.Equal(new byte[] { 0x02 }, Next(adapter.Written));
            }
            finally
            {
                mesh.Dispose();
                SLUSBXpressDLL.Adapter = null;
            }
        }

        /// <summary>
        /// Feeds bytes straight into the COM console's receive queue and checks that a lone 06 does
        /// not block a full ACK that follows it.
        /// </summary>
        [Fact]
        public void Part002_ComConsoleDecodesAnAckAfterAStrayStartByte()
        {
            // A stray 06 waits for its EOT; the next byte is another 06, then the real ACK 06 04.
            var received = new BlockingCollection<string>();
            var com = new RemoteMonitorConsoleCOM(4, 3, true);
            com.onReceiveMessage += (s, e) => received.Add(e.message.name);
            try
            {
                com.EnqueData(new byte[] { 0x06 });
                // The pause makes the stray 06 arrive in its own chunk, before the real ACK.
                Thread.Sleep(500);
                com.EnqueData(new byte[] { 0x06, 0x04 });
                string name;
                // The 2-second limit shows the ACK is decoded without waiting out the stray byte's
                // timeout.
                Assert.True(received.TryTake(out name, TimeSpan.FromSeconds(2)), "the ACK waited for the guess to time out");
                Assert.Equal("ACK", name);
            }
            finally
            {
                com.Dispose();
            }
        }

        /// <summary>
        /// Takes the next queued item, or fails with "nothing arrived" after 5 s, so a missing
        /// message ends the test instead of blocking it.
        /// </summary>
        private static T Next<T>(BlockingCollection<T> queue)
        {
            T item;
            Assert.True(queue.TryTake(out item, TimeSpan.FromSeconds(5)), "nothing arrived");
            return item;
        }
    }
}
