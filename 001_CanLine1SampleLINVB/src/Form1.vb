' Drives a LIN interface through one shared CLN1 instance behind a Windows Forms window. button1
' opens the device, resets counters and displays, sets 9600 baud with pull-up off and starts LIN,
' and button2 stops it and closes the device. A 100 ms timer polls the bus status, drains queued
' messages into a received pane or a transmit-complete pane depending on their type, and shows the
' schedule-end flag. The other buttons send a single frame, load a numbered transmit box in master
' or slave mode, and start or stop simulations over the boxes ticked in the twenty checkboxes. The
' transmit handlers refuse to run while the status reads BUSOFF, so button1 has to succeed first.
Imports CanLine1_NET

Public Class Form1

    ''' <summary>
    ''' One device object is shared by every handler; it is created with the form but not opened
    ''' until button1 runs.
    ''' </summary>
    Private Cl1 As New CLN1
    ''' <summary>
    ''' RxCount and TxCount total the RECIEVD and SENT messages seen since the last successful open,
    ''' and only button1 resets them.
    ''' </summary>
    Private RxCount As Integer
    Private TxCount As Integer
    Private chkSendBox(19) As CheckBox

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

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

        cmbTx_SumType.SelectedIndex = 0

        cmbCycTx_SumType.SelectedIndex = 0

        ' The list shows "1" to "20", and button4 passes SelectedIndex straight through, so
        ' picking "1" addresses box index 0.
        cmbCycTx_BoxNo.Items.Clear()
        For I As Integer = 0 To 19
            cmbCycTx_BoxNo.Items.Add((I + 1).ToString())
        Next
        cmbCycTx_BoxNo.SelectedIndex = 0

        ' These defaults pick a master box, master simulation and interval mode; when they change
        ' the state, the CheckedChanged handlers below enable or disable the dependent controls.
        rdoMaster1.Checked = True
        rdoMaster2.Checked = True
        rdoInterval.Checked = True

        ' The timer starts at load whether or not the device is open, so the status polling also
        ' runs before button1 is pressed.
        timer1.Interval = 100
        timer1.Enabled = True

    End Sub

    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If Cl1.IsOpen Then
            Cl1.Close()
        End If
    End Sub

    Private Sub button1_Click(sender As Object, e As EventArgs) Handles button1.Click

        ' A nonzero result means failure, and the handler leaves before any counter or display is
        ' touched.
        If Cl1.Open() <> 0 Then
            MessageBox.Show("USB Driver Open Error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' Counters and panes are cleared only after the open succeeds, so output from a previous
        ' session stays visible if the open fails.
        RxCount = 0
        TxCount = 0
        txbRxCount.Text = ""
        txbRx_Stat.Text = ""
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
        txbTxCount.Text = ""
        txbTxCmp_Stat.Text = ""
        txbTxCmp_ID.Text = ""
        txbTxCmp_DLC.Text = ""
        txbTxCmp_D0.Text = ""
        txbTxCmp_D1.Text = ""
        txbTxCmp_D2.Text = ""
        txbTxCmp_D3.Text = ""
        txbTxCmp_D4.Text = ""
        txbTxCmp_D5.Text = ""
        txbTxCmp_D6.Text = ""
        txbTxCmp_D7.Text = ""

        ' Baud rate and pull-up are fixed here rather than read from the window, and the
        ' configuration is applied before LinStart is called.
        Dim ConfLin As New CLN1.LIN_CONFIG
        ConfLin.BaudRate = CLN1.LIN_RATE._9600
        ConfLin.PullUpp = CLN1.LIN_PULLUP.OFF
        If Cl1.LinSetConfig(ConfLin) <> 0 Then
            MessageBox.Show("Run Error" & vbCrLf & "Set LIN Config Error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        If Cl1.LinStart() <> 0 Then
            MessageBox.Show("Run Error" & vbCrLf & "LIN Start Error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

    End Sub

    Private Sub button2_Click(sender As Object, e As EventArgs) Handles button2.Click
        ' Stops LIN activity first, then closes the device only if it reports being open.
        Cl1.LinStop()
        If Cl1.IsOpen Then
            Cl1.Close()
        End If
    End Sub

    Private Sub timer1_Tick(sender As Object, e As EventArgs) Handles timer1.Tick

        ' Only these three statuses change the indicator; any other value leaves the previous text
        ' and colour in place.
        If Cl1.LinStatus = CLN1.LIN_STATUS.BUSOFF Then
            txbLinStatus.Text = "Offline"
            txbLinStatus.BackColor = Color.White
        ElseIf Cl1.LinStatus = CLN1.LIN_STATUS.BUSON Then
            txbLinStatus.Text = "Online"
            txbLinStatus.BackColor = Color.Lime
        ElseIf Cl1.LinStatus = CLN1.LIN_STATUS.TX_ERROR Then
            txbLinStatus.Text = "Tx Error"
            txbLinStatus.BackColor = Color.Red
        End If

        ' Messages are read only when some are queued, and the current count is passed so that the
        ' whole queue is fetched into the list.
        If Cl1.LinRxMsgCount > 0 Then

            Dim LinRxMsgs As New List(Of CLN1.LIN_RX_MSG)
            Cl1.LinGetMessage(LinRxMsgs, Cl1.LinRxMsgCount)

            ' Each message goes to a pane by its Type, and types other than RECIEVD and SENT are
            ' skipped. The fields are overwritten per message while the counter keeps adding, so
            ' if three frames arrive in one tick, RxCount rises by 3 and only the third frame
            ' stays on screen.
            For Each LinRxMsgData In LinRxMsgs

                If LinRxMsgData.Type = CLN1.LIN_RX_MSG_TYPE.RECIEVD Then

                    txbRx_ID.Text = LinRxMsgData.Id.ToString("X2")
                    txbRx_DLC.Text = LinRxMsgData.Dlc.ToString()
                    ' All eight data bytes are shown whatever the Dlc is, so a frame with Dlc 2
                    ' still fills D2 to D7.
                    txbRx_D0.Text = LinRxMsgData.Data(0).ToString("X2")
                    txbRx_D1.Text = LinRxMsgData.Data(1).ToString("X2")
                    txbRx_D2.Text = LinRxMsgData.Data(2).ToString("X2")
                    txbRx_D3.Text = LinRxMsgData.Data(3).ToString("X2")
                    txbRx_D4.Text = LinRxMsgData.Data(4).ToString("X2")
                    txbRx_D5.Text = LinRxMsgData.Data(5).ToString("X2")
                    txbRx_D6.Text = LinRxMsgData.Data(6).ToString("X2")
                    txbRx_D7.Text = LinRxMsgData.Data(7).ToString("X2")

                    ' The status is blanked first so that a status or checksum type not listed
                    ' below shows empty text instead of the previous message's status.
                    txbRx_Stat.Text = ""
                    If LinRxMsgData.Status = CLN1.LIN_RX_MSG_STATUS.SUCCESS Then
                        If LinRxMsgData.SumType = CLN1.LIN_SUM_TYPE.CLASSIC Then
                            txbRx_Stat.Text = "Classic"
                        ElseIf LinRxMsgData.SumType = CLN1.LIN_SUM_TYPE.ENHANCED Then
                            txbRx_Stat.Text = "Enhanced"
                        End If
                    ElseIf LinRxMsgData.Status = CLN1.LIN_RX_MSG_STATUS.TIME_OUT Then
                        txbRx_Stat.Text = "No Response"
                    ElseIf LinRxMsgData.Status = CLN1.LIN_RX_MSG_STATUS.SUM_ERROR Then
                        txbRx_Stat.Text = "Sum Error"
                    ElseIf LinRxMsgData.Status = CLN1.LIN_RX_MSG_STATUS.PARITY_ERROR Then
                        txbRx_Stat.Text = "Parity Error"
                    End If

                    ' Counts every RECIEVD message, including timeouts and checksum or parity
                    ' errors, not just successful ones.
                    RxCount += 1
                    txbRxCount.Text = RxCount.ToString

                ElseIf LinRxMsgData.Type = CLN1.LIN_RX_MSG_TYPE.SENT Then

                    txbTxCmp_ID.Text = LinRxMsgData.Id.ToString("X2")
                    txbTxCmp_DLC.Text = LinRxMsgData.Dlc.ToString()
                    txbTxCmp_D0.Text = LinRxMsgData.Data(0).ToString("X2")
                    txbTxCmp_D1.Text = LinRxMsgData.Data(1).ToString("X2")
                    txbTxCmp_D2.Text = LinRxMsgData.Data(2).ToString("X2")
                    txbTxCmp_D3.Text = LinRxMsgData.Data(3).ToString("X2")
                    txbTxCmp_D4.Text = LinRxMsgData.Data(4).ToString("X2")
                    txbTxCmp_D5.Text = LinRxMsgData.Data(5).ToString("X2")
                    txbTxCmp_D6.Text = LinRxMsgData.Data(6).ToString("X2")
                    txbTxCmp_D7.Text = LinRxMsgData.Data(7).ToString("X2")

                    txbTxCmp_Stat.Text = ""
                    If LinRxMsgData.Status = CLN1.LIN_RX_MSG_STATUS.SUCCESS Then
                        If LinRxMsgData.SumType = CLN1.LIN_SUM_TYPE.CLASSIC Then
                            txbTxCmp_Stat.Text = "Classic"
                        ElseIf LinRxMsgData.SumType = CLN1.LIN_SUM_TYPE.ENHANCED Then
                            txbTxCmp_Stat.Text = "Enhanced"
                        End If
                    ElseIf LinRxMsgData.Status = CLN1.LIN_RX_MSG_STATUS.TIME_OUT Then
                        txbTxCmp_Stat.Text = "No Response"
                    ElseIf LinRxMsgData.Status = CLN1.LIN_RX_MSG_STATUS.SUM_ERROR Then
                        txbTxCmp_Stat.Text = "Sum Error"
                    ElseIf LinRxMsgData.Status = CLN1.LIN_RX_MSG_STATUS.PARITY_ERROR Then
                        txbTxCmp_Stat.Text = "Parity Error"
                    End If

                    TxCount += 1
                    txbTxCount.Text = TxCount.ToString

                End If
            Next
        End If

        ' The label is recomputed on every tick: blue with white text while LinScheduleEnd is
        ' true, and back to the default colours once it clears.
        lblScheduleEnd.BackColor = If(Cl1.LinScheduleEnd, Color.Blue, SystemColors.Control)
        lblScheduleEnd.ForeColor = If(Cl1.LinScheduleEnd, Color.White, Color.Black)

    End Sub


    Private Sub button3_Click(sender As Object, e As EventArgs) Handles button3.Click

        ' Only BUSOFF blocks sending, so a TX_ERROR status still lets a frame go out.
        If Cl1.LinStatus = CLN1.LIN_STATUS.BUSOFF Then
            MessageBox.Show("Cannot transmit while offline." & vbCrLf & "Press Run to go online before transmitting.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        Dim LinTxMsg As New CLN1.LIN_TX_MSG

        ' ID and data bytes are parsed as hex, for example "3F" gives 63. Empty or non-hex text,
        ' or a value above FF, shows an error and sends nothing.
        Try
            LinTxMsg.Id = Convert.ToByte(txbTx_ID.Text, 16)
            ' DLC is read as decimal, so "10" means ten, not sixteen; text that is not a number,
            ' or a value above 255, lands in the Catch below.
            LinTxMsg.Dlc = Byte.Parse(txbTx_DLC.Text)
            LinTxMsg.Data(0) = Convert.ToByte(txbTx_D0.Text, 16)
            LinTxMsg.Data(1) = Convert.ToByte(txbTx_D1.Text, 16)
            LinTxMsg.Data(2) = Convert.ToByte(txbTx_D2.Text, 16)
            LinTxMsg.Data(3) = Convert.ToByte(txbTx_D3.Text, 16)
            LinTxMsg.Data(4) = Convert.ToByte(txbTx_D4.Text, 16)
            LinTxMsg.Data(5) = Convert.ToByte(txbTx_D5.Text, 16)
            LinTxMsg.Data(6) = Convert.ToByte(txbTx_D6.Text, 16)
            LinTxMsg.Data(7) = Convert.ToByte(txbTx_D7.Text, 16)
        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is ArgumentException
            MessageBox.Show("Invalid input." & vbCrLf & "Enter the ID and data in hexadecimal and the DLC in decimal.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try
        ' Any selection text other than "Classic" selects the enhanced checksum.
        LinTxMsg.SumType = If(cmbTx_SumType.Text = "Classic", CLN1.LIN_SUM_TYPE.CLASSIC, CLN1.LIN_SUM_TYPE.ENHANCED)

        ' A nonzero return is treated as failure and only reported; nothing is retried.
        If Cl1.LinSingleSend(LinTxMsg) <> 0 Then
            MessageBox.Show("LIN transmission error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

    End Sub

    Private Sub button4_Click(sender As Object, e As EventArgs) Handles button4.Click

        If Cl1.LinStatus = CLN1.LIN_STATUS.BUSOFF Then
            MessageBox.Show("Cannot transmit while offline." & vbCrLf & "Press Run to go online before transmitting.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        Dim LinTxMsg As New CLN1.LIN_TX_MSG

        ' The box calls sit inside the Try as well, so a bad cycle time stops the handler before
        ' anything is written to a box.
        Try
            LinTxMsg.Id = Convert.ToByte(txbCycTx_ID.Text, 16)
            LinTxMsg.Dlc = Byte.Parse(txbCycTx_DLC.Text)
            LinTxMsg.Data(0) = Convert.ToByte(txbCycTx_D0.Text, 16)
            LinTxMsg.Data(1) = Convert.ToByte(txbCycTx_D1.Text, 16)
            LinTxMsg.Data(2) = Convert.ToByte(txbCycTx_D2.Text, 16)
            LinTxMsg.Data(3) = Convert.ToByte(txbCycTx_D3.Text, 16)
            LinTxMsg.Data(4) = Convert.ToByte(txbCycTx_D4.Text, 16)
            LinTxMsg.Data(5) = Convert.ToByte(txbCycTx_D5.Text, 16)
            LinTxMsg.Data(6) = Convert.ToByte(txbCycTx_D6.Text, 16)
            LinTxMsg.Data(7) = Convert.ToByte(txbCycTx_D7.Text, 16)
            LinTxMsg.SumType = If(cmbCycTx_SumType.Text = "Classic", CLN1.LIN_SUM_TYPE.CLASSIC, CLN1.LIN_SUM_TYPE.ENHANCED)

            ' Only a master box takes a cycle time, read as a decimal UInt32; if neither radio
            ' button is checked, nothing is written.
            If rdoMaster1.Checked Then
                ' The zero-based combo index is passed as the box number, so the second list entry
                ' "2" writes box 1.
                If Cl1.LinSetMasterSendBox(cmbCycTx_BoxNo.SelectedIndex, LinTxMsg, UInt32.Parse(txbCycTx_Time.Text)) <> 0 Then
                    MessageBox.Show("Failed to update master Tx box", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
            ElseIf rdoSlave1.Checked Then
                If Cl1.LinSetSlaveSendBox(cmbCycTx_BoxNo.SelectedIndex, LinTxMsg) <> 0 Then
                    MessageBox.Show("Failed to update slave Tx box", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
            End If
        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is ArgumentException
            MessageBox.Show("Invalid input." & vbCrLf & "Enter the ID and data in hexadecimal, and the DLC and cycle time in decimal.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Private Sub button9_Click(sender As Object, e As EventArgs) Handles button9.Click

        If Cl1.LinStatus = CLN1.LIN_STATUS.BUSOFF Then
            MessageBox.Show("Cannot transmit while offline." & vbCrLf & "Press Run to go online before transmitting.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' Takes a snapshot of the checkboxes; chk(I) = True includes box I + 1 in the simulation
        ' started below.
        Dim chk(19) As Boolean
        For I As Integer = 0 To 19
            chk(I) = chkSendBox(I).Checked
        Next

        If rdoMaster2.Checked Then

            ' Interval mode starts with just the box selection, while schedule mode also needs a
            ' repeat count.
            If rdoInterval.Checked Then
                If Cl1.LinStartMasterSimulation1(chk) <> 0 Then
                    MessageBox.Show("Failed to start LIN master simulation (periodic transmission)", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
            ElseIf rdoSchedule.Checked Then
                Dim RepeatCount As UInt16
                ' TryParse rejects input without throwing; values outside 0 to 65535, such as
                ' "70000", fail and show the error.
                If Not UInt16.TryParse(txbRepeatCount.Text, RepeatCount) Then
                    MessageBox.Show("Invalid input." & vbCrLf & "Enter the repeat count in decimal.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
                If Cl1.LinStartMasterSimulation2(chk, RepeatCount) <> 0 Then
                    MessageBox.Show("Failed to start LIN master simulation (scheduled transmission)", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
            End If

        ElseIf rdoSlave2.Checked Then

            ' Slave simulation takes only the box selection and is not affected by the interval or
            ' schedule choice.
            If Cl1.LinStartSlaveSimulation(chk) <> 0 Then
                MessageBox.Show("Failed to start LIN slave simulation", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

        End If

    End Sub

    Private Sub button6_Click(sender As Object, e As EventArgs) Handles button6.Click

        ' Stopping is allowed in any bus state; there is no offline check here, unlike the start
        ' handlers.
        If Cl1.LinStopSimulation() <> 0 Then
            MessageBox.Show("Failed to stop LIN simulation", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

    End Sub

    Private Sub rdoMaster1_CheckedChanged(sender As Object, e As EventArgs) Handles rdoMaster1.CheckedChanged
        ' The cycle time field is usable only for master boxes, matching button4, which passes a
        ' time only to LinSetMasterSendBox.
        lblCycTx_Time.Enabled = rdoMaster1.Checked
        txbCycTx_Time.Enabled = rdoMaster1.Checked
    End Sub

    Private Sub rdoMaster2_CheckedChanged(sender As Object, e As EventArgs) Handles rdoMaster2.CheckedChanged
        ' The interval and schedule options apply only to master simulation, so their panel is
        ' disabled when slave is chosen.
        pnlMasterMode.Enabled = rdoMaster2.Checked
    End Sub

    Private Sub rdoInterval_CheckedChanged(sender As Object, e As EventArgs) Handles rdoInterval.CheckedChanged
        ' Only rdoInterval's event is handled; this relies on rdoInterval changing whenever
        ' rdoSchedule is picked, which holds when the two share a container, so the repeat count
        ' is enabled exactly while schedule mode is selected.
        txbRepeatCount.Enabled = rdoSchedule.Checked
    End Sub

End Class
