' Handles the form's helper work for four serial channels: received text is appended to one of
' four receive boxes, four linked boxes convert a number between hexadecimal, decimal, octal and
' binary, and a CRC-16 is appended to hex byte strings. On first run, default settings for all
' four channels are written to the registry subkey held in subkey. On closing, the four send
' threads are stopped. The converter handlers rely on each other through enabled state: while one
' box converts, it disables the other three so their own TextChanged handlers skip the updates it
' makes to them.
Imports Microsoft.Win32
Imports System.IO.Ports
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "接收显示"
    '接收数据显示
    Public Sub RecieveRefreshMethod1(ByVal str As String)
        ' The public entry point only forwards to the private method, and the other three channels
        ' repeat this pair with their own receive box.
        ShowRecieveData1(str)
    End Sub
    Private Sub ShowRecieveData1(ByVal str As String)   '显示接收数据
        ' Text is appended, never replaced, so the box keeps everything received on this channel.
        ' Any failure while appending shows a message box and leaves the box as it was.
        On Error GoTo L1
        TextBox_Rc1.Text += str
        Exit Sub
L1:
        MsgBox("数据接收或显示错误！" & vbCrLf & ErrorToString())
    End Sub
    Public Sub RecieveRefreshMethod2(ByVal str As String)
        ShowRecieveData2(str)
    End Sub
    Private Sub ShowRecieveData2(ByVal str As String)   '显示接收数据
        On Error GoTo L1
        TextBox_Rc2.Text += str
        Exit Sub
L1:
        MsgBox("数据接收或显示错误！" & vbCrLf & ErrorToString())
    End Sub
    Public Sub RecieveRefreshMethod3(ByVal str As String)
        ShowRecieveData3(str)
    End Sub
    Private Sub ShowRecieveData3(ByVal str As String)   '显示接收数据
        On Error GoTo L1
        TextBox_Rc3.Text += str
        Exit Sub
L1:
        MsgBox("数据接收或显示错误！" & vbCrLf & ErrorToString())
    End Sub
    Public Sub RecieveRefreshMethod4(ByVal str As String)
        ShowRecieveData4(str)
    End Sub
    Private Sub ShowRecieveData4(ByVal str As String)   '显示接收数据
        On Error GoTo L1
        TextBox_Rc4.Text += str
        Exit Sub
L1:
        MsgBox("数据接收或显示错误！" & vbCrLf & ErrorToString())
    End Sub
#End Region

#Region "综合计算"
    '该函数用以将十六进制转换成十进制数
    Function HEX_to_DEC(ByVal Hex As String) As Long
        Dim tmp As Long, i As Long
        Dim TempStr As String
        ' Spaces are removed and letters upper-cased so that "1a" and "1 A" are read the same way.
        Hex = UCase(Replace(Hex, Space(1), Space(0)))  '去入空格
        ' Only inputs shorter than 8 digits are converted; anything longer returns 0, and so does
        ' an empty string because the loop never runs.
        If Len(Hex) < 8 Then
            For i = 1 To Len(Hex)
                ' Digits are read right to left, so i is the place value: for "1A", i=1 reads "A"
                ' (10 × 1) and i=2 reads "1" (1 × 16), giving 26. A character that is not a hex
                ' digit matches no Case and adds nothing, but it still takes up a place.
                TempStr = Mid(Hex, Len(Hex) - i + 1, 1)
                Select Case TempStr
                    Case "0"
                        tmp = tmp + (16 ^ (i - 1)) * 0
                    Case "1"
                        tmp = tmp + (16 ^ (i - 1)) * 1
                    Case "2"
                        tmp = tmp + (16 ^ (i - 1)) * 2
                    Case "3"
                        tmp = tmp + (16 ^ (i - 1)) * 3
                    Case "4"
                        tmp = tmp + (16 ^ (i - 1)) * 4
                    Case "5"
                        tmp = tmp + (16 ^ (i - 1)) * 5
                    Case "6"
                        tmp = tmp + (16 ^ (i - 1)) * 6
                    Case "7"
                        tmp = tmp + (16 ^ (i - 1)) * 7
                    Case "8"
                        tmp = tmp + (16 ^ (i - 1)) * 8
                    Case "9"
                        tmp = tmp + (16 ^ (i - 1)) * 9
                    Case "A"
                        tmp = tmp + (16 ^ (i - 1)) * 10
                    Case "B"
                        tmp = tmp + (16 ^ (i - 1)) * 11
                    Case "C"
                        tmp = tmp + (16 ^ (i - 1)) * 12
                    Case "D"
                        tmp = tmp + (16 ^ (i - 1)) * 13
                    Case "E"
                        tmp = tmp + (16 ^ (i - 1)) * 14
                    Case "F"
                        tmp = tmp + (16 ^ (i - 1)) * 15
                End Select
            Next
            HEX_to_DEC = tmp
        Else
            HEX_to_DEC = 0
        End If
    End Function
    Private Sub Delay(ByVal T As Double) '延时
        Dim pauseT As Double
        pauseT = GetTickCount()
        ' T is in seconds and the tick count is compared in milliseconds, so Delay(0.5) waits 500
        ' ticks. DoEvents keeps the window painting and lets other events run during the wait.
        Do While GetTickCount() < pauseT + (T * 1000.0)
            Application.DoEvents()
        Loop
    End Sub
    Public Function ConvertString(ByVal value As String, ByVal fromBase As Integer, ByVal toBase As Integer) 'n进制转换为m进制
        Dim Dec_value As Integer
        ' Every conversion passes through a 32-bit Integer, so values beyond that range raise an
        ' error. In a base other than 10, the top bit is read as a sign: "FFFFFFFF" from base 16
        ' becomes -1, which shows as "-1" in decimal.
        Dec_value = Convert.ToInt32(value, fromBase)
        ' Convert.ToString accepts only bases 2, 8, 10 and 16, so toBase must be one of those.
        Return Convert.ToString(Dec_value, toBase)
    End Function
    Private Sub TextBox_HEX_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_HEX.TextChanged  'textbox_HEX
        ' Focus() tries to give this box input focus and returns whether that worked. A disabled
        ' box cannot take focus, which is why the other three boxes are disabled before their text
        ' is rewritten: their handlers then see False and do nothing, so the boxes do not update
        ' each other in a loop.
        If TextBox_HEX.Focus = True Then
            TextBox_DEC.Enabled = False
            TextBox_OCT.Enabled = False
            TextBox_BIN.Enabled = False
            On Error GoTo L1
            ' Converting hex to hex normalises the typed text, for example "00ff" becomes "FF".
            TextBox_HEX.Text = UCase(ConvertString(TextBox_HEX.Text, 16, 16))
            ' Rewriting Text moves the caret, so it is put back at the end for further typing.
            TextBox_HEX.SelectionStart = TextBox_HEX.Text.Length
            TextBox_HEX.ScrollToCaret()
            TextBox_DEC.Text = ConvertString(TextBox_HEX.Text, 16, 10)
            TextBox_OCT.Text = ConvertString(TextBox_HEX.Text, 16, 8)
            TextBox_BIN.Text = ConvertString(TextBox_HEX.Text, 16, 2)
            TextBox_HEX.Enabled = True
            TextBox_DEC.Enabled = True
            TextBox_OCT.Enabled = True
            TextBox_BIN.Enabled = True
            Exit Sub
' An invalid digit or an out-of-range value lands here. All four boxes are re-enabled so that the
' converter is not left locked.
L1:
            MsgBox("输入数据错误！" & vbCrLf & ErrorToString())
            TextBox_HEX.Enabled = True
            TextBox_DEC.Enabled = True
            TextBox_OCT.Enabled = True
            TextBox_BIN.Enabled = True
        End If
    End Sub
    Private Sub TextBox_DEC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_DEC.TextChanged
        If TextBox_DEC.Focus = True Then
            ' The typed text is kept so the caret is moved only when normalisation changed it,
            ' such as "007" becoming "7". If nothing changed, the user's caret position stays
            ' where it was.
            Dim typed As String = TextBox_DEC.Text
            TextBox_HEX.Enabled = False
            TextBox_OCT.Enabled = False
            TextBox_BIN.Enabled = False
            On Error GoTo L1
            ' Hex is computed from the raw typed text before this box is normalised, which gives
            ' the same value.
            TextBox_HEX.Text = UCase(ConvertString(TextBox_DEC.Text, 10, 16))
            TextBox_DEC.Text = ConvertString(TextBox_DEC.Text, 10, 10)
            If TextBox_DEC.Text <> typed Then TextBox_DEC.SelectionStart = TextBox_DEC.Text.Length
            TextBox_OCT.Text = ConvertString(TextBox_DEC.Text, 10, 8)
            TextBox_BIN.Text = ConvertString(TextBox_DEC.Text, 10, 2)
            TextBox_HEX.Enabled = True
            TextBox_DEC.Enabled = True
            TextBox_OCT.Enabled = True
            TextBox_BIN.Enabled = True
            Exit Sub
L1:
            MsgBox("输入数据错误！" & vbCrLf & ErrorToString())
            TextBox_HEX.Enabled = True
            TextBox_DEC.Enabled = True
            TextBox_OCT.Enabled = True
            TextBox_BIN.Enabled = True
        End If
    End Sub
    Private Sub TextBox_OCT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_OCT.TextChanged
        If TextBox_OCT.Focus = True Then
            Dim typed As String = TextBox_OCT.Text
            TextBox_HEX.Enabled = False
            TextBox_DEC.Enabled = False
            TextBox_BIN.Enabled = False
            On Error GoTo L1
            TextBox_HEX.Text = UCase(ConvertString(TextBox_OCT.Text, 8, 16))
            TextBox_DEC.Text = ConvertString(TextBox_OCT.Text, 8, 10)
            TextBox_OCT.Text = ConvertString(TextBox_OCT.Text, 8, 8)
            If TextBox_OCT.Text <> typed Then TextBox_OCT.SelectionStart = TextBox_OCT.Text.Length
            TextBox_BIN.Text = ConvertString(TextBox_OCT.Text, 8, 2)
            TextBox_HEX.Enabled = True
            TextBox_DEC.Enabled = True
            TextBox_OCT.Enabled = True
            TextBox_BIN.Enabled = True
            Exit Sub
L1:
            MsgBox("输入数据错误！" & vbCrLf & ErrorToString())
            TextBox_HEX.Enabled = True
            TextBox_DEC.Enabled = True
            TextBox_OCT.Enabled = True
            TextBox_BIN.Enabled = True
        End If
    End Sub
    Private Sub TextBox_BIN_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_BIN.TextChanged
        If TextBox_BIN.Focus = True Then
            Dim typed As String = TextBox_BIN.Text
            TextBox_HEX.Enabled = False
            TextBox_DEC.Enabled = False
            TextBox_OCT.Enabled = False
            On Error GoTo L1
            TextBox_HEX.Text = UCase(ConvertString(TextBox_BIN.Text, 2, 16))
            TextBox_DEC.Text = ConvertString(TextBox_BIN.Text, 2, 10)
            TextBox_OCT.Text = ConvertString(TextBox_BIN.Text, 2, 8)
            TextBox_BIN.Text = ConvertString(TextBox_BIN.Text, 2, 2)
            If TextBox_BIN.Text <> typed Then TextBox_BIN.SelectionStart = TextBox_BIN.Text.Length
            TextBox_HEX.Enabled = True
            TextBox_DEC.Enabled = True
            TextBox_OCT.Enabled = True
            TextBox_BIN.Enabled = True
            Exit Sub
L1:
            MsgBox("输入数据错误！" & vbCrLf & ErrorToString())
            TextBox_HEX.Enabled = True
            TextBox_DEC.Enabled = True
            TextBox_OCT.Enabled = True
            TextBox_BIN.Enabled = True
        End If
    End Sub
#End Region

#Region "校验计算"
    ''用于计算CRC校验
    Public Function CRC(ByVal HexData As String) As String
        Dim tmpH, tmpL, CRCData As String
        CRCData = ""
        ' Input needs more than one character after trimming. A single character matches neither
        ' branch, so the result is an empty string, just as for blank input.
        If Len(Trim(HexData)) > 1 Then
            ' CRC16 returns the value as text, and Mod and \ turn it back into a number. The low
            ' byte is emitted first, then the high byte: "01 03 00 00 00 01" becomes "01 03 00 00
            ' 00 01 84 0A".
            tmpL = Hex(CRC16(Trim(HexData)) Mod 256)
            tmpH = Hex(CRC16(Trim(HexData)) \ 256)

            ' Hex() drops leading zeros, so a byte of 5 becomes "05" and a byte of 10 becomes
            ' "0A".
            tmpL = StrDup(2 - Len(tmpL), "0") & tmpL '不足两位在前面补0
            tmpH = StrDup(2 - Len(tmpH), "0") & tmpH '不足两位在前面补0

            CRCData = HexData & " " & tmpL & " " & tmpH
        ElseIf Trim(HexData) = "" Then
            CRCData = ""
        End If
        Return CRCData
    End Function
    'CRC16计算
    Private Function CRC16(ByVal HexData As String) As String
        Dim Count As Integer
        Dim i As Integer
        Dim im As Integer
        Dim a() As Byte, CRC As Long
        Dim tmp1 As String, tmp As Integer
        Dim m As Integer
        ' This length check runs before spaces are removed, so "1 2" passes it.
        If Len(HexData) < 2 Then
            MsgBox("错误：CRC16校验输入""" & HexData & """异常（不能少于两位）！", vbCritical, "错误")
            Return "0"
        End If
        HexData = UCase(Replace(HexData, Space(1), Space(0)))  '去入空格
        ' Only the leading run of hex characters is used, and counting stops at the first other
        ' character: in "12Z4" m ends at 2.
        For Count = 0 To Len(HexData) - 1
            tmp1 = Mid(HexData, Count + 1, 1)
            If (Asc(tmp1) >= 48 And Asc(tmp1) <= 57) Or (Asc(tmp1) >= 65 And Asc(tmp1) <= 70) Then '十六进制字符
                m = m + 1
            Else
                Exit For
            End If
        Next Count
        ' An odd trailing nibble is dropped, so "ABC" is treated as the single byte AB.
        If m Mod 2 <> 0 Then m = m - 1
        HexData = Microsoft.VisualBasic.Left(HexData, m)
        ' If no hex characters lead the input, m is 0 and the array is empty. No byte is
        ' processed, and the initial value 65535 is returned, so the caller appends "FF FF".
        ReDim a(m / 2 - 1)
        For i = 0 To m / 2 - 1
            a(i) = CByte(Val("&H" & Mid(HexData, i * 2 + 1, 2)))
        Next i
        im = 0
        CRC = &HFFFFL
        Do While (im < m / 2)
            ' Each byte is XORed into the low 8 bits only, and the high byte is kept as it is.
            ' This is the reflected CRC-16 step that starts from FFFF and uses polynomial A001
            ' (40961).
            CRC = ((CRC And 65280) Or ((CRC Xor a(im)) And 255))
            im = im + 1
            For tmp = 0 To 7
                If (CRC And 1) = 1 Then
                    ' Integer division by 2 shifts right by one bit, because CRC is never
                    ' negative. The polynomial is applied only when the bit that was shifted out
                    ' was 1.
                    CRC = CRC \ 2
                    CRC = ((CRC Xor 40961) And 65535)
                Else
                    CRC = CRC \ 2
                End If
            Next tmp
        Loop
        ' Str puts a leading space before a positive number, for example " 65535". The caller
        ' converts it back with arithmetic, so the space does no harm.
        Return Str(CRC)
    End Function
#End Region

#Region "程序设置"

    Public Sub AutoReg()   '首次运行软件时建立注册表
        ' Every channel gets the same defaults. The port selection is left at 0, which is why the
        ' message below asks the user to choose ports.
        subkey.SetValue("Port1_n", 0)
        subkey.SetValue("Port2_n", 0)
        subkey.SetValue("Port3_n", 0)
        subkey.SetValue("Port4_n", 0)

        subkey.SetValue("BaudRate1", 6)
        subkey.SetValue("BaudRate2", 6)
        subkey.SetValue("BaudRate3", 6)
        subkey.SetValue("BaudRate4", 6)

        subkey.SetValue("DataBits1", 0)
        subkey.SetValue("DataBits2", 0)
        subkey.SetValue("DataBits3", 0)
        subkey.SetValue("DataBits4", 0)

        subkey.SetValue("Parity1", 0)
        subkey.SetValue("Parity2", 0)
        subkey.SetValue("Parity3", 0)
        subkey.SetValue("Parity4", 0)

        subkey.SetValue("StopBits1", 0)
        subkey.SetValue("StopBits2", 0)
        subkey.SetValue("StopBits3", 0)
        subkey.SetValue("StopBits4", 0)

        subkey.SetValue("text1", "")
        subkey.SetValue("text2", "")
        subkey.SetValue("text3", "")
        subkey.SetValue("text4", "")

        subkey.SetValue("text_Fx1", "")
        subkey.SetValue("text_Fx2", "")
        subkey.SetValue("text_Fx3", "")
        subkey.SetValue("text_Fx4", "")

        subkey.SetValue("Delay1", 0)
        subkey.SetValue("Delay2", 0)
        subkey.SetValue("Delay3", 0)
        subkey.SetValue("Delay4", 0)

        ' RegistryKey.SetValue stores Integer values as DWORD but other types as strings, so these
        ' Boolean flags are saved as the text "True".
        subkey.SetValue("HEX_Fx1", True)
        subkey.SetValue("HEX_Fx2", True)
        subkey.SetValue("HEX_Fx3", True)
        subkey.SetValue("HEX_Fx4", True)

        subkey.SetValue("HEX_Rc1", True)
        subkey.SetValue("HEX_Rc2", True)
        subkey.SetValue("HEX_Rc3", True)
        subkey.SetValue("HEX_Rc4", True)

        subkey.SetValue("Threading", True)

        MsgBox("检测本机第一次运行本软件" & vbCrLf & "已经为您自动注册必要信息" & vbCrLf & "但需要您手动选择串口编号" & vbCrLf & "祝您使用愉快！")


    End Sub

    Private Sub Form1_FormClosing(sender As System.Object, e As System.EventArgs) Handles Me.FormClosing   '保存信息至注册表
        ' Runs only when threading is enabled. Each live send thread is aborted and given half
        ' a second, so closing can take up to two seconds. Delay keeps pumping messages so
        ' Label_Stop gets drawn.
        If CheckBox_Threading.Checked And THD1.IsAlive Then '退出前停止线程1
            Label_Stop.Visible = True
            THD1.Abort()
            Delay(0.5)
        End If
        If CheckBox_Threading.Checked And THD2.IsAlive Then '退出前停止线程2
            Label_Stop.Visible = True
            THD2.Abort()
            Delay(0.5)
        End If
        If CheckBox_Threading.Checked And THD3.IsAlive Then '退出前停止线程3
            Label_Stop.Visible = True
            THD3.Abort()
            Delay(0.5)
        End If
        If CheckBox_Threading.Checked And THD4.IsAlive Then '退出前停止线程4
            Label_Stop.Visible = True
            THD4.Abort()
            Delay(0.5)
        End If
    End Sub

#End Region
End Class
