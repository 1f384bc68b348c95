/*
 * Exercises CLN1's CAN and LIN calls against the Adapter behind FTDI. In that Adapter, CAN1 and
 * CAN2 share one bus, and a frame sent on one channel is received by the other when that channel
 * is started and its filters let it through. xUnit builds a fresh instance for each test, so each
 * test gets its own CLN1 and empty can and lin lists. The Adapter's state is static, so Dispose
 * closes the port to keep the next test's Open from failing. Received messages are gathered by
 * polling through Until, Can and Lin. FTDI.InjectPacket supplies packets that only another node or
 * a bus fault would produce.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Linq;
using System.Threading;
using CanLine1_NET;
using FTD2XX_NET;
using Xunit;
using R = CanLine1_NET.CLN1.CL_RETURN;

public class CLN1Tests : IDisposable
{
    /// <summary>
    /// One driver per test instance; each test starts with it closed and opens it itself, directly
    /// or through StartCan or StartLin.
    /// </summary>
    private readonly CLN1 cl = new CLN1();
    /// <summary>
    /// These lists grow over the whole test: each poll in Can or Lin appends and nothing removes
    /// entries, so predicates and later asserts see every message read since the test began.
    /// </summary>
    private readonly List<CLN1.CAN_RX_MSG> can = new List<CLN1.CAN_RX_MSG>();
    private readonly List<CLN1.LIN_RX_MSG> lin = new List<CLN1.LIN_RX_MSG>();

    public void Dispose()
    {
        // Closing clears the Adapter's static Opened flag and ends its worker thread; without it
        // the next test's Open would be refused. The IsOpen check skips tests that already closed,
        // such as OpenAndClose.
        if (cl.IsOpen) cl.Close();
    }

    /// <summary>
    /// Polls done every 5 ms and returns false once more than ms milliseconds have passed. done is
    /// called before the deadline is checked, so even ms = 0 runs it at least once; Can(l =&gt;
    /// false, 0) uses this to drain whatever has arrived without waiting.
    /// </summary>
    private static bool Until(Func<bool> done, int ms = 3000)
    {
        Stopwatch sw = Stopwatch.StartNew();
        while (!done())
        {
            if (sw.ElapsedMilliseconds > ms) return false;
            Thread.Sleep(5);
        }
        return true;
    }

    /// <summary>Collects what CLN1 has read until the condition holds or time runs out.</summary>
    private bool Can(Func<List<CLN1.CAN_RX_MSG>, bool> done, int ms = 3000)
    {
        // Each poll reads into a fresh list, appends it to can, then tests the whole accumulated
        // list. The lambda's argument is that same field, so predicates may use l and Count
        // interchangeably.
        return Until(() =>
        {
            List<CLN1.CAN_RX_MSG> got = new List<CLN1.CAN_RX_MSG>();
            cl.CanGetMessage(ref got, 100000);
            can.AddRange(got);
            return done(can);
        }, ms);
    }

    private bool Lin(Func<List<CLN1.LIN_RX_MSG>, bool> done, int ms = 3000)
    {
        return Until(() =>
        {
            List<CLN1.LIN_RX_MSG> got = new List<CLN1.LIN_RX_MSG>();
            cl.LinGetMessage(ref got, 100000);
            lin.AddRange(got);
            return done(lin);
        }, ms);
    }

    /// <summary>
    /// Only the mode varies between calls; terminator on, 500 kbit/s and 70 % sample point are the
    /// same for every channel.
    /// </summary>
    private static CLN1.CAN_CONFIG Conf(CLN1.CAN_MODE mode)
    {
        return new CLN1.CAN_CONFIG { Terminator = CLN1.CAN_TERM.ON, Mode = mode, BaudRate = CLN1.CAN_RATE._500K, SamplePoint = CLN1.CAN_SP._70Per };
    }

    /// <summary>
    /// Both channels are in NORMAL mode and started, so a frame sent on either one gives a sent
    /// confirmation on that channel and a receipt on the other.
    /// </summary>
    private void StartCan()
    {
        Assert.Equal(R.OK, cl.Open());
        Assert.Equal(R.OK, cl.CanSetConfig(CLN1.CAN_CH.CH1, Conf(CLN1.CAN_MODE.NORMAL)));
        Assert.Equal(R.OK, cl.CanSetConfig(CLN1.CAN_CH.CH2, Conf(CLN1.CAN_MODE.NORMAL)));
        Assert.Equal(R.OK, cl.CanStart(CLN1.CAN_CH_EX.ALL));
    }

    private void StartLin()
    {
        Assert.Equal(R.OK, cl.Open());
        Assert.Equal(R.OK, cl.LinSetConfig(new CLN1.LIN_CONFIG { BaudRate = CLN1.LIN_RATE._9600, PullUpp = CLN1.LIN_PULLUP.OFF }));
        Assert.Equal(R.OK, cl.LinStart());
    }

    /// <summary>
    /// Data always holds the eight bytes 0x11 to 0x88, and dlc decides how many reach the bus. The
    /// Adapter copies only the first dlc bytes and leaves the rest zero, so with dlc 3 the receiver
    /// gets 11 22 33 00 00 00 00 00.
    /// </summary>
    private static CLN1.CAN_TX_MSG CanMsg(uint id, byte dlc = 8, CLN1.CAN_ID_TYPE type = CLN1.CAN_ID_TYPE.STD)
    {
        return new CLN1.CAN_TX_MSG { Id = id, Dlc = dlc, IdType = type, Data = new byte[] { 0x11, 0x22, 0x33, 0x44, 0x55, 0x66, 0x77, 0x88 } };
    }

    private static CLN1.LIN_TX_MSG LinMsg(byte id, CLN1.LIN_SUM_TYPE sum = CLN1.LIN_SUM_TYPE.CLASSIC)
    {
        return new CLN1.LIN_TX_MSG { Id = id, Dlc = 4, SumType = sum, Data = new byte[] { 1, 2, 3, 4, 0, 0, 0, 0 } };
    }

    /// <summary>
    /// Builds a 20-byte adapter-to-host packet in the layout the Adapter writes: 0x7E, type, four
    /// time-stamp bytes left at zero, body from offset 6, and 0x7F at the end. The body may hold at
    /// most 13 bytes; a longer one makes CopyTo throw.
    /// </summary>
    private static byte[] Packet(byte type, params byte[] body)
    {
        byte[] p = new byte[20];
        p[0] = 0x7E;
        p[1] = type;
        body.CopyTo(p, 6);
        p[19] = 0x7F;
        return p;
    }

    /// <summary>
    /// Twenty flags, one per send box, with the given indexes set; Ticked(0, 2) ticks boxes 0 and
    /// 2, and an index of 20 or more throws.
    /// </summary>
    private static bool[] Ticked(params int[] boxes)
    {
        bool[] flags = new bool[20];
        foreach (int b in boxes) flags[b] = true;
        return flags;
    }

    private int Count(CLN1.CAN_RX_MSG_TYPE type)
    {
        return can.Count(m => m.Type == type);
    }

    [Fact]
    public void OpenAndClose()
    {
        Assert.Equal(R.OK, cl.Open());
        Assert.True(cl.IsOpen);
        // A second Open on an instance that is already open is expected to report
        // DEVICE_NOT_FOUND, and a second Close DEVICE_NOT_OPENED.
        Assert.Equal(R.DEVICE_NOT_FOUND, cl.Open());
        Assert.Equal(R.OK, cl.Close());
        Assert.False(cl.IsOpen);
        Assert.Equal(R.DEVICE_NOT_OPENED, cl.Close());
    }

    [Fact]
    public void ListAdaptersAndOpenBySerial()
    {
        List<string> ids = new List<string>();
        Assert.Equal(R.OK, cl.GetProductIdList(ref ids));
        // The Adapter lists exactly one device, serial CLN1STUB. Serials are compared exactly, so
        // any other string is not found.
        Assert.Equal(new[] { "CLN1STUB" }, ids);
        Assert.Equal(R.DEVICE_NOT_FOUND, cl.OpenEx("NOSUCH01"));
        Assert.Equal(R.OK, cl.OpenEx(ids[0]));
        Assert.True(cl.IsOpen);
    }

    [Fact]
    public void FirmwareVersion()
    {
        string version = "";
        // The version can only be read with the port open. The Adapter answers READ_VER with the
        // bytes 1, 2, 3, which the driver is expected to render as "1.2.3".
        Assert.Equal(R.DEVICE_NOT_OPENED, cl.GetFirmVersion(ref version));
        Assert.Equal(R.OK, cl.Open());
        Assert.Equal(R.OK, cl.GetFirmVersion(ref version));
        Assert.Equal("1.2.3", version);
    }

    [Fact]
    public void ConfigureCan()
    {
        Assert.Equal(R.OK, cl.Open());
        Assert.Equal(R.OK, cl.CanSetConfig(CLN1.CAN_CH.CH1, Conf(CLN1.CAN_MODE.NORMAL)));
        Assert.Equal(R.OK, cl.CanSetConfig(CLN1.CAN_CH.CH2, Conf(CLN1.CAN_MODE.SILENT)));
        Assert.Equal(CLN1.CAN_MODE.NORMAL, cl.Can1Mode);
        Assert.Equal(CLN1.CAN_MODE.SILENT, cl.Can2Mode);
        Assert.Equal(R.OK, cl.CanStart(CLN1.CAN_CH_EX.CH1));
        // Once CH1 runs, reconfiguring it is refused with CAN_STARTED; configuration is expected
        // only while the channel is stopped.
        Assert.Equal(R.CAN_STARTED, cl.CanSetConfig(CLN1.CAN_CH.CH1, Conf(CLN1.CAN_MODE.NORMAL)));
    }

    [Fact]
    public void IdRangeFilter()
    {
        Assert.Equal(R.OK, cl.Open());
        CLN1.CAN_ID_FILTER filter = new CLN1.CAN_ID_FILTER { FilterNo = CLN1.CAN_ID_FILTER_NUM, IdType = CLN1.CAN_ID_TYPE.STD, FromID = 0x100, ToID = 0x1FF };
        // FilterNo must be below CAN_ID_FILTER_NUM: that value itself is rejected, while 9 is
        // accepted.
        Assert.Equal(R.PARAMETER_ERROR, cl.CanSetIdFilter(CLN1.CAN_CH.CH2, filter));
        filter.FilterNo = 9;
        Assert.Equal(R.OK, cl.CanSetIdFilter(CLN1.CAN_CH.CH2, filter));
        Assert.Equal(R.OK, cl.CanSetConfig(CLN1.CAN_CH.CH1, Conf(CLN1.CAN_MODE.NORMAL)));
        Assert.Equal(R.OK, cl.CanStart(CLN1.CAN_CH_EX.ALL));
        Assert.Equal(R.OK, cl.CanSingleSend(CLN1.CAN_CH.CH1, CanMsg(0x7FF)));
        Assert.Equal(R.OK, cl.CanSingleSend(CLN1.CAN_CH.CH1, CanMsg(0x150)));
        // CAN2's only enabled filter covers STD 0x100 to 0x1FF. Both CH1 frames are confirmed as
        // CAN1_SENT, but only 0x150 reaches CAN2. 0x7FF is dropped because an enabled filter
        // exists and none matches it.
        Assert.True(Can(l => Count(CLN1.CAN_RX_MSG_TYPE.CAN1_SENT) == 2 && Count(CLN1.CAN_RX_MSG_TYPE.CAN2_RECIEVD) == 1));
        Assert.Equal(0x150u, can.Single(m => m.Type == CLN1.CAN_RX_MSG_TYPE.CAN2_RECIEVD).Id);
    }

    [Fact]
    public void StartAndStopChannels()
    {
        Assert.Equal(R.OK, cl.Open());
        Assert.Equal(R.OK, cl.CanSetConfig(CLN1.CAN_CH.CH2, Conf(CLN1.CAN_MODE.NORMAL)));
        Assert.Equal(R.OK, cl.CanStart(CLN1.CAN_CH_EX.CH2));
        // Starting only CH2 leaves CH1 BUSOFF; starting ALL afterwards turns CH1 on while CH2
        // stays on.
        Assert.Equal(CLN1.CAN_STATUS.BUSOFF, cl.Can1Status);
        Assert.Equal(CLN1.CAN_STATUS.BUSON, cl.Can2Status);
        Assert.Equal(R.OK, cl.CanStart(CLN1.CAN_CH_EX.ALL));
        Assert.Equal(CLN1.CAN_STATUS.BUSON, cl.Can1Status);
        Assert.Equal(R.OK, cl.CanStop(CLN1.CAN_CH_EX.CH1));
        Assert.Equal(CLN1.CAN_STATUS.BUSOFF, cl.Can1Status);
        Assert.Equal(CLN1.CAN_STATUS.BUSON, cl.Can2Status);
        Assert.Equal(R.OK, cl.CanSingleSend(CLN1.CAN_CH.CH2, CanMsg(0x42)));
        // With CH1 stopped, a CH2 frame is only confirmed. The Adapter delivers to the other
        // channel only when that channel is on.
        Assert.True(Can(l => Count(CLN1.CAN_RX_MSG_TYPE.CAN2_SENT) == 1));
        Assert.Equal(R.OK, cl.CanStop(CLN1.CAN_CH_EX.ALL));
        Assert.Equal(CLN1.CAN_STATUS.BUSOFF, cl.Can2Status);
    }

    [Fact]
    public void SingleSend()
    {
        Assert.Equal(R.OK, cl.Open());
        Assert.Equal(R.OK, cl.CanSetConfig(CLN1.CAN_CH.CH1, Conf(CLN1.CAN_MODE.NORMAL)));
        Assert.Equal(R.OK, cl.CanSetConfig(CLN1.CAN_CH.CH2, Conf(CLN1.CAN_MODE.SILENT)));
        // Sending before CanStart fails with CAN_NOT_STARTED. A SILENT channel may not transmit
        // even once started.
        Assert.Equal(R.CAN_NOT_STARTED, cl.CanSingleSend(CLN1.CAN_CH.CH1, CanMsg(0x123)));
        Assert.Equal(R.OK, cl.CanStart(CLN1.CAN_CH_EX.ALL));
        Assert.Equal(R.CAN_MODE_SILENT, cl.CanSingleSend(CLN1.CAN_CH.CH2, CanMsg(0x123)));
        Assert.Equal(R.OK, cl.CanSingleSend(CLN1.CAN_CH.CH1, CanMsg(0x123)));
        Assert.True(Can(l => l.Count == 2));
        // The order is fixed because the Adapter writes the sender's confirmation before the other
        // channel's receipt.
        Assert.Equal(new[] { CLN1.CAN_RX_MSG_TYPE.CAN1_SENT, CLN1.CAN_RX_MSG_TYPE.CAN2_RECIEVD }, can.Select(m => m.Type).ToArray());
        Assert.All(can, m => Assert.Equal(0x123u, m.Id));
    }

    [Fact]
    public void ReadMessagesAndDropTheOldest()
    {
        StartCan();
        // Time stamps count milliseconds since the Adapter was opened. This pause makes the
        // receipt's stamp at least 20, the lower bound asserted below.
        Thread.Sleep(20);
        Assert.Equal(R.OK, cl.CanSingleSend(CLN1.CAN_CH.CH2, CanMsg(0x1ABCDE, 3, CLN1.CAN_ID_TYPE.EXT)));
        Assert.True(Can(l => l.Count == 2));
        CLN1.CAN_RX_MSG rx = can.Single(m => m.Type == CLN1.CAN_RX_MSG_TYPE.CAN1_RECIEVD);
        Assert.Equal(CLN1.CAN_ID_TYPE.EXT, rx.IdType);
        Assert.Equal(0x1ABCDEu, rx.Id);
        Assert.Equal(3, rx.Dlc);
        Assert.Equal(new byte[] { 0x11, 0x22, 0x33, 0, 0, 0, 0, 0 }, rx.Data);
        Assert.InRange(rx.TimeStamp, 20u, 10000u);

        // With room for two messages, the three sends make six messages, a confirmation and a
        // receipt each. Only the newest two, both for ID 3, are expected to remain. The pause lets
        // all six arrive before the single read, which is expected to hand back 2 even though 10
        // were allowed.
        cl.CanRxMsgBufferSize = 2;
        for (uint id = 1; id <= 3; id++) cl.CanSingleSend(CLN1.CAN_CH.CH1, CanMsg(id));
        Thread.Sleep(200);
        List<CLN1.CAN_RX_MSG> kept = new List<CLN1.CAN_RX_MSG>();
        Assert.Equal(2, cl.CanGetMessage(ref kept, 10));
        Assert.Equal(new[] { CLN1.CAN_RX_MSG_TYPE.CAN1_SENT, CLN1.CAN_RX_MSG_TYPE.CAN2_RECIEVD }, kept.Select(m => m.Type).ToArray());
        Assert.All(kept, m => Assert.Equal(3u, m.Id));
    }

    [Fact]
    public void PeriodicSendBoxes()
    {
        StartCan();
        // A box number equal to CAN_SEND_BOX_NUM is rejected.
        Assert.Equal(R.PARAMETER_ERROR, cl.CanSetSendBox(CLN1.CAN_CH.CH1, CLN1.CAN_SEND_BOX_NUM, CanMsg(0x10), 10));
        Assert.Equal(R.OK, cl.CanSetSendBox(CLN1.CAN_CH.CH1, 0, CanMsg(0x10), 10));
        Assert.Equal(R.OK, cl.CanSetSendBox(CLN1.CAN_CH.CH1, 1, CanMsg(0x11), 10));
        // Boxes 0 and 1 both hold frames but only box 1 is ticked, so every frame seen below, sent
        // or received, carries ID 0x11. At a 10 ms interval, five confirmations take at least 40
        // ms.
        Assert.Equal(R.OK, cl.CanStartIntervalSend(CLN1.CAN_CH.CH1, Ticked(1)));
        Assert.True(Can(l => Count(CLN1.CAN_RX_MSG_TYPE.CAN1_SENT) >= 5));
        Assert.Equal(R.OK, cl.CanStopSend(CLN1.CAN_CH.CH1));
        // After the stop: wait 50 ms, drain what was already in flight, then require that no
        // further confirmation arrives within 200 ms.
        Thread.Sleep(50);
        Can(l => false, 0);
        int sent = Count(CLN1.CAN_RX_MSG_TYPE.CAN1_SENT);
        Assert.False(Can(l => Count(CLN1.CAN_RX_MSG_TYPE.CAN1_SENT) > sent, 200));
        Assert.All(can, m => Assert.Equal(0x11u, m.Id));
    }

    [Fact]
    public void ScheduleWithRepeatCount()
    {
        StartCan();
        Assert.Equal(R.OK, cl.CanSetSendBox(CLN1.CAN_CH.CH2, 0, CanMsg(0x20), 5));
        Assert.Equal(R.OK, cl.CanSetSendBox(CLN1.CAN_CH.CH2, 2, CanMsg(0x22), 5));
        // Schedule mode sends the ticked boxes one after another, each waiting its box's interval,
        // for three rounds: 0x20, 0x22, 0x20, 0x22, 0x20, 0x22. At the end the Adapter writes a
        // 0xFF status packet with the job's channel and the value 4, which is expected to set
        // Can2ScheduleEnd.
        Assert.Equal(R.OK, cl.CanStartScheduleSend(CLN1.CAN_CH.CH2, Ticked(0, 2), 3));
        Assert.True(Until(() => cl.Can2ScheduleEnd));
        // Drains for 100 ms so the schedule's last frames are read before the ID sequence is
        // compared.
        Can(l => false, 100);
        Assert.Equal(new uint[] { 0x20, 0x22, 0x20, 0x22, 0x20, 0x22 }, can.Where(m => m.Type == CLN1.CAN_RX_MSG_TYPE.CAN2_SENT).Select(m => m.Id).ToArray());

        // The Adapter treats a repeat count of 0 as no limit, and a new schedule start is expected
        // to clear the end flag.
        Assert.Equal(R.OK, cl.CanStartScheduleSend(CLN1.CAN_CH.CH2, Ticked(0), 0));
        Assert.False(cl.Can2ScheduleEnd);
    }

    [Fact]
    public void ConfigureStartStopLin()
    {
        StartLin();
        Assert.Equal(CLN1.LIN_STATUS.BUSON, cl.LinStatus);
        // Reconfiguring a running LIN bus is refused with LIN_STARTED.
        Assert.Equal(R.LIN_STARTED, cl.LinSetConfig(new CLN1.LIN_CONFIG()));
        Assert.Equal(R.OK, cl.LinStop());
        Assert.Equal(CLN1.LIN_STATUS.BUSOFF, cl.LinStatus);
    }

    [Fact]
    public void LinSingleSend()
    {
        Assert.Equal(R.OK, cl.Open());
        // LinStart works here without any LinSetConfig, but a send before the start fails with
        // LIN_NOT_STARTED.
        Assert.Equal(R.LIN_NOT_STARTED, cl.LinSingleSend(LinMsg(0x12)));
        Assert.Equal(R.OK, cl.LinStart());
        Assert.Equal(R.OK, cl.LinSingleSend(LinMsg(0x12, CLN1.LIN_SUM_TYPE.ENHANCED)));
        // The adapter echoes its own LIN frame once as SENT. The echo keeps the ID, DLC, padded
        // data and the requested checksum type.
        Assert.True(Lin(l => l.Count == 1));
        CLN1.LIN_RX_MSG m = lin[0];
        Assert.Equal(CLN1.LIN_RX_MSG_TYPE.SENT, m.Type);
        Assert.Equal(0x12, m.Id);
        Assert.Equal(4, m.Dlc);
        Assert.Equal(new byte[] { 1, 2, 3, 4, 0, 0, 0, 0 }, m.Data);
        Assert.Equal(CLN1.LIN_SUM_TYPE.ENHANCED, m.SumType);
    }

    [Fact]
    public void LinMasterPeriodic()
    {
        StartLin();
        Assert.Equal(R.OK, cl.LinSetMasterSendBox(4, LinMsg(0x04), 10));
        // Box 4 is sent every 10 ms. After the stop, the same drain-then-wait check as in
        // PeriodicSendBoxes shows that sending has ended.
        Assert.Equal(R.OK, cl.LinStartMasterSimulation1(Ticked(4)));
        Assert.True(Lin(l => l.Count >= 5));
        Assert.Equal(R.OK, cl.LinStopSimulation());
        Thread.Sleep(50);
        Lin(l => false, 0);
        int sent = lin.Count;
        Assert.False(Lin(l => l.Count > sent, 200));
        Assert.All(lin, m => Assert.Equal(0x04, m.Id));
    }

    [Fact]
    public void LinMasterSchedule()
    {
        StartLin();
        Assert.Equal(R.OK, cl.LinSetMasterSendBox(0, LinMsg(0x01), 5));
        Assert.Equal(R.OK, cl.LinSetMasterSendBox(1, LinMsg(0x02), 5));
        // Two rounds over boxes 0 and 1 give IDs 1, 2, 1, 2, after which the LIN end flag is
        // expected to be set.
        Assert.Equal(R.OK, cl.LinStartMasterSimulation2(Ticked(0, 1), 2));
        Assert.True(Until(() => cl.LinScheduleEnd));
        Lin(l => false, 100);
        Assert.Equal(new byte[] { 1, 2, 1, 2 }, lin.Select(m => m.Id).ToArray());
    }

    [Fact]
    public void LinSlaveAnswers()
    {
        StartLin();
        Assert.Equal(R.OK, cl.LinSetSlaveSendBox(7, LinMsg(0x3C, CLN1.LIN_SUM_TYPE.ENHANCED)));
        // In slave mode the Adapter answers from each ticked slave box once per 100 ms header
        // period. The first answer comes at once, so two answers take a little over 100 ms.
        Assert.Equal(R.OK, cl.LinStartSlaveSimulation(Ticked(7)));
        Assert.True(Lin(l => l.Count >= 2));
        Assert.All(lin, m => Assert.Equal(0x3C, m.Id));
        Assert.All(lin, m => Assert.Equal(CLN1.LIN_SUM_TYPE.ENHANCED, m.SumType));
    }

    [Fact]
    public void LinFramesWithTheirStatus()
    {
        StartLin();
        for (byte status = 0; status <= 4; status++)
        {
            // A type 0xF6 packet carrying ID 0x20, DLC 2, data AB CD and a status byte at body
            // offset 10. Statuses 0 to 4 are expected to map to SUCCESS, SUCCESS, TIME_OUT,
            // SUM_ERROR and PARITY_ERROR. Status 0 gives the CLASSIC checksum type and status 1
            // gives ENHANCED.
            FTDI.InjectPacket(Packet(0xF6, 0x20, 2, 0xAB, 0xCD, 0, 0, 0, 0, 0, 0, status));
        }
        Assert.True(Lin(l => l.Count == 5));
        Assert.All(lin, m => Assert.Equal(CLN1.LIN_RX_MSG_TYPE.RECIEVD, m.Type));
        Assert.Equal(new[] { CLN1.LIN_RX_MSG_STATUS.SUCCESS, CLN1.LIN_RX_MSG_STATUS.SUCCESS, CLN1.LIN_RX_MSG_STATUS.TIME_OUT, CLN1.LIN_RX_MSG_STATUS.SUM_ERROR, CLN1.LIN_RX_MSG_STATUS.PARITY_ERROR }, lin.Select(m => m.Status).ToArray());
        Assert.Equal(CLN1.LIN_SUM_TYPE.CLASSIC, lin[0].SumType);
        Assert.Equal(CLN1.LIN_SUM_TYPE.ENHANCED, lin[1].SumType);
        Assert.Equal(0xCD, lin[0].Data[1]);

        // A DLC of 9 is still expected to yield all eight data bytes.
        FTDI.InjectPacket(Packet(0xF6, 0x21, 9, 1, 2, 3, 4, 5, 6, 7, 8, 0));
        Assert.True(Lin(l => l.Count == 6));
        Assert.Equal(new byte[] { 1, 2, 3, 4, 5, 6, 7, 8 }, lin[5].Data);
    }

    [Fact]
    public void BusStatusReports()
    {
        StartCan();
        // In a type 0xFF packet the first body byte picks CAN1 (0), CAN2 (1) or LIN (2), and the
        // second byte is the status value. The test waits only for the last packet, LIN, and then
        // expects both CAN statuses to be set already.
        FTDI.InjectPacket(Packet(0xFF, 0, (byte)CLN1.CAN_STATUS.ERR_PASIVE));
        FTDI.InjectPacket(Packet(0xFF, 1, (byte)CLN1.CAN_STATUS.ERR_BUSOFF));
        FTDI.InjectPacket(Packet(0xFF, 2, (byte)CLN1.LIN_STATUS.TX_ERROR));
        Assert.True(Until(() => cl.LinStatus == CLN1.LIN_STATUS.TX_ERROR));
        Assert.Equal(CLN1.CAN_STATUS.ERR_PASIVE, cl.Can1Status);
        Assert.Equal(CLN1.CAN_STATUS.ERR_BUSOFF, cl.Can2Status);
    }

    [Fact]
    public void OtherErrorMessage()
    {
        StartCan();
        CLN1.CAN_TX_MSG shortData = CanMsg(0x10);
        shortData.Data = new byte[2];
        // Data shorter than eight bytes is expected to fail with OTHER_ERROR and a non-empty
        // OtherErrorMsg. The next successful call is expected to reset the message to an empty
        // string.
        Assert.Equal(R.OTHER_ERROR, cl.CanSingleSend(CLN1.CAN_CH.CH1, shortData));
        Assert.NotEqual("", cl.OtherErrorMsg);
        Assert.Equal(R.OK, cl.CanSingleSend(CLN1.CAN_CH.CH1, CanMsg(0x10)));
        Assert.Equal("", cl.OtherErrorMsg);
    }

    [Fact]
    public void DlcByteKeepsOnlyItsLowSevenBits()
    {
        StartCan();
        // A CAN1 receipt packet (0xF0) with ID bytes 23 01 00 00, read little-endian as 0x123 with
        // the top bit clear, hence STD. The DLC byte 0x82 keeps its low seven bits: 0x82 & 0x7F =
        // 2, so the data is 5A A5 followed by zeros.
        FTDI.InjectPacket(Packet(0xF0, 0x23, 0x01, 0, 0, 0x82, 0x5A, 0xA5));
        Assert.True(Can(l => l.Count == 1));
        Assert.Equal(2, can[0].Dlc);
        Assert.Equal(CLN1.CAN_ID_TYPE.STD, can[0].IdType);
        Assert.Equal(new byte[] { 0x5A, 0xA5, 0, 0, 0, 0, 0, 0 }, can[0].Data);

        // On a CAN2 receipt (0xF3), a DLC of 0x0C stays 12, above eight, while the data still
        // holds eight bytes.
        FTDI.InjectPacket(Packet(0xF3, 0x23, 0x01, 0, 0, 0x0C, 1, 2, 3, 4, 5, 6, 7, 8));
        Assert.True(Can(l => l.Count == 2));
        Assert.Equal(12, can[1].Dlc);
        Assert.Equal(new byte[] { 1, 2, 3, 4, 5, 6, 7, 8 }, can[1].Data);
    }

    [Fact]
    public void CloseStopsRunningBusesSoTheNextOpenCanConfigure()
    {
        StartCan();
        Assert.Equal(R.OK, cl.LinStart());
        // Closing with CAN and LIN running is expected to leave every status BUSOFF. After
        // reopening, configuration is expected to succeed rather than return CAN_STARTED or
        // LIN_STARTED. Adapter.Close does not clear the Adapter's static bus flags, so this rests
        // on what the driver does around close and open.
        Assert.Equal(R.OK, cl.Close());
        Assert.Equal(CLN1.CAN_STATUS.BUSOFF, cl.Can1Status);
        Assert.Equal(CLN1.CAN_STATUS.BUSOFF, cl.Can2Status);
        Assert.Equal(CLN1.LIN_STATUS.BUSOFF, cl.LinStatus);
        Assert.Equal(R.OK, cl.Open());
        Assert.Equal(R.OK, cl.CanSetConfig(CLN1.CAN_CH.CH1, Conf(CLN1.CAN_MODE.NORMAL)));
        Assert.Equal(R.OK, cl.LinSetConfig(new CLN1.LIN_CONFIG()));
    }
}
