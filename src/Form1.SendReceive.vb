' Runs four serial ports side by side on one form, each with its own send box, receive box, byte
' counters and hex/text checkboxes. Each port's DataReceived handler reads the waiting bytes and
' turns them into space-separated two-digit hex. On the window's thread it appends them to the
' shared ReceiveDataN string and redraws them through Check_HEX_RcN, either as that hex text or
' turned back into characters by HEX_TO_ASC. Sending starts from Button_SendN, whose caption
' chooses between a single send, starting repeated sending and stopping it. SendN writes the send
' box as raw text or as bytes parsed from hex pairs, repeating after Delays_N while Sending_N
' stays True. Checkbox states are saved through subkey, and the unregister button deletes the
' settings tree before closing the form.
Imports Microsoft.Win32
Imports System.Threading
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Delegate Sub RecieveRefreshMethodDelegate(ByVal text As String)

    '========CheckBox_HEX_Fx4
    '=========================================================
    Private Sub CheckBox_HEX_Fx4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_HEX_Fx4.CheckedChanged
        ' Every change, on or off, is written under the value name HEX_Fx4 before anything else
        ' happens.
        subkey.SetValue("HEX_Fx4", CheckBox_HEX_Fx4.Checked)
        If CheckBox_HEX_Fx4.Checked Then
            ' Turning the box on replaces port 4's send text with the result of CRC applied to
            ' TextBox4's text; turning it off leaves the send box untouched.
            TextBox_Fx4.Text = CRC(TextBox4.Text)

        Else

        End If
    End Sub

    '========CheckBox_HEX_Rc1
    '=========================================================
    Private Sub CheckBox_HEX_Rc1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_HEX_Rc1.CheckedChanged
        ' After saving the state, receive box 1 is rebuilt from the whole of ReceiveData1, so data
        ' already received switches view too, not only new data.
        subkey.SetValue("HEX_Rc1", CheckBox_HEX_Rc1.Checked)
        Check_HEX_Rc1()
    End Sub

    '========CheckBox_HEX_Rc2
    '=========================================================
    Private Sub CheckBox_HEX_Rc2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_HEX_Rc2.CheckedChanged
        ' Same save-then-redraw as port 1, for port 2.
        subkey.SetValue("HEX_Rc2", CheckBox_HEX_Rc2.Checked)
        Check_HEX_Rc2()
    End Sub

    '========CheckBox_HEX_Rc3
    '=========================================================
    Private Sub CheckBox_HEX_Rc3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_HEX_Rc3.CheckedChanged
        ' Same save-then-redraw as port 1, for port 3.
        subkey.SetValue("HEX_Rc3", CheckBox_HEX_Rc3.Checked)
        Check_HEX_Rc3()
    End Sub

    '========CheckBox_HEX_Rc4
    '=========================================================
    Private Sub CheckBox_HEX_Rc4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_HEX_Rc4.CheckedChanged
        ' Same save-then-redraw as port 1, for port 4.
        subkey.SetValue("HEX_Rc4", CheckBox_HEX_Rc4.Checked)
        Check_HEX_Rc4()
    End Sub

    '========Check_HEX_Rc1
    '=========================================================
    Public Sub Check_HEX_Rc1()
        ' ReceiveData1 holds hex pairs such as "41 42 ", plus any line breaks Send1 added; checked
        ' shows it as it is, unchecked converts it. The box is rebuilt from the full buffer on
        ' each call, so the work grows with the buffer's length.
        If CheckBox_HEX_Rc1.Checked Then
            TextBox_Rc1.Text = ReceiveData1
        Else
            ' For example "41 42 " becomes "AB".
            TextBox_Rc1.Text = HEX_TO_ASC(ReceiveData1)
        End If
    End Sub

    '========Check_HEX_Rc2
    '=========================================================
    Public Sub Check_HEX_Rc2()
        ' Same choice between raw hex and converted text as Check_HEX_Rc1, for port 2's buffer.
        If CheckBox_HEX_Rc2.Checked Then
            TextBox_Rc2.Text = ReceiveData2
        Else
            TextBox_Rc2.Text = HEX_TO_ASC(ReceiveData2)
        End If
    End Sub

    '========Check_HEX_Rc3
    '=========================================================
    Public Sub Check_HEX_Rc3()
        ' Same choice as Check_HEX_Rc1, for port 3's buffer.
        If CheckBox_HEX_Rc3.Checked Then
            TextBox_Rc3.Text = ReceiveData3
        Else
            TextBox_Rc3.Text = HEX_TO_ASC(ReceiveData3)
        End If
    End Sub

    '========Check_HEX_Rc4
    '=========================================================
    Public Sub Check_HEX_Rc4()
        ' Same choice as Check_HEX_Rc1, for port 4's buffer.
        If CheckBox_HEX_Rc4.Checked Then
            TextBox_Rc4.Text = ReceiveData4
        Else
            TextBox_Rc4.Text = HEX_TO_ASC(ReceiveData4)
        End If
    End Sub

    '========HEX_To_Asc
    '=========================================================
    Public Function HEX_TO_ASC(ByVal HEX As String) As String
        ' Spaces are removed and letters upper-cased first, so "41 4a 0d" becomes "414A0D" before
        ' it is split into pairs.
        HEX = UCase(Replace(HEX, Space(1), Space(0)))
        Dim ASC As String = ""
        Dim X As Long
        Dim I As Double
        For I = 1 To Len(HEX) / 2
            X = HEX_to_DEC(Mid(HEX, I * 2 - 1, 2))
            ' Values above 127 go through ChrW as a Unicode code point, while 0 to 127 go through
            ' Chr; for example "C8" (200) gives ChrW(200).
            If X > 127 Then
                ASC = ASC & ChrW(X)
            Else
                ASC = ASC & Chr(X)
            End If
        Next I
        ' An empty or all-space input skips the loop and returns an empty string.
        Return ASC
    End Function

    '========SerialPort1_DataReceived
    '=========================================================
    Private Sub SerialPort1_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        ' The count is taken once, from what is already buffered when the handler runs; bytes that
        ' arrive after the read are left for a later call.
        Dim 长度1 As Integer = SerialPort1.BytesToRead
        If 长度1 > 0 Then
            Dim text As String
            ' VB declares the upper index, so the array is sized exactly 长度1 bytes.
            Dim Temp_data1(长度1 - 1) As Byte
            SerialPort1.Read(Temp_data1, 0, 长度1)
            Dim b As Byte
            text = ""
            For Each b In Temp_data1
                ' Each byte becomes two upper-case hex digits and a space; bytes 0x0D and 0x41
                ' give "0D 41 ".
                text = text + String.Format("{0:X2} ", b)
            Next
            ' DataReceived runs on a thread of the port's, so the count, the buffer and the display
            ' change on the window's thread, in the order the bytes came.
            BeginInvoke(New MethodInvoker(Sub()
                                              ' The received count lives only as label text: Val
                                              ' reads the current number and the new bytes are
                                              ' added, so "12" plus 5 shows "17".
                                              Label_Rc1.Text = (Val(Label_Rc1.Text) + 长度1).ToString
                                              ReceiveData1 = ReceiveData1 + text
                                              ' The buffer is appended to before the redraw, so
                                              ' the display always shows the newest bytes.
                                              Check_HEX_Rc1()
                                          End Sub))
        End If
    End Sub

    '========SerialPort2_DataReceived
    '=========================================================
    Private Sub SerialPort2_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort2.DataReceived
        ' Same read-and-format steps as port 1, for port 2.
        Dim 长度2 As Integer = SerialPort2.BytesToRead
        If 长度2 > 0 Then
            Dim text As String
            Dim Temp_data2(长度2 - 1) As Byte
            SerialPort2.Read(Temp_data2, 0, 长度2)
            Dim b As Byte
            text = ""
            For Each b In Temp_data2
                text = text + String.Format("{0:X2} ", b)
            Next
            ' Marshalled to the window's thread in arrival order, as for port 1.
            BeginInvoke(New MethodInvoker(Sub()
                                              Label_Rc2.Text = (Val(Label_Rc2.Text) + 长度2).ToString
                                              ReceiveData2 = ReceiveData2 + text
                                              Check_HEX_Rc2()
                                          End Sub))
        End If
    End Sub

    '========SerialPort3_DataReceived
    '=========================================================
    Private Sub SerialPort3_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort3.DataReceived
        ' Same read-and-format steps as port 1, for port 3.
        Dim 长度3 As Integer = SerialPort3.BytesToRead
        If 长度3 > 0 Then
            Dim text As String
            Dim Temp_data3(长度3 - 1) As Byte
            SerialPort3.Read(Temp_data3, 0, 长度3)
            Dim b As Byte
            text = ""
            For Each b In Temp_data3
                text = text + String.Format("{0:X2} ", b)
            Next
            ' Marshalled to the window's thread in arrival order, as for port 1.
            BeginInvoke(New MethodInvoker(Sub()
                                              Label_Rc3.Text = (Val(Label_Rc3.Text) + 长度3).ToString
                                              ReceiveData3 = ReceiveData3 + text
                                              Check_HEX_Rc3()
                                          End Sub))
        End If
    End Sub

    '========SerialPort4_DataReceived
    '=========================================================
    Private Sub SerialPort4_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort4.DataReceived
        ' Same read-and-format steps as port 1, for port 4.
        Dim 长度4 As Integer = SerialPort4.BytesToRead
        If 长度4 > 0 Then
            Dim text As String
            Dim Temp_data4(长度4 - 1) As Byte
            SerialPort4.Read(Temp_data4, 0, 长度4)
            Dim b As Byte
            text = ""
            For Each b In Temp_data4
                text = text + String.Format("{0:X2} ", b)
            Next
            ' Marshalled to the window's thread in arrival order, as for port 1.
            BeginInvoke(New MethodInvoker(Sub()
                                              Label_Rc4.Text = (Val(Label_Rc4.Text) + 长度4).ToString
                                              ReceiveData4 = ReceiveData4 + text
                                              Check_HEX_Rc4()
                                          End Sub))
        End If
    End Sub

    '========Button_Send1
    '=========================================================
    Private Sub Button_Send1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Send1.Click
        ' The button's caption is the state: "定时发送" starts repeated sending, "停止发送" stops it, and
        ' "发送" sends once; any other caption does nothing.
        If Button_Send1.Text = "定时发送" Then
            ' Sending_1 is set before Send1 starts because Send1 checks it after every delay to
            ' decide whether to go round again.
            Sending_1 = True
            Button_Send1.Text = "停止发送"
            Button_Send1.BackColor = Color.Red
            ' With threading checked, Send1 runs on a new thread THD1 and the click returns at
            ' once; otherwise Send1 runs on the window's thread and the click returns only when
            ' Send1 does.
            If CheckBox_Threading.Checked Then
                THD1 = New Thread(AddressOf Send1)
                THD1.Start()
            Else
                Send1()
            End If
        ElseIf Button_Send1.Text = "停止发送" Then
            ' Clearing Sending_1 ends Send1's loop at its next check, which comes after the
            ' current delay.
            Sending_1 = False
            Button_Send1.Text = "定时发送"
            Button_Send1.BackColor = Color.Lime
            ' And evaluates both sides, so THD1.IsAlive is read even when threading is unchecked;
            ' THD1 has to refer to a thread by then.
            If CheckBox_Threading.Checked And THD1.IsAlive Then
                THD1.Abort()
            End If
            ' Send1 disables both send-side boxes; stopping is what turns them back on.
            TextBox1.Enabled = True
            TextBox_Fx1.Enabled = True
        ElseIf Button_Send1.Text = "发送" Then
            ' A single send; Send1 repeats only while Sending_1 is True.
            Send1()
            TextBox1.Enabled = True
            TextBox_Fx1.Enabled = True
        Else

        End If
    End Sub

    '========Button_Send2
    '=========================================================
    Private Sub Button_Send2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Send2.Click
        ' Same caption-driven states as Button_Send1_Click, for port 2 with Sending_2 and THD2.
        If Button_Send2.Text = "定时发送" Then
            Sending_2 = True
            Button_Send2.Text = "停止发送"
            Button_Send2.BackColor = Color.Red
            If CheckBox_Threading.Checked Then
                THD2 = New Thread(AddressOf Send2)
                THD2.Start()
            Else
                Send2()
            End If
        ElseIf Button_Send2.Text = "停止发送" Then
            Sending_2 = False
            Button_Send2.Text = "定时发送"
            Button_Send2.BackColor = Color.Lime
            If CheckBox_Threading.Checked And THD2.IsAlive Then
                THD2.Abort()
            End If
            TextBox2.Enabled = True
            TextBox_Fx2.Enabled = True
        ElseIf Button_Send2.Text = "发送" Then
            Send2()
            TextBox2.Enabled = True
            TextBox_Fx2.Enabled = True
        Else

        End If
    End Sub

    '========Button_Send3
    '=========================================================
    Private Sub Button_Send3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Send3.Click
        ' Same caption-driven states as Button_Send1_Click, for port 3 with Sending_3 and THD3.
        If Button_Send3.Text = "定时发送" Then
            Sending_3 = True
            Button_Send3.Text = "停止发送"
            Button_Send3.BackColor = Color.Red
            If CheckBox_Threading.Checked Then
                THD3 = New Thread(AddressOf Send3)
                THD3.Start()
            Else
                Send3()
            End If
        ElseIf Button_Send3.Text = "停止发送" Then
            Sending_3 = False
            Button_Send3.Text = "定时发送"
            Button_Send3.BackColor = Color.Lime
            If CheckBox_Threading.Checked And THD3.IsAlive Then
                THD3.Abort()
            End If
            TextBox3.Enabled = True
            TextBox_Fx3.Enabled = True
        ElseIf Button_Send3.Text = "发送" Then
            Send3()
            TextBox3.Enabled = True
            TextBox_Fx3.Enabled = True
        Else

        End If
    End Sub

    '========Button_Send4
    '=========================================================
    Private Sub Button_Send4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Send4.Click
        ' Same caption-driven states as Button_Send1_Click, for port 4 with Sending_4 and THD4.
        If Button_Send4.Text = "定时发送" Then
            Sending_4 = True
            Button_Send4.Text = "停止发送"
            Button_Send4.BackColor = Color.Red
            If CheckBox_Threading.Checked Then
                THD4 = New Thread(AddressOf Send4)
                THD4.Start()
            Else
                Send4()
            End If
        ElseIf Button_Send4.Text = "停止发送" Then
            Sending_4 = False
            Button_Send4.Text = "定时发送"
            Button_Send4.BackColor = Color.Lime
            If CheckBox_Threading.Checked And THD4.IsAlive Then
                THD4.Abort()
            End If
            TextBox4.Enabled = True
            TextBox_Fx4.Enabled = True
        ElseIf Button_Send4.Text = "发送" Then
            Send4()
            TextBox4.Enabled = True
            TextBox_Fx4.Enabled = True
        Else

        End If
    End Sub

    '========Send1
    '==============================================================================================
    Sub Send1()
        ' Any runtime error in the body jumps to er, which reports it with ErrorToString and ends
        ' the sub.
        On Error GoTo er
        ' The boxes are locked while sending so the text cannot change between repeats; the click
        ' handler unlocks them.
        TextBox1.Enabled = False
        TextBox_Fx1.Enabled = False

        Dim str As String = TextBox_Fx1.Text
        ' An empty send box returns at once, after the boxes have already been disabled.
        If str = "" Then Return
        If SerialPort1.IsOpen Then
' Again1 is the top of the repeat loop; str keeps its cleaned form between passes, so the cleanup
' and the length check repeat on the same text.
Again1:
            ' When the receive box already shows something, a line break goes into the buffer
            ' before each send, so each reply starts on a new line at the next redraw.
            If TextBox_Rc1.Text <> "" Then
                ReceiveData1 = ReceiveData1 + vbCrLf
            End If
            If CheckBox_HEX_Fx1.Checked Then
                str = str.Replace(" ", "")
                str = str.Replace(vbCrLf, "")
                ' Spaces and line breaks are removed before this check, so "0 1A" becomes "01A",
                ' three characters, and is rejected here before anything is written.
                If str.Length Mod 2 <> 0 Then
                    MsgBox("请输入正确的十六进制数，用空格和回车隔开。")
                    Return
                End If
                ' The length is even here, so the division is exact; "01A2FF" has length 6, giving
                ' upper index 2 and three bytes.
                Dim byte_array(str.Length / 2 - 1) As Byte
                Dim i As Integer
                For i = 1 To str.Length - 1 Step 2
                    ' i takes 1, 3, 5, so (i-1)/2 gives 0, 1, 2; Val with the "&H" prefix reads
                    ' the pair as hex, so "A2" gives 162.
                    byte_array((i - 1) / 2) = Val("&H" + Mid(str, i, 2))
                Next
                SerialPort1.Write(byte_array, 0, str.Length / 2)
                ' The sent counter grows by the number of bytes, 3 for "01A2FF".
                Label_Fx1.Text = Val(Label_Fx1.Text) + str.Length / 2
            Else
                ' Text mode writes the string unchanged, encoded with the port's Encoding.
                SerialPort1.Write(str)
                ' The counter adds the character count rather than an encoded byte count.
                Label_Fx1.Text = Val(Label_Fx1.Text) + str.Length
            End If

            ' Repeats only when a delay is set and sending is still on; the second check after
            ' Delay lets a stop made during the wait end the loop with no further write.
            If Delays_1 <> 0 And Sending_1 Then
                Delay(Delays_1)
                If Delays_1 <> 0 And Sending_1 Then GoTo Again1
            End If

        Else
            ' With the port closed nothing is written; a message is shown and the sub returns.
            MsgBox("第1串口未打开，请先打开串口。")
            Return
        End If
        Exit Sub
' Error exit for the On Error at the top; the message names port 1.
er:
        MsgBox("第1串口数据输入或发送错误！" + vbCrLf + ErrorToString(), MsgBoxStyle.OkOnly)
    End Sub

    '========Send2
    '==============================================================================================
    Sub Send2()
        ' Same send steps as Send1, using port 2's boxes, buffer, counter, Delays_2 and Sending_2.
        On Error GoTo er
        TextBox2.Enabled = False
        TextBox_Fx2.Enabled = False
        Dim str As String = TextBox_Fx2.Text
        If str = "" Then Return

        If SerialPort2.IsOpen Then
Again2:
            If TextBox_Rc2.Text <> "" Then
                ReceiveData2 = ReceiveData2 + vbCrLf
            End If
            If CheckBox_HEX_Fx2.Checked Then
                str = str.Replace(" ", "")
                str = str.Replace(vbCrLf, "")
                If str.Length Mod 2 <> 0 Then
                    MsgBox("请输入正确的十六进制数，用空格和回车隔开。")
                    Return
                End If
                Dim byte_array(str.Length / 2 - 1) As Byte
                Dim i As Integer
                For i = 1 To str.Length - 1 Step 2
                    byte_array((i - 1) / 2) = Val("&H" + Mid(str, i, 2))
                Next
                SerialPort2.Write(byte_array, 0, str.Length / 2)
                Label_Fx2.Text = Val(Label_Fx2.Text) + str.Length / 2
            Else
                SerialPort2.Write(str)
                Label_Fx2.Text = Val(Label_Fx2.Text) + str.Length
            End If
            If Delays_2 <> 0 And Sending_2 Then
                Delay(Delays_2)
                If Delays_2 <> 0 And Sending_2 Then GoTo Again2
            End If
        Else
            MsgBox("第2串口未打开，请先打开串口。")
            Return
        End If
        Exit Sub
er:
        MsgBox("第2串口数据输入或发送错误！" + vbCrLf + ErrorToString(), MsgBoxStyle.OkOnly)
    End Sub

    '========Send3
    '==============================================================================================
    Sub Send3()
        ' Same send steps as Send1, using port 3's controls and state.
        On Error GoTo er
        TextBox3.Enabled = False
        TextBox_Fx3.Enabled = False
        Dim str As String = TextBox_Fx3.Text
        If str = "" Then Return

        If SerialPort3.IsOpen Then
Again3:
            If TextBox_Rc3.Text <> "" Then
                ReceiveData3 = ReceiveData3 + vbCrLf
            End If
            If CheckBox_HEX_Fx3.Checked Then
                str = str.Replace(" ", "")
                str = str.Replace(vbCrLf, "")
                If str.Length Mod 2 <> 0 Then
                    MsgBox("请输入正确的十六进制数，用空格和回车隔开。")
                    Return
                End If
                Dim byte_array(str.Length / 2 - 1) As Byte
                Dim i As Integer
                For i = 1 To str.Length - 1 Step 2
                    byte_array((i - 1) / 2) = Val("&H" + Mid(str, i, 2))
                Next
                SerialPort3.Write(byte_array, 0, str.Length / 2)
                Label_Fx3.Text = Val(Label_Fx3.Text) + str.Length / 2
            Else
                SerialPort3.Write(str)
                Label_Fx3.Text = Val(Label_Fx3.Text) + str.Length
            End If
            If Delays_3 <> 0 And Sending_3 Then
                Delay(Delays_3)
                If Delays_3 <> 0 And Sending_3 Then GoTo Again3
            End If
        Else
            MsgBox("第3串口未打开，请先打开串口。")
            Return
        End If
        Exit Sub
er:
        MsgBox("第3串口数据输入或发送错误！" + vbCrLf + ErrorToString(), MsgBoxStyle.OkOnly)
    End Sub

    '========Send4
    '==============================================================================================
    Sub Send4()
        ' Same send steps as Send1, using port 4's controls and state.
        On Error GoTo er
        TextBox4.Enabled = False
        TextBox_Fx4.Enabled = False
        Dim str As String = TextBox_Fx4.Text
        If str = "" Then Return

        If SerialPort4.IsOpen Then
Again4:
            If TextBox_Rc4.Text <> "" Then
                ReceiveData4 = ReceiveData4 + vbCrLf
            End If
            If CheckBox_HEX_Fx4.Checked Then
                str = str.Replace(" ", "")
                str = str.Replace(vbCrLf, "")
                If str.Length Mod 2 <> 0 Then
                    MsgBox("请输入正确的十六进制数，用空格和回车隔开。")
                    Return
                End If
                Dim byte_array(str.Length / 2 - 1) As Byte
                Dim i As Integer
                For i = 1 To str.Length - 1 Step 2
                    byte_array((i - 1) / 2) = Val("&H" + Mid(str, i, 2))
                Next
                SerialPort4.Write(byte_array, 0, str.Length / 2)
                Label_Fx4.Text = Val(Label_Fx4.Text) + str.Length / 2
            Else
                SerialPort4.Write(str)
                Label_Fx4.Text = Val(Label_Fx4.Text) + str.Length
            End If
            If Delays_4 <> 0 And Sending_4 Then
                Delay(Delays_4)
                If Delays_4 <> 0 And Sending_4 Then GoTo Again4
            End If
        Else
            MsgBox("第4串口未打开，请先打开串口。")
            Return
        End If
        Exit Sub
er:
        MsgBox("第4串口数据输入或发送错误！" + vbCrLf + ErrorToString(), MsgBoxStyle.OkOnly)
    End Sub

    '========Button__Clear1
    '=======================================================================================================
    Private Sub Button__Clear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button__Clear1.Click
        ' Both counters go back to "0", so the Val-based additions start again from zero; the
        ' receive buffer and its box are emptied together so the next redraw does not bring old
        ' data back.
        Label_Fx1.Text = "0"
        Label_Rc1.Text = "0"
        ReceiveData1 = ""
        TextBox_Rc1.Text = ""
    End Sub

    '========Button__Clear2
    '=======================================================================================================
    Private Sub Button__Clear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button__Clear2.Click
        ' Same reset as port 1, for port 2.
        Label_Fx2.Text = "0"
        Label_Rc2.Text = "0"
        ReceiveData2 = ""
        TextBox_Rc2.Text = ""
    End Sub

    '========Button__Clear3
    '=======================================================================================================
    Private Sub Button__Clear3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button__Clear3.Click
        ' Same reset as port 1, for port 3.
        Label_Fx3.Text = "0"
        Label_Rc3.Text = "0"
        ReceiveData3 = ""
        TextBox_Rc3.Text = ""
    End Sub

    '========Button__Clear4
    '=======================================================================================================
    Private Sub Button__Clear4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button__Clear4.Click
        ' Same reset as port 1, for port 4.
        Label_Fx4.Text = "0"
        Label_Rc4.Text = "0"
        ReceiveData4 = ""
        TextBox_Rc4.Text = ""
    End Sub

    '========Button_UnReg
    '===============================================================
    Private Sub Button_UnReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_UnReg.Click
        ' The saved settings tree is deleted first, before the send threads are stopped and the
        ' form closes.
        key.DeleteSubKeyTree("software\JK_COM")
        ' Each live send thread is aborted in turn with Label_Stop shown, followed by Delay(0.5);
        ' as with the send buttons, IsAlive is read whether or not threading is checked.
        If CheckBox_Threading.Checked And THD1.IsAlive Then
            Label_Stop.Visible = True
            THD1.Abort()
            Delay(0.5)
        End If
        If CheckBox_Threading.Checked And THD2.IsAlive Then
            Label_Stop.Visible = True
            THD2.Abort()
            Delay(0.5)
        End If
        If CheckBox_Threading.Checked And THD3.IsAlive Then
            Label_Stop.Visible = True
            THD3.Abort()
            Delay(0.5)
        End If
        If CheckBox_Threading.Checked And THD4.IsAlive Then
            Label_Stop.Visible = True
            THD4.Abort()
            Delay(0.5)
        End If
        Me.Close()
    End Sub


    ''' <summary>
    ''' Hides this form rather than closing it, then shows UPDATA.
    ''' </summary>
    Private Sub Button_Updata_Click(sender As System.Object, e As System.EventArgs) Handles Button_Updata.Click
        Me.Hide()
        UPDATA.Show()
    End Sub
End Class
