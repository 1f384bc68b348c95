Imports CanLine1_NET
Imports CanLine1_NET.CLN1

Public Class Form1
    Dim Cl1 As CLN1 = New CLN1
    Dim RxCount As Integer
    Dim TxCount As Integer
    ''' <summary>
    ''' The VB upper bound 19 gives 20 elements, one per transmit box.
    ''' </summary>
    Dim chkSendBox(19) As CheckBox


    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The index is the box number minus one. Button5 passes the checked states in this order,
        ' so the order must match the Box No list.
        chkSendBox(0) = chkSendBox1
        chkSendBox(1) = chkSendBox2
        chkSendBox(2) = chkSendBox3
        chkSendBox(3) = chkSendBox4
        chkSendBox(4) = chkSendBox5
        chkSendBox(5) = chkSendBox6
        chkSendBox(6) = chkSendBox7
        chkSendBox(7) = chkSendBox8
        chkSendBox(8) = chkSendBox9
        chkSendBox(9) = chkSendBox10
        chkSendBox(10) = chkSendBox11
        chkSendBox(11) = chkSendBox12
        chkSendBox(12) = chkSendBox13
        chkSendBox(13) = chkSendBox14
        chkSendBox(14) = chkSendBox15
        chkSendBox(15) = chkSendBox16
        chkSendBox(16) = chkSendBox17
        chkSendBox(17) = chkSendBox18
        chkSendBox(18) = chkSendBox19
        chkSendBox(19) = chkSendBox20

        ' Index 0 selects CAN1, so the SelectedIndex-to-CAN_CH casts never see -1.
        cmbTx_Ch.SelectedIndex = 0
        cmbCycTx_Ch.SelectedIndex = 0
        cmbCycTx2_Ch.SelectedIndex = 0

        For i = 0 To 19
            ' The list shows 1..20, but its index 0..19 is what CanSetSendBox receives. Box "1" is
            ' index 0, the same numbering as chkSendBox.
            cmbCycTx_BoxNo.Items.Add((i + 1).ToString)
        Next
        cmbCycTx_BoxNo.SelectedIndex = 0

        ' The designer leaves rdoInterval unchecked, so this assignment is a real change: it fires
        ' rdoInterval_CheckedChanged and disables txbRepeatCount at startup.
        rdoInterval.Checked = True
        ' A Windows Forms Timer ticks on the UI thread, so Timer1_Tick can write to controls
        ' directly. 100 ms is the polling period for channel status, the receive queue and the
        ' schedule-end flags.
        Timer1.Interval = 100
        Timer1.Enabled = True
    End Sub

    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If Cl1.IsOpen Then
            Cl1.Close()
        End If
    End Sub

    'Button for opening a CLN1 and performing initialization
    Private Sub button1_Click(sender As Object, e As EventArgs) Handles button1.Click
        ' The order is open, clear the display, filters, per-channel config, then start. Each step
        ' stops at the first nonzero return.
        Dim can1config As CAN_CONFIG
        Dim can1Filt As CAN_ID_FILTER
        Dim can2Filt As CAN_ID_FILTER
        Dim can1FiltFromID, can2FiltFromID As System.UInt32
        Dim can1FiltToID, can2FiltToID As System.UInt32
        Dim ret As UInt32

        'Open CLN1
        ret = Cl1.Open()
        If ret <> 0 Then
            'Display error message and exit if the return value cannot be confirmed as 0x00000000
            MessageBox.Show("USB Driver Open Error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If


        'Reset Rx display
        RxCount = 0
        TxCount = 0
        txbRxCount.Text = ""
        txbTxCount.Text = ""
        txbRx_Ch.Text = ""
        txbRx_ID.Text = ""
        txbRx_DLC.Text = ""
        txbRx_D0.Text = ""
        txbRx_D1.Text = ""
        txbRx_D2.Text = ""
        txbRx_D3.Text = ""
        txbRx_D4.Text = ""
        txbRx_D5.Text = ""
        txbRx_D6.Text = ""
        txbRx_D7.Text = ""

        If chkCAN1_Filter.Checked = True Then
            can1Filt = New CAN_ID_FILTER()
            can1Filt.FilterNo = 0
            can1Filt.IdType = 0

            ' An empty box leaves that end open. Only From "100" gives 0x100..0x7FF, only To "1FF"
            ' gives 0x000..0x1FF, and both filled uses the pair as typed. A box that is not hex
            ' stops Run with an error.
            If (txbCAN1_IdFrom.Text <> "" AndAlso Not UInt32TryParseHex(txbCAN1_IdFrom.Text, can1FiltFromID)) OrElse _
                (txbCAN1_IdTo.Text <> "" AndAlso Not UInt32TryParseHex(txbCAN1_IdTo.Text, can1FiltToID)) Then
                MessageBox.Show("Run Error" & vbCrLf & "CAN1 Set ID Filetr Error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            If (txbCAN1_IdFrom.Text <> "") AndAlso (txbCAN1_IdTo.Text <> "") Then
                'From and To are both input
                If UInt32TryParseHex(txbCAN1_IdFrom.Text, can1FiltFromID) AndAlso UInt32TryParseHex(txbCAN1_IdTo.Text, can1FiltToID) Then
                    can1Filt.FromID = can1FiltFromID
                    can1Filt.ToID = can1FiltToID
                End If
            ElseIf (txbCAN1_IdFrom.Text <> "") AndAlso (txbCAN1_IdTo.Text = "") Then
                'Only From is input
                If UInt32TryParseHex(txbCAN1_IdFrom.Text, can1FiltFromID) Then
                    can1Filt.FromID = can1FiltFromID     'Specified value from FromID
                    ' 0x7FF is the highest 11-bit standard ID, which fits IdType 0, the same value
                    ' the send code sets for CAN_ID_TYPE.STD.
                    can1Filt.ToID = &H7FF                'Fix ToID value to 0x7FF
                End If
            ElseIf (txbCAN1_IdFrom.Text = "") AndAlso (txbCAN1_IdTo.Text <> "") Then
                'Only To is input
                If UInt32TryParseHex(txbCAN1_IdTo.Text, can1FiltToID) Then
                    can1Filt.FromID = &H0                'Fix FromID value to 0x000
                    can1Filt.ToID = can1FiltToID         'Specified value from ToID
                End If
            End If

            ret = Cl1.CanSetIdFilter(CAN_CH.CH1, can1Filt)
            If ret <> 0 Then
                'Display error message and exit if the return value cannot be confirmed as 0x00000000
                MessageBox.Show("Run Error" & vbCrLf & "CAN1 Set ID Filetr Error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
        End If

        If chkCAN2_Filter.Checked = True Then
            can2Filt = New CAN_ID_FILTER()
            can2Filt.FilterNo = 0
            can2Filt.IdType = 0

            ' The same range rules as CAN1, sent to filter slot 0 of CAN2.
            If (txbCAN2_IdFrom.Text <> "" AndAlso Not UInt32TryParseHex(txbCAN2_IdFrom.Text, can2FiltFromID)) OrElse _
                (txbCAN2_IdTo.Text <> "" AndAlso Not UInt32TryParseHex(txbCAN2_IdTo.Text, can2FiltToID)) Then
                MessageBox.Show("Run Error" & vbCrLf & "CAN2 Set ID Filetr Error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            If (txbCAN2_IdFrom.Text <> "") AndAlso (txbCAN2_IdTo.Text <> "") Then
                'From and To are both input
                If UInt32TryParseHex(txbCAN2_IdFrom.Text, can2FiltFromID) AndAlso UInt32TryParseHex(txbCAN2_IdTo.Text, can2FiltToID) Then
                    can2Filt.FromID = can2FiltFromID
                    can2Filt.ToID = can2FiltToID
                End If
            ElseIf (txbCAN2_IdFrom.Text <> "") AndAlso (txbCAN2_IdTo.Text = "") Then
                'Only From is input
                If UInt32TryParseHex(txbCAN2_IdFrom.Text, can2FiltFromID) Then
                    can2Filt.FromID = can2FiltFromID     'Specified value from FromID
                    can2Filt.ToID = &H7FF                'Fix ToID value to 0x7FF
                End If
            ElseIf (txbCAN2_IdFrom.Text = "") AndAlso (txbCAN2_IdTo.Text <> "") Then
                'Only To is input
                If UInt32TryParseHex(txbCAN2_IdTo.Text, can2FiltToID) Then
                    can2Filt.FromID = &H0                'Fix FromID value to 0x000
                    can2Filt.ToID = can2FiltToID         'Specified value from ToID
                End If
            End If

            ret = Cl1.CanSetIdFilter(CAN_CH.CH2, can2Filt)
            If ret <> 0 Then
                'Display error message and exit if the return value cannot be confirmed as 0x00000000
                MessageBox.Show("Run Error" & vbCrLf & "CAN2 Set ID Filetr Error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
        End If

        can1config = New CAN_CONFIG()
        can1config.Terminator = CAN_TERM.ON         'Enable terminator
        can1config.Mode = CAN_MODE.NORMAL                  'Set to normal mode
        can1config.BaudRate = CAN_RATE._500K           'Set baudrate to 500kbps
        can1config.SamplePoint = CAN_SP._70Per            'Set sample point to 70%

        ret = Cl1.CanSetConfig(CAN_CH.CH1, can1config)
        If ret <> 0 Then
            'Display error message and exit if the return value cannot be confirmed as 0x00000000
            MessageBox.Show("Run Error" & vbCrLf & "CAN1 Set Config Error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' The CAN1 structure is reused for CAN2 and refilled with the same values, so both
        ' channels run at 500 kbps with a 70% sample point. Change both blocks together to keep
        ' them matched.
        can1config.Terminator = CAN_TERM.ON         'Enable terminator
        can1config.Mode = CAN_MODE.NORMAL                  'Set to normal mode
        can1config.BaudRate = CAN_RATE._500K           'Set baudrate to 500kbps
        can1config.SamplePoint = CAN_SP._70Per            'Set sample point to 70%

        ret = Cl1.CanSetConfig(CAN_CH.CH2, can1config)
        If ret <> 0 Then
            'Display error message and exit if the return value cannot be confirmed as 0x00000000
            MessageBox.Show("Run Error" & vbCrLf & "CAN2 Set Config Error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' Both channels start only after every filter and config call has returned 0. An earlier
        ' failure exits with the adapter still open, and Stop or closing the form closes it.
        ret = Cl1.CanStart(CAN_CH_EX.ALL)
        If ret <> 0 Then
            'Display error message and exit if the return value cannot be confirmed as 0x00000000
            MessageBox.Show("Run Error" & vbCrLf & "CAN Start Error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If


        ' Left blank for other processes (CAN transmission, etc.)
    End Sub

    'Button for terminating communication with CLN
    Private Sub button2_Click(sender As Object, e As EventArgs) Handles button2.Click
        Cl1.CanStop(CAN_CH_EX.ALL)       'Stop CAN communication
        If Cl1.IsOpen Then
            Cl1.Close()                         'Close CLN1 if in the open state
        End If
    End Sub

    '指定された文字列が16進数文字列かどうかを判定する
    Private Function UInt32TryParseHex(value As String, ByRef def As System.UInt32) As Boolean
        def = 0 '出力用の引数にデフォルト値を設定しておく

        ' Callers test for "" before calling, so for them this returns False only on null. def
        ' stays 0 either way.
        If String.IsNullOrEmpty(value) Then
            Return False
        End If

        For Each x As Char In value
            If Uri.IsHexDigit(x) = False Then
                Return False
            End If
        Next

        def = Convert.ToUInt32(value.Trim(), 16)
        Return True
    End Function

    ''' <summary>
    ''' This polls the adapter each tick. A status value outside the four handled ones leaves the
    ''' box showing the previous state.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        '##############################################################################
        '## CAN状態表示
        '##############################################################################
        ' CAN1状態
        If Cl1.Can1Status = CAN_STATUS.BUSOFF Then
            'Offline
            txbCan1Status.Text = "Offline"
            txbCan1Status.BackColor = Color.White
        ElseIf Cl1.Can1Status = CAN_STATUS.BUSON Then
            'Online 
            txbCan1Status.Text = "Online"
            txbCan1Status.BackColor = Color.Lime
        ElseIf Cl1.Can1Status = CAN_STATUS.ERR_BUSOFF Then
            'Bus error
            txbCan1Status.Text = "Error"
            txbCan1Status.BackColor = Color.Red
        ElseIf Cl1.Can1Status = CAN_STATUS.ERR_PASIVE Then
            'Error passive
            txbCan1Status.Text = "Error Passive"
            txbCan1Status.BackColor = Color.Yellow
        End If

        ' CAN2状態
        If Cl1.Can2Status = CAN_STATUS.BUSOFF Then
            'Offline
            txbCan2Status.Text = "Offline"
            txbCan2Status.BackColor = Color.White
        ElseIf Cl1.Can2Status = CAN_STATUS.BUSON Then
            'Online 
            txbCan2Status.Text = "Online"
            txbCan2Status.BackColor = Color.Lime
        ElseIf Cl1.Can2Status = CAN_STATUS.ERR_BUSOFF Then
            'Bus error
            txbCan2Status.Text = "Error"
            txbCan2Status.BackColor = Color.Red
        ElseIf Cl1.Can2Status = CAN_STATUS.ERR_PASIVE Then
            'Error passive
            txbCan2Status.Text = "Error Passive"
            txbCan2Status.BackColor = Color.Yellow
        End If

        '##############################################################################
        '## CAN受信データ
        '##############################################################################
        ' Check if the receive queue of CLN1 has more than 1 message
        If Cl1.CanRxMsgCount > 0 Then

            ' The request size is read from CanRxMsgCount again in the call below, not taken from
            ' the value tested above.
            Dim canRxMsg As List(Of CAN_RX_MSG)

            ' Declare List<T> type object, than store value
            canRxMsg = New List(Of CAN_RX_MSG)()

            ' Retrieve up to the number of messages in the reception queue
            Call Cl1.CanGetMessage(canRxMsg, Cl1.CanRxMsgCount)

            ' Every message in the batch is counted, but the text boxes are overwritten on each
            ' pass. Only the last received frame and the last completed send of the batch stay
            ' visible.
            For Each value In canRxMsg


                ' Check the message type
                If value.Type = CAN_RX_MSG_TYPE.CAN1_RECIEVD Or value.Type = CAN_RX_MSG_TYPE.CAN2_RECIEVD Then
                    ' Process for reception message

                    ' 受信データ
                    If value.Type = CAN_RX_MSG_TYPE.CAN1_RECIEVD Then
                        txbRx_Ch.Text = "CAN1"
                    Else
                        txbRx_Ch.Text = "CAN2"
                    End If
                    ' X3 pads to at least three hex digits, enough for standard IDs. For example,
                    ' 0x12 shows as "012" and 0x7FF as "7FF".
                    txbRx_ID.Text = value.Id.ToString("X3")
                    txbRx_DLC.Text = value.Dlc.ToString
                    ' All eight bytes are shown whatever Dlc says. With Dlc 2, D2..D7 are not part
                    ' of the frame.
                    txbRx_D0.Text = value.Data(0).ToString("X2")
                    txbRx_D1.Text = value.Data(1).ToString("X2")
                    txbRx_D2.Text = value.Data(2).ToString("X2")
                    txbRx_D3.Text = value.Data(3).ToString("X2")
                    txbRx_D4.Text = value.Data(4).ToString("X2")
                    txbRx_D5.Text = value.Data(5).ToString("X2")
                    txbRx_D6.Text = value.Data(6).ToString("X2")
                    txbRx_D7.Text = value.Data(7).ToString("X2")

                    RxCount = RxCount + 1
                    txbRxCount.Text = RxCount.ToString

                ElseIf value.Type = CAN_RX_MSG_TYPE.CAN1_SENT Or value.Type = CAN_RX_MSG_TYPE.CAN2_SENT Then
                    ' Process for completion of transmisson

                    ' Single transmistion 送信データ
                    If value.Type = CAN_RX_MSG_TYPE.CAN1_SENT Then
                        txbTxCmp_Ch.Text = "CAN1"
                    Else
                        txbTxCmp_Ch.Text = "CAN2"
                    End If
                    txbTxCmp_ID.Text = value.Id.ToString("X3")
                    txbTxCmp_DLC.Text = value.Dlc.ToString
                    txbTxCmp_D0.Text = value.Data(0).ToString("X2")
                    txbTxCmp_D1.Text = value.Data(1).ToString("X2")
                    txbTxCmp_D2.Text = value.Data(2).ToString("X2")
                    txbTxCmp_D3.Text = value.Data(3).ToString("X2")
                    txbTxCmp_D4.Text = value.Data(4).ToString("X2")
                    txbTxCmp_D5.Text = value.Data(5).ToString("X2")
                    txbTxCmp_D6.Text = value.Data(6).ToString("X2")
                    txbTxCmp_D7.Text = value.Data(7).ToString("X2")

                    TxCount = TxCount + 1
                    txbTxCount.Text = TxCount.ToString
                End If
            Next
        End If

        ' The flag is read on every tick, so the label stays blue for as long as the library
        ' reports the schedule as ended.
        If (Cl1.Can1ScheduleEnd = True) Then
            lblCan1ScheduleEnd.BackColor = Color.Blue
            lblCan1ScheduleEnd.ForeColor = Color.White
        Else
            lblCan1ScheduleEnd.BackColor = SystemColors.Control
            lblCan1ScheduleEnd.ForeColor = Color.Black
        End If

        If (Cl1.Can2ScheduleEnd = True) Then
            lblCan2ScheduleEnd.BackColor = Color.Blue
            lblCan2ScheduleEnd.ForeColor = Color.White
        Else
            lblCan2ScheduleEnd.BackColor = SystemColors.Control
            lblCan2ScheduleEnd.ForeColor = Color.Black
        End If

    End Sub

    Private Sub button3_Click(sender As Object, e As EventArgs) Handles button3.Click
        Dim canCh As CAN_CH
        Dim canTxMsg As CAN_TX_MSG
        Dim ret As UInt32

        ' SelectedIndex is cast straight to CAN_CH, so the item order "CAN1", "CAN2" in the combo
        ' must line up with the CAN_CH values. Form1_Load sets index 0, so the index is never -1
        ' here.
        canCh = cmbTx_Ch.SelectedIndex
        ' The offline and silent checks run before any text is parsed, so a rejected send never
        ' reaches the Convert calls.
        If (canCh = CAN_CH.CH1 AndAlso Cl1.Can1Status = CAN_STATUS.BUSOFF) OrElse _
            (canCh = CAN_CH.CH2 AndAlso Cl1.Can2Status = CAN_STATUS.BUSOFF) Then
            'Display error message and exit if a single CAN frame is transmitted in offline state
            MessageBox.Show("Cannot transmit while offline." & vbCrLf & _
                            "Press Run to go online before transmitting.", _
                            "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' Silent mode cannot transmit, so the request is refused on the selected channel only. The
        ' other channel's mode is not checked.
        If (canCh = CAN_CH.CH1 AndAlso Cl1.Can1Mode = CAN_MODE.SILENT) OrElse _
            (canCh = CAN_CH.CH2 AndAlso Cl1.Can2Mode = CAN_MODE.SILENT) Then
            'Display error message and exit if a single CAN frame is transmitted in silent mode
            MessageBox.Show("Cannot transmit in silent mode." & vbCrLf & _
                            "Select normal mode in the communication settings to transmit.", _
                            "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        canTxMsg = New CAN_TX_MSG
        canTxMsg.IdType = CAN_ID_TYPE.STD                  'Standard Idのため0を設定
        Try
            canTxMsg.Id = Convert.ToUInt32(txbTx_ID.Text, 16)
            ' DLC is parsed as decimal while the ID and data are hex. MaxLength 1 limits the typed
            ' value to one digit, and "8" means eight data bytes.
            canTxMsg.Dlc = Byte.Parse(txbTx_DLC.Text)
            ' All eight bytes are filled even when DLC is smaller. Each box must still hold valid
            ' hex, or an error is shown and nothing is sent.
            canTxMsg.Data(0) = Convert.ToByte(txbTx_D0.Text, 16)
            canTxMsg.Data(1) = Convert.ToByte(txbTx_D1.Text, 16)
            canTxMsg.Data(2) = Convert.ToByte(txbTx_D2.Text, 16)
            canTxMsg.Data(3) = Convert.ToByte(txbTx_D3.Text, 16)
            canTxMsg.Data(4) = Convert.ToByte(txbTx_D4.Text, 16)
            canTxMsg.Data(5) = Convert.ToByte(txbTx_D5.Text, 16)
            canTxMsg.Data(6) = Convert.ToByte(txbTx_D6.Text, 16)
            canTxMsg.Data(7) = Convert.ToByte(txbTx_D7.Text, 16)
        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is ArgumentException
            MessageBox.Show("Invalid input." & vbCrLf & "Enter the ID and data in hexadecimal and the DLC in decimal.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try

        ret = Cl1.CanSingleSend(canCh, canTxMsg)
        If ret <> 0 Then
            'Display error message and exit if a single CAN frame cannot be transmitted
            MessageBox.Show("Failed to transmit a single CAN frame", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

    End Sub

    Private Sub button4_Click(sender As Object, e As EventArgs) Handles button4.Click
        Dim canCh As CAN_CH
        Dim canTxMsg As CAN_TX_MSG
        Dim ret As UInt32

        ' The same index-to-CAN_CH cast as the single send. This combo is separate from cmbTx_Ch
        ' and cmbCycTx2_Ch.
        canCh = cmbCycTx_Ch.SelectedIndex
        If (canCh = CAN_CH.CH1 AndAlso Cl1.Can1Status = CAN_STATUS.BUSOFF) OrElse _
            (canCh = CAN_CH.CH2 AndAlso Cl1.Can2Status = CAN_STATUS.BUSOFF) Then
            'Display error message and exit if updating transmission box in offline state
            MessageBox.Show("Cannot transmit while offline." & vbCrLf & _
                            "Press Run to go online before transmitting.", _
                            "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        If (canCh = CAN_CH.CH1 AndAlso Cl1.Can1Mode = CAN_MODE.SILENT) OrElse _
            (canCh = CAN_CH.CH2 AndAlso Cl1.Can2Mode = CAN_MODE.SILENT) Then
            'Display error message and exit if updating transmission box in silent mode
            MessageBox.Show("Cannot transmit in silent mode." & vbCrLf & _
                            "Select normal mode in the communication settings to transmit.", _
                            "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' The cycle comes from txbCycTx_Interval as decimal milliseconds (label Cycle[ms]).
        ' MaxLength 4 limits typed input to 9999.
        canTxMsg = New CAN_TX_MSG
        canTxMsg.IdType = CAN_ID_TYPE.STD                  'Standard Idのため0を設定
        Try
            canTxMsg.Id = Convert.ToUInt32(txbCycTx_ID.Text, 16)
            canTxMsg.Dlc = Byte.Parse(txbCycTx_DLC.Text)
            canTxMsg.Data(0) = Convert.ToByte(txbCycTx_D0.Text, 16)
            canTxMsg.Data(1) = Convert.ToByte(txbCycTx_D1.Text, 16)
            canTxMsg.Data(2) = Convert.ToByte(txbCycTx_D2.Text, 16)
            canTxMsg.Data(3) = Convert.ToByte(txbCycTx_D3.Text, 16)
            canTxMsg.Data(4) = Convert.ToByte(txbCycTx_D4.Text, 16)
            canTxMsg.Data(5) = Convert.ToByte(txbCycTx_D5.Text, 16)
            canTxMsg.Data(6) = Convert.ToByte(txbCycTx_D6.Text, 16)
            canTxMsg.Data(7) = Convert.ToByte(txbCycTx_D7.Text, 16)

            'Send data and Interval is updated in the selected transmission box
            ret = Cl1.CanSetSendBox(canCh, cmbCycTx_BoxNo.SelectedIndex, canTxMsg, UInt32.Parse(txbCycTx_Interval.Text))
        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is ArgumentException
            MessageBox.Show("Invalid input." & vbCrLf & "Enter the ID and data in hexadecimal, and the DLC and cycle in decimal.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try
        If ret <> 0 Then
            'Display error message and exit if the transmission box cannot be updated
            MessageBox.Show("Failed to update CAN Tx box", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim canCh As CAN_CH
        ' 20 flags, indexed the same way as chkSendBox.
        Dim chkVal(19) As Boolean
        Dim ret As UInt32

        'Set channel according to dropdown selection
        canCh = cmbCycTx2_Ch.SelectedIndex

        'If Run is not pressed, display error
        If (canCh = CAN_CH.CH1 AndAlso Cl1.Can1Status = CAN_STATUS.BUSOFF) OrElse _
            (canCh = CAN_CH.CH2 AndAlso Cl1.Can2Status = CAN_STATUS.BUSOFF) Then
            'Display error message and exit if starting periodic / scheduled transmission in offline state
            MessageBox.Show("Cannot transmit while offline." & vbCrLf & _
                            "Press Run to go online before transmitting.", _
                            "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        If (canCh = CAN_CH.CH1 AndAlso Cl1.Can1Mode = CAN_MODE.SILENT) OrElse _
            (canCh = CAN_CH.CH2 AndAlso Cl1.Can2Mode = CAN_MODE.SILENT) Then
            'Display error message and exit if starting periodic / scheduled transmission in silent mode
            MessageBox.Show("Cannot transmit in silent mode." & vbCrLf & _
                            "Select normal mode in the communication settings to transmit.", _
                            "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' chkVal(i) controls box i+1 on the chosen channel. Unchecked boxes are passed as False,
        ' not left out.
        For i = 0 To 19
            chkVal(i) = chkSendBox(i).Checked
        Next

        ' Interval mode ignores txbRepeatCount. Schedule mode parses it as a decimal UInt16, and
        ' the form labels 0 as endless. MaxLength 3 caps typed input at 999.
        If rdoInterval.Checked = True Then
            'Transmission via periodic send
            ret = Cl1.CanStartIntervalSend(canCh, chkVal)
            If ret <> 0 Then
                'Display error message and exit if transmission via periodic send cannot be initiated
                MessageBox.Show("Failed to start periodic transmission", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

        ElseIf rdoSchedule.Checked = True Then
            'Transmission via scheduled send
            Dim repeatCount As UInt16
            If Not UInt16.TryParse(txbRepeatCount.Text, repeatCount) Then
                MessageBox.Show("Invalid input." & vbCrLf & "Enter the repeat count in decimal.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            ret = Cl1.CanStartScheduleSend(canCh, chkVal, repeatCount)
            If ret <> 0 Then
                'Display error message and exit if transmission via scheduled send cannot be initiated
                MessageBox.Show("Failed to start scheduled transmission", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
        End If
    End Sub

    Private Sub button6_Click(sender As Object, e As EventArgs) Handles button6.Click
        Dim canCh As CAN_CH
        Dim ret As UInt32

        'Set channel according to dropdown selection
        canCh = cmbCycTx2_Ch.SelectedIndex

        ret = Cl1.CanStopSend(canCh)
        If ret <> 0 Then
            'Display error message and exit if transmission via periodic / scheduled send cannot be stopped
            MessageBox.Show("Failed to stop periodic / scheduled transmission", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
    End Sub

    Private Sub rdoInterval_CheckedChanged(sender As Object, e As EventArgs) Handles rdoInterval.CheckedChanged
        ' Only rdoInterval is wired, but both radio buttons sit in GroupBox5, so checking either
        ' one flips rdoInterval and fires this. The repeat count is editable only in schedule
        ' mode.
        txbRepeatCount.Enabled = rdoSchedule.Checked
    End Sub

End Class
