''' <summary>
''' xUnit tests for the two-channel CAN sample form, driven through Window. Run clicks button1 and
''' requires both channel status boxes to read Online. StoreBox fills and ticks a cyclic box;
''' Button5 starts sending and button6 stops it. The tests check that frames sent on one channel
''' arrive on the other and that ID filters admit only their ranges. Results are read from the
''' form's echo and receive boxes with Until polling.
''' </summary>
Public Class Form1Tests

    Private Shared Function Run() As Window
        Dim w As New Window(New Form1())
        w.Click("button1")
        ' Both channels must be online within a single 3000 ms wait.
        Assert.True(w.Until(Function() w("txbCan1Status") = "Online" AndAlso w("txbCan2Status") = "Online"))
        Return w
    End Function

    ''' <summary>
    ''' Unlike the LIN tests, there is no master or slave choice, and the timing field is
    ''' txbCycTx_Interval.
    ''' </summary>
    Private Shared Sub StoreBox(w As Window, box As Integer, id As String, cycle As String)
        w.Get(Of ComboBox)("cmbCycTx_BoxNo").SelectedIndex = box
        w("txbCycTx_ID") = id
        w("txbCycTx_Interval") = cycle
        w.Click("button4")
        w.Get(Of CheckBox)("chkSendBox" & (box + 1)).Checked = True
    End Sub

    <Fact>
    Public Sub RunGoesOnline()
        Using w = Run()
            Assert.Equal(Color.Lime, w.Get(Of TextBox)("txbCan2Status").BackColor)
            Assert.Equal("USB Driver Open Error", w.Dialog(Sub() w.Click("button1")))
        End Using
    End Sub

    <Fact>
    Public Sub StopGoesOffline()
        Using w = Run()
            w.Click("button2")
            Assert.True(w.Until(Function() w("txbCan1Status") = "Offline" AndAlso w("txbCan2Status") = "Offline"))
        End Using
    End Sub

    <Fact>
    Public Sub SingleTx()
        Using w As New Window(New Form1())
            ' Transmitting before going online is expected to be refused with a message box.
            Assert.StartsWith("Cannot transmit while offline.", w.Dialog(Sub() w.Click("button3")))
            w.Click("button1")
            ' The fields are filled right after button1 and before the Online wait. Only the
            ' transmit click has to come after going online.
            w("txbTx_ID") = "123"
            w("txbTx_DLC") = "2"
            Assert.True(w.Until(Function() w("txbCan1Status") = "Online"))
            w.Click("button3")
            ' Waiting on both counters ensures the echo on CAN1 and the reception on CAN2 have
            ' both arrived before any field is compared.
            Assert.True(w.Until(Function() w("txbTxCount") = "1" AndAlso w("txbRxCount") = "1"))
            Assert.Equal({"CAN1", "123", "2", "11", "22", "00"}, {w("txbTxCmp_Ch"), w("txbTxCmp_ID"), w("txbTxCmp_DLC"), w("txbTxCmp_D0"), w("txbTxCmp_D1"), w("txbTxCmp_D2")})
            Assert.Equal({"CAN2", "123", "2", "11", "22", "00"}, {w("txbRx_Ch"), w("txbRx_ID"), w("txbRx_DLC"), w("txbRx_D0"), w("txbRx_D1"), w("txbRx_D2")})
        End Using
    End Sub

    <Fact>
    Public Sub IdFilterOnCan2()
        Using w As New Window(New Form1())
            w.Get(Of CheckBox)("chkCAN2_Filter").Checked = True
            ' "1G0" is not hex, so starting is expected to fail with a message that ends in this
            ' text. button2 then stops the form before the retry.
            w("txbCAN2_IdFrom") = "1G0"
            Assert.EndsWith("CAN2 Set ID Filetr Error", w.Dialog(Sub() w.Click("button1")))
            w.Click("button2")
            w("txbCAN2_IdFrom") = "100"
            w.Click("button1")
            Assert.True(w.Until(Function() w("txbCan2Status") = "Online"))
            w.Click("button3")
            Assert.True(w.Until(Function() w("txbTxCount") = "1"))
            ' An empty receive count means nothing has arrived. For 300 ms, the frame sent with
            ' the form's starting ID must stay filtered out.
            Assert.False(w.Until(Function() w("txbRxCount") <> "", 300))
            w("txbTx_ID") = "150"
            w.Click("button3")
            Assert.True(w.Until(Function() w("txbRxCount") = "1"))
            ' ID 150 is inside the range that starts at 100, so it passes the CAN2 filter.
            Assert.Equal("150", w("txbRx_ID"))
        End Using
    End Sub

    <Fact>
    Public Sub UpdateTxBox()
        Using w = Run()
            ' Index 1 in both channel combos makes the box send on CAN2. The echo then reports
            ' CAN2 and the reception reports CAN1.
            w.Get(Of ComboBox)("cmbCycTx_Ch").SelectedIndex = 1
            w.Get(Of ComboBox)("cmbCycTx2_Ch").SelectedIndex = 1
            StoreBox(w, 2, "321", "1000")
            ' Button5 is capitalised to match the form's member exactly, because reflection lookup
            ' is case sensitive here.
            w.Click("Button5")
            Assert.True(w.Until(Function() w("txbTxCmp_ID") = "321"))
            Assert.Equal("CAN2", w("txbTxCmp_Ch"))
            Assert.Equal("CAN1", w("txbRx_Ch"))
        End Using
    End Sub

    <Fact>
    Public Sub IntervalSendAndStop()
        Using w = Run()
            StoreBox(w, 0, "7FF", "20")
            w.Click("Button5")
            Assert.True(w.Until(Function() Val(w("txbTxCount")) >= 3))
            w.Click("button6")
            w.Until(Function() False, 200)
            Dim count = w("txbTxCount")
            Assert.False(w.Until(Function() w("txbTxCount") <> count, 300))
        End Using
    End Sub

    <Fact>
    Public Sub ScheduleSendEnds()
        Using w = Run()
            StoreBox(w, 0, "100", "10")
            StoreBox(w, 1, "200", "10")
            w.Get(Of RadioButton)("rdoSchedule").Checked = True
            w("txbRepeatCount") = "2"
            w.Click("Button5")
            ' The end marker for this schedule is the CAN1 label. Its turning blue marks the end.
            Dim finished = w.Get(Of Label)("lblCan1ScheduleEnd")
            Assert.True(w.Until(Function() finished.BackColor = Color.Blue))
            Assert.Equal("4", w("txbTxCount"))
            Assert.Equal("200", w("txbTxCmp_ID"))
        End Using
    End Sub

    <Fact>
    Public Sub RunFilterWithOneFieldOpensTheOtherEnd()
        ' A blank To on CAN1 and a blank From on CAN2 leave one end of each range open, giving the
        ' ranges noted below.
        Using w As New Window(New Form1())
            w.Get(Of CheckBox)("chkCAN1_Filter").Checked = True
            w("txbCAN1_IdTo") = ""
            w.Get(Of CheckBox)("chkCAN2_Filter").Checked = True
            w("txbCAN2_IdFrom") = ""
            w.Click("button1")
            Assert.True(w.Until(Function() w("txbCan2Status") = "Online"))
            ' channel, ID, frames received so far: CAN1 takes 100..7FF, CAN2 takes 000..1FF
            Dim steps = {"1 7FF 1", "0 7FF 1", "0 050 2", "1 050 2"}
            ' Step 1 sends 7FF from channel index 1; CAN1 accepts it, so the count becomes 1. Step
            ' 2 sends 7FF from index 0; CAN2's range misses it, so the count stays 1. Step 3 sends
            ' 050, which CAN2 accepts, giving 2. Step 4 sends 050 toward CAN1, which rejects it,
            ' so the count stays 2.
            For i = 0 To steps.Length - 1
                Dim stepParts = steps(i).Split(" "c)
                ' This is the transmit count expected after this step.
                Dim sent = (i + 1).ToString()
                w.Get(Of ComboBox)("cmbTx_Ch").SelectedIndex = CInt(stepParts(0))
                w("txbTx_ID") = stepParts(1)
                w.Click("button3")
                Assert.True(w.Until(Function() w("txbTxCount") = sent))
                ' The 100 ms pause gives a frame that would pass time to arrive before an
                ' unchanged count is trusted.
                w.Until(Function() False, 100)
                Assert.Equal(stepParts(2), w("txbRxCount"))
            Next
            Assert.Equal({"CAN2", "050"}, {w("txbRx_Ch"), w("txbRx_ID")})
        End Using
    End Sub

End Class
