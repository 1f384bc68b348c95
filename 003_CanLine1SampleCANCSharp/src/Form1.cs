/*
 * Drives a two-channel CAN device through the Cl1 object declared with the designer fields. Run
 * opens the device, optionally sets a standard-ID range filter per channel, gives both channels
 * the same configuration and starts them; Stop halts both channels and closes the device. A 100 ms
 * timer, started at load, polls each channel's status, drains queued messages into the received
 * and sent displays, and shows the schedule-end flags. Three other buttons act on the channel
 * chosen in their own combo box: one sends a single frame, one writes a frame and cycle into a
 * numbered Tx box, and one starts interval or scheduled sending of the checked boxes. The transmit
 * buttons check that channel's status and mode before calling the device.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using CanLine1_NET;

namespace CanLine1_Sample_CAN_CSharp
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Number of received frames shown since the last successful Run. Reset in button1_Click
        /// and incremented once per received message in timer1_Tick.
        /// </summary>
        int RxCount;
        /// <summary>
        /// Number of sent-type messages taken from the queue since the last successful Run. It is
        /// kept the same way as RxCount.
        /// </summary>
        int TxCount;

        /// <summary>
        /// Builds the chkSendBox lookup array. This must follow InitializeComponent, because the
        /// checkbox fields are null until then.
        /// </summary>
        public Form1()
        {
            InitializeComponent();

            // Slot i holds the checkbox labelled No(i+1). button5_Click reads slots 0 to
            // CLN1.CAN_SEND_BOX_NUM - 1, so that constant must not exceed the array's 20 slots.
            chkSendBox[0] = chkSendBox1;
            chkSendBox[1] = chkSendBox2;
            chkSendBox[2] = chkSendBox3;
            chkSendBox[3] = chkSendBox4;
            chkSendBox[4] = chkSendBox5;
            chkSendBox[5] = chkSendBox6;
            chkSendBox[6] = chkSendBox7;
            chkSendBox[7] = chkSendBox8;
            chkSendBox[8] = chkSendBox9;
            chkSendBox[9] = chkSendBox10;
            chkSendBox[10] = chkSendBox11;
            chkSendBox[11] = chkSendBox12;
            chkSendBox[12] = chkSendBox13;
            chkSendBox[13] = chkSendBox14;
            chkSendBox[14] = chkSendBox15;
            chkSendBox[15] = chkSendBox16;
            chkSendBox[16] = chkSendBox17;
            chkSendBox[17] = chkSendBox18;
            chkSendBox[18] = chkSendBox19;
            chkSendBox[19] = chkSendBox20;
        }


        /// <summary>
        /// Sets the starting selections and starts polling. The timer begins here, before Run is
        /// pressed, so timer1_Tick already reads Cl1 status while the device is not open.
        /// </summary>
        private void Form1_Load(object sender, EventArgs e)
        {
            // Index 0 is "CAN1" in every channel combo. Handlers later cast SelectedIndex straight
            // to CLN1.CAN_CH.
            cmbTx_Ch.SelectedIndex = 0;
            cmbCycTx_Ch.SelectedIndex = 0;
            cmbCycTx2_Ch.SelectedIndex = 0;
            // Fills Box No with "1" to "N", where N is CLN1.CAN_SEND_BOX_NUM. SelectedIndex is
            // therefore the box number minus one, and button4_Click passes it to CanSetSendBox
            // unchanged; for example, choosing "3" passes 2.
            for (int i = 0; i < CLN1.CAN_SEND_BOX_NUM; i++)
            {
                cmbCycTx_BoxNo.Items.Add((i + 1).ToString());
            }
            cmbCycTx_BoxNo.SelectedIndex = 0;
            // The Interval radio starts unchecked, so checking it raises
            // rdoInterval_CheckedChanged. That handler disables the repeat-count box because
            // Schedule is not checked.
            rdoInterval.Checked = true;

            // The poll period is in milliseconds. Every received or sent message waits up to 100
            // ms before it is shown.
            timer1.Interval = 100;
            timer1.Enabled = true;

        }

        /// <summary>
        /// Closes the device if it is still open, so leaving the form without pressing Stop still
        /// closes it.
        /// </summary>
        private void Form1_FormClosed(object sender, FormClosedEventArgs e)
        {
            if (Cl1.IsOpen)
                Cl1.Close();
        }

        /// <summary>
        /// The Run button. The steps go in this order: open the device, reset the counters and the
        /// Rx display, set the filters, configure CH1, configure CH2, then start both channels. Any
        /// failure shows a message and skips every later step. When a step after Open fails, the
        /// device stays open until Stop is pressed or the form closes.
        /// </summary>
        private void button1_Click(object sender, EventArgs e)
        {

            // If Open fails, the handler returns at once, and the counters and display keep their
            // old values.
            if (Cl1.Open() != CLN1.CL_RETURN.OK)
            {
                MessageBox.Show("USB Driver Open Error", "Error",
                                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                return;
            }

            // The counters are reset only after a successful open, so a failed Run leaves the old
            // totals on screen.
            RxCount = 0;
            TxCount = 0;
            txbRxCount.Text = "";
            txbTxCount.Text = "";

            // Only the received-frame fields are cleared. The Tx-complete fields keep showing the
            // last sent frame until a new one arrives.
            txbRx_Ch.Text = "";
            txbRx_ID.Text = "";
            txbRx_DLC.Text = "";
            txbRx_D0.Text = "";
            txbRx_D1.Text = "";
            txbRx_D2.Text = "";
            txbRx_D3.Text = "";
            txbRx_D4.Text = "";
            txbRx_D5.Text = "";
            txbRx_D6.Text = "";
            txbRx_D7.Text = "";
            
            // Rules for the range: both fields filled gives From..To; only From gives From..0x7FF,
            // the top 11-bit standard ID; only To gives 0..To. For example, the defaults "100" and
            // "1FF" give 0x100..0x1FF. A field that does not parse stops Run with an error; when
            // both fields are empty, the filter is still set, with the 0/0 the new CAN_ID_FILTER
            // holds.
            if (chkCAN1_Filter.Checked)
            {
                // The filter always uses slot 0 and 11-bit standard IDs. FromID and ToID are set
                // only by the branches below.
                CLN1.CAN_ID_FILTER id1Filter = new CLN1.CAN_ID_FILTER();
                id1Filter.FilterNo = 0;
                id1Filter.IdType = CLN1.CAN_ID_TYPE.STD;
                uint parsedId;
                // parsedId only receives the parse result and is never read. The branches below
                // parse the same text again into fromId and toId.
                if ((txbCAN1_IdFrom.Text != "" && !UInt32TryParseHex(txbCAN1_IdFrom.Text, out parsedId)) ||
                    (txbCAN1_IdTo.Text != "" && !UInt32TryParseHex(txbCAN1_IdTo.Text, out parsedId)))
                {
                    MessageBox.Show("Run Error" + Environment.NewLine + "CAN1 Set ID Filetr Error", "Error",
                                        MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                    return;
                }
                if (txbCAN1_IdFrom.Text != "" && txbCAN1_IdTo.Text != "")
                {
                    uint fromId, toId;
                    // This parse cannot return false here, because the check above already
                    // accepted both non-empty fields.
                    if (UInt32TryParseHex(txbCAN1_IdFrom.Text, out fromId) && UInt32TryParseHex(txbCAN1_IdTo.Text, out toId))
                    {
                        id1Filter.FromID = fromId;
                        id1Filter.ToID = toId;
                    }
                }
                else if (txbCAN1_IdFrom.Text != "" && txbCAN1_IdTo.Text == "")
                {
                    uint fromId;
                    if (UInt32TryParseHex(txbCAN1_IdFrom.Text, out fromId))
                    {
                        id1Filter.FromID = fromId;
                        id1Filter.ToID = 0x7FF;
                    }
                }
                else if (txbCAN1_IdFrom.Text == "" && txbCAN1_IdTo.Text != "")
                {
                    uint toId;
                    if (UInt32TryParseHex(txbCAN1_IdTo.Text, out toId))
                    {
                        id1Filter.FromID = 0;
                        id1Filter.ToID = toId;
                    }
                }
                
                // The filter is applied before the channel is configured and started. A device
                // error here ends Run before either channel starts.
                if (Cl1.CanSetIdFilter(CLN1.CAN_CH.CH1, id1Filter) != CLN1.CL_RETURN.OK)
                {
                    MessageBox.Show("Run Error" + Environment.NewLine + "CAN1 Set ID Filetr Error", "Error",
                                        MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                    return;
                }
            }

            // Follows the same rules and order as the CAN1 block, using the CAN2 fields and
            // CLN1.CAN_CH.CH2.
            if (chkCAN2_Filter.Checked)
            {
                CLN1.CAN_ID_FILTER id2Filter = new CLN1.CAN_ID_FILTER();
                id2Filter.FilterNo = 0;
                id2Filter.IdType = CLN1.CAN_ID_TYPE.STD;
                uint parsedId;
                if ((txbCAN2_IdFrom.Text != "" && !UInt32TryParseHex(txbCAN2_IdFrom.Text, out parsedId)) ||
                    (txbCAN2_IdTo.Text != "" && !UInt32TryParseHex(txbCAN2_IdTo.Text, out parsedId)))
                {
                    MessageBox.Show("Run Error" + Environment.NewLine + "CAN2 Set ID Filetr Error", "Error",
                                        MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                    return;
                }
                if (txbCAN2_IdFrom.Text != "" && txbCAN2_IdTo.Text != "")
                {
                    uint fromId, toId;
                    if (UInt32TryParseHex(txbCAN2_IdFrom.Text, out fromId) && UInt32TryParseHex(txbCAN2_IdTo.Text, out toId))
                    {
                        id2Filter.FromID = fromId;
                        id2Filter.ToID = toId;
                    }
                }
                else if (txbCAN2_IdFrom.Text != "" && txbCAN2_IdTo.Text == "")
                {
                    uint fromId;
                    if (UInt32TryParseHex(txbCAN2_IdFrom.Text, out fromId))
                    {
                        id2Filter.FromID = fromId;
                        id2Filter.ToID = 0x7FF;
                    }
                }
                else if (txbCAN2_IdFrom.Text == "" && txbCAN2_IdTo.Text != "")
                {
                    uint toId;
                    if (UInt32TryParseHex(txbCAN2_IdTo.Text, out toId))
                    {
                        id2Filter.FromID = 0;
                        id2Filter.ToID = toId;
                    }
                }
                
                if (Cl1.CanSetIdFilter(CLN1.CAN_CH.CH2, id2Filter) != CLN1.CL_RETURN.OK)
                {
                    MessageBox.Show("Run Error" + Environment.NewLine + "CAN2 Set ID Filetr Error", "Error",
                                        MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                    return;
                }
            }
            
            // Both channels get the same settings: terminator on, normal mode, 500K baud rate and
            // a 70% sample point. Channels are not started here.
            CLN1.CAN_CONFIG canConf = new CLN1.CAN_CONFIG();
            canConf.Terminator = CLN1.CAN_TERM.ON;
            canConf.Mode = CLN1.CAN_MODE.NORMAL;
            canConf.BaudRate = CLN1.CAN_RATE._500K;
            canConf.SamplePoint = CLN1.CAN_SP._70Per;
            if (Cl1.CanSetConfig(CLN1.CAN_CH.CH1, canConf) != CLN1.CL_RETURN.OK)
            {
                MessageBox.Show("Run Error" + Environment.NewLine + "CAN1 Set Config Error", "Error",
                                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }
            else
            {
                // The same four values are assigned again before the struct is reused, so CH2 is
                // configured identically to CH1.
                canConf.Terminator = CLN1.CAN_TERM.ON;
                canConf.Mode = CLN1.CAN_MODE.NORMAL;
                canConf.BaudRate = CLN1.CAN_RATE._500K;
                canConf.SamplePoint = CLN1.CAN_SP._70Per;
                // CanStart with CAN_CH_EX.ALL is reached only when both configurations have
                // returned OK.
                if (Cl1.CanSetConfig(CLN1.CAN_CH.CH2, canConf) != CLN1.CL_RETURN.OK)
                {
                    MessageBox.Show("Run Error" + Environment.NewLine + "CAN2 Set Config Error", "Error",
                                        MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                }
                else if (Cl1.CanStart(CLN1.CAN_CH_EX.ALL) != CLN1.CL_RETURN.OK)
                {
                    MessageBox.Show("Run Error" + Environment.NewLine + "CAN Start Error", "Error",
                                        MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                }
            }
        }

        /// <summary>
        /// The Stop button. Both channels are stopped before the device is closed. CanStop is
        /// called whether or not the device is open; only Close is guarded by IsOpen.
        /// </summary>
        private void button2_Click(object sender, EventArgs e)
        {
            Cl1.CanStop(CLN1.CAN_CH_EX.ALL);
            if (Cl1.IsOpen)
                Cl1.Close();
        }

        /// <summary>
        /// Parses hexadecimal text into def and reports whether it succeeded. Null or empty text,
        /// or any character outside 0-9, A-F and a-f, returns false with def left at 0. For
        /// example, "1fF" gives 0x1FF (511), and "7G" or " 100" returns false.
        /// </summary>
        private bool UInt32TryParseHex(string value, out UInt32 def)
        {
            def = 0;

            if (string.IsNullOrEmpty(value))
            {
                return false;
            }

            foreach (char c in value)
            {
                // Every character is checked before conversion. Spaces and a "0x" prefix are
                // rejected here and never reach Convert.ToUInt32.
                if (!Uri.IsHexDigit(c))
                {
                    return false;
                }
            }

            def = Convert.ToUInt32(value.Trim(), 16);

            return true;
        }

        /// <summary>
        /// Runs every 100 ms on the UI thread. It updates the two status boxes, moves all queued
        /// messages into the displays, then updates the schedule-end labels.
        /// </summary>
        private void timer1_Tick(object sender, EventArgs e)
        {
            // Status colours are Offline white, Online lime, Error red and Error Passive yellow.
            // Any status not listed leaves the box's text and colour as they were.
            switch (Cl1.Can1Status)
            {
                case CLN1.CAN_STATUS.BUSOFF : 
                    txbCan1Status.Text = "Offline";  
                    txbCan1Status.BackColor = System.Drawing.Color.White; 
                    break;
                case CLN1.CAN_STATUS.BUSON : 
                    txbCan1Status.Text = "Online";
                    txbCan1Status.BackColor = System.Drawing.Color.Lime; 
                    break;
                case CLN1.CAN_STATUS.ERR_BUSOFF : 
                    txbCan1Status.Text = "Error"; 
                    txbCan1Status.BackColor = System.Drawing.Color.Red; 
                    break;
                case CLN1.CAN_STATUS.ERR_PASIVE : 
                    txbCan1Status.Text = "Error Passive";
                    txbCan1Status.BackColor = System.Drawing.Color.Yellow; 
                    break;
            }
            switch (Cl1.Can2Status)
            {
                case CLN1.CAN_STATUS.BUSOFF : 
                    txbCan2Status.Text = "Offline"; 
                    txbCan2Status.BackColor = System.Drawing.Color.White; 
                    break;
                case CLN1.CAN_STATUS.BUSON: 
                    txbCan2Status.Text = "Online"; 
                    txbCan2Status.BackColor = System.Drawing.Color.Lime; 
                    break;
                case CLN1.CAN_STATUS.ERR_BUSOFF : 
                    txbCan2Status.Text = "Error"; 
                    txbCan2Status.BackColor = System.Drawing.Color.Red; 
                    break;
                case CLN1.CAN_STATUS.ERR_PASIVE : 
                    txbCan2Status.Text = "Error Passive"; 
                    txbCan2Status.BackColor = System.Drawing.Color.Yellow; 
                    break;
            }

            // Messages are fetched only when the queue count is above zero. The count is read
            // again as the number to fetch.
            if (0 < Cl1.CanRxMsgCount)
            {
                // A new list is created on each tick and filled by CanGetMessage through ref.
                // Messages from earlier ticks are never shown twice by this method.
                List<CLN1.CAN_RX_MSG> rxMsgList = new List<CLN1.CAN_RX_MSG>();
                Cl1.CanGetMessage(ref rxMsgList, Cl1.CanRxMsgCount);

                // Each message is classed by Type. Only the last received and last sent message of
                // a tick remain on screen, but each message adds to its counter; for example,
                // three received frames in one tick add 3 to RxCount and show only the third.
                foreach (var item in rxMsgList)
                {
                    if (item.Type == CLN1.CAN_RX_MSG_TYPE.CAN1_RECIEVD || item.Type == CLN1.CAN_RX_MSG_TYPE.CAN2_RECIEVD)
                    {
                        txbRx_Ch.Text = (item.Type == CLN1.CAN_RX_MSG_TYPE.CAN1_RECIEVD) ? "CAN1" : "CAN2";
                        // X3 pads the ID to at least three hex digits. For example, 0x12 shows as
                        // "012" and 0x7FF as "7FF".
                        txbRx_ID.Text = item.Id.ToString("X3");
                        txbRx_DLC.Text = item.Dlc.ToString();
                        // All eight data bytes are shown whatever Dlc says. With Dlc 2, D2 to D7
                        // still show whatever Data holds.
                        txbRx_D0.Text = item.Data[0].ToString("X2");
                        txbRx_D1.Text = item.Data[1].ToString("X2");
                        txbRx_D2.Text = item.Data[2].ToString("X2");
                        txbRx_D3.Text = item.Data[3].ToString("X2");
                        txbRx_D4.Text = item.Data[4].ToString("X2");
                        txbRx_D5.Text = item.Data[5].ToString("X2");
                        txbRx_D6.Text = item.Data[6].ToString("X2");
                        txbRx_D7.Text = item.Data[7].ToString("X2");
                        
                        RxCount++;
                        txbRxCount.Text = RxCount.ToString();
                    }
                    else if (item.Type == CLN1.CAN_RX_MSG_TYPE.CAN1_SENT || item.Type == CLN1.CAN_RX_MSG_TYPE.CAN2_SENT)
                    {
                        txbTxCmp_Ch.Text = (item.Type == CLN1.CAN_RX_MSG_TYPE.CAN1_SENT) ? "CAN1" : "CAN2";
                        txbTxCmp_ID.Text = item.Id.ToString("X3");
                        txbTxCmp_DLC.Text = item.Dlc.ToString();
                        txbTxCmp_D0.Text = item.Data[0].ToString("X2");
                        txbTxCmp_D1.Text = item.Data[1].ToString("X2");
                        txbTxCmp_D2.Text = item.Data[2].ToString("X2");
                        txbTxCmp_D3.Text = item.Data[3].ToString("X2");
                        txbTxCmp_D4.Text = item.Data[4].ToString("X2");
                        txbTxCmp_D5.Text = item.Data[5].ToString("X2");
                        txbTxCmp_D6.Text = item.Data[6].ToString("X2");
                        txbTxCmp_D7.Text = item.Data[7].ToString("X2");
                        
                        TxCount++;
                        txbTxCount.Text = TxCount.ToString();
                    }
                }
            }

            // When a channel's schedule-end flag is set, its label shows white text on blue.
            // Otherwise it returns to the default control colours, so the highlight follows the
            // flag on each tick.
            lblCan1ScheduleEnd.BackColor = (Cl1.Can1ScheduleEnd) ? System.Drawing.Color.Blue : System.Drawing.SystemColors.Control;
            lblCan1ScheduleEnd.ForeColor = (Cl1.Can1ScheduleEnd) ? System.Drawing.Color.White : System.Drawing.Color.Black;
            lblCan2ScheduleEnd.BackColor = (Cl1.Can2ScheduleEnd) ? System.Drawing.Color.Blue : System.Drawing.SystemColors.Control;
            lblCan2ScheduleEnd.ForeColor = (Cl1.Can2ScheduleEnd) ? System.Drawing.Color.White : System.Drawing.Color.Black;
        }

        /// <summary>
        /// The Transmit button sends one standard-ID frame built from the single-Tx fields. The
        /// cast relies on CAN_CH CH1 and CH2 being 0 and 1, matching the combo order CAN1, CAN2.
        /// </summary>
        private void button3_Click(object sender, EventArgs e)
        {
            CLN1.CAN_CH can_ch = (CLN1.CAN_CH)cmbTx_Ch.SelectedIndex;
            // Refuses to send while the chosen channel reports BUSOFF. This is the status shown as
            // "Offline", which the device reports until Run has started the channel.
            if ((can_ch == CLN1.CAN_CH.CH1 && Cl1.Can1Status == CLN1.CAN_STATUS.BUSOFF) ||
                (can_ch == CLN1.CAN_CH.CH2 && Cl1.Can2Status == CLN1.CAN_STATUS.BUSOFF))
            {
                MessageBox.Show("Cannot transmit while offline." + Environment.NewLine + "Press Run to go online before transmitting.", "Error",
                                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                return;
            }
            // Refuses to send when the chosen channel's mode is SILENT. Run always sets NORMAL, so
            // this applies only if the mode is changed elsewhere.
            if ((can_ch == CLN1.CAN_CH.CH1 && Cl1.Can1Mode == CLN1.CAN_MODE.SILENT) ||
                (can_ch == CLN1.CAN_CH.CH2 && Cl1.Can2Mode == CLN1.CAN_MODE.SILENT))
            {
                MessageBox.Show("Cannot transmit in silent mode." + Environment.NewLine + "Select normal mode in the communication settings to transmit.", "Error",
                                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                return;
            }
             
            CLN1.CAN_TX_MSG txMsg = new CLN1.CAN_TX_MSG();
            txMsg.IdType = CLN1.CAN_ID_TYPE.STD;
            // The ID is hexadecimal and the DLC is decimal. The DLC box allows one character, so
            // the DLC is 0..9. An empty or unreadable field shows an error and sends nothing.
            try
            {
                txMsg.Id = Convert.ToUInt32(txbTx_ID.Text, 16);
                txMsg.Dlc = Byte.Parse(txbTx_DLC.Text);
                // Each data field holds at most two characters, so every value is 00 to FF. For
                // example, "AA" gives 170.
                txMsg.Data[0] = Convert.ToByte(txbTx_D0.Text, 16);
                txMsg.Data[1] = Convert.ToByte(txbTx_D1.Text, 16);
                txMsg.Data[2] = Convert.ToByte(txbTx_D2.Text, 16);
                txMsg.Data[3] = Convert.ToByte(txbTx_D3.Text, 16);
                txMsg.Data[4] = Convert.ToByte(txbTx_D4.Text, 16);
                txMsg.Data[5] = Convert.ToByte(txbTx_D5.Text, 16);
                txMsg.Data[6] = Convert.ToByte(txbTx_D6.Text, 16);
                txMsg.Data[7] = Convert.ToByte(txbTx_D7.Text, 16);
            }
            catch (Exception ex) when (ex is FormatException || ex is OverflowException || ex is ArgumentException)
            {
                MessageBox.Show("Invalid input." + Environment.NewLine + "Enter the ID and data in hexadecimal and the DLC in decimal.", "Error",
                                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                return;
            }
            if (Cl1.CanSingleSend(can_ch, txMsg) != CLN1.CL_RETURN.OK)
            {
                MessageBox.Show("Failed to transmit a single CAN frame", "Error",
                                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }
        }

        /// <summary>
        /// The Update button writes a frame and its cycle into the Tx box chosen in Box No on the
        /// chosen channel. It uses the same status and mode checks as button3_Click, and the box is
        /// not started here.
        /// </summary>
        private void button4_Click(object sender, EventArgs e)
        {
            CLN1.CAN_CH can_ch = (CLN1.CAN_CH)cmbCycTx_Ch.SelectedIndex;
            if ((can_ch == CLN1.CAN_CH.CH1 && Cl1.Can1Status == CLN1.CAN_STATUS.BUSOFF) ||
                (can_ch == CLN1.CAN_CH.CH2 && Cl1.Can2Status == CLN1.CAN_STATUS.BUSOFF))
            {
                MessageBox.Show("Cannot transmit while offline." + Environment.NewLine + "Press Run to go online before transmitting.", "Error",
                                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                return;
            }
            if ((can_ch == CLN1.CAN_CH.CH1 && Cl1.Can1Mode == CLN1.CAN_MODE.SILENT) ||
                (can_ch == CLN1.CAN_CH.CH2 && Cl1.Can2Mode == CLN1.CAN_MODE.SILENT))
            {
                MessageBox.Show("Cannot transmit in silent mode." + Environment.NewLine + "Select normal mode in the communication settings to transmit.", "Error",
                                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                return;
            }
             
            CLN1.CAN_TX_MSG txMsg = new CLN1.CAN_TX_MSG();
            txMsg.IdType = CLN1.CAN_ID_TYPE.STD;
            try
            {
                txMsg.Id = Convert.ToUInt32(txbCycTx_ID.Text, 16);
                txMsg.Dlc = Byte.Parse(txbCycTx_DLC.Text);
                txMsg.Data[0] = Convert.ToByte(txbCycTx_D0.Text, 16);
                txMsg.Data[1] = Convert.ToByte(txbCycTx_D1.Text, 16);
                txMsg.Data[2] = Convert.ToByte(txbCycTx_D2.Text, 16);
                txMsg.Data[3] = Convert.ToByte(txbCycTx_D3.Text, 16);
                txMsg.Data[4] = Convert.ToByte(txbCycTx_D4.Text, 16);
                txMsg.Data[5] = Convert.ToByte(txbCycTx_D5.Text, 16);
                txMsg.Data[6] = Convert.ToByte(txbCycTx_D6.Text, 16);
                txMsg.Data[7] = Convert.ToByte(txbCycTx_D7.Text, 16);
                // The cycle is decimal, with the label showing milliseconds. The box allows four
                // characters, so the cycle is 0 to 9999. The cycle is parsed as an argument before
                // CanSetSendBox runs, so a bad cycle lands in the catch and the box is not
                // written. The box index is zero-based; Box No "1" is index 0.
                if (Cl1.CanSetSendBox(can_ch, cmbCycTx_BoxNo.SelectedIndex, txMsg, UInt32.Parse(txbCycTx_Interval.Text)) != CLN1.CL_RETURN.OK)
                {
                    MessageBox.Show("Failed to update CAN Tx box", "Error",
                                        MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                }
            }
            catch (Exception ex) when (ex is FormatException || ex is OverflowException || ex is ArgumentException)
            {
                MessageBox.Show("Invalid input." + Environment.NewLine + "Enter the ID and data in hexadecimal, and the DLC and cycle in decimal.", "Error",
                                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }
        }

        /// <summary>
        /// The Start button starts interval or scheduled sending of the checked Tx boxes on the
        /// channel in cmbCycTx2_Ch. It uses the same status and mode checks as the other transmit
        /// buttons.
        /// </summary>
        private void button5_Click(object sender, EventArgs e)
        {
            CLN1.CAN_CH can_ch = (CLN1.CAN_CH)cmbCycTx2_Ch.SelectedIndex;
            if ((can_ch == CLN1.CAN_CH.CH1 && Cl1.Can1Status == CLN1.CAN_STATUS.BUSOFF) ||
                (can_ch == CLN1.CAN_CH.CH2 && Cl1.Can2Status == CLN1.CAN_STATUS.BUSOFF))
            {
                MessageBox.Show("Cannot transmit while offline." + Environment.NewLine + "Press Run to go online before transmitting.", "Error",
                                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                return;
            }
            if ((can_ch == CLN1.CAN_CH.CH1 && Cl1.Can1Mode == CLN1.CAN_MODE.SILENT) ||
                (can_ch == CLN1.CAN_CH.CH2 && Cl1.Can2Mode == CLN1.CAN_MODE.SILENT))
            {
                MessageBox.Show("Cannot transmit in silent mode." + Environment.NewLine + "Select normal mode in the communication settings to transmit.", "Error",
                                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                return;
            }
             
            // Flag i is the state of checkbox No(i+1), which matches Box No index i used by
            // button4_Click. Boxes left unchecked are passed as false.
            Boolean[] SendBoxUsedFlg = new Boolean[CLN1.CAN_SEND_BOX_NUM];
            for (int i = 0; i < CLN1.CAN_SEND_BOX_NUM; i++)
            {
                SendBoxUsedFlg[i] = chkSendBox[i].Checked;
            }

            // Load checks the Interval radio, and the two radios share a group box, so exactly one
            // branch runs after load.
            if (rdoInterval.Checked)
            {
                if (Cl1.CanStartIntervalSend(can_ch, SendBoxUsedFlg) != CLN1.CL_RETURN.OK)
                {
                    MessageBox.Show("Failed to start periodic transmission", "Error",
                                        MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                }
            }
            else if (rdoSchedule.Checked)
            {
                UInt16 repeatCount;
                // The repeat count is decimal, and the box allows three characters, so the count
                // is 0 to 999. The label marks 0 as endless. Text such as "-1" or "abc" fails to
                // parse, and nothing is started.
                if (!UInt16.TryParse(txbRepeatCount.Text, out repeatCount))
                {
                    MessageBox.Show("Invalid input." + Environment.NewLine + "Enter the repeat count in decimal.", "Error",
                                        MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                }
                else if (Cl1.CanStartScheduleSend(can_ch, SendBoxUsedFlg, repeatCount) != CLN1.CL_RETURN.OK)
                {
                    MessageBox.Show("Failed to start scheduled transmission", "Error",
                                        MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
                }
            }
        }

        /// <summary>
        /// Stops interval or scheduled sending on the channel in cmbCycTx2_Ch. Unlike Start, it
        /// does not check status or mode first.
        /// </summary>
        private void button6_Click(object sender, EventArgs e)
        {
            CLN1.CAN_CH can_ch = (CLN1.CAN_CH)cmbCycTx2_Ch.SelectedIndex;
            if (Cl1.CanStopSend(can_ch) != CLN1.CL_RETURN.OK)
            {
                MessageBox.Show("Failed to stop periodic / scheduled transmission", "Error",
                                    MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
            }
        }

        /// <summary>
        /// Only rdoInterval has this handler. The two radios share groupBox4, so switching either
        /// way changes rdoInterval and raises it. The repeat count is editable only in schedule
        /// mode.
        /// </summary>
        private void rdoInterval_CheckedChanged(object sender, EventArgs e)
        {
            txbRepeatCount.Enabled = rdoSchedule.Checked;
        }
    }
}
