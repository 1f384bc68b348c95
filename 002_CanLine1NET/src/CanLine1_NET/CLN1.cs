/*
 * Drives a USB CAN/LIN interface through the FTDI D2XX library. One instance opens one device,
 * sends framed commands to it and turns the device's fixed 20-byte stream packets into queued CAN
 * and LIN messages. Each outgoing frame starts with a delimiter byte, a two-byte payload length
 * and a command byte. Configuration, filter and version commands then wait for a reply while
 * holding the device lock; start, stop and send commands only write. A reader thread, started by
 * Open or OpenEx and ended by Close, polls the receive buffer while either bus is started and
 * updates the queues, bus status and schedule-end flags. Callers open first, configure while the
 * bus is stopped, start it, then drain messages with CanGetMessage or LinGetMessage.
 */
using System;
using System.Collections.Generic;

namespace CanLine1_NET
{
    /// <summary>
    /// Holds all state for one interface: the FTDI handle, the reader thread, two receive queues
    /// and cached bus status. Most commands catch exceptions, store their message in OtherErrorMsg
    /// and report the failure through a CL_RETURN value.
    /// </summary>
    public class CLN1
    {
        /// <summary>
        /// Result of the device commands. Values run from 0 up to CAN_MODE_SILENT = 11, and
        /// OTHER_ERROR stands apart at 20; each path that returns OTHER_ERROR also sets
        /// OtherErrorMsg.
        /// </summary>
        public enum CL_RETURN
        {
            OK = 0,
            DEVICE_NOT_FOUND,
            DEVICE_NOT_OPENED,
            CAN_NOT_STARTED,
            LIN_NOT_STARTED,
            CAN_STARTED,
            LIN_STARTED,
            DEVICE_NO_RESPONSE,
            DEVICE_RESPONSE_ERROR,
            DEVICE_WRITE_ERROR,
            PARAMETER_ERROR,
            CAN_MODE_SILENT,
            OTHER_ERROR = 20
        }
        /// <summary>
        /// Number of CAN send boxes per channel. CanSetSendBox rejects box numbers outside 0 to 19,
        /// and the interval and schedule commands always send exactly this many enable bytes.
        /// </summary>
        public const int CAN_SEND_BOX_NUM = 20;
        /// <summary>
        /// Number of LIN send boxes. Both LIN box-setting methods accept box numbers 0 to 19, and
        /// the simulation commands always send 20 enable bytes.
        /// </summary>
        public const int LIN_SEND_BOX_NUM = 20;
        /// <summary>
        /// Number of user filter slots, so CanSetIdFilter accepts FilterNo 0 to 9 only.
        /// </summary>
        public const int CAN_ID_FILTER_NUM = 10;

        /// <summary>
        /// Sent as its byte value, and also used as the index into the two-element CanMode,
        /// CanStatus and CanScheEnd arrays, so only 0 and 1 are valid.
        /// </summary>
        public enum CAN_CH
        {
            CH1 = 0,
            CH2 = 1
        }

        /// <summary>
        /// Used by start and stop. ALL is sent as byte 255; CanStart then loads a bank filter on
        /// both channels, and canStart2 and CanStop treat it as both channels.
        /// </summary>
        public enum CAN_CH_EX
        {
            CH1 = 0,
            CH2 = 1,
            ALL = 255
        }

        /// <summary>
        /// Sent as byte 5 of the CAN configuration request.
        /// </summary>
        public enum CAN_TERM
        {
            OFF = 0,
            ON = 1
        }

        /// <summary>
        /// Each field is cast to a byte by CanSetConfig. Mode is also cached per channel and gates
        /// the send methods.
        /// </summary>
        public class CAN_CONFIG
        {
            public CAN_TERM Terminator;
            public CAN_MODE Mode;
            public CAN_RATE BaudRate;
            public CAN_SP SamplePoint;
        }

        /// <summary>
        /// SILENT is 0, so a channel's cached mode is SILENT until CanSetConfig sets NORMAL.
        /// CanSingleSend and the interval and schedule starts refuse to send on a SILENT channel.
        /// </summary>
        public enum CAN_MODE
        {
            SILENT = 0,
            NORMAL = 1
        }

        /// <summary>
        /// Selects one row of fixed timing bytes in CanSetConfig; the enum value itself is not
        /// sent.
        /// </summary>
        public enum CAN_RATE
        {
            _125K = 0,
            _250K = 1,
            _500K = 2,
            _1000K = 3
        }

        /// <summary>
        /// Picks the timing bytes in CanSetConfig together with the rate; like the rate, the value
        /// is translated rather than sent.
        /// </summary>
        public enum CAN_SP
        {
            _60Per = 0,
            _70Per = 1,
            _80per = 2
        }

        /// <summary>
        /// Values match the code byte of a status-change packet, which the reader casts straight
        /// into CanStatus. The start and stop commands set BUSON and BUSOFF locally.
        /// </summary>
        public enum CAN_STATUS
        {
            BUSOFF = 0,
            BUSON = 1,
            ERR_PASIVE = 2,
            ERR_BUSOFF = 3
        }

        /// <summary>
        /// Input to CanSetIdFilter. FilterNo must be 0 to 9. IdType and both IDs are sent as they
        /// are, with no check of their order or of the width the ID type allows.
        /// </summary>
        public class CAN_ID_FILTER
        {
            public int FilterNo;
            public CAN_ID_TYPE IdType;
            public uint FromID;
            public uint ToID;
        }
        /// <summary>
        /// Sent as a byte in filter and send frames. In received packets the type comes from the
        /// top bit of the 32-bit ID word: 0 is STD and 1 is EXT.
        /// </summary>
        public enum CAN_ID_TYPE
        {
            STD = 0,
            EXT = 1
        }

        /// <summary>
        /// Bank-level filter sent by canSetIdFilterEx. Only CanStart builds one, once per started
        /// channel, with an all-zero ID and mask in 32-bit mask mode.
        /// </summary>
        private class CAN_ID_FILTER_EX
        {
            public byte ChNo;
            public byte BankNo;
            public byte Can2StartBankNo;
            public bool Activation;
            public FILTER_MODE FilterMode;
            public FILTER_SCALE FilterScale;
            public UInt16 FilterIdHigh;
            public UInt16 FilterIdLow;
            public UInt16 FilterMaskIdHigh;
            public UInt16 FilterMaskIdLow;

        }

        /// <summary>
        /// All 8 Data bytes are copied into the frame whatever Dlc says. A Data array shorter than
        /// 8 makes the copy throw, which the send methods report as OTHER_ERROR.
        /// </summary>
        public class CAN_TX_MSG
        {
            public CAN_ID_TYPE IdType;
            public uint Id;
            public byte Dlc;
            public byte[] Data = new byte[8];
        }
        /// <summary>
        /// Values equal the command byte at offset 1 of the stream packet, so the reader casts that
        /// byte straight to this type.
        /// </summary>
        public enum CAN_RX_MSG_TYPE
        {
            CAN1_RECIEVD = 0xF0,
            CAN1_SENT = 0xF1,
            CAN2_RECIEVD = 0xF3,
            CAN2_SENT = 0xF4
        }

        /// <summary>
        /// Filled by the reader from one 20-byte packet. TimeStamp is the device's 32-bit value as
        /// sent, and only the first Dlc bytes of Data (at most 8) are filled; the rest stay zero.
        /// </summary>
        public class CAN_RX_MSG
        {
            public UInt32 TimeStamp;
            public CAN_RX_MSG_TYPE Type;
            public CAN_ID_TYPE IdType;
            public uint Id;
            public byte Dlc;
            public byte[] Data = new byte[8];
        }

        /// <summary>
        /// Both fields are sent as their enum byte values by LinSetConfig, in bytes 4 and 5.
        /// </summary>
        public class LIN_CONFIG
        {
            public LIN_RATE BaudRate;
            public LIN_PULLUP PullUpp;
        }
        /// <summary>
        /// Sent as its enum value, 0 to 3, in byte 4 of the LIN configuration request.
        /// </summary>
        public enum LIN_RATE
        {
            _2400 = 0,
            _4800 = 1,
            _9600 = 2,
            _19200 = 3
        }

        /// <summary>
        /// Sent as byte 5 of the LIN configuration request.
        /// </summary>
        public enum LIN_PULLUP
        {
            OFF = 0,
            ON = 1
        }

        /// <summary>
        /// Id, Dlc and SumType go into the frame unchecked. As with CAN, all 8 Data bytes are
        /// always copied.
        /// </summary>
        public class LIN_TX_MSG
        {
            public byte Id;
            public byte Dlc;
            public LIN_SUM_TYPE SumType;
            public byte[] Data = new byte[8];
        }

        /// <summary>
        /// SumType is set only when Status is SUCCESS. For an error status it keeps its default,
        /// CLASSIC.
        /// </summary>
        public class LIN_RX_MSG
        {
            public UInt32 TimeStamp;
            public LIN_RX_MSG_TYPE Type;
            public byte Id;
            public byte Dlc;
            public LIN_SUM_TYPE SumType;
            public LIN_RX_MSG_STATUS Status;
            public byte[] Data = new byte[8];
        }

        /// <summary>
        /// Values equal the stream packet's command byte, so the reader casts it directly.
        /// </summary>
        public enum LIN_RX_MSG_TYPE
        {
            RECIEVD = 0xF6,
            SENT = 0xF7
        }

        /// <summary>
        /// Sent in byte 20 of the LIN send frames, and read back from the status byte of good
        /// received frames.
        /// </summary>
        public enum LIN_SUM_TYPE
        {
            CLASSIC = 0,
            ENHANCED = 1
        }

        /// <summary>
        /// Status byte values 0 and 1 carry the checksum type of a good frame. Success is therefore
        /// stored as 0, and the error codes start at 2.
        /// </summary>
        public enum LIN_RX_MSG_STATUS
        {
            SUCCESS = 0,
            TIME_OUT = 2,
            SUM_ERROR = 3,
            PARITY_ERROR = 4
        }

        /// <summary>
        /// Cast from the code of a status-change packet for channel 2. LinStart and LinStop set
        /// BUSON and BUSOFF locally.
        /// </summary>
        public enum LIN_STATUS
        {
            BUSOFF = 0,
            BUSON = 1,
            TX_ERROR = 2
        }

        /// <summary>
        /// Sent as byte 8 of the bank filter request.
        /// </summary>
        private enum FILTER_MODE
        {
            ID_MASK = 0,
            ID_LIST = 1
        }

        /// <summary>
        /// Sent as byte 9 of the bank filter request.
        /// </summary>
        private enum FILTER_SCALE
        {
            _16BIT = 0,
            _32BIT = 1
        }

        private enum SJW
        {
            CAN_SJW_1TQ = 0,
            CAN_SJW_2TQ = 1,
            CAN_SJW_3TQ = 2,
            CAN_SJW_4TQ = 3
        }

        private enum TSEG1
        {
            CAN_BS1_1TQ = 0,
            CAN_BS1_2TQ = 1,
            CAN_BS1_3TQ = 2,
            CAN_BS1_4TQ = 3,
            CAN_BS1_5TQ = 4,
            CAN_BS1_6TQ = 5,
            CAN_BS1_7TQ = 6,
            CAN_BS1_8TQ = 7,
            CAN_BS1_9TQ = 8,
            CAN_BS1_10TQ = 9,
            CAN_BS1_11TQ = 10,
            CAN_BS1_12TQ = 11,
            CAN_BS1_13TQ = 12,
            CAN_BS1_14TQ = 13,
            CAN_BS1_15TQ = 14,
            CAN_BS1_16TQ = 15
        }

        private enum TSEG2
        {
            CAN_BS2_1TQ = 0,
            CAN_BS2_2TQ = 1,
            CAN_BS2_3TQ = 2,
            CAN_BS2_4TQ = 3,
            CAN_BS2_5TQ = 4,
            CAN_BS2_6TQ = 5,
            CAN_BS2_7TQ = 6,
            CAN_BS2_8TQ = 7
        }

        /// <summary>
        /// The single device handle, shared by the reader thread and every command. FlockObjectDev
        /// keeps the reply-reading commands apart from the reader.
        /// </summary>
        private FTD2XX_NET.FTDI Fftdi = new FTD2XX_NET.FTDI();

        /// <summary>
        /// The thread running Execute. IsOpen reports whether it is alive, so the commands count
        /// the device as open only while it runs.
        /// </summary>
        private System.Threading.Thread FThread;
        /// <summary>
        /// Cleared before the reader starts and set by Close. The reader checks it once per pass,
        /// so the loop ends within about one pass after it is set.
        /// </summary>
        private bool FbAbortReq;

        /// <summary>
        /// Bounded receive queues, filled by the reader and drained by CanGetMessage and
        /// LinGetMessage. Each queue has its own lock below.
        /// </summary>
        private Queue<CAN_RX_MSG> FqueCanRxMsg = new Queue<CAN_RX_MSG>();
        private Queue<LIN_RX_MSG> FqueLinRxMsg = new Queue<LIN_RX_MSG>();

        /// <summary>
        /// Guard the CAN and LIN queues between the reader thread and the caller's thread.
        /// </summary>
        private object FlockObjectCan = new object();
        private object FlockObjectLin = new object();
        // Held by the reader for each pass and by each command while it waits for its reply, so
        // the reader never takes a reply's bytes.
        private object FlockObjectDev = new object();

        /// <summary>
        /// Per-channel bus status, with index 0 for CH1 and 1 for CH2. It is written by start and
        /// stop and by status-change packets in the reader.
        /// </summary>
        private CAN_STATUS[] CanStatus = new CAN_STATUS[2];
        /// <summary>
        /// Cached per-channel mode from CanSetConfig. Both entries start as SILENT, the zero value,
        /// so sends are refused until a NORMAL configuration has been set for that channel.
        /// </summary>
        private CAN_MODE[] CanMode = new CAN_MODE[2];

        /// <summary>
        /// Every frame in either direction starts with the start byte. The 20-byte stream packets
        /// also end with the stop byte at offset 19.
        /// </summary>
        private const byte START_DELIMITER = 0x7E;
        private const byte STOP_DELIMITER = 0x7F;
        /// <summary>
        /// Milliseconds a reply-reading command waits for its reply before it returns
        /// DEVICE_NO_RESPONSE.
        /// </summary>
        private const System.Int64 TIME_OUT = 3000;

        /// <summary>
        /// Size of every packet the device streams. The reader only ever reads whole multiples of
        /// it.
        /// </summary>
        private const int MSG_SIZE = 20;

        /// <summary>
        /// Command bytes placed at offset 3 of each outgoing frame and echoed at offset 3 of the
        /// reply.
        /// </summary>
        private const byte CMD_READ_VER = 0x00;
        private const byte CMD_CAN_START = 0x01;
        private const byte CMD_CAN_STOP = 0x02;
        private const byte CMD_CAN_FILTER = 0x03;
        private const byte CMD_CAN_CONFIG = 0x04;
        private const byte CMD_CAN_SEND = 0x05;
        private const byte CMD_CAN_CYC_START = 0x06;
        private const byte CMD_CAN_CYC_STOP = 0x07;
        private const byte CMD_LIN_CONFIG = 0x10;
        private const byte CMD_LIN_START = 0x11;
        private const byte CMD_LIN_STOP = 0x12;
        private const byte CMD_LIN_SEND = 0x13;
        private const byte CMD_LIN_SEND_START = 0x14;
        private const byte CMD_LIN_SEND_STOP = 0x15;
        private const byte CMD_CAN_FILTER2 = 0x16;

        /// <summary>
        /// Command bytes of stream packets, found at offset 1. The CAN and LIN values equal those
        /// of CAN_RX_MSG_TYPE and LIN_RX_MSG_TYPE.
        /// </summary>
        private const byte MSG_CAN1_RECV = 0xF0;
        private const byte MSG_CAN1_SEND = 0xF1;
        private const byte MSG_CAN2_RECV = 0xF3;
        private const byte MSG_CAN2_SEND = 0xF4;
        private const byte MSG_LIN_RECV = 0xF6;
        private const byte MSG_LIN_SEND = 0xF7;
        private const byte MSG_STAT_CHANGE = 0xFF;

        /// <summary>
        /// Set by canStart2 and LinStart. The reader parses packets only while one of them is set,
        /// and the send and schedule methods check them first.
        /// </summary>
        private bool IsCanStart = false;
        private bool IsLinStart = false;

        /// <summary>
        /// Cached LIN bus status, set locally by LinStart and LinStop and by status-change packets
        /// for channel 2.
        /// </summary>
        private LIN_STATUS FsLinStatus = LIN_STATUS.BUSOFF;

        /// <summary>
        /// Holds the exception or failure message after a command returns OTHER_ERROR.
        /// </summary>
        private string FsOtherErrorMsg = "";
        /// <summary>
        /// Maximum queue lengths. When an added message takes a queue past its limit, the oldest
        /// message is dropped.
        /// </summary>
        private int FnCanRxMsgBufferSize = 50000;
        private int FnLinRxMsgBufferSize = 50000;

        /// <summary>
        /// Schedule-end flags. A schedule send clears its flag when it starts, and the reader sets
        /// it when a status-change packet with code 4 arrives for that channel (0 or 1 for CAN, 2
        /// for LIN).
        /// </summary>
        private bool LinScheEnd = false;
        private bool[] CanScheEnd = new bool[2];

        //--------------------------------------------------------
        #region デバイスからの受信処理
        private void Execute()
        {
            // Each pass takes the device lock, parses whatever whole packets have arrived,
            // releases the lock and sleeps. A reply-reading command can therefore take the lock
            // between passes.
            while (!FbAbortReq)
            {
                // Nothing is read while both buses are stopped, so the receive buffer is left to
                // command replies.
                lock (FlockObjectDev)
                if (IsCanStart || IsLinStart)
                {
                    //受信データをバッファから読み込み
                    uint RxSize = 0;
                    uint dwBytesRead = 0;
                    // Only whole packets are taken. With 47 bytes waiting, Count is 2, so 40 bytes
                    // are read and the last 7 stay in the buffer for the next pass.
                    Fftdi.GetRxBytesAvailable(ref RxSize);
                    uint Count = RxSize / MSG_SIZE;
                    if (0 < Count)
                    {
                        byte[] buf = new byte[Count * MSG_SIZE];
                        // The buffer is split into fixed 20-byte slots, with slot i spanning bytes
                        // i*20 to i*20+19. A slot whose first or last byte is not the expected
                        // delimiter is skipped as a whole, and the next slot is still taken 20
                        // bytes further on.
                        Fftdi.Read(buf, (uint)buf.Length, ref dwBytesRead);

                        //受信データ1パケット読み込みループ
                        for (int i = 0; i < Count; i++)
                        {
                            //START_DELIMITERを確認
                            //STOP_DELIMITERを確認
                            if (START_DELIMITER == buf[i * MSG_SIZE] && STOP_DELIMITER == buf[MSG_SIZE - 1 + i * MSG_SIZE])
                            {
                                // Byte 1 selects the packet kind: four CAN types, two LIN types or
                                // a status change. Any other value is ignored.
                                byte cmd = buf[1 + i * MSG_SIZE];
                                if (MSG_CAN1_RECV == cmd || MSG_CAN2_RECV == cmd || MSG_CAN1_SEND == cmd || MSG_CAN2_SEND == cmd)
                                {
                                    // CAN packet layout: bytes 2-5 hold the time stamp, bytes 6-9
                                    // the ID word, byte 10 the DLC and bytes 11-18 the data.
                                    // Multi-byte fields are read by BitConverter in host byte
                                    // order.
                                    CAN_RX_MSG msg = new CAN_RX_MSG();
                                    msg.Type = (CAN_RX_MSG_TYPE)cmd;
                                    msg.TimeStamp = BitConverter.ToUInt32(buf, 2 + i * MSG_SIZE);
                                    uint id = BitConverter.ToUInt32(buf, 6 + i * MSG_SIZE);
                                    // The top bit of the ID word gives the ID type and the rest
                                    // gives the ID. For example, 0x80000123 yields EXT ID 0x123,
                                    // and 0x00000123 yields STD ID 0x123.
                                    msg.Id = id & 0x7FFFFFFF;
                                    msg.IdType = 0 == (id & 0x80000000) ? CAN_ID_TYPE.STD : CAN_ID_TYPE.EXT;
                                    // Only the low 7 bits of the DLC byte are kept. A DLC of 9 to
                                    // 15 still carries only 8 data bytes, so at most 8 are copied.
                                    msg.Dlc = (byte)(buf[10 + i * MSG_SIZE] & 0x7F);
                                    Array.Copy(buf, 11 + i * MSG_SIZE, msg.Data, 0, Math.Min(msg.Dlc, (byte)8));

                                    // The new message is added first, and the oldest is removed
                                    // only when the count then exceeds the limit. With the default
                                    // 50000, the 50001st message pushes out the first. Each new
                                    // message removes at most one, so a limit lowered below the
                                    // current count holds the queue at its size until the caller
                                    // drains it; a limit of 0 keeps the queue empty.
                                    lock (FlockObjectCan)
                                    {
                                        FqueCanRxMsg.Enqueue(msg);
                                        if (FnCanRxMsgBufferSize < FqueCanRxMsg.Count)
                                        {
                                            FqueCanRxMsg.Dequeue();
                                        }
                                    }

                                }
                                else if (MSG_LIN_RECV == cmd || MSG_LIN_SEND == cmd)
                                {
                                    LIN_RX_MSG msg = new LIN_RX_MSG();
                                    msg.Type = (LIN_RX_MSG_TYPE)cmd;
                                    // LIN packet layout: bytes 2-5 time stamp, byte 6 ID, byte 7
                                    // DLC, bytes 8-15 data, byte 16 status. The DLC is taken
                                    // unmasked; at most 8 data bytes are copied.
                                    msg.TimeStamp = BitConverter.ToUInt32(buf, 2 + i * MSG_SIZE);
                                    msg.Id = buf[6 + i * MSG_SIZE];
                                    msg.Dlc = buf[7 + i * MSG_SIZE];
                                    Array.Copy(buf, 8 + i * MSG_SIZE, msg.Data, 0, Math.Min(msg.Dlc, (byte)8));
                                    // Status byte 16 with value 0 or 1 marks a good frame and
                                    // gives its checksum type. A value of 2, 3 or 4 is stored as
                                    // the error status: 3, for example, becomes SUM_ERROR, with
                                    // SumType left at CLASSIC.
                                    byte Status = buf[16 + i * MSG_SIZE];
                                    if (Status <= 1)
                                    {
                                        msg.SumType = (LIN_SUM_TYPE)Status;
                                        msg.Status = LIN_RX_MSG_STATUS.SUCCESS;
                                    }
                                    else
                                    {
                                        msg.Status = (LIN_RX_MSG_STATUS)Status;
                                    }

                                    // The same bounded-queue rule as for CAN applies, under the
                                    // LIN lock.
                                    lock (FlockObjectLin)
                                    {
                                        FqueLinRxMsg.Enqueue(msg);
                                        if (FnLinRxMsgBufferSize < FqueLinRxMsg.Count)
                                        {
                                            FqueLinRxMsg.Dequeue();
                                        }
                                    }

                                }
                                else if (MSG_STAT_CHANGE == cmd)
                                {
                                    // Status-change packets carry the channel in byte 6 (0 and 1
                                    // for CAN, 2 for LIN) and a code in byte 7. Channel values
                                    // above 2 are ignored.
                                    byte Ch = buf[6 + i * MSG_SIZE];
                                    byte Code = buf[7 + i * MSG_SIZE];
                                    // Code 4 marks the end of a schedule send and leaves the bus
                                    // status unchanged. Any other code is cast directly to the
                                    // status enum, so code 3 on channel 0 makes Can1Status
                                    // ERR_BUSOFF.
                                    if (4 == Code)
                                    {
                                        if (0 == Ch || 1 == Ch)
                                        {
                                            CanScheEnd[Ch] = true;
                                        }
                                        else if (2 == Ch)
                                        {
                                            LinScheEnd = true;
                                        }
                                    }
                                    else
                                    {
                                        if (0 == Ch || 1 == Ch)
                                        {
                                            // A code from the device does not change IsCanStart. A
                                            // channel reported here as BUSOFF still counts as
                                            // started until CanStop is called.
                                            CanStatus[Ch] = (CAN_STATUS)Code;
                                        }
                                        else if (2 == Ch)
                                        {
                                            FsLinStatus = (LIN_STATUS)Code;
                                        }
                                    }
                                }
                            }
                        }
                    }

                }
                // The 1 ms sleep runs on every pass, whether or not data arrived, and outside the
                // device lock.
                System.Threading.Thread.Sleep(1);
            }

            FThread.Abort();
        }
        #endregion
        //--------------------------------------------------------

        public bool IsOpen { get { return ((null != FThread) && (FThread.IsAlive)); } }

        /// <summary>
        /// Cached values read without a lock. They change when commands run and when the reader
        /// sees status-change packets.
        /// </summary>
        public CAN_STATUS Can1Status { get { return CanStatus[0]; } }
        public CAN_STATUS Can2Status { get { return CanStatus[1]; } }

        public CAN_MODE Can1Mode { get { return CanMode[0]; } }
        public CAN_MODE Can2Mode { get { return CanMode[1]; } }

        /// <summary>
        /// Counts are read without taking the queue locks, so the value can change before the
        /// caller acts on it.
        /// </summary>
        public int CanRxMsgCount { get { return FqueCanRxMsg.Count; } }
        public LIN_STATUS LinStatus { get { return FsLinStatus; } }
        public int LinRxMsgCount { get { return FqueLinRxMsg.Count; } }
        /// <summary>
        /// Message from the most recent command that returned OTHER_ERROR; the next command clears
        /// it.
        /// </summary>
        public string OtherErrorMsg { get { return FsOtherErrorMsg; } }

        /// <summary>
        /// A new limit takes effect on the next message the reader adds; it does not trim the queue
        /// at once.
        /// </summary>
        public int CanRxMsgBufferSize
        {
            get { return FnCanRxMsgBufferSize; }
            set { FnCanRxMsgBufferSize = value; }
        }
        public int LinRxMsgBufferSize
        {
            get { return FnLinRxMsgBufferSize; }
            set { FnLinRxMsgBufferSize = value; }
        }

        /// <summary>
        /// Read-only views of the flags set by the reader on code-4 status packets and cleared by
        /// CanStartScheduleSend and LinStartMasterSimulation2.
        /// </summary>
        public bool LinScheduleEnd { get { return LinScheEnd; } }
        public bool Can1ScheduleEnd { get { return CanScheEnd[0]; } }
        public bool Can2ScheduleEnd { get { return CanScheEnd[1]; } }

        /// <summary>
        /// デバイスオープン
        /// </summary>
        public CL_RETURN Open()
        {
            // Every command starts by clearing the last error, so OtherErrorMsg only ever
            // describes the most recent call.
            FsOtherErrorMsg = "";
            try
            {
                // Stays past the last index, so OpenByIndex finds nothing, when no device matches.
                uint SearchedIndex = uint.MaxValue;
                uint dwCount = 0;
                FTD2XX_NET.FTDI.FT_STATUS ftStatus = 0;

                // Enumerates the attached FTDI devices and takes the first one whose description
                // matches either of the two accepted strings. A failed enumeration leaves
                // SearchedIndex unchanged.
                ftStatus = Fftdi.GetNumberOfDevices(ref dwCount);
                if (ftStatus == FTD2XX_NET.FTDI.FT_STATUS.FT_OK)
                {
                    FTD2XX_NET.FTDI.FT_DEVICE_INFO_NODE[] ftdiDeviceList = new FTD2XX_NET.FTDI.FT_DEVICE_INFO_NODE[dwCount];
                    ftStatus = Fftdi.GetDeviceList(ftdiDeviceList);
                    if (ftStatus == FTD2XX_NET.FTDI.FT_STATUS.FT_OK)
                    {
                        for (uint i = 0; i < dwCount; i++)
                        {
                            if (ftdiDeviceList[i].Description == "FT245R USB FIFO" || ftdiDeviceList[i].Description == "CanLine-1")
                            {
                                SearchedIndex = i;
                                break;
                            }
                        }
                    }
                }

                // A failed open, including the no-match case, returns DEVICE_NOT_FOUND and starts
                // no reader thread.
                ftStatus = Fftdi.OpenByIndex(SearchedIndex);
                if (ftStatus == FTD2XX_NET.FTDI.FT_STATUS.FT_OK)
                {
                    // The device is reset, set to 8,000,000 baud with 1000 ms read and write
                    // timeouts, and both buffers are purged, so bytes left from an earlier session
                    // are not parsed as packets.
                    Fftdi.ResetDevice();
                    Fftdi.SetBaudRate(8000000);
                    Fftdi.SetTimeouts(1000, 1000);
                    Fftdi.Purge(FTD2XX_NET.FTDI.FT_PURGE.FT_PURGE_RX | FTD2XX_NET.FTDI.FT_PURGE.FT_PURGE_TX);

                    // The reader thread is started before the stop commands, as they go through
                    // IsOpen. It reads nothing until a bus is started.
                    FbAbortReq = false;
                    FThread = new System.Threading.Thread(new System.Threading.ThreadStart(this.Execute));
                    FThread.Start();

                    // Both buses are stopped at open, so the device starts from a known idle
                    // state.
                    CanStop(CAN_CH_EX.ALL);
                    LinStop();
                   
                    return CL_RETURN.OK;
                }
                else
                {
                    return CL_RETURN.DEVICE_NOT_FOUND;
                }
            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }

        /// <summary>
        /// デバイスクローズ
        /// </summary>
        public CL_RETURN Close()
        {
            FsOtherErrorMsg = "";
            if (!IsOpen) { return CL_RETURN.DEVICE_NOT_OPENED; }
            try
            {
                // Buses are stopped while the reader is still alive, because CanStop and LinStop
                // return DEVICE_NOT_OPENED once IsOpen turns false.
                if (IsCanStart) CanStop(CAN_CH_EX.ALL);
                if (IsLinStart) LinStop();

                if ((null != FThread) && (FThread.IsAlive))
                {
                    // Setting the abort flag ends the reader loop, and the empty loop then blocks
                    // the caller until the thread has finished.
                    FbAbortReq = true;
                    while (FThread.IsAlive)
                    { }
                    FThread = null;
                }

                // The FTDI handle is closed last, after the reader has stopped using it.
                if (Fftdi.IsOpen) Fftdi.Close();

                return CL_RETURN.OK;
            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }

        /// <summary>
        /// デバイスのファームウェアバージョン取得
        /// </summary>
        public CL_RETURN GetFirmVersion(ref string version)
        {
            FsOtherErrorMsg = "";
            if (!IsOpen) { return CL_RETURN.DEVICE_NOT_OPENED; }
            // Holding the device lock keeps the reader from consuming the reply. The lock is
            // released on every return path, because the whole try block sits inside it.
            lock (FlockObjectDev)
            try
            {
                // The request is delimiter, length and command only. That makes 4 bytes, so the
                // length field is 1, sent low byte first as 0x01, 0x00.
                byte[] txBuf = new byte[1 + 2 + 1];
                // The reply is 11 bytes: delimiter, length 8, command, status and six data bytes.
                byte[] rxBuf = new byte[11];

                byte[] YYYY = new byte[3];
                byte[] MM = new byte[3];

                uint dwBytesWritten = 0;
                uint dwBytesRead = 0;

                txBuf[0] = START_DELIMITER;
                txBuf[1] = (byte)(0xFF & (txBuf.Length - 3));
                txBuf[2] = (byte)(0xFF & ((txBuf.Length - 3) >> 8));
                txBuf[3] = CMD_READ_VER;

                // Purging first discards all unread bytes, including any stream packets not yet
                // parsed, so the first bytes read belong to the reply.
                Fftdi.Purge(FTD2XX_NET.FTDI.FT_PURGE.FT_PURGE_RX | FTD2XX_NET.FTDI.FT_PURGE.FT_PURGE_TX);
                if (FTD2XX_NET.FTDI.FT_STATUS.FT_OK != Fftdi.Write(txBuf, txBuf.Length, ref dwBytesWritten))
                {
                    return CL_RETURN.DEVICE_WRITE_ERROR;
                }

                System.Diagnostics.Stopwatch sw = new System.Diagnostics.Stopwatch();
                sw.Restart();
                // Polls every 1 ms until the whole reply is buffered or 3000 ms have passed. The
                // test mixes int and uint, so it is done in 64-bit arithmetic and goes negative
                // instead of wrapping. With 11 bytes expected and 4 available it gives 7 and
                // waiting goes on; with 13 available it gives -2, and exactly 11 bytes are read.
                while (true)
                {
                    //受信サイズ
                    uint RxBytes = 0;
                    Fftdi.GetRxBytesAvailable(ref RxBytes);
                    if (0 >= (rxBuf.Length - RxBytes))
                    {
                        // Exactly the reply length is read, and any extra bytes stay in the device
                        // buffer.
                        Fftdi.Read(rxBuf, (uint)rxBuf.Length, ref dwBytesRead);

                        //START_DELIMITERを確認
                        if (rxBuf[0] != START_DELIMITER)
                        {
                            return CL_RETURN.DEVICE_RESPONSE_ERROR;
                        }

                        //length確認
                        if (BitConverter.ToUInt16(rxBuf, 1) != (rxBuf.Length - 3))
                        {
                            return CL_RETURN.DEVICE_RESPONSE_ERROR;
                        }

                        //cmd確認
                        if (rxBuf[3] != CMD_READ_VER)
                        {
                            return CL_RETURN.DEVICE_RESPONSE_ERROR;
                        }

                        //ステータスを確認
                        if (rxBuf[4] != 0x00)
                        {
                            return CL_RETURN.DEVICE_RESPONSE_ERROR;
                        }

                        //受信データ1
                        Array.Copy(rxBuf, 5, YYYY, 0, 3);
                        Array.Copy(rxBuf, 8, MM, 0, 3);
                        // The version string is built from data bytes 5 to 7 as three decimal
                        // numbers, so the bytes 1, 4, 0 give 1.4.0.
                        version = string.Format("{0}.{1}.{2}", YYYY[0], YYYY[1], YYYY[2]);

                        return CL_RETURN.OK;
                    }
                    // After DEVICE_NO_RESPONSE, any late reply stays in the buffer until the next
                    // reply-reading command purges it.
                    if (TIME_OUT <= sw.ElapsedMilliseconds)
                    {
                        return CL_RETURN.DEVICE_NO_RESPONSE;
                    }
                    System.Threading.Thread.Sleep(1);
                }

            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }
        //--------------------------------------------------------
        public CL_RETURN OpenEx(string productID)
        {
            FsOtherErrorMsg = "";
            try
            {
                FTD2XX_NET.FTDI.FT_STATUS ftStatus = 0;

                // Opens the device whose serial number matches productID, as listed by
                // GetProductIdList, without the description check that Open makes. The rest of the
                // set-up matches Open.
                ftStatus = Fftdi.OpenBySerialNumber(productID);

                if (ftStatus == FTD2XX_NET.FTDI.FT_STATUS.FT_OK)
                {
                    Fftdi.ResetDevice();
                    Fftdi.SetBaudRate(8000000);
                    Fftdi.SetTimeouts(1000, 1000);
                    Fftdi.Purge(FTD2XX_NET.FTDI.FT_PURGE.FT_PURGE_RX | FTD2XX_NET.FTDI.FT_PURGE.FT_PURGE_TX);

                    // As in Open, the reader must be running before the stop commands, because
                    // they check IsOpen.
                    FbAbortReq = false;
                    FThread = new System.Threading.Thread(this.Execute);
                    FThread.Start();

                    CanStop(CAN_CH_EX.ALL);
                    LinStop();

                    return CL_RETURN.OK;
                }
                else
                {
                    return CL_RETURN.DEVICE_NOT_FOUND;
                }

            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }

        public CL_RETURN GetProductIdList(ref List<string> lstProductId)
        {
            FsOtherErrorMsg = "";
            // The list is cleared before the try block, so a null list throws to the caller
            // instead of returning OTHER_ERROR.
            lstProductId.Clear();
            try
            {
                uint dwCount = 0;
                FTD2XX_NET.FTDI.FT_STATUS ftStatus = 0;

                ftStatus = Fftdi.GetNumberOfDevices(ref dwCount);
                if (ftStatus == FTD2XX_NET.FTDI.FT_STATUS.FT_OK)
                {
                    FTD2XX_NET.FTDI.FT_DEVICE_INFO_NODE[] ftdiDeviceList = new FTD2XX_NET.FTDI.FT_DEVICE_INFO_NODE[dwCount];
                    ftStatus = Fftdi.GetDeviceList(ftdiDeviceList);
                    if (ftStatus == FTD2XX_NET.FTDI.FT_STATUS.FT_OK)
                    {
                        for (uint i = 0; i < dwCount; i++)
                        {
                            // Only devices with one of the two accepted descriptions and a
                            // non-empty serial number are listed, in enumeration order.
                            if (ftdiDeviceList[i].Description == "FT245R USB FIFO" || ftdiDeviceList[i].Description == "CanLine-1")
                            {
                                if ((ftdiDeviceList[i].SerialNumber != null)
                                    && (ftdiDeviceList[i].SerialNumber != ""))
                                {
                                    lstProductId.Add(ftdiDeviceList[i].SerialNumber);
                                }
                            }
                        }

                        // An empty result returns DEVICE_NOT_FOUND. A failed enumeration falls
                        // through to OTHER_ERROR with a fixed message.
                        if (0 < lstProductId.Count)
                        {
                            return CL_RETURN.OK;
                        }
                        else
                        {
                            return CL_RETURN.DEVICE_NOT_FOUND;
                        }
                    }
                }

                FsOtherErrorMsg = "製品IDリスト取得失敗";
                return CL_RETURN.OTHER_ERROR;
            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }
        //--------------------------------------------------------
        #region CAN制御
        /// <summary>
        /// CAN設定
        /// </summary>
        public CL_RETURN CanSetConfig(CAN_CH chNo, CAN_CONFIG config)
        {
            FsOtherErrorMsg = "";
            if (!IsOpen) { return CL_RETURN.DEVICE_NOT_OPENED; }
            // Configuration is refused while either CAN channel runs, since IsCanStart covers both
            // channels.
            if (IsCanStart) { return CL_RETURN.CAN_STARTED; }
            lock (FlockObjectDev)
            try
            {
                // The request is 11 bytes with length field 8: channel, terminator and mode, then
                // bytes 7 to 10 from the timing tables below. The reply is the common 5-byte
                // acknowledgement.
                byte[] txBuf = new byte[1 + 2 + 1 + 7];
                byte[] rxBuf = new byte[5];

                uint dwBytesWritten = 0;
                uint dwBytesRead = 0;

                txBuf[0] = START_DELIMITER;
                txBuf[1] = (byte)(0xFF & (txBuf.Length - 3));
                txBuf[2] = (byte)(0xFF & ((txBuf.Length - 3) >> 8));
                txBuf[3] = CMD_CAN_CONFIG;
                txBuf[4] = (byte)chNo;
                txBuf[5] = (byte)config.Terminator;
                txBuf[6] = (byte)config.Mode;
                // The mode is cached before the device answers, so a failed or rejected
                // configuration still changes what the send methods check. An out-of-range chNo
                // makes this index throw, which returns OTHER_ERROR.
                CanMode[(byte)chNo] = config.Mode;

                // Bytes 7 to 9 come from fixed tables. The 125K, 250K and 500K rates share one
                // sample-point table and differ only in byte 7 (12, 6 and 3), while 1000K keeps
                // byte 7 at 3 and uses its own table. A rate or sample point outside the enums
                // leaves those bytes at 0.
                if ((CAN_RATE._125K == config.BaudRate) || (CAN_RATE._250K == config.BaudRate) || (CAN_RATE._500K == config.BaudRate))
                {
                    if (CAN_RATE._125K == config.BaudRate)
                    {
                        txBuf[7] = 12;
                    }
                    else if (CAN_RATE._250K == config.BaudRate)
                    {
                        txBuf[7] = 6;
                    }
                    else
                    {
                        txBuf[7] = 3;
                    }

                    if (CAN_SP._60Per == config.SamplePoint)
                    {
                        txBuf[8] = 10;
                        txBuf[9] = 7;
                    }
                    else if (CAN_SP._70Per == config.SamplePoint)
                    {
                        txBuf[8] = 12;
                        txBuf[9] = 5;
                    }
                    else if (CAN_SP._80per == config.SamplePoint)
                    {
                        txBuf[8] = 14;
                        txBuf[9] = 3;
                    }
                    txBuf[10] = 0;//sjw
                }
                else if (CAN_RATE._1000K == config.BaudRate)
                {
                    txBuf[7] = 3;
                    if (CAN_SP._60Per == config.SamplePoint)
                    {
                        txBuf[8] = 4;
                        txBuf[9] = 3;
                    }
                    else if (CAN_SP._70Per == config.SamplePoint)
                    {
                        txBuf[8] = 5;
                        txBuf[9] = 2;
                    }
                    else if (CAN_SP._80per == config.SamplePoint)
                    {
                        txBuf[8] = 6;
                        txBuf[9] = 1;
                    }
                    txBuf[10] = 0;//sjw
                }

                Fftdi.Purge(FTD2XX_NET.FTDI.FT_PURGE.FT_PURGE_RX | FTD2XX_NET.FTDI.FT_PURGE.FT_PURGE_TX);
                if (FTD2XX_NET.FTDI.FT_STATUS.FT_OK != Fftdi.Write(txBuf, txBuf.Length, ref dwBytesWritten))
                {
                    return CL_RETURN.DEVICE_WRITE_ERROR;
                }

                System.Diagnostics.Stopwatch sw = new System.Diagnostics.Stopwatch();
                sw.Restart();
                while (true)
                {
                    //受信サイズ
                    uint RxBytes = 0;
                    Fftdi.GetRxBytesAvailable(ref RxBytes);
                    if (0 >= (rxBuf.Length - RxBytes))
                    {
                        // Common acknowledgement check: the reply must start with the delimiter,
                        // carry length 2, echo the command and report status 0. Any mismatch
                        // returns DEVICE_RESPONSE_ERROR.
                        Fftdi.Read(rxBuf, (uint)rxBuf.Length, ref dwBytesRead);

                        //START_DELIMITERを確認
                        if (rxBuf[0] != START_DELIMITER)
                        {
                            return CL_RETURN.DEVICE_RESPONSE_ERROR;
                        }

                        //length確認
                        if (BitConverter.ToUInt16(rxBuf, 1) != (rxBuf.Length - 3))
                        {
                            return CL_RETURN.DEVICE_RESPONSE_ERROR;
                        }

                        //cmd確認
                        if (rxBuf[3] != CMD_CAN_CONFIG)
                        {
                            return CL_RETURN.DEVICE_RESPONSE_ERROR;
                        }

                        //ステータスを確認
                        if (rxBuf[4] != 0x00)
                        {
                            return CL_RETURN.DEVICE_RESPONSE_ERROR;
                        }

                        return CL_RETURN.OK;
                    }
                    if (TIME_OUT <= sw.ElapsedMilliseconds)
                    {
                        return CL_RETURN.DEVICE_NO_RESPONSE;
                    }
                    System.Threading.Thread.Sleep(1);
                }

            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }

        /// <summary>
        /// フィルター設定
        /// </summary>
        public CL_RETURN CanSetIdFilter(CAN_CH chNo, CAN_ID_FILTER filter)
        {
            FsOtherErrorMsg = "";
            if (!IsOpen) { return CL_RETURN.DEVICE_NOT_OPENED; }
            if (IsCanStart) { return CL_RETURN.CAN_STARTED; }
            lock (FlockObjectDev)
            try
            {
                // 17-byte request with length 14: channel, filter number, enable flag 1 and ID
                // type, then FromID from offset 8 and ToID from offset 12, each filling four
                // bytes. The last byte stays 0.
                byte[] txBuf = new byte[1 + 2 + 1 + 12 + 1];
                byte[] rxBuf = new byte[5];

                uint dwBytesWritten = 0;
                uint dwBytesRead = 0;

                // The range check comes after the lock is taken but before anything is written, so
                // a bad number causes no device traffic.
                if ((0 > filter.FilterNo) || (CAN_ID_FILTER_NUM <= filter.FilterNo))
                {
                    return CL_RETURN.PARAMETER_ERROR;
                }

                txBuf[0] = START_DELIMITER;
                txBuf[1] = (byte)(0xFF & (txBuf.Length - 3));
                txBuf[2] = (byte)(0xFF & ((txBuf.Length - 3) >> 8));
                txBuf[3] = CMD_CAN_FILTER2;
                txBuf[4] = (byte)chNo;
                txBuf[5] = (byte)filter.FilterNo;
                txBuf[6] = 1;//enable
                txBuf[7] = (byte)filter.IdType;
                GFuncs.UInt32ToByte(filter.FromID, txBuf, 8);
                GFuncs.UInt32ToByte(filter.ToID, txBuf, 12);

                Fftdi.Purge(FTD2XX_NET.FTDI.FT_PURGE.FT_PURGE_RX | FTD2XX_NET.FTDI.FT_PURGE.FT_PURGE_TX);
                if (FTD2XX_NET.FTDI.FT_STATUS.FT_OK != Fftdi.Write(txBuf, txBuf.Length, ref dwBytesWritten))
                {
                    return CL_RETURN.DEVICE_WRITE_ERROR;
                }

                System.Diagnostics.Stopwatch sw = new System.Diagnostics.Stopwatch();
                sw.Restart();
                while (true)
                {
                    //受信サイズ
                    uint RxBytes = 0;
                    Fftdi.GetRxBytesAvailable(ref RxBytes);
                    if (0 >= (rxBuf.Length - RxBytes))
                    {
                        // Same reply check as in CanSetConfig, except that CMD_CAN_FILTER2 must be
                        // echoed.
                        Fftdi.Read(rxBuf, (uint)rxBuf.Length, ref dwBytesRead);

                        //START_DELIMITERを確認
                        if (rxBuf[0] != START_DELIMITER)
                        {
                            return CL_RETURN.DEVICE_RESPONSE_ERROR;
                        }

                        //length確認
                        if (BitConverter.ToUInt16(rxBuf, 1) != (rxBuf.Length - 3))
                        {
                            return CL_RETURN.DEVICE_RESPONSE_ERROR;
                        }

                        //cmd確認
                        if (rxBuf[3] != CMD_CAN_FILTER2)
                        {
                            return CL_RETURN.DEVICE_RESPONSE_ERROR;
                        }

                        //ステータスを確認
                        if (rxBuf[4] != 0x00)
                        {
                            return CL_RETURN.DEVICE_RESPONSE_ERROR;
                        }

                        return CL_RETURN.OK;
                    }
                    if (TIME_OUT <= sw.ElapsedMilliseconds)
                    {
                        return CL_RETURN.DEVICE_NO_RESPONSE;
                    }
                    System.Threading.Thread.Sleep(1);
                }

            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }

        /// <summary>
        /// CAN開始
        /// </summary>
        public CL_RETURN CanStart(CAN_CH_EX chNo)
        {
            FsOtherErrorMsg = "";
            if (!IsOpen) { return CL_RETURN.DEVICE_NOT_OPENED; }
            try
            {
                // For each selected channel, one bank filter is loaded before the start command is
                // sent. A filter failure on CH1 returns before CH2 is touched and before any start
                // is sent.
                for (int i = 0; i < 2; i++)
                {
                    if ((chNo == CAN_CH_EX.ALL) || (chNo == (CAN_CH_EX)i))
                    {
                        CAN_ID_FILTER_EX filter = new CAN_ID_FILTER_EX();
                        filter.ChNo = (byte)i;             //CH
                        filter.BankNo = (byte)(i * 14);       //チャンネル毎にバンクを14個設定可能
                        filter.Can2StartBankNo = 14;//CAN2通信時に使用できるフィルタバンク番号設定
                        filter.Activation = true;          //有効
                        filter.FilterIdHigh = 0x0000;      //上位16ビットフィルタ(TX-RXで考慮しているのは最初の11bit)
                        filter.FilterIdLow = 0x0000;      //下位16ビットフィルタ
                        filter.FilterMaskIdHigh = 0x0000;      //上位16ビットマスク
                        filter.FilterMaskIdLow = 0x0000;      //下位16ビットマスク
                        filter.FilterMode = FILTER_MODE.ID_MASK;
                        filter.FilterScale = FILTER_SCALE._32BIT;

                        // This bank filter is sent on every start, so it always follows any
                        // filters set earlier with CanSetIdFilter, which refuses to run once CAN
                        // is started.
                        CL_RETURN stat = canSetIdFilterEx(filter);
                        if (CL_RETURN.OK != stat)
                        {
                            return stat;
                        }
                    }
                }

                // canStart2 gets the same chNo, so ALL starts both channels with one command. No
                // started check is made here, so a second call sends the filters and the start
                // again and clears the CAN queue again.
                return canStart2(chNo);

            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }
        /// <summary>
        /// Sends one bank-level filter and waits for its acknowledgement. Unlike CanSetIdFilter, it
        /// makes no started check.
        /// </summary>
        private CL_RETURN canSetIdFilterEx(CAN_ID_FILTER_EX filter)
        {
            FsOtherErrorMsg = "";
            if (!IsOpen) { return CL_RETURN.DEVICE_NOT_OPENED; }
            lock (FlockObjectDev)
            try
            {
                // 19-byte request with length 16: channel, bank, CAN2 start bank, activation, mode
                // and scale, then the four 16-bit ID and mask halves at offsets 10, 12, 14 and 16.
                // Byte 18 stays 0.
                byte[] txBuf = new byte[1 + 2 + 1 + 14 + 1];
                byte[] rxBuf = new byte[5];

                uint dwBytesWritten = 0;
                uint dwBytesRead = 0;

                txBuf[0] = START_DELIMITER;
                txBuf[1] = (byte)(0xFF & (txBuf.Length - 3));
                txBuf[2] = (byte)(0xFF & ((txBuf.Length - 3) >> 8));
                txBuf[3] = CMD_CAN_FILTER;
                txBuf[4] = filter.ChNo;
                txBuf[5] = filter.BankNo;
                txBuf[6] = filter.Can2StartBankNo;
                txBuf[7] = (byte)(filter.Activation ? 1 : 0);
                txBuf[8] = (byte)(filter.FilterMode);
                txBuf[9] = (byte)(filter.FilterScale);
                GFuncs.UInt16ToByte(filter.FilterIdHigh, txBuf, 10);
                GFuncs.UInt16ToByte(filter.FilterIdLow, txBuf, 12);
                GFuncs.UInt16ToByte(filter.FilterMaskIdHigh, txBuf, 14);
                GFuncs.UInt16ToByte(filter.FilterMaskIdLow, txBuf, 16);

                Fftdi.Purge(FTD2XX_NET.FTDI.FT_PURGE.FT_PURGE_RX | FTD2XX_NET.FTDI.FT_PURGE.FT_PURGE_TX);
                if (FTD2XX_NET.FTDI.FT_STATUS.FT_OK != Fftdi.Write(txBuf, txBuf.Length, ref dwBytesWritten))
                {
                    return CL_RETURN.DEVICE_WRITE_ERROR;
                }

                System.Diagnostics.Stopwatch sw = new System.Diagnostics.Stopwatch();
                sw.Restart();
                while (true)
                {
                    //受信サイズ
                    uint RxBytes = 0;
                    Fftdi.GetRxBytesAvailable(ref RxBytes);
                    if (0 >= (rxBuf.Length - RxBytes))
                    {
                        // The reply must echo CMD_CAN_FILTER with status 0, checked the same way
                        // as the other acknowledgements.
                        Fftdi.Read(rxBuf, (uint)rxBuf.Length, ref dwBytesRead);

                        //START_DELIMITERを確認
                        if (rxBuf[0] != START_DELIMITER)
                        {
                            return CL_RETURN.DEVICE_RESPONSE_ERROR;
                        }

                        //length確認
                        if (BitConverter.ToUInt16(rxBuf, 1) != (rxBuf.Length - 3))
                        {
                            return CL_RETURN.DEVICE_RESPONSE_ERROR;
                        }

                        //cmd確認
                        if (rxBuf[3] != CMD_CAN_FILTER)
                        {
                            return CL_RETURN.DEVICE_RESPONSE_ERROR;
                        }

                        //ステータスを確認
                        if (rxBuf[4] != 0x00)
                        {
                            return CL_RETURN.DEVICE_RESPONSE_ERROR;
                        }

                        return CL_RETURN.OK;
                    }
                    if (TIME_OUT <= sw.ElapsedMilliseconds)
                    {
                        return CL_RETURN.DEVICE_NO_RESPONSE;
                    }
                    System.Threading.Thread.Sleep(1);
                }

            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }/// <summary>
        /// CAN開始
        /// </summary>
        private CL_RETURN canStart2(CAN_CH_EX chNo)
        {
            FsOtherErrorMsg = "";
            if (!IsOpen) { return CL_RETURN.DEVICE_NOT_OPENED; }
            try
            {
                // Start and stop frames are 5 bytes with length 2 and get no awaited reply. They
                // neither purge nor take the device lock, and OK means only that the write
                // succeeded.
                byte[] txBuf = new byte[1 + 2 + 1 + 1];

                uint dwBytesWritten = 0;

                txBuf[0] = START_DELIMITER;
                txBuf[1] = (byte)(0xFF & (txBuf.Length - 3));
                txBuf[2] = (byte)(0xFF & ((txBuf.Length - 3) >> 8));
                txBuf[3] = CMD_CAN_START;
                txBuf[4] = (byte)chNo;

                if (FTD2XX_NET.FTDI.FT_STATUS.FT_OK != Fftdi.Write(txBuf, txBuf.Length, ref dwBytesWritten))
                {
                    return CL_RETURN.DEVICE_WRITE_ERROR;
                }

                // Any chNo other than CH1 or CH2, including ALL, marks both channels BUSON.
                if (CAN_CH_EX.CH1 == chNo)
                {
                    CanStatus[0] = CAN_STATUS.BUSON;
                }
                else if (CAN_CH_EX.CH2 == chNo)
                {
                    CanStatus[1] = CAN_STATUS.BUSON;
                }
                else
                {
                    CanStatus[0] = CAN_STATUS.BUSON;
                    CanStatus[1] = CAN_STATUS.BUSON;
                }

                // The queue is emptied before the flag is set, so messages left from an earlier
                // run are dropped and the reader starts filling an empty queue.
                lock (FlockObjectCan) FqueCanRxMsg.Clear();
                IsCanStart = true;

                return CL_RETURN.OK;
            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }

        /// <summary>
        /// CAN停止
        /// </summary>
        public CL_RETURN CanStop(CAN_CH_EX chNo)
        {
            FsOtherErrorMsg = "";
            if (!IsOpen) { return CL_RETURN.DEVICE_NOT_OPENED; }
            try
            {
                byte[] txBuf = new byte[1 + 2 + 1 + 1];

                uint dwBytesWritten = 0;

                txBuf[0] = START_DELIMITER;
                txBuf[1] = (byte)(0xFF & (txBuf.Length - 3));
                txBuf[2] = (byte)(0xFF & ((txBuf.Length - 3) >> 8));
                txBuf[3] = CMD_CAN_STOP;
                txBuf[4] = (byte)chNo;

                // The write goes out whether or not the channel was started. Open relies on this
                // to stop both channels at start-up.
                if (FTD2XX_NET.FTDI.FT_STATUS.FT_OK != Fftdi.Write(txBuf, txBuf.Length, ref dwBytesWritten))
                {
                    return CL_RETURN.DEVICE_WRITE_ERROR;
                }

                // The CAN queue is not cleared on stop, so earlier messages can still be fetched
                // until the next start clears it.
                if (CAN_CH_EX.CH1 == chNo)
                {
                    CanStatus[0] = CAN_STATUS.BUSOFF;
                }
                else if (CAN_CH_EX.CH2 == chNo)
                {
                    CanStatus[1] = CAN_STATUS.BUSOFF;
                }
                else
                {
                    CanStatus[0] = CAN_STATUS.BUSOFF;
                    CanStatus[1] = CAN_STATUS.BUSOFF;
                }

                // The flag stays set while the other channel still runs.
                IsCanStart = (CAN_STATUS.BUSOFF != CanStatus[0]) || (CAN_STATUS.BUSOFF != CanStatus[1]);

                return CL_RETURN.OK;

            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }

        /// <summary>
        /// CAN1パケット送信
        /// </summary>
        public CL_RETURN CanSingleSend(CAN_CH chNo, CAN_TX_MSG txMsg)
        {
            FsOtherErrorMsg = "";
            if (!IsOpen) { return CL_RETURN.DEVICE_NOT_OPENED; }
            // IsCanStart is true when either channel runs, so this check alone does not show that
            // chNo itself is started.
            if (!IsCanStart) { return CL_RETURN.CAN_NOT_STARTED; }
            try
            {
                // Uses the mode cached by CanSetConfig. An out-of-range chNo makes this index
                // throw, which returns OTHER_ERROR.
                if (CAN_MODE.SILENT == CanMode[(int)chNo])
                {
                    return CL_RETURN.CAN_MODE_SILENT;
                }

                // 25-byte send frame: channel, sub-command, box, 4-byte interval, ID type,
                // 4-byte ID, DLC, 8 data bytes. Sub-command 0 sends at once through box 0 with
                // zero time.
                byte[] txBuf = new byte[1 + 2 + 1 + 1 + 1 + 1 + 4 + 1 + 4 + 1 + 8];

                uint dwBytesWritten = 0;

                txBuf[0] = START_DELIMITER;
                txBuf[1] = (byte)(0xFF & (txBuf.Length - 3));
                txBuf[2] = (byte)(0xFF & ((txBuf.Length - 3) >> 8));
                txBuf[3] = CMD_CAN_SEND;
                txBuf[4] = (byte)chNo;
                txBuf[5] = 0;//tx box
                txBuf[6] = (byte)((0xFF) & 0);          //0
                txBuf[7] = (byte)((0xFF) & (0 >> 8));   //0
                txBuf[8] = (byte)((0xFF) & (0 >> 16));  //0
                txBuf[9] = (byte)((0xFF) & (0 >> 24));  //0
                txBuf[10] = 0;//PaddingByte
                txBuf[11] = (byte)txMsg.IdType;
                GFuncs.UInt32ToByte(txMsg.Id, txBuf, 12);
                txBuf[16] = txMsg.Dlc;
                Array.Copy(txMsg.Data, 0, txBuf, 17, 8);

                // No reply is awaited, so OK means only that the 25 bytes were written.
                if (FTD2XX_NET.FTDI.FT_STATUS.FT_OK != Fftdi.Write(txBuf, txBuf.Length, ref dwBytesWritten))
                {
                    return CL_RETURN.DEVICE_WRITE_ERROR;
                }

                return CL_RETURN.OK;

            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }

        public CL_RETURN CanSetSendBox(CAN_CH chNo, int txBoxNo, CAN_TX_MSG txMsg, UInt32 time)
        {
            FsOtherErrorMsg = "";
            if (!IsOpen) { return CL_RETURN.DEVICE_NOT_OPENED; }
            try
            {
                byte[] txBuf = new byte[1 + 2 + 1 + 1 + 1 + 1 + 4 + 1 + 4 + 1 + 8];

                uint dwBytesWritten = 0;

                // Only the box number is checked. Boxes can be loaded whether or not CAN is
                // started and whatever the cached mode is.
                if ((0 > txBoxNo) || (CAN_SEND_BOX_NUM <= txBoxNo))
                {
                    return CL_RETURN.PARAMETER_ERROR;
                }

                txBuf[0] = START_DELIMITER;
                txBuf[1] = (byte)(0xFF & (txBuf.Length - 3));
                txBuf[2] = (byte)(0xFF & ((txBuf.Length - 3) >> 8));
                txBuf[3] = CMD_CAN_SEND;
                txBuf[4] = (byte)chNo;
                // Sub-command 1 stores the message in box txBoxNo, with time written to offsets 7
                // to 10 where the immediate send has zeros.
                txBuf[5] = 1;//setting
                txBuf[6] = (byte)txBoxNo;
                GFuncs.UInt32ToByte(time, txBuf, 7);
                txBuf[11] = (byte)txMsg.IdType;
                GFuncs.UInt32ToByte(txMsg.Id, txBuf, 12);
                txBuf[16] = txMsg.Dlc;
                Array.Copy(txMsg.Data, 0, txBuf, 17, 8);

                if (FTD2XX_NET.FTDI.FT_STATUS.FT_OK != Fftdi.Write(txBuf, txBuf.Length, ref dwBytesWritten))
                {
                    return CL_RETURN.DEVICE_WRITE_ERROR;
                }

                return CL_RETURN.OK;

            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }

        public CL_RETURN CanStartIntervalSend(CAN_CH chNo, bool[] txBoxNoEnable)
        {
            FsOtherErrorMsg = "";
            if (!IsOpen) { return CL_RETURN.DEVICE_NOT_OPENED; }
            if (!IsCanStart) { return CL_RETURN.CAN_NOT_STARTED; }
            try
            {
                if (CAN_MODE.SILENT == CanMode[(int)chNo])
                {
                    return CL_RETURN.CAN_MODE_SILENT;
                }

                // 28-byte request with length 25: channel, 20 enable bytes, a mode byte at offset
                // 25 and a 16-bit repeat count at offset 26.
                byte[] txBuf = new byte[1 + 2 + 1 + 1 + CAN_SEND_BOX_NUM + 1 + 2];

                uint dwBytesWritten = 0;

                txBuf[0] = START_DELIMITER;
                txBuf[1] = (byte)(0xFF & (txBuf.Length - 3));
                txBuf[2] = (byte)(0xFF & ((txBuf.Length - 3) >> 8));
                txBuf[3] = CMD_CAN_CYC_START;
                txBuf[4] = (byte)(chNo);
                // Missing entries are sent as 0, and entries past the 20th are ignored. An array
                // of true, false, true enables boxes 0 and 2 only.
                for (int i = 0; i < CAN_SEND_BOX_NUM; i++)
                {
                    if (i < txBoxNoEnable.Length)
                    {
                        txBuf[5 + i] = txBoxNoEnable[i] ? (byte)1 : (byte)0;
                    }
                    else
                    {
                        txBuf[5 + i] = 0;
                    }
                }
                // Mode 0 with a repeat count of 0. CanStartScheduleSend sends the same frame with
                // mode 1 and a count.
                txBuf[25] = 0;
                GFuncs.UInt16ToByte(0, txBuf, 26);

                if (FTD2XX_NET.FTDI.FT_STATUS.FT_OK != Fftdi.Write(txBuf, txBuf.Length, ref dwBytesWritten))
                {
                    return CL_RETURN.DEVICE_WRITE_ERROR;
                }

                return CL_RETURN.OK;

            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }
        public CL_RETURN CanStartScheduleSend(CAN_CH chNo, bool[] txBoxNoEnable, UInt16 repeatCount)
        {
            // The end flag is cleared before any check, so it is false after this call even when
            // the call fails. An invalid chNo throws here, outside the try, to the caller.
            CanScheEnd[(int)chNo] = false;

            FsOtherErrorMsg = "";
            if (!IsOpen) { return CL_RETURN.DEVICE_NOT_OPENED; }
            if (!IsCanStart) { return CL_RETURN.CAN_NOT_STARTED; }
            try
            {
                if (CAN_MODE.SILENT == CanMode[(int)chNo])
                {
                    return CL_RETURN.CAN_MODE_SILENT;
                }

                byte[] txBuf = new byte[1 + 2 + 1 + 1 + CAN_SEND_BOX_NUM + 1 + 2];

                uint dwBytesWritten = 0;

                txBuf[0] = START_DELIMITER;
                txBuf[1] = (byte)(0xFF & (txBuf.Length - 3));
                txBuf[2] = (byte)(0xFF & ((txBuf.Length - 3) >> 8));
                txBuf[3] = CMD_CAN_CYC_START;
                txBuf[4] = (byte)(chNo);
                for (int i = 0; i < CAN_SEND_BOX_NUM; i++)
                {
                    if (i < txBoxNoEnable.Length)
                    {
                        txBuf[5 + i] = txBoxNoEnable[i] ? (byte)1 : (byte)0;
                    }
                    else
                    {
                        txBuf[5 + i] = 0;
                    }
                }
                // Mode 1 with repeatCount. The reader sets the channel's end flag when the device
                // reports code 4.
                txBuf[25] = 1;
                GFuncs.UInt16ToByte(repeatCount, txBuf, 26);

                if (FTD2XX_NET.FTDI.FT_STATUS.FT_OK != Fftdi.Write(txBuf, txBuf.Length, ref dwBytesWritten))
                {
                    return CL_RETURN.DEVICE_WRITE_ERROR;
                }

                return CL_RETURN.OK;

            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }

        public CL_RETURN CanStopSend(CAN_CH chNo)
        {
            FsOtherErrorMsg = "";
            if (!IsOpen) { return CL_RETURN.DEVICE_NOT_OPENED; }
            try
            {
                byte[] txBuf = new byte[1 + 2 + 1 + 1];

                uint dwBytesWritten = 0;

                txBuf[0] = START_DELIMITER;
                txBuf[1] = (byte)(0xFF & (txBuf.Length - 3));
                txBuf[2] = (byte)(0xFF & ((txBuf.Length - 3) >> 8));
                // Uses the same stop command whether interval or schedule sending was started. It
                // does not change the end flag or the bus status.
                txBuf[3] = CMD_CAN_CYC_STOP;
                txBuf[4] = (byte)chNo;

                if (FTD2XX_NET.FTDI.FT_STATUS.FT_OK != Fftdi.Write(txBuf, txBuf.Length, ref dwBytesWritten))
                {
                    return CL_RETURN.DEVICE_WRITE_ERROR;
                }

                return CL_RETURN.OK;

            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }

        public int CanGetMessage(ref List<CAN_RX_MSG> lstRxMsg, int count)
        {
            // Moves up to count of the oldest messages into the cleared list and returns how many
            // were moved. A count above the queue size takes all of them; a negative count moves
            // none and is returned unchanged.
            lstRxMsg.Clear();
            // The lock keeps the reader from adding or dropping messages while they are taken.
            lock (FlockObjectCan)
            {
                int Count = (count > FqueCanRxMsg.Count) ? FqueCanRxMsg.Count : count;
                for (int i = 0; i < Count; i++)
                {
                    lstRxMsg.Add(FqueCanRxMsg.Dequeue());
                }

                return Count;
            }
        }

        #endregion
        //--------------------------------------------------------
        #region LIN制御

        /// <summary>
        /// LIN設定
        /// </summary>
        public CL_RETURN LinSetConfig(LIN_CONFIG config)
        {
            FsOtherErrorMsg = "";
            if (!IsOpen)  { return CL_RETURN.DEVICE_NOT_OPENED; }
            // Only a running LIN bus blocks this. It can be sent while CAN runs, and its purge
            // then also discards CAN packets not yet read.
            if (IsLinStart) { return CL_RETURN.LIN_STARTED; }
            lock (FlockObjectDev)
            try
            {
                // 6-byte request with length 3, carrying the baud-rate and pull-up bytes. The
                // 5-byte acknowledgement is checked as for CAN.
                byte[] txBuf = new byte[1 + 2 + 1 + 2];
                byte[] rxBuf = new byte[5];

                uint dwBytesWritten = 0;
                uint dwBytesRead = 0;

                txBuf[0] = START_DELIMITER;
                txBuf[1] = (byte)(0xFF & (txBuf.Length - 3));
                txBuf[2] = (byte)(0xFF & ((txBuf.Length - 3) >> 8));
                txBuf[3] = CMD_LIN_CONFIG;
                txBuf[4] = (byte)(config.BaudRate);
                txBuf[5] = (byte)(config.PullUpp);

                Fftdi.Purge(FTD2XX_NET.FTDI.FT_PURGE.FT_PURGE_RX | FTD2XX_NET.FTDI.FT_PURGE.FT_PURGE_TX);
                if (FTD2XX_NET.FTDI.FT_STATUS.FT_OK != Fftdi.Write(txBuf, txBuf.Length, ref dwBytesWritten))
                {
                    return CL_RETURN.DEVICE_WRITE_ERROR;
                }

                System.Diagnostics.Stopwatch sw = new System.Diagnostics.Stopwatch();
                sw.Restart();
                while (true)
                {
                    //受信サイズ
                    uint RxBytes = 0;
                    Fftdi.GetRxBytesAvailable(ref RxBytes);
                    if (0 >= (rxBuf.Length - RxBytes))
                    {
                        Fftdi.Read(rxBuf, (uint)rxBuf.Length, ref dwBytesRead);

                        //START_DELIMITERを確認
                        if (rxBuf[0] != START_DELIMITER)
                        {
                            return CL_RETURN.DEVICE_RESPONSE_ERROR;
                        }

                        //length確認
                        if (BitConverter.ToUInt16(rxBuf, 1) != (rxBuf.Length - 3))
                        {
                            return CL_RETURN.DEVICE_RESPONSE_ERROR;
                        }

                        //cmd確認
                        if (rxBuf[3] != CMD_LIN_CONFIG)
                        {
                            return CL_RETURN.DEVICE_RESPONSE_ERROR;
                        }

                        //ステータスを確認
                        if (rxBuf[4] != 0x00)
                        {
                            return CL_RETURN.DEVICE_RESPONSE_ERROR;
                        }

                        return CL_RETURN.OK;
                    }
                    if (TIME_OUT <= sw.ElapsedMilliseconds)
                    {
                        return CL_RETURN.DEVICE_NO_RESPONSE;
                    }
                    System.Threading.Thread.Sleep(1);
                }

            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }
        
        /// <summary>
        /// LIN開始
        /// </summary>
        public CL_RETURN LinStart()
        {
            FsOtherErrorMsg = "";
            if (!IsOpen) { return CL_RETURN.DEVICE_NOT_OPENED; }
            try
            {
                // 4-byte frame with only the command and length 1. No reply is awaited.
                byte[] txBuf = new byte[1 + 2 + 1];

                uint dwBytesWritten = 0;

                txBuf[0] = START_DELIMITER;
                txBuf[1] = (byte)(0xFF & (txBuf.Length - 3));
                txBuf[2] = (byte)(0xFF & ((txBuf.Length - 3) >> 8));
                txBuf[3] = CMD_LIN_START;

                if (FTD2XX_NET.FTDI.FT_STATUS.FT_OK != Fftdi.Write(txBuf, txBuf.Length, ref dwBytesWritten))
                {
                    return CL_RETURN.DEVICE_WRITE_ERROR;
                }

                // The status is set, the queue cleared and the flag set in that order, so the
                // reader only fills a fresh queue.
                FsLinStatus = LIN_STATUS.BUSON;
                lock (FlockObjectLin) FqueLinRxMsg.Clear();
                IsLinStart = true;

                return CL_RETURN.OK;
            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }

        /// <summary>
        /// LIN停止
        /// </summary>
        public CL_RETURN LinStop()
        {
            FsOtherErrorMsg = "";
            if (!IsOpen) { return CL_RETURN.DEVICE_NOT_OPENED; }
            try
            {
                byte[] txBuf = new byte[1 + 2 + 1];

                uint dwBytesWritten = 0;

                txBuf[0] = START_DELIMITER;
                txBuf[1] = (byte)(0xFF & (txBuf.Length - 3));
                txBuf[2] = (byte)(0xFF & ((txBuf.Length - 3) >> 8));
                txBuf[3] = CMD_LIN_STOP;

                if (FTD2XX_NET.FTDI.FT_STATUS.FT_OK != Fftdi.Write(txBuf, txBuf.Length, ref dwBytesWritten))
                {
                    return CL_RETURN.DEVICE_WRITE_ERROR;
                }

                // The LIN queue is kept, so earlier messages can still be fetched. While CAN runs,
                // the reader still parses LIN packets, because it only checks whether either bus
                // is started.
                FsLinStatus = LIN_STATUS.BUSOFF;

                IsLinStart = false;

                return CL_RETURN.OK;

            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }

        /// <summary>
        /// LINスレーブ送信
        /// </summary>
        public CL_RETURN LinSingleSend(LIN_TX_MSG txMsg)
        {
            FsOtherErrorMsg = "";
            if (!IsOpen) { return CL_RETURN.DEVICE_NOT_OPENED; }
            if (!IsLinStart) { return CL_RETURN.LIN_NOT_STARTED; }
            try
            {
                // 21-byte request with length 18: a byte at offset 4, box, 4-byte time, ID, DLC, 8
                // data bytes and the checksum type at offset 20. Byte 4 is 0 here and 1 in both
                // box-setting methods.
                byte[] txBuf = new byte[1 + 2 + 1 + 1 + 1 + 4 + 1 + 1 + 8 + 1];

                uint dwBytesWritten = 0;

                txBuf[0] = START_DELIMITER;
                txBuf[1] = (byte)(0xFF & (txBuf.Length - 3));
                txBuf[2] = (byte)(0xFF & ((txBuf.Length - 3) >> 8));
                txBuf[3] = CMD_LIN_SEND;
                txBuf[4] = 0;//master
                txBuf[5] = 0;//tx box
                GFuncs.UInt32ToByte(0, txBuf, 6);
                txBuf[10] = txMsg.Id;
                txBuf[11] = txMsg.Dlc;
                Array.Copy(txMsg.Data, 0, txBuf, 12, 8);
                txBuf[20] = (byte)txMsg.SumType;
                

                if (FTD2XX_NET.FTDI.FT_STATUS.FT_OK != Fftdi.Write(txBuf, txBuf.Length, ref dwBytesWritten))
                {
                    return CL_RETURN.DEVICE_WRITE_ERROR;
                }

                return CL_RETURN.OK;
            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }

        public CL_RETURN LinSetMasterSendBox(int txBoxNo, LIN_TX_MSG txMsg, UInt32 time)
        {
            FsOtherErrorMsg = "";
            if (!IsOpen) { return CL_RETURN.DEVICE_NOT_OPENED; }
            try
            {
                byte[] txBuf = new byte[1 + 2 + 1 + 1 + 1 + 4 + 1 + 1 + 8 + 1];

                uint dwBytesWritten = 0;

                // Only the box number is checked. No started check is made, so boxes can be filled
                // before LinStart.
                if ((0 > txBoxNo) || (LIN_SEND_BOX_NUM <= txBoxNo))
                {
                    return CL_RETURN.PARAMETER_ERROR;
                }

                txBuf[0] = START_DELIMITER;
                txBuf[1] = (byte)(0xFF & (txBuf.Length - 3));
                txBuf[2] = (byte)(0xFF & ((txBuf.Length - 3) >> 8));
                txBuf[3] = CMD_LIN_SEND;
                txBuf[4] = 1;//setting
                txBuf[5] = (byte)txBoxNo;
                // time fills offsets 6 to 9, which the single send leaves at zero.
                GFuncs.UInt32ToByte(time, txBuf, 6);
                txBuf[10] = txMsg.Id;
                txBuf[11] = txMsg.Dlc;
                Array.Copy(txMsg.Data, 0, txBuf, 12, 8);
                txBuf[20] = (byte)txMsg.SumType;

                if (FTD2XX_NET.FTDI.FT_STATUS.FT_OK != Fftdi.Write(txBuf, txBuf.Length, ref dwBytesWritten))
                {
                    return CL_RETURN.DEVICE_WRITE_ERROR;
                }

                return CL_RETURN.OK;
            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }

        public CL_RETURN LinStartMasterSimulation1(bool[] txBoxNoEnable)
        {
            FsOtherErrorMsg = "";
            if (!IsOpen) { return CL_RETURN.DEVICE_NOT_OPENED; }
            if (!IsLinStart) { return CL_RETURN.LIN_NOT_STARTED; }
            try
            {
                // 27-byte request with length 24: mode byte at offset 4, 20 enable bytes and a
                // 16-bit repeat count at offset 25. Mode 0 is used here, mode 1 by
                // LinStartSlaveSimulation and mode 2 with a count by LinStartMasterSimulation2.
                byte[] txBuf = new byte[1 + 2 + 1 + 1 + LIN_SEND_BOX_NUM + 2];

                uint dwBytesWritten = 0;

                txBuf[0] = START_DELIMITER;
                txBuf[1] = (byte)(0xFF & (txBuf.Length - 3));
                txBuf[2] = (byte)(0xFF & ((txBuf.Length - 3) >> 8));
                txBuf[3] = CMD_LIN_SEND_START;
                txBuf[4] = 0;//mode
                // Enable flags follow the CAN rule: short arrays are padded with 0, and extra
                // entries are ignored.
                for (int i = 0; i < LIN_SEND_BOX_NUM; i++)
                {
                    if (i < txBoxNoEnable.Length)
                    {
                        txBuf[5 + i] = txBoxNoEnable[i] ? (byte)1 : (byte)0;
                    }
                    else
                    {
                        txBuf[5 + i] = 0;
                    }
                }
                GFuncs.UInt16ToByte(0, txBuf, 25);

                if (FTD2XX_NET.FTDI.FT_STATUS.FT_OK != Fftdi.Write(txBuf, txBuf.Length, ref dwBytesWritten))
                {
                    return CL_RETURN.DEVICE_WRITE_ERROR;
                }

                return CL_RETURN.OK;

            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }

        public CL_RETURN LinStartMasterSimulation2(bool[] txBoxNoEnable, UInt16 repeatCount)
        {
            // The end flag is cleared first, even if a check below then fails. The reader sets it
            // again on a code-4 packet for channel 2.
            LinScheEnd = false;

            FsOtherErrorMsg = "";
            if (!IsOpen) { return CL_RETURN.DEVICE_NOT_OPENED; }
            if (!IsLinStart) { return CL_RETURN.LIN_NOT_STARTED; }
            try
            {
                byte[] txBuf = new byte[1 + 2 + 1 + 1 + LIN_SEND_BOX_NUM + 2];

                uint dwBytesWritten = 0;

                txBuf[0] = START_DELIMITER;
                txBuf[1] = (byte)(0xFF & (txBuf.Length - 3));
                txBuf[2] = (byte)(0xFF & ((txBuf.Length - 3) >> 8));
                txBuf[3] = CMD_LIN_SEND_START;
                txBuf[4] = 2;//mode
                for (int i = 0; i < LIN_SEND_BOX_NUM; i++)
                {
                    if (i < txBoxNoEnable.Length)
                    {
                        txBuf[5 + i] = txBoxNoEnable[i] ? (byte)1 : (byte)0;
                    }
                    else
                    {
                        txBuf[5 + i] = 0;
                    }
                }
                GFuncs.UInt16ToByte(repeatCount, txBuf, 25);

                if (FTD2XX_NET.FTDI.FT_STATUS.FT_OK != Fftdi.Write(txBuf, txBuf.Length, ref dwBytesWritten))
                {
                    return CL_RETURN.DEVICE_WRITE_ERROR;
                }

                return CL_RETURN.OK;

            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }

        public CL_RETURN LinSetSlaveSendBox(int txBoxNo, LIN_TX_MSG txMsg)
        {
            FsOtherErrorMsg = "";
            if (!IsOpen) { return CL_RETURN.DEVICE_NOT_OPENED; }
            try
            {
                byte[] txBuf = new byte[1 + 2 + 1 + 1 + 1 + 4 + 1 + 1 + 8 + 1];

                uint dwBytesWritten = 0;

                if ((0 > txBoxNo) || (LIN_SEND_BOX_NUM <= txBoxNo))
                {
                    return CL_RETURN.PARAMETER_ERROR;
                }

                txBuf[0] = START_DELIMITER;
                txBuf[1] = (byte)(0xFF & (txBuf.Length - 3));
                txBuf[2] = (byte)(0xFF & ((txBuf.Length - 3) >> 8));
                txBuf[3] = CMD_LIN_SEND;
                txBuf[4] = 1;//setting
                txBuf[5] = (byte)txBoxNo;
                // With time fixed at 0, this frame is byte for byte what LinSetMasterSendBox sends
                // for the same box and message with time 0.
                GFuncs.UInt32ToByte(0, txBuf, 6);
                txBuf[10] = txMsg.Id;
                txBuf[11] = txMsg.Dlc;
                Array.Copy(txMsg.Data, 0, txBuf, 12, 8);
                txBuf[20] = (byte)txMsg.SumType;

                if (FTD2XX_NET.FTDI.FT_STATUS.FT_OK != Fftdi.Write(txBuf, txBuf.Length, ref dwBytesWritten))
                {
                    return CL_RETURN.DEVICE_WRITE_ERROR;
                }

                return CL_RETURN.OK;
            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }

        public CL_RETURN LinStartSlaveSimulation(bool[] txBoxNoEnable)
        {
            FsOtherErrorMsg = "";
            if (!IsOpen) { return CL_RETURN.DEVICE_NOT_OPENED; }
            if (!IsLinStart) { return CL_RETURN.LIN_NOT_STARTED; }
            try
            {
                byte[] txBuf = new byte[1 + 2 + 1 + 1 + LIN_SEND_BOX_NUM + 2];

                uint dwBytesWritten = 0;

                txBuf[0] = START_DELIMITER;
                txBuf[1] = (byte)(0xFF & (txBuf.Length - 3));
                txBuf[2] = (byte)(0xFF & ((txBuf.Length - 3) >> 8));
                txBuf[3] = CMD_LIN_SEND_START;
                // Mode 1 with a repeat count of 0, otherwise built like the master simulation
                // frames.
                txBuf[4] = 1;//mode
                for (int i = 0; i < LIN_SEND_BOX_NUM; i++)
                {
                    if (i < txBoxNoEnable.Length)
                    {
                        txBuf[5 + i] = txBoxNoEnable[i] ? (byte)1 : (byte)0;
                    }
                    else
                    {
                        txBuf[5 + i] = 0;
                    }
                }
                GFuncs.UInt16ToByte(0, txBuf, 25);

                if (FTD2XX_NET.FTDI.FT_STATUS.FT_OK != Fftdi.Write(txBuf, txBuf.Length, ref dwBytesWritten))
                {
                    return CL_RETURN.DEVICE_WRITE_ERROR;
                }

                return CL_RETURN.OK;

            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }

        public CL_RETURN LinStopSimulation()
        {
            FsOtherErrorMsg = "";
            if (!IsOpen) { return CL_RETURN.DEVICE_NOT_OPENED; }
            try
            {
                byte[] txBuf = new byte[1 + 2 + 1];

                uint dwBytesWritten = 0;

                txBuf[0] = START_DELIMITER;
                txBuf[1] = (byte)(0xFF & (txBuf.Length - 3));
                txBuf[2] = (byte)(0xFF & ((txBuf.Length - 3) >> 8));
                // A single command with no arguments. It leaves LinScheEnd and the bus status as
                // they are.
                txBuf[3] = CMD_LIN_SEND_STOP;

                if (FTD2XX_NET.FTDI.FT_STATUS.FT_OK != Fftdi.Write(txBuf, txBuf.Length, ref dwBytesWritten))
                {
                    return CL_RETURN.DEVICE_WRITE_ERROR;
                }

                return CL_RETURN.OK;

            }
            catch (System.Exception ex)
            {
                FsOtherErrorMsg = ex.Message;
                return CL_RETURN.OTHER_ERROR;
            }
        }
        
        public int LinGetMessage(ref List<LIN_RX_MSG> lstRxMsg, int count)
        {
            // Same rules as CanGetMessage: up to count of the oldest messages are moved under the
            // LIN lock, and the number moved is returned.
            lstRxMsg.Clear();
            lock (FlockObjectLin)
            {
                int Count = (count > FqueLinRxMsg.Count) ? FqueLinRxMsg.Count : count;
                for (int i = 0; i < Count; i++)
                {
                    lstRxMsg.Add(FqueLinRxMsg.Dequeue());
                }

                return Count;
            }
        }
        #endregion
    }

}
