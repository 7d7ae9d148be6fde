// Stand-in for the outside library MediaControl, which no registry serves: only what the project calls.
// A plain player with no sound device: it opens a file, keeps its duration (read from the header of a
// WAV file; 0 for other formats), and while playing moves the position on with the clock, raising
// PositionChanged on the thread that made it, until the end of the track. Positions are milliseconds.
using System;
using System.IO;
using System.Text;

namespace MediaControl
{
    public delegate void PositionEventHandler(object sender, PositionChangedEventArgs e);

    public class PositionChangedEventArgs : EventArgs
    {
        public PositionChangedEventArgs(int newPosition)
        {
            NewPosition = newPosition;
        }

        public int NewPosition { get; private set; }
    }

    public class AudioPlayer
    {
        private readonly System.Windows.Forms.Timer clock = new System.Windows.Forms.Timer { Interval = 250 };
        private int position;
        private int volume = 1000;
        private bool audioOn = true;

        public AudioPlayer()
        {
            clock.Tick += (s, e) => Advance(clock.Interval);
        }

        public event PositionEventHandler PositionChanged;

        public bool bFileIsOpen { get; private set; }

        /// <summary>Length of the open track in milliseconds.</summary>
        public int Duration { get; private set; }

        /// <summary>Playback position in milliseconds; setting it seeks within the track.</summary>
        public int Position
        {
            get { return position; }
            set { position = Math.Max(0, Math.Min(value, Duration)); }
        }

        /// <summary>0 (silent) to 1000 (full).</summary>
        public int Volume
        {
            get { return volume; }
            set { volume = Math.Max(0, Math.Min(value, 1000)); }
        }

        public bool Pause { get; set; }

        public void Open(string fileName)
        {
            Close();
            if (!File.Exists(fileName)) return;
            Duration = WavDuration(fileName);
            bFileIsOpen = true;
        }

        public void Play()
        {
            if (!bFileIsOpen) return;
            Pause = false;
            clock.Start();
        }

        public void Stop()
        {
            clock.Stop();
            position = 0;
        }

        public void Close()
        {
            Stop();
            bFileIsOpen = false;
            Duration = 0;
        }

        public void SetAudioOn()
        {
            audioOn = true;
        }

        public void SetAudioOff()
        {
            audioOn = false;
        }

        /// <summary>Milliseconds as hh:mm:ss.</summary>
        public string TimeCalculation(int milliseconds)
        {
            var t = TimeSpan.FromMilliseconds(milliseconds);
            return string.Format("{0:00}:{1:00}:{2:00}", (int)t.TotalHours, t.Minutes, t.Seconds);
        }

        private void Advance(int milliseconds)
        {
            if (Pause) return;
            position = Math.Min(position + milliseconds, Duration);
            if (position >= Duration) clock.Stop();
            var handler = PositionChanged;
            if (handler != null) handler(this, new PositionChangedEventArgs(position));
        }

        /// <summary>The length of a RIFF/WAVE file from its data size and byte rate; 0 when it is none.</summary>
        private static int WavDuration(string fileName)
        {
            try
            {
                using (var reader = new BinaryReader(File.OpenRead(fileName)))
                {
                    if (Encoding.ASCII.GetString(reader.ReadBytes(4)) != "RIFF") return 0;
                    reader.ReadInt32();
                    if (Encoding.ASCII.GetString(reader.ReadBytes(4)) != "WAVE") return 0;
                    long byteRate = 0, dataSize = 0;
                    while (reader.BaseStream.Position + 8 <= reader.BaseStream.Length)
                    {
                        string id = Encoding.ASCII.GetString(reader.ReadBytes(4));
                        long size = reader.ReadUInt32();
                        long next = reader.BaseStream.Position + size + (size & 1);
                        if (id == "fmt ")
                        {
                            reader.ReadBytes(8);
                            byteRate = reader.ReadUInt32();
                        }
                        else if (id == "data")
                        {
                            dataSize = size;
                        }
                        reader.BaseStream.Position = next;
                    }
                    return byteRate > 0 ? (int)(dataSize * 1000 / byteRate) : 0;
                }
            }
            catch (IOException)
            {
                return 0;
            }
        }
    }
}
