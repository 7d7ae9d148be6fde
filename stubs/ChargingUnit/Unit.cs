// Stand-in for an AG5W chip-card charging unit, a device that cannot be had here. It reads the
// MPConfig.dat that Chip_charging_unit writes to a USB stick (unit name and code, multicast group
// and port), multicasts its JSON alive message (unitName, unitCode, timestamp, queueSize) on the
// loopback interface once a second, and prints each answer (MpAliveResponse) the PC sends back.
// SendProxy multicasts a card message for the PC to pass on (JSON MpProxy).
// Run: mono ChargingUnit.exe [path of MPConfig.dat]
using System;
using System.Collections.Concurrent;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;
using Newtonsoft.Json.Linq;

namespace ChargingUnit
{
    public class Unit : IDisposable
    {
        private readonly UdpClient _socket;
        private readonly IPEndPoint _group;

        public string UnitName { get; private set; }
        public string UnitCode { get; private set; }

        /// <summary>The answers received from the PC, as JSON text.</summary>
        public BlockingCollection<string> Responses { get; private set; }

        public Unit(string unitName, string unitCode, string multicastGroup, int multicastPort)
        {
            UnitName = unitName;
            UnitCode = unitCode;
            Responses = new BlockingCollection<string>();
            _group = new IPEndPoint(IPAddress.Parse(multicastGroup), multicastPort);
            _socket = new UdpClient(new IPEndPoint(IPAddress.Loopback, 0));
            _socket.Client.SetSocketOption(SocketOptionLevel.IP, SocketOptionName.MulticastInterface, IPAddress.Loopback.GetAddressBytes());
            _socket.MulticastLoopback = true;
            new Thread(ReceiveLoop) { IsBackground = true, Name = "ChargingUnit" }.Start();
        }

        public static Unit FromConfig(string mpConfigPath)
        {
            var cfg = JObject.Parse(File.ReadAllText(mpConfigPath));
            return new Unit((string)cfg["unitName"], (string)cfg["unitCode"], (string)cfg["multicastGroup"], (int)cfg["multicastPort"]);
        }

        public void SendAlive(int queueSize)
        {
            var alive = new JObject
            {
                ["unitName"] = UnitName,
                ["unitCode"] = UnitCode,
                ["timestamp"] = DateTime.Now.ToString("yyyyMMddHHmmss"),
                ["queueSize"] = queueSize
            };
            Send(alive);
        }

        public void SendProxy(int messageId, JObject message)
        {
            var proxy = new JObject
            {
                ["unitName"] = UnitName,
                ["unitCode"] = UnitCode,
                ["timestamp"] = DateTime.Now.ToString("yyyyMMddHHmmss"),
                ["messageId"] = messageId,
                ["message"] = message
            };
            Send(proxy);
        }

        private void Send(JObject json)
        {
            var bytes = Encoding.UTF8.GetBytes(json.ToString(Newtonsoft.Json.Formatting.None));
            _socket.Send(bytes, bytes.Length, _group);
        }

        private void ReceiveLoop()
        {
            try
            {
                while (true)
                {
                    IPEndPoint from = null;
                    var data = _socket.Receive(ref from);
                    Responses.Add(Encoding.UTF8.GetString(data));
                }
            }
            catch (Exception)
            {
                // the socket was closed
            }
        }

        public void Dispose()
        {
            _socket.Close();
        }

        public static void Main(string[] args)
        {
            var unit = args.Length > 0 ? FromConfig(args[0]) : new Unit("AG5W", "stand-in", "230.0.0.0", 4446);
            Console.WriteLine("Charging unit " + unit.UnitName + " alive on " + unit._group);
            while (true)
            {
                unit.SendAlive(0);
                string answer;
                while (unit.Responses.TryTake(out answer, 1000)) Console.WriteLine("PC: " + answer);
            }
        }
    }
}
