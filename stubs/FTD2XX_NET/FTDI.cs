// STAND-IN: replaces the FTDI D2XX .NET wrapper (FTD2XX_NET.FTDI) and the CAN/LIN USB adapter
// behind it, neither of which can be had here. It holds only the members CanLine1_NET.CLN1 calls,
// and a small model of one adapter (serial number "CLN1STUB") that answers the byte protocol CLN1
// writes: CAN1 and CAN2 share one bus, and its LIN bus has one master of its own.
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Threading;

namespace FTD2XX_NET
{
    public class FTDI
    {
        /// <summary>
        /// Only three status codes exist here. Their values match the real wrapper's FT_STATUS,
        /// which has many more.
        /// </summary>
        public enum FT_STATUS
        {
            FT_OK = 0,
            FT_DEVICE_NOT_FOUND = 2,
            FT_DEVICE_NOT_OPENED = 3
        }

        [Flags]
        public enum FT_PURGE
        {
            FT_PURGE_RX = 1,
            FT_PURGE_TX = 2
        }

        /// <summary>
        /// Holds only Description and SerialNumber; the real node class also carries flags, type,
        /// ID, location and handle.
        /// </summary>
        public class FT_DEVICE_INFO_NODE
        {
            public string Description;
            public string SerialNumber;
        }

        private bool FbOpen;

        public bool IsOpen { get { return FbOpen; } }

        public FT_STATUS GetNumberOfDevices(ref uint count)
        {
            // Always reports one device, unlike the real wrapper, which counts the adapters
            // actually attached.
            count = 1;
            return FT_STATUS.FT_OK;
        }

        public FT_STATUS GetDeviceList(FT_DEVICE_INFO_NODE[] list)
        {
            // Fills only the first entry, with a fixed description and serial, whatever is
            // connected.
            if (0 < list.Length)
            {
                list[0] = new FT_DEVICE_INFO_NODE { Description = Adapter.DESCRIPTION, SerialNumber = Adapter.SERIAL };
            }
            return FT_STATUS.FT_OK;
        }

        public FT_STATUS OpenByIndex(uint index)
        {
            return (0 == index) ? open() : FT_STATUS.FT_DEVICE_NOT_FOUND;
        }

        public FT_STATUS OpenBySerialNumber(string serialNumber)
        {
            return (Adapter.SERIAL == serialNumber) ? open() : FT_STATUS.FT_DEVICE_NOT_FOUND;
        }

        private FT_STATUS open()
        {
            if (FbOpen || !Adapter.Open()) { return FT_STATUS.FT_DEVICE_NOT_OPENED; }
            FbOpen = true;
            return FT_STATUS.FT_OK;
        }

        public FT_STATUS Close()
        {
            if (!FbOpen) { return FT_STATUS.FT_DEVICE_NOT_OPENED; }
            FbOpen = false;
            Adapter.Close();
            return FT_STATUS.FT_OK;
        }

        public FT_STATUS ResetDevice()
        {
            if (!FbOpen) { return FT_STATUS.FT_DEVICE_NOT_OPENED; }
            Adapter.Reset();
            return FT_STATUS.FT_OK;
        }

        /// <summary>
        /// SetBaudRate and SetTimeouts ignore their arguments and only check that the port is open;
        /// the real calls configure the device.
        /// </summary>
        public FT_STATUS SetBaudRate(uint baudRate)
        {
            return FbOpen ? FT_STATUS.FT_OK : FT_STATUS.FT_DEVICE_NOT_OPENED;
        }

        public FT_STATUS SetTimeouts(uint readTimeout, uint writeTimeout)
        {
            return FbOpen ? FT_STATUS.FT_OK : FT_STATUS.FT_DEVICE_NOT_OPENED;
        }

        public FT_STATUS Purge(FT_PURGE mask)
        {
            if (!FbOpen) { return FT_STATUS.FT_DEVICE_NOT_OPENED; }
            // Only the receive side is cleared, and a transmit purge does nothing here, unlike the
            // real wrapper.
            if (0 != (mask & FT_PURGE.FT_PURGE_RX)) { Adapter.DropOutput(); }
            return FT_STATUS.FT_OK;
        }

        public FT_STATUS Write(byte[] buf, int length, ref uint written)
        {
            if (!FbOpen) { return FT_STATUS.FT_DEVICE_NOT_OPENED; }
            Adapter.Receive(buf, length);
            written = (uint)length;
            return FT_STATUS.FT_OK;
        }

        public FT_STATUS GetRxBytesAvailable(ref uint count)
        {
            if (!FbOpen) { return FT_STATUS.FT_DEVICE_NOT_OPENED; }
            count = Adapter.OutputCount();
            return FT_STATUS.FT_OK;
        }

        public FT_STATUS Read(byte[] buf, uint count, ref uint read)
        {
            if (!FbOpen) { return FT_STATUS.FT_DEVICE_NOT_OPENED; }
            // Returns at once with whatever bytes are waiting, possibly none. The real Read waits
            // until the requested count arrives or the read timeout expires.
            read = Adapter.Take(buf, count);
            return FT_STATUS.FT_OK;
        }

        /// <summary>
        /// For tests only: puts a raw 20-byte packet into the adapter's output, for what only
        /// another node or a bus fault causes.
        /// </summary>
        public static void InjectPacket(byte[] packet)
        {
            Adapter.Output(packet);
        }
    }

    /// <summary>
    /// The one adapter. All state sits under one lock; a background thread runs the periodic and
    /// scheduled sending while the adapter is open.
    /// </summary>
    internal static class Adapter
    {
        public const string DESCRIPTION = "CanLine-1";
        public const string SERIAL = "CLN1STUB";
        private const int BOX_NUM = 20;
        private const int FILTER_NUM = 10;
        private const int LIN_HEADER_PERIOD = 100;

        private class Frame
        {
            public bool Ext;
            public uint Id;
            public byte Dlc;
            public byte SumType;
            public uint Time;
            public byte[] Data = new byte[8];
        }

        private class Filter
        {
            public bool Enabled;
            public bool Ext;
            public uint From;
            public uint To;
        }

        /// <summary>A periodic (Schedule false) or scheduled run of the ticked boxes.</summary>
        private class Job
        {
            public bool Schedule;
            public bool Slave;
            public int Channel;
            public List<int> Boxes = new List<int>();
            public int Rounds;
            public int Round;
            public int Next;
            public long Due;
            public long[] BoxDue = new long[BOX_NUM];
        }

        private static readonly object Lock = new object();
        private static readonly List<byte> Out = new List<byte>();
        private static readonly Stopwatch Clock = new Stopwatch();
        private static bool Opened;
        private static Thread Worker;

        private static bool[] CanOn = new bool[2];
        private static bool LinOn;
        private static Filter[,] Filters = new Filter[2, FILTER_NUM];
        private static Frame[,] CanBoxes = new Frame[2, BOX_NUM];
        private static Job[] CanJobs = new Job[2];
        private static Frame[] LinBoxes = new Frame[BOX_NUM];
        private static Job LinJob;

        public static bool Open()
        {
            lock (Lock)
            {
                if (Opened) { return false; }
                Opened = true;
                Clock.Restart();
                Worker = new Thread(Run) { IsBackground = true };
                Worker.Start();
                return true;
            }
        }

        public static void Close()
        {
            lock (Lock) { Opened = false; }
            if (Thread.CurrentThread != Worker) { Worker.Join(); }
        }

        public static void Reset()
        {
            lock (Lock)
            {
                Out.Clear();
                CanOn = new bool[2];
                LinOn = false;
                Filters = new Filter[2, FILTER_NUM];
                CanBoxes = new Frame[2, BOX_NUM];
                CanJobs = new Job[2];
                LinBoxes = new Frame[BOX_NUM];
                LinJob = null;
            }
        }

        public static void DropOutput()
        {
            lock (Lock) { Out.Clear(); }
        }

        public static uint OutputCount()
        {
            lock (Lock) { return (uint)Out.Count; }
        }

        public static uint Take(byte[] buf, uint count)
        {
            lock (Lock)
            {
                int n = (int)Math.Min(Math.Min(count, (uint)buf.Length), (uint)Out.Count);
                Out.CopyTo(0, buf, 0, n);
                Out.RemoveRange(0, n);
                return (uint)n;
            }
        }

        public static void Output(byte[] bytes)
        {
            lock (Lock) { Out.AddRange(bytes); }
        }

        /// <summary>
        /// Parses each host frame: 0x7E, 2-byte little-endian length of what follows, command,
        /// payload.
        /// </summary>
        public static void Receive(byte[] buf, int length)
        {
            lock (Lock)
            {
                int pos = 0;
                while (pos + 4 <= length)
                {
                    if (0x7E != buf[pos]) { pos++; continue; }
                    int len = buf[pos + 1] | (buf[pos + 2] << 8);
                    if (len < 1 || pos + 3 + len > length) { return; }
                    byte[] f = new byte[3 + len];
                    Array.Copy(buf, pos, f, 0, f.Length);
                    Command(f);
                    pos += f.Length;
                }
            }
        }

        private static byte At(byte[] f, int i)
        {
            return (i < f.Length) ? f[i] : (byte)0;
        }

        private static void Command(byte[] f)
        {
            byte cmd = f[3];
            switch (cmd)
            {
                case 0x00: // READ_VER
                    Out.AddRange(new byte[] { 0x7E, 8, 0, cmd, 0, 1, 2, 3, 0, 0, 0 });
                    return;
                case 0x01: // CAN_START
                case 0x02: // CAN_STOP
                    foreach (int ch in Channels(At(f, 4)))
                    {
                        CanOn[ch] = (0x01 == cmd);
                        if (0x02 == cmd) { CanJobs[ch] = null; }
                    }
                    return;
                case 0x16: // CAN_FILTER2: channel, filter number, enable, ID type, from, to
                    if (At(f, 4) < 2 && At(f, 5) < FILTER_NUM)
                    {
                        Filters[At(f, 4), At(f, 5)] = new Filter
                        {
                            Enabled = 0 != At(f, 6),
                            Ext = 0 != At(f, 7),
                            From = BitConverter.ToUInt32(f, 8),
                            To = BitConverter.ToUInt32(f, 12)
                        };
                    }
                    Reply(cmd);
                    return;
                case 0x03: // CAN_FILTER
                case 0x04: // CAN_CONFIG
                case 0x10: // LIN_CONFIG
                    Reply(cmd);
                    return;
                case 0x05: // CAN_SEND: channel, sub-command, box, interval, ID type, ID, DLC, data
                    if (f.Length < 25 || 1 < f[4]) { return; }
                    Frame cf = new Frame { Ext = 0 != f[11], Id = BitConverter.ToUInt32(f, 12), Dlc = f[16], Time = BitConverter.ToUInt32(f, 7) };
                    Array.Copy(f, 17, cf.Data, 0, 8);
                    if (0 == f[5]) { CanSend(f[4], cf); }
                    else if (f[6] < BOX_NUM) { CanBoxes[f[4], f[6]] = cf; }
                    return;
                case 0x06: // CAN_CYC_START: channel, 20 box flags, mode, repeat count
                    if (f.Length < 28 || 1 < f[4]) { return; }
                    CanJobs[f[4]] = NewJob(f, 5, 1 == f[25], BitConverter.ToUInt16(f, 26), f[4]);
                    return;
                case 0x07: // CAN_CYC_STOP
                    foreach (int ch in Channels(At(f, 4))) { CanJobs[ch] = null; }
                    return;
                case 0x11: // LIN_START
                case 0x12: // LIN_STOP
                    LinOn = (0x11 == cmd);
                    LinJob = null;
                    return;
                case 0x13: // LIN_SEND: sub-command, box, time, ID, DLC, data, checksum type
                    if (f.Length < 21) { return; }
                    Frame lf = new Frame { Id = f[10], Dlc = f[11], SumType = f[20], Time = BitConverter.ToUInt32(f, 6) };
                    Array.Copy(f, 12, lf.Data, 0, 8);
                    if (0 == f[4]) { LinSend(lf); }
                    else if (f[5] < BOX_NUM) { LinBoxes[f[5]] = lf; }
                    return;
                case 0x14: // LIN_SEND_START: mode (0 periodic, 1 slave, 2 schedule), flags, repeat
                    if (f.Length < 27) { return; }
                    LinJob = NewJob(f, 5, 2 == f[4], BitConverter.ToUInt16(f, 25), 2);
                    LinJob.Slave = (1 == f[4]);
                    return;
                case 0x15: // LIN_SEND_STOP
                    LinJob = null;
                    return;
            }
        }

        private static IEnumerable<int> Channels(byte ch)
        {
            if (0 == ch || 255 == ch) { yield return 0; }
            if (1 == ch || 255 == ch) { yield return 1; }
        }

        private static void Reply(byte cmd)
        {
            Out.AddRange(new byte[] { 0x7E, 2, 0, cmd, 0 });
        }

        private static Job NewJob(byte[] f, int flags, bool schedule, int rounds, int channel)
        {
            // Due times start at 0, so every ticked box is due at the first step.
            Job job = new Job { Schedule = schedule, Rounds = rounds, Channel = channel };
            for (int i = 0; i < BOX_NUM; i++)
            {
                if (0 != f[flags + i]) { job.Boxes.Add(i); }
            }
            return job;
        }

        /// <summary>A 20-byte packet to the host: 0x7E, type, time stamp, body, 0x7F.</summary>
        private static void Packet(byte type, params byte[] body)
        {
            byte[] p = new byte[20];
            p[0] = 0x7E;
            p[1] = type;
            BitConverter.GetBytes((uint)Clock.ElapsedMilliseconds).CopyTo(p, 2);
            Array.Copy(body, 0, p, 6, Math.Min(body.Length, 13));
            p[19] = 0x7F;
            Out.AddRange(p);
        }

        /// <summary>
        /// A frame on the CAN bus: the sending channel confirms it, and the other channel receives
        /// it when it is started and its filters let it through. A frame carries at most 8 bytes.
        /// </summary>
        private static void CanSend(int ch, Frame fr)
        {
            if (!CanOn[ch]) { return; }
            uint id = fr.Ext ? (fr.Id & 0x1FFFFFFF) : (fr.Id & 0x7FF);
            byte dlc = Math.Min(fr.Dlc, (byte)8);
            byte[] body = new byte[13];
            BitConverter.GetBytes(id | (fr.Ext ? 0x80000000 : 0)).CopyTo(body, 0);
            body[4] = dlc;
            Array.Copy(fr.Data, 0, body, 5, dlc);
            Packet((byte)(0 == ch ? 0xF1 : 0xF4), body);
            int other = 1 - ch;
            if (CanOn[other] && Passes(other, fr.Ext, id))
            {
                Packet((byte)(0 == other ? 0xF0 : 0xF3), body);
            }
        }

        private static bool Passes(int ch, bool ext, uint id)
        {
            bool any = false;
            for (int i = 0; i < FILTER_NUM; i++)
            {
                Filter flt = Filters[ch, i];
                if (null == flt || !flt.Enabled) { continue; }
                any = true;
                if (flt.Ext == ext && flt.From <= id && id <= flt.To) { return true; }
            }
            return !any;
        }

        /// <summary>A LIN frame sent by the adapter: ID, DLC, data and its checksum type.</summary>
        private static void LinSend(Frame fr)
        {
            if (!LinOn) { return; }
            byte dlc = Math.Min(fr.Dlc, (byte)8);
            byte[] body = new byte[11];
            body[0] = (byte)(fr.Id & 0x3F);
            body[1] = dlc;
            Array.Copy(fr.Data, 0, body, 2, dlc);
            body[10] = fr.SumType;
            Packet(0xF7, body);
        }

        private static void Run()
        {
            while (true)
            {
                lock (Lock)
                {
                    if (!Opened) { return; }
                    long now = Clock.ElapsedMilliseconds;
                    for (int ch = 0; ch < 2; ch++)
                    {
                        if (null != CanJobs[ch] && CanOn[ch]) { Step(CanJobs[ch], now); }
                    }
                    if (null != LinJob && LinOn) { Step(LinJob, now); }
                }
                Thread.Sleep(1);
            }
        }

        private static Frame Box(Job job, int box)
        {
            return (2 == job.Channel) ? LinBoxes[box] : CanBoxes[job.Channel, box];
        }

        private static void Send(Job job, Frame fr)
        {
            if (2 == job.Channel) { LinSend(fr); } else { CanSend(job.Channel, fr); }
        }

        private static void Step(Job job, long now)
        {
            if (job.Slave)
            {
                // The bus's own master sends each ticked box's ID; the adapter answers from the box.
                if (now < job.Due) { return; }
                foreach (int b in job.Boxes)
                {
                    if (null != LinBoxes[b]) { LinSend(LinBoxes[b]); }
                }
                job.Due = now + LIN_HEADER_PERIOD;
            }
            else if (!job.Schedule)
            {
                foreach (int b in job.Boxes)
                {
                    Frame fr = Box(job, b);
                    if (null == fr || now < job.BoxDue[b]) { continue; }
                    Send(job, fr);
                    job.BoxDue[b] = now + Math.Max(1, fr.Time);
                }
            }
            else if (now >= job.Due)
            {
                if (job.Next >= job.Boxes.Count)
                {
                    job.Next = 0;
                    job.Round++;
                    if ((0 != job.Rounds && job.Round >= job.Rounds) || 0 == job.Boxes.Count)
                    {
                        Packet(0xFF, (byte)job.Channel, 4);
                        if (2 == job.Channel) { LinJob = null; } else { CanJobs[job.Channel] = null; }
                        return;
                    }
                }
                Frame fr = Box(job, job.Boxes[job.Next++]);
                if (null != fr) { Send(job, fr); }
                job.Due = now + ((null != fr) ? fr.Time : 0);
            }
        }
    }
}
