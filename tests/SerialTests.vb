Imports Xunit

Public Class SerialTests
    <Fact>
    Public Sub J2_RefreshListsThePortsWithPlaceholderFirst_AndReselectsStoredChoices()
        Run.Program(
            Sub(run)
                ' Choosing channel 2's port before the refresh lets the test see that a refresh
                ' keeps a stored choice selected and the port open.
                run.Main.ComboBox_Port2.SelectedItem = "/dev/ttyUSB1"
                run.Main.Button_List.PerformClick()
                ' Subset only needs these four ports to be in the list, so extra ports on the
                ' machine do not fail the test.
                Assert.Subset(run.Main.List_COM.Items.Cast(Of String).ToHashSet(), {"/dev/ttyUSB0", "/dev/ttyUSB1", "/dev/ttyUSB2", "/dev/ttyUSB3"}.ToHashSet())
                ' Each of the four port lists gets the same ports with the placeholder in front,
                ' so index 0 is always the placeholder.
                For Each list In {run.Main.ComboBox_Port1, run.Main.ComboBox_Port2, run.Main.ComboBox_Port3, run.Main.ComboBox_Port4}
                    Assert.Equal({"请选择"}.Concat(run.Main.List_COM.Items.Cast(Of String)), list.Items.Cast(Of String))
                Next
                Assert.Equal("/dev/ttyUSB1", run.Main.ComboBox_Port2.SelectedItem)
                Assert.Equal("第2串口已打开", run.Main.GroupBox_Port2.Text)
                ' Channel 1 has nothing chosen, so it stays on the placeholder at index 0.
                Assert.Equal(0, run.Main.ComboBox_Port1.SelectedIndex)
            End Sub, firstRun:=True)
    End Sub

    <Fact>
    Public Sub J3_ChoosingAPortOpensIt_OneThatCannotOpenShowsOccupied_TheChoiceIsSaved()
        Run.Program(
            Sub(run)
                ' Setting SelectedItem alone opens the port, with no button click.
                run.Main.ComboBox_Port3.SelectedItem = "/dev/ttyUSB2"
                Assert.True(run.Main.SerialPort3.IsOpen)
                Assert.Equal("第3串口已打开", run.Main.GroupBox_Port3.Text)
                Assert.Equal(Drawing.Color.Lime, run.Main.GroupBox_Port3.BackColor)
                Assert.Equal("关闭", run.Main.Button_Port3.Text)
                ' The saved value is the selected index, not the port name, so it depends on the
                ' list order at the time of the choice.
                Assert.Equal(run.Main.ComboBox_Port3.SelectedIndex, Run.Saved.GetValue("Port3_n"))
                ' A plain file with a port-like name appears in the list after a refresh but
                ' cannot be opened as a port, which gives the occupied state. The Finally removes
                ' it even if a step fails, so later tests see the usual list.
                IO.File.WriteAllText("/dev/ttyUSB9", "")
                Try
                    run.Main.Button_List.PerformClick()
                    run.Main.ComboBox_Port3.SelectedItem = "/dev/ttyUSB9"
                Finally
                    IO.File.Delete("/dev/ttyUSB9")
                End Try
                ' A failed open shows yellow and the occupied wording on both the group box and
                ' the button.
                Assert.Equal("第3串口被占用", run.Main.GroupBox_Port3.Text)
                Assert.Equal(Drawing.Color.Yellow, run.Main.GroupBox_Port3.BackColor)
                Assert.Equal("被占用", run.Main.Button_Port3.Text)
            End Sub, firstRun:=True)
    End Sub

    <Fact>
    Public Sub J4_PortButtonOpenAllAndCloseAll()
        Run.Program(
            Sub(run)
                ' Both choices open their ports, so the first click on channel 1's button closes
                ' it and the second opens it again.
                run.Main.ComboBox_Port1.SelectedItem = "/dev/ttyUSB0"
                run.Main.ComboBox_Port4.SelectedItem = "/dev/ttyUSB3"
                run.Main.Button_Port1.PerformClick()
                Assert.False(run.Main.SerialPort1.IsOpen)
                Assert.Equal("打开", run.Main.Button_Port1.Text)
                Assert.Equal("第1串口已关闭", run.Main.GroupBox_Port1.Text)
                run.Main.Button_Port1.PerformClick()
                Assert.True(run.Main.SerialPort1.IsOpen)
                ' CloseAll closes every open channel. OpenAll then reopens channels 1 and 4 but
                ' leaves channel 2, which has no port chosen, showing closed.
                run.Main.CloseAll.PerformClick()
                Assert.False(run.Main.SerialPort1.IsOpen Or run.Main.SerialPort4.IsOpen)
                Assert.Equal("第4串口已关闭", run.Main.GroupBox_Port4.Text)
                run.Main.OpenAll.PerformClick()
                Assert.True(run.Main.SerialPort1.IsOpen And run.Main.SerialPort4.IsOpen)
                Assert.Equal("第4串口已打开", run.Main.GroupBox_Port4.Text)
                Assert.Equal("第2串口已关闭", run.Main.GroupBox_Port2.Text)
            End Sub, firstRun:=True)
    End Sub

    <Fact>
    Public Sub J5_LineSettingsReachThePortAndComeBackNextStart()
        ' The same checks run in both starts: first right after choosing the settings, then after
        ' a restart with no new choices. The second pass proves the settings were saved and
        ' applied to the reopened port.
        Dim check As Action(Of Run) =
            Sub(run)
                Assert.Equal(115200, run.Main.SerialPort2.BaudRate)
                Assert.Equal(7, run.Main.SerialPort2.DataBits)
                Assert.Equal(IO.Ports.Parity.Even, run.Main.SerialPort2.Parity)
                Assert.Equal(IO.Ports.StopBits.Two, run.Main.SerialPort2.StopBits)
                Assert.True(run.Main.SerialPort2.IsOpen)
            End Sub
        Run.Program(
            Sub(run)
                run.Main.ComboBox_Port2.SelectedItem = "/dev/ttyUSB1"
                ' These settings are chosen after the port is already open, yet they must reach
                ' the open SerialPort: 115200 baud, 7 data bits, even parity, 2 stop bits.
                run.Main.ComboBox_BaudRate2.SelectedItem = "115200"
                run.Main.ComboBox_DataBits2.SelectedItem = "7"
                run.Main.ComboBox_Parity2.SelectedItem = "Even"
                run.Main.ComboBox_StopBits2.SelectedItem = "2"
                check(run)
            End Sub, firstRun:=True)
        Run.Program(
            Sub(run)
                ' After the restart, the stop-bits box shows the text of the item chosen before.
                Assert.Equal("2", run.Main.ComboBox_StopBits2.Text)
                check(run)
            End Sub)
    End Sub

    <Fact>
    Public Sub J7_SendOnceWritesHexBytesOrText_AndCountsThem()
        ' Device(1) is the far end of channel 1, whose program end is ttyUSB0. It is opened before
        ' the program starts and disposed only after the program ends.
        Using device = Run.Device(1)
            Run.Program(
                Sub(run)
                    run.Main.ComboBox_Port1.SelectedItem = "/dev/ttyUSB0"
                    ' Typing into TextBox1 fills TextBox_Fx1 with the CRC appended, and Send1
                    ' sends the Fx1 box. The six data bytes plus the two CRC bytes reach the
                    ' device.
                    run.Type(run.Main.TextBox1, "01 03 00 00 00 01")
                    run.Main.Button_Send1.PerformClick()
                    run.Wait(100)
                    Assert.Equal("01-03-00-00-00-01-84-0A", Run.Received(device))
                    ' The counter counts bytes and adds up across sends: 8 after the first send,
                    ' then 10 after the two characters of Hi.
                    Assert.Equal("8", run.Main.Label_Fx1.Text)
                    ' With hex off, the box's text is sent as characters, so H and i arrive as 48
                    ' and 69.
                    run.Main.CheckBox_HEX_Fx1.Checked = False
                    run.Type(run.Main.TextBox_Fx1, "Hi")
                    run.Main.Button_Send1.PerformClick()
                    run.Wait(100)
                    Assert.Equal("48-69", Run.Received(device))
                    Assert.Equal("10", run.Main.Label_Fx1.Text)
                End Sub, firstRun:=True)
        End Using
    End Sub

    <Fact>
    Public Sub Send_EmptyBoxSendsNothing_OddDigitCountAndClosedPortGiveTheirMessages()
        Using device = Run.Device(4)
            Run.Program(
                Sub(run)
                    run.Main.ComboBox_Port4.SelectedItem = "/dev/ttyUSB3"
                    ' Clicking with the box still empty sends nothing and shows no message.
                    run.Main.Button_Send4.PerformClick()
                    ' Three hex digits cannot make whole bytes, so the send is refused with a
                    ' message.
                    run.Type(run.Main.TextBox_Fx4, "01 0")
                    run.Main.Button_Send4.PerformClick()
                    run.Wait(100)
                    Assert.Equal("请输入正确的十六进制数，用空格和回车隔开。", run.Messages.Last())
                    ' The port button closes channel 4 before the next send, so that send is
                    ' refused for the closed port.
                    run.Main.Button_Port4.PerformClick()
                    run.Type(run.Main.TextBox_Fx4, "01")
                    run.Main.Button_Send4.PerformClick()
                    run.Wait(100)
                    Assert.Equal("第4串口未打开，请先打开串口。", run.Messages.Last())
                    ' Three messages in all: the first-run greeting, the odd-digit refusal and the
                    ' closed-port refusal. The empty click added none, no byte reached the device,
                    ' and the counter stayed at 0.
                    Assert.Equal(3, run.Messages.Count)
                    Assert.Equal("", Run.Received(device))
                    Assert.Equal("0", run.Main.Label_Fx4.Text)
                End Sub, firstRun:=True)
        End Using
    End Sub

    <Fact>
    Public Sub J8_TimedSendRepeatsOnItsOwnThreadUntilStopped()
        Using device = Run.Device(1)
            Run.Program(
                Sub(run)
                    run.Main.ComboBox_Port1.SelectedItem = "/dev/ttyUSB0"
                    run.Type(run.Main.TextBox1, "01 03 00 00 00 01")
                    ' One backspace followed by 100 must leave exactly 100, so the delay box held
                    ' one character before this.
                    run.Keys(run.Main.TextBox_Delay1, vbBack & "100")
                    Assert.Equal("100", run.Main.TextBox_Delay1.Text)
                    ' With a delay set, the button reads as timed send, and its caption switches
                    ' while sending runs.
                    Assert.Equal("定时发送", run.Main.Button_Send1.Text)
                    run.Main.Button_Send1.PerformClick()
                    Assert.Equal("停止发送", run.Main.Button_Send1.Text)
                    ' Wait keeps the message loop running while the send thread writes every 100
                    ' ms.
                    run.Wait(550)
                    run.Main.Button_Send1.PerformClick()
                    ' After stopping, 300 ms lets any write in flight arrive; the next 300 ms must
                    ' then bring nothing at all.
                    run.Wait(300)
                    Dim sent = Run.Received(device)
                    run.Wait(300)
                    Assert.Equal("", Run.Received(device))
                    ' Each send is eight bytes, which shows as 23 characters, and n sends make
                    ' 24n-1 characters. The range of 4 to 7 sends fits about 550 ms at 100 ms
                    ' spacing, with slack for timing.
                    Assert.InRange(sent.Length, 4 * 24 - 1, 7 * 24 - 1)
                    Assert.Equal("定时发送", run.Main.Button_Send1.Text)
                End Sub, firstRun:=True)
        End Using
    End Sub

    <Fact>
    Public Sub TimedSend_WithoutThreadsRunsInsideTheClickUntilStopped()
        Using device = Run.Device(2)
            Run.Program(
                Sub(run)
                    ' With threading off, the timed send loops inside the click handler, so the
                    ' PerformClick below returns only once sending stops.
                    run.Main.CheckBox_Threading.Checked = False
                    run.Main.ComboBox_Port2.SelectedItem = "/dev/ttyUSB1"
                    run.Type(run.Main.TextBox2, "AA")
                    run.Type(run.Main.TextBox_Delay2, "100")
                    ' The stopper is a form timer, so it can only tick while the message loop runs
                    ' inside the click. Its own click ends the loop, and its being disabled
                    ' afterwards proves it fired.
                    Dim stopper As New Windows.Forms.Timer With {.Interval = 350}
                    AddHandler stopper.Tick, Sub()
                                                 stopper.Stop()
                                                 run.Main.Button_Send2.PerformClick()
                                             End Sub
                    stopper.Start()
                    run.Main.Button_Send2.PerformClick()
                    Assert.False(stopper.Enabled)
                    ' AA plus its two CRC bytes makes three bytes per send, so 3 to 5 sends in
                    ' about 350 ms give 9 to 15 hex pairs.
                    Assert.InRange(Run.Received(device).Split("-"c).Length, 3 * 3, 5 * 3)
                    Assert.Equal("定时发送", run.Main.Button_Send2.Text)
                End Sub, firstRun:=True)
        End Using
    End Sub

    <Fact>
    Public Sub J9_ReceivedBytesShowAsHexAndCount_ThenAsCharacters()
        Using device = Run.Device(3)
            Run.Program(
                Sub(run)
                    run.Main.ComboBox_Port3.SelectedItem = "/dev/ttyUSB2"
                    ' The 200 ms wait lets the timer in Form1 raise DataReceived and lets the
                    ' program show the two bytes.
                    device.Write("Hi")
                    run.Wait(200)
                    ' Hex display puts a space after every byte, the last one included.
                    Assert.Equal("48 69 ", run.Main.TextBox_Rc3.Text)
                    Assert.Equal("2", run.Main.Label_Rc3.Text)
                    ' Switching views redraws the whole buffer: as characters here, then as hex
                    ' again below. This shows the program keeps the received bytes, not only the
                    ' text shown.
                    run.Main.CheckBox_HEX_Rc3.Checked = False
                    Assert.Equal("Hi", run.Main.TextBox_Rc3.Text)
                    device.Write("!")
                    run.Wait(200)
                    Assert.Equal("Hi!", run.Main.TextBox_Rc3.Text)
                    run.Main.CheckBox_HEX_Rc3.Checked = True
                    Assert.Equal("48 69 21 ", run.Main.TextBox_Rc3.Text)
                    ' On Windows DataReceived comes on a thread of the port's: the window still shows it on its own.
                    Dim offTheWindowsThread As Boolean
                    ' The handler records whether any change to the box came from a thread other
                    ' than the box's own.
                    AddHandler run.Main.TextBox_Rc3.TextChanged, Sub() offTheWindowsThread = offTheWindowsThread Or run.Main.TextBox_Rc3.InvokeRequired
                    device.Write("?")
                    ' Sleeping, rather than calling Wait, lets the byte arrive while the message
                    ' loop is not running, so Form1's timer cannot handle it first.
                    Threading.Thread.Sleep(100)
                    ' DataReceived is raised on a separate thread, as a port raises it on Windows.
                    ' The handler must read the byte there, leaving nothing waiting, and must
                    ' still change the box only on the window's thread.
                    Dim portThread As New Threading.Thread(Sub() Form1.RaiseDataReceived.Invoke(run.Main.SerialPort3, {Form1.CharsReceived}))
                    portThread.Start()
                    portThread.Join(1000)
                    Assert.Equal(0, run.Main.SerialPort3.BytesToRead)
                    run.Wait(200)
                    Assert.False(offTheWindowsThread)
                    Assert.Equal("48 69 21 3F ", run.Main.TextBox_Rc3.Text)
                    ' The counter includes the byte read on the other thread, which makes 4 bytes
                    ' in all.
                    Assert.Equal("4", run.Main.Label_Rc3.Text)
                End Sub, firstRun:=True)
        End Using
    End Sub

    <Fact>
    Public Sub J10_ClearEmptiesCountersBufferAndDisplay()
        Using device = Run.Device(1)
            Run.Program(
                Sub(run)
                    run.Main.ComboBox_Port1.SelectedItem = "/dev/ttyUSB0"
                    ' One byte sent and two received give both counters something to clear.
                    run.Type(run.Main.TextBox1, "01")
                    run.Main.Button_Send1.PerformClick()
                    device.Write("Hi")
                    run.Wait(200)
                    ' Clear zeroes both counters and empties the display. The character view stays
                    ' empty afterwards, so the stored received bytes are gone too.
                    run.Main.Button__Clear1.PerformClick()
                    Assert.Equal("0", run.Main.Label_Fx1.Text)
                    Assert.Equal("0", run.Main.Label_Rc1.Text)
                    Assert.Equal("", run.Main.TextBox_Rc1.Text)
                    run.Main.CheckBox_HEX_Rc1.Checked = False
                    Assert.Equal("", run.Main.TextBox_Rc1.Text)
                End Sub, firstRun:=True)
        End Using
    End Sub

    ' Channel 1 on its pty end, sending "01" every 50 ms on its own thread.
    Private Shared Sub StartTimedSend(run As Run)
        run.Main.ComboBox_Port1.SelectedItem = "/dev/ttyUSB0"
        run.Type(run.Main.TextBox1, "01")
        run.Type(run.Main.TextBox_Delay1, "50")
        run.Main.Button_Send1.PerformClick()
        ' The wait lets several 50 ms sends reach the device before the caller acts.
        run.Wait(200)
    End Sub

    <Fact>
    Public Sub J12_UnregisterDeletesTheKeyStopsSendingAndCloses_NextStartIsAFirstRun()
        Using device = Run.Device(1)
            Run.Program(
                Sub(run)
                    StartTimedSend(run)
                    ' Unregister deletes the settings key and closes the window, which must also
                    ' end the running send thread.
                    run.Main.Button_UnReg.PerformClick()
                    Assert.True(run.Main.IsDisposed)
                    ' Single means the first-run message is the only box shown, so unregistering
                    ' shows none of its own.
                    Assert.StartsWith("检测本机第一次运行本软件", run.Messages.Single())
                    Assert.Null(Run.Saved)
                    Assert.NotEqual("", Run.Received(device))
                End Sub, firstRun:=True)
            ' Once the program has ended, 300 ms with nothing reaching the device shows the send
            ' thread did not outlive the window.
            Threading.Thread.Sleep(300)
            Assert.Equal("", Run.Received(device))
        End Using
        ' With the key gone, the next start greets the user as on a first run.
        Run.Program(Sub(run) Assert.StartsWith("检测本机第一次运行本软件", run.Messages.Single()))
    End Sub

    <Fact>
    Public Sub J13_ClosingStopsARunningSendThreadFirst()
        Using device = Run.Device(1)
            Run.Program(
                Sub(run)
                    StartTimedSend(run)
                    ' Closing while a send thread runs must stop that thread first, and the stop
                    ' label is shown while it does.
                    run.Main.Close()
                    Assert.True(run.Main.Label_Stop.Visible)
                    Assert.NotEqual("", Run.Received(device))
                End Sub, firstRun:=True)
            Threading.Thread.Sleep(300)
            Assert.Equal("", Run.Received(device))
        End Using
    End Sub

    <Fact>
    Public Sub HexRules_AsTheirCommentsSay()
        Run.Program(
            Sub(run)
                ' These expected values pin the conversions as they stand: 1G gives 16, spaces are
                ' skipped so fff ffff is seven F digits, and 10000000, one more than seven F's,
                ' gives 0.
                Assert.Equal(16, run.Main.HEX_to_DEC("1G"))
                Assert.Equal(&HFFFFFFF, run.Main.HEX_to_DEC("fff ffff"))
                Assert.Equal(0, run.Main.HEX_to_DEC("10000000"))
                ' Each whole pair becomes one character and a trailing lone digit is dropped. C4
                ' gives the single character with code C4, not a multi-byte decoding.
                Assert.Equal("AB", run.Main.HEX_TO_ASC("41 42 4"))
                Assert.Equal(ChrW(&HC4), run.Main.HEX_TO_ASC("C4"))
            End Sub)
    End Sub
End Class
