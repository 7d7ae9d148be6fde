// Stand-in for FTDI's managed wrapper FTD2XX_NET (over the native ftd2xx.dll), which no registry
// serves. There is no USB hardware here: the adapter is a plain in-memory device, and none is found
// unless a test or a try plugs one in through FTDI.Adapter. Only the members the project calls.
using System;
using System.Collections.Concurrent;
using System.Collections.Generic;

namespace FTD2XX_NET
{
    public class FTDI
    {
        public enum FT_STATUS
        {
            FT_OK,
            FT_INVALID_HANDLE,
            FT_DEVICE_NOT_FOUND,
            FT_DEVICE_NOT_OPENED
        }

        public enum FT_DATA_BITS { FT_BITS_7 = 7, FT_BITS_8 = 8 }
        public enum FT_STOP_BITS { FT_STOP_BITS_1 = 0, FT_STOP_BITS_2 = 2 }
        public enum FT_PARITY { FT_PARITY_NONE, FT_PARITY_ODD, FT_PARITY_EVEN }

        public class FT_DEVICE_INFO_NODE
        {
            public uint Flags;
            public uint Type;
            public uint ID;
            public uint LocId;
            public string SerialNumber;
            public string Description;
        }

        /// <summary>The adapter that is plugged in, or null.</summary>
        public static FtdiAdapter Adapter;

        private FtdiAdapter _open;

        private FtdiAdapter Opened
        {
            get { return _open != null && _open == Adapter ? _open : null; }
        }

        public FT_STATUS GetNumberOfDevices(ref uint devcount)
        {
            devcount = Adapter == null ? 0u : 1u;
            return FT_STATUS.FT_OK;
        }

        public FT_STATUS Rescan()
        {
            return FT_STATUS.FT_OK;
        }

        public FT_STATUS GetDeviceList(FT_DEVICE_INFO_NODE[] devicelist)
        {
            var adapter = Adapter;
            if (adapter == null) return FT_STATUS.FT_DEVICE_NOT_FOUND;
            if (devicelist.Length > 0)
                devicelist[0] = new FT_DEVICE_INFO_NODE { SerialNumber = adapter.SerialNumber, Description = adapter.Description };
            return FT_STATUS.FT_OK;
        }

        public FT_STATUS OpenBySerialNumber(string serialnumber)
        {
            var adapter = Adapter;
            if (adapter == null || adapter.SerialNumber != serialnumber) return FT_STATUS.FT_DEVICE_NOT_FOUND;
            _open = adapter;
            return FT_STATUS.FT_OK;
        }

        /// <summary>
        /// The rate is ignored: only whether the plugged-in adapter is open decides the status, as
        /// in SetDataCharacteristics and SetTimeouts below.
        /// </summary>
        public FT_STATUS SetBaudRate(uint BaudRate)
        {
            return Opened == null ? FT_STATUS.FT_DEVICE_NOT_OPENED : FT_STATUS.FT_OK;
        }

        public FT_STATUS SetDataCharacteristics(FT_DATA_BITS DataBits, FT_STOP_BITS StopBits, FT_PARITY Parity)
        {
            return Opened == null ? FT_STATUS.FT_DEVICE_NOT_OPENED : FT_STATUS.FT_OK;
        }

        public FT_STATUS SetTimeouts(uint ReadTimeout, uint WriteTimeout)
        {
            return Opened == null ? FT_STATUS.FT_DEVICE_NOT_OPENED : FT_STATUS.FT_OK;
        }

        public FT_STATUS GetModemStatus(ref byte ModemStatus)
        {
            // Always 0 in this stub, while the real call reports the device's modem and
            // line-status bits.
            ModemStatus = 0;
            return Opened == null ? FT_STATUS.FT_DEVICE_NOT_OPENED : FT_STATUS.FT_OK;
        }

        public FT_STATUS Write(byte[] dataBuffer, int numBytesToWrite, ref uint numBytesWritten)
        {
            var adapter = Opened;
            numBytesWritten = 0;
            if (adapter == null) return FT_STATUS.FT_DEVICE_NOT_OPENED;
            var data = new byte[numBytesToWrite];
            Array.Copy(dataBuffer, data, numBytesToWrite);
            adapter.Written.Add(data);
            numBytesWritten = (uint)numBytesToWrite;
            return FT_STATUS.FT_OK;
        }

        public FT_STATUS GetRxBytesAvailable(ref uint RxQueue)
        {
            var adapter = Opened;
            RxQueue = 0;
            if (adapter == null) return FT_STATUS.FT_DEVICE_NOT_OPENED;
            lock (adapter.ToHost) RxQueue = (uint)adapter.ToHost.Count;
            return FT_STATUS.FT_OK;
        }

        /// <summary>
        /// Returns at once with whatever is queued, possibly 0 bytes, instead of waiting up to the
        /// read timeout as the real Read does.
        /// </summary>
        public FT_STATUS Read(byte[] dataBuffer, uint numBytesToRead, ref uint numBytesRead)
        {
            var adapter = Opened;
            numBytesRead = 0;
            if (adapter == null) return FT_STATUS.FT_DEVICE_NOT_OPENED;
            lock (adapter.ToHost)
            {
                int n = (int)Math.Min(numBytesToRead, (uint)adapter.ToHost.Count);
                adapter.ToHost.CopyTo(0, dataBuffer, 0, n);
                adapter.ToHost.RemoveRange(0, n);
                numBytesRead = (uint)n;
            }
            return FT_STATUS.FT_OK;
        }

        public FT_STATUS Close()
        {
            if (_open == null) return FT_STATUS.FT_DEVICE_NOT_OPENED;
            _open = null;
            return FT_STATUS.FT_OK;
        }
    }

    /// <summary>
    /// The far end of the stand-in adapter: what the program wrote to it, and bytes for it to read.
    /// </summary>
    public class FtdiAdapter
    {
        public string SerialNumber = "MESH0001";
        public string Description = "USB mesh adapter (stand-in)";
        /// <summary>Each block the program wrote, in order.</summary>
        public readonly BlockingCollection<byte[]> Written = new BlockingCollection<byte[]>();
        internal readonly List<byte> ToHost = new List<byte>();

        /// <summary>Queues bytes for the program to read.</summary>
        public void Send(params byte[] data)
        {
            lock (ToHost) ToHost.AddRange(data);
        }
    }
}
