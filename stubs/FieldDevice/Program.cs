// Stand-in for the field devices (see Concentratore.cs), run on the device end of a serial line:
//   socat -d -d pty,raw,echo=0,link=./COM4 pty,raw,echo=0,link=./peer4 &
//   mono FieldDevice.exe ./peer4
// The program opens COM4 (vg_porta1 = 4) in its working folder. Mono cannot open a pty as a serial
// port by itself (see nullmodem.c): start both the program and this with
// LD_PRELOAD=<path>/nullmodem.so (gcc -shared -fPIC -o nullmodem.so nullmodem.c -ldl). A frame is what arrives before the
// line has been quiet for 50 ms. Each frame received is printed in hex with the answer. A line on
// standard input "R <range> <relay> <stand> <targets> [discipline]" scores a stand, e.g.
// "R 3 7 1 1101111111111111111111111".
using System;
using System.Collections.Generic;
using System.IO.Ports;
using System.Threading;

namespace FieldDevice
{
    public static class Program
    {
        public static int Main(string[] args)
        {
            if (args.Length < 1)
            {
                Console.Error.WriteLine("usage: FieldDevice <serial port or pty path> [baud]");
                return 2;
            }
            var device = new Concentratore();
            var port = new SerialPort(args[0], args.Length > 1 ? int.Parse(args[1]) : 9600);
            port.Open();
            new Thread(() => Operatore(device)) { IsBackground = true }.Start();
            Servi(port, device, () => false);
            return 0;
        }

        /// <summary>Reads frames from the line and writes each answer until fine() is true.</summary>
        public static void Servi(SerialPort port, Concentratore device, Func<bool> fine)
        {
            var frame = new List<byte>();
            while (!fine())
            {
                Thread.Sleep(50);
                int n = port.IsOpen ? port.BytesToRead : 0;
                if (n > 0)
                {
                    var buffer = new byte[n];
                    port.Read(buffer, 0, n);
                    frame.AddRange(buffer);
                    continue;
                }
                if (frame.Count == 0) continue;
                byte[] answer = device.Rispondi(frame.ToArray());
                Console.WriteLine("<- " + Concentratore.Descrivi(frame.ToArray()));
                frame.Clear();
                if (answer == null) continue;
                port.Write(answer, 0, answer.Length);
                Console.WriteLine("-> " + Concentratore.Descrivi(answer));
            }
        }

        /// <summary>
        /// The same device behind the USB mesh adapter stand-in: each block the program writes to the
        /// adapter is one frame, and the answer is queued for the program to read, until fine() is true.
        /// </summary>
        public static void ServiMesh(SiUsbAdapter adapter, Concentratore device, Func<bool> fine)
        {
            while (!fine())
            {
                byte[] frame;
                if (!adapter.Written.TryTake(out frame, 50)) continue;
                byte[] answer = device.Rispondi(frame);
                if (answer != null) adapter.Send(answer);
            }
        }

        private static void Operatore(Concentratore device)
        {
            string line;
            while ((line = Console.ReadLine()) != null)
            {
                var p = line.Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);
                if (p.Length >= 5 && p[0] == "R")
                    device.Spara(int.Parse(p[1]), int.Parse(p[2]), int.Parse(p[3]), p[4], p.Length > 5 ? byte.Parse(p[5]) : (byte)1);
            }
        }
    }
}
