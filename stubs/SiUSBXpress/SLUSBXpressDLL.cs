// Stand-in for the Silicon Labs USBXpress wrapper class SLUSBXpressDLL (over the native SiUSBXp.dll),
// which no registry serves. There is no USB hardware here: the adapter is a plain in-memory device,
// and none is found unless a test or a try plugs one in through SLUSBXpressDLL.Adapter.
// Only the members the project calls. Every call returns 0 on success.
using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.Text;

public static class SLUSBXpressDLL
{
    public const int SUCCESS = 0x00;
    public const int INVALID_HANDLE = 0x01;
    public const int DEVICE_NOT_FOUND = 0xFF;

    public static int Status;
    public static IntPtr hUSBDevice;

    /// <summary>The adapter that is plugged in, or null.</summary>
    public static SiUsbAdapter Adapter;

    private static readonly IntPtr OpenHandle = new IntPtr(1);

    private static SiUsbAdapter Opened(IntPtr handle)
    {
        var adapter = Adapter;
        return handle == OpenHandle && adapter != null && adapter.IsOpen ? adapter : null;
    }

    public static int SI_GetNumDevices(ref int numDevices)
    {
        numDevices = Adapter == null ? 0 : 1;
        return numDevices == 0 ? DEVICE_NOT_FOUND : SUCCESS;
    }

    public static int SI_GetProductString(int deviceNum, StringBuilder productString, int options)
    {
        var adapter = Adapter;
        if (adapter == null || deviceNum != 0) return DEVICE_NOT_FOUND;
        productString.Append(adapter.ProductString);
        return SUCCESS;
    }

    public static int SI_SetTimeouts(int readTimeout, int writeTimeout)
    {
        return SUCCESS;
    }

    public static int SI_Open(int deviceNum, ref IntPtr handle)
    {
        var adapter = Adapter;
        if (adapter == null || deviceNum != 0) return DEVICE_NOT_FOUND;
        adapter.IsOpen = true;
        handle = OpenHandle;
        return SUCCESS;
    }

    public static int SI_SetBaudRate(IntPtr handle, int baudRate)
    {
        return Opened(handle) == null ? INVALID_HANDLE : SUCCESS;
    }

    public static int SI_GetModemStatus(IntPtr handle, ref byte modemStatus)
    {
        modemStatus = 0;
        return Opened(handle) == null ? INVALID_HANDLE : SUCCESS;
    }

    public static unsafe int SI_Write(IntPtr handle, ref byte buffer, int bytesToWrite, ref int bytesWritten, int overlapped)
    {
        var adapter = Opened(handle);
        bytesWritten = 0;
        if (adapter == null) return INVALID_HANDLE;
        var data = new byte[bytesToWrite];
        fixed (byte* p = &buffer)
        {
            for (int i = 0; i < bytesToWrite; i++) data[i] = p[i];
        }
        adapter.Written.Add(data);
        bytesWritten = bytesToWrite;
        return SUCCESS;
    }

    public static int SI_CheckRXQueue(IntPtr handle, ref uint bytesInQueue, ref uint queueStatus)
    {
        var adapter = Opened(handle);
        queueStatus = 0;
        bytesInQueue = 0;
        if (adapter == null) return INVALID_HANDLE;
        lock (adapter.ToHost) bytesInQueue = (uint)adapter.ToHost.Count;
        return SUCCESS;
    }

    public static int SI_FlushBuffers(IntPtr handle, int flushTransmit, int flushReceive)
    {
        var adapter = Opened(handle);
        if (adapter == null) return INVALID_HANDLE;
        if (flushReceive != 0) lock (adapter.ToHost) adapter.ToHost.Clear();
        return SUCCESS;
    }

    public static unsafe int SI_Read(IntPtr handle, ref byte buffer, int bytesToRead, ref int bytesReturned, int overlapped)
    {
        var adapter = Opened(handle);
        bytesReturned = 0;
        if (adapter == null) return INVALID_HANDLE;
        lock (adapter.ToHost)
        {
            int n = Math.Min(bytesToRead, adapter.ToHost.Count);
            fixed (byte* p = &buffer)
            {
                for (int i = 0; i < n; i++) p[i] = adapter.ToHost[i];
            }
            adapter.ToHost.RemoveRange(0, n);
            bytesReturned = n;
        }
        return SUCCESS;
    }

    public static int SI_Close(IntPtr handle)
    {
        var adapter = Opened(handle);
        if (adapter == null) return INVALID_HANDLE;
        adapter.IsOpen = false;
        return SUCCESS;
    }
}

/// <summary>
/// The far end of the stand-in adapter: what the program wrote to it, and bytes for it to read.
/// </summary>
public class SiUsbAdapter
{
    public string ProductString = "USB mesh adapter (stand-in)";
    /// <summary>Each block the program wrote, in order.</summary>
    public readonly BlockingCollection<byte[]> Written = new BlockingCollection<byte[]>();
    internal readonly List<byte> ToHost = new List<byte>();
    internal bool IsOpen;

    /// <summary>Queues bytes for the program to read.</summary>
    public void Send(params byte[] data)
    {
        lock (ToHost) ToHost.AddRange(data);
    }
}
