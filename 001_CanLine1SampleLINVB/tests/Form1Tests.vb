''' <summary>
''' xUnit tests that drive the LIN sample form through Window as a user would. Run clicks button1
''' and waits for the status box to read Online. StoreBox fills one cyclic box and ticks it; button9
''' then starts sending the ticked boxes. Each test reads the form's echo and receive text boxes as
''' its evidence and polls them with Until, because frames arrive on the form's own timing. Every
''' test disposes its Window through Using, which closes the form.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Returns the Window still open, so the caller owns it and must dispose it. The Online check
    ''' uses Until's default 3000 ms limit.
    ''' </summary>
    Private Shared Function Run() As Window
        Dim w As New Window(New Form1())
        w.Click("button1")
        Assert.True(w.Until(Function() w("txbLinStatus") = "Online"))
        Return w
    End Function

    ''' <summary>Stores a master or slave box and ticks it for the next start.</summary>
    Private Shared Sub StoreBox(w As Window, master As Boolean, box As Integer, id As String, time As String)
        ' When master is False, the slave radio button is chosen instead. It is set before the box
        ' is stored.
        w.Get(Of RadioButton)(If(master, "rdoMaster1", "rdoSlave1")).Checked = True
        ' The box index is zero based, but the check boxes are numbered from one, so box 3 ticks
        ' chkSendBox4.
        w.Get(Of ComboBox)("cmbCycTx_BoxNo").SelectedIndex = box
        w("txbCycTx_ID") = id
        w("txbCycTx_Time") = time
        ' button4 copies the entered ID and time into the selected box. The tick comes only after
        ' the box is stored.
        w.Click("button4")
        w.Get(Of CheckBox)("chkSendBox" & (box + 1)).Checked = True
    End Sub

    <Fact>
    Public Sub RunGoesOnline()
        Using w = Run()
            Assert.Equal(Color.Lime, w.Get(Of TextBox)("txbLinStatus").BackColor)
            ' A second button1 click while already online is expected to raise this message box.
            ' Dialog closes the box and returns its text.
            Assert.Equal("USB Driver Open Error", w.Dialog(Sub() w.Click("button1")))
        End Using
    End Sub

    <Fact>
    Public Sub StopGoesOffline()
        Using w = Run()
            w.Click("button2")
            Assert.True(w.Until(Function() w("txbLinStatus") = "Offline"))
        End Using
    End Sub

    <Fact>
    Public Sub MasterSingleTx()
        Using w As New Window(New Form1())
            ' Before button1 is clicked, transmit is refused with a message box. Only its opening
            ' words are checked.
            Assert.StartsWith("Cannot transmit while offline.", w.Dialog(Sub() w.Click("button3")))
            w.Click("button1")
            Assert.True(w.Until(Function() w("txbLinStatus") = "Online"))
            w("txbTx_ID") = "12"
            w("txbTx_DLC") = "2"
            ' Index 1 of the sum type combo is expected to show as "Enhanced" in the echoed
            ' status.
            w.Get(Of ComboBox)("cmbTx_SumType").SelectedIndex = 1
            w.Click("button3")
            Assert.True(w.Until(Function() w("txbTxCount") = "1"))
            Assert.Equal({"12", "2", "Enhanced"}, {w("txbTxCmp_ID"), w("txbTxCmp_DLC"), w("txbTxCmp_Stat")})
        End Using
    End Sub

    <Fact>
    Public Sub UpdateMasterBox()
        Using w = Run()
            StoreBox(w, True, 3, "21", "1000")
            ' The stored box has a 1000 ms time, so only the first frame is awaited. With the sum
            ' type left untouched, it reports "Classic".
            w.Click("button9")
            Assert.True(w.Until(Function() w("txbTxCmp_ID") = "21"))
            Assert.Equal("Classic", w("txbTxCmp_Stat"))
        End Using
    End Sub

    <Fact>
    Public Sub MasterIntervalSendAndStop()
        Using w = Run()
            StoreBox(w, True, 0, "3F", "20")
            w.Click("button9")
            ' With a 20 ms time, at least three sends are awaited. Val gives 0 for an empty box,
            ' so the wait simply continues.
            Assert.True(w.Until(Function() Val(w("txbTxCount")) >= 3))
            w.Click("button6")
            ' A condition that is never true makes Until pump messages for 200 ms. Frames already
            ' under way land before the count is read.
            w.Until(Function() False, 200)
            Dim count = w("txbTxCount")
            ' Until returning False means the count stayed the same for all 300 ms, so sending has
            ' stopped.
            Assert.False(w.Until(Function() w("txbTxCount") <> count, 300))
        End Using
    End Sub

    <Fact>
    Public Sub MasterScheduleSendEnds()
        Using w = Run()
            StoreBox(w, True, 0, "10", "10")
            StoreBox(w, True, 1, "11", "10")
            w.Get(Of RadioButton)("rdoSchedule").Checked = True
            w("txbRepeatCount") = "2"
            w.Click("button9")
            Dim finished = w.Get(Of Label)("lblScheduleEnd")
            Assert.True(w.Until(Function() finished.BackColor = Color.Blue))
            ' Two boxes repeated twice give 2 × 2 = 4 frames. The last frame is box 1's ID 11.
            Assert.Equal("4", w("txbTxCount"))
            Assert.Equal("11", w("txbTxCmp_ID"))
        End Using
    End Sub

    <Fact>
    Public Sub SlaveSimulationAnswers()
        Using w = Run()
            ' The slave box is stored with an empty time. rdoSlave2 must be chosen before button9
            ' starts.
            StoreBox(w, False, 0, "3C", "")
            w.Get(Of RadioButton)("rdoSlave2").Checked = True
            w.Click("button9")
            Assert.True(w.Until(Function() Val(w("txbTxCount")) >= 2))
            Assert.Equal("3C", w("txbTxCmp_ID"))
        End Using
    End Sub

    <Fact>
    Public Sub FrameFromAnotherNode()
        Using w = Run()
            ' A 20-byte packet in which only the offsets set below are nonzero. Per the assertion,
            ' offsets 6, 7 and 8 become the ID, DLC and first data byte, and offset 16 becomes the
            ' status.
            Dim packet(19) As Byte
            packet(0) = &H7E
            packet(1) = &HF6
            packet(6) = &H33
            packet(7) = 1
            packet(8) = &HAB
            packet(16) = CByte(CanLine1_NET.CLN1.LIN_RX_MSG_STATUS.PARITY_ERROR)
            packet(19) = &H7F
            FTD2XX_NET.FTDI.InjectPacket(packet)
            Assert.True(w.Until(Function() w("txbRxCount") = "1"))
            Assert.Equal({"33", "1", "AB", "Parity Error"}, {w("txbRx_ID"), w("txbRx_DLC"), w("txbRx_D0"), w("txbRx_Stat")})
        End Using
    End Sub

End Class
