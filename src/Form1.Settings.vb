' Loads and saves the settings of four serial ports and their send boxes under the current user's
' registry key software\JK_COM, and opens or closes the ports as those settings change. Form1_Load
' reads each stored value into its control. Each assignment that changes a control fires that
' control's change handler, which applies the value to SerialPort1 to SerialPort4 and writes it
' back, so loading and saving share one path. ListAllCOM fills the four port lists from the ports
' present, with a placeholder at index 0, and reselects the stored index of each port. The shared
' fields Port1_n to Port4_n hold each list's selected index, and the Open_PortN methods treat 0 as
' no port chosen.
Option Explicit On
Imports System.IO.Ports
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' NowVer is shown in the title bar and stored under "NowVer" in the registry below.
        NowVer = 20190501
        Text = "君控串口助手" & NowVer & "（ＱＱ：123456789　Ｑ群：87654321）"
        ' Show is called before the registry and port work, so the window is already on screen
        ' while ports are listed and opened.
        Show()
        key = Microsoft.Win32.Registry.CurrentUser
        ' CreateSubKey opens the key if it exists and creates it otherwise, so subkey is usable on
        ' a first run; every handler in this file reads and writes through it.
        subkey = key.CreateSubKey("software\JK_COM")
        ' A missing Threading value is taken to mean no settings were ever stored, so AutoReg runs
        ' before any value is read below.
        If subkey.GetValue("Threading") Is Nothing Then '如果没有初始化设定，重置之
            AutoReg()
        End If
        subkey.SetValue("NowVer", NowVer)

        ' With this check off, Windows Forms does not throw when a control is touched from a
        ' thread other than the one that created it.
        CheckForIllegalCrossThreadCalls = False '允许从不同线程访问UI控件

        ' Setting SelectedIndex fires ComboBox_BaudRate1_SelectedIndexChanged, which sets
        ' SerialPort1.BaudRate from the shown text and stores the same index again; the other
        ' setting lists below follow the same path. A missing value arrives as Nothing and
        ' converts to index 0.
        ComboBox_BaudRate1.SelectedIndex = subkey.GetValue("BaudRate1") '从注册表导入波特率
        ComboBox_BaudRate2.SelectedIndex = subkey.GetValue("BaudRate2") '从注册表导入波特率
        ComboBox_BaudRate3.SelectedIndex = subkey.GetValue("BaudRate3") '从注册表导入波特率
        ComboBox_BaudRate4.SelectedIndex = subkey.GetValue("BaudRate4") '从注册表导入波特率

        ComboBox_DataBits1.SelectedIndex = subkey.GetValue("DataBits1")
        ComboBox_DataBits2.SelectedIndex = subkey.GetValue("DataBits2")
        ComboBox_DataBits3.SelectedIndex = subkey.GetValue("DataBits3")
        ComboBox_DataBits4.SelectedIndex = subkey.GetValue("DataBits4")

        ComboBox_Parity1.SelectedIndex = subkey.GetValue("Parity1")
        ComboBox_Parity2.SelectedIndex = subkey.GetValue("Parity2")
        ComboBox_Parity3.SelectedIndex = subkey.GetValue("Parity3")
        ComboBox_Parity4.SelectedIndex = subkey.GetValue("Parity4")

        ComboBox_StopBits1.SelectedIndex = subkey.GetValue("StopBits1")
        ComboBox_StopBits2.SelectedIndex = subkey.GetValue("StopBits2")
        ComboBox_StopBits3.SelectedIndex = subkey.GetValue("StopBits3")
        ComboBox_StopBits4.SelectedIndex = subkey.GetValue("StopBits4")

        ' Each assignment that changes the text fires the matching TextChanged handler, which
        ' saves it again. For TextBox1 to TextBox4, that handler also rebuilds the Fx box from CRC
        ' when the HEX_Fx box is already checked.
        TextBox1.Text = subkey.GetValue("text1") '从注册表导入
        TextBox2.Text = subkey.GetValue("text2") '从注册表导入
        TextBox3.Text = subkey.GetValue("text3") '从注册表导入
        TextBox4.Text = subkey.GetValue("text4") '从注册表导入

        TextBox_Fx1.Text = subkey.GetValue("text_Fx1")
        TextBox_Fx2.Text = subkey.GetValue("text_Fx2")
        TextBox_Fx3.Text = subkey.GetValue("text_Fx3")
        TextBox_Fx4.Text = subkey.GetValue("text_Fx4")

        ' Delay text passes through the delay handlers, which cut it to its leading number and set
        ' Delays_1 to Delays_4 and the send button captions.
        TextBox_Delay1.Text = subkey.GetValue("Delay1")
        TextBox_Delay2.Text = subkey.GetValue("Delay2")
        TextBox_Delay3.Text = subkey.GetValue("Delay3")
        TextBox_Delay4.Text = subkey.GetValue("Delay4")

        ' These boxes are loaded after the Fx texts. Checking a box here fires
        ' CheckBox_HEX_Fx1_CheckedChanged, which replaces the text_Fx1 just loaded with CRC of
        ' TextBox1.Text. SetValue stored the Booleans as text, and VB's implicit conversion turns
        ' them back.
        CheckBox_HEX_Fx1.Checked = subkey.GetValue("HEX_Fx1")
        CheckBox_HEX_Fx2.Checked = subkey.GetValue("HEX_Fx2")
        CheckBox_HEX_Fx3.Checked = subkey.GetValue("HEX_Fx3")
        CheckBox_HEX_Fx4.Checked = subkey.GetValue("HEX_Fx4")

        CheckBox_HEX_Rc1.Checked = subkey.GetValue("HEX_Rc1")
        CheckBox_HEX_Rc2.Checked = subkey.GetValue("HEX_Rc2")
        CheckBox_HEX_Rc3.Checked = subkey.GetValue("HEX_Rc3")
        CheckBox_HEX_Rc4.Checked = subkey.GetValue("HEX_Rc4")

        ' Threading is also the value whose absence triggers AutoReg above.
        CheckBox_Threading.Checked = subkey.GetValue("Threading")

        ' ListAllCOM selects a stored port in each list, and that selection already opens the port
        ' through its SelectedIndexChanged handler. The Open_PortN calls that follow close and
        ' reopen each port once more and set its status colours.
        ListAllCOM()
        Open_Port1()
        Open_Port2()
        Open_Port3()
        Open_Port4()
    End Sub

    Private Sub Button_List_Click(sender As Object, e As EventArgs) Handles Button_List.Click
        ListAllCOM()
    End Sub

    Private Sub OpenAll_Click(sender As Object, e As EventArgs) Handles OpenAll.Click
        ' Each port is closed before it is opened again, so the closed-state labels show first,
        ' and a port that fails to reopen ends in the yellow state.
        Close_Port1()
        Close_Port2()
        Close_Port3()
        Close_Port4()

        Open_Port1()
        Open_Port2()
        Open_Port3()
        Open_Port4()
    End Sub

    Private Sub CloseAll_Click(sender As Object, e As EventArgs) Handles CloseAll.Click
        Close_Port1()
        Close_Port2()
        Close_Port3()
        Close_Port4()
    End Sub

    ''' <summary>
    ''' All four ports are closed first because the rebuild below changes each list's selection, and
    ''' each selection handler assigns a new PortName.
    ''' </summary>
    Sub ListAllCOM() '枚举本机所有COM端口
        Close_Port1()
        Close_Port2()
        Close_Port3()
        Close_Port4()
        Delay(0.1)
        Dim st As String
        ' GetPortNames returns the names of the ports present now; an empty result leaves only the
        ' placeholder in each list.
        Dim StrArray() As String = System.IO.Ports.SerialPort.GetPortNames() '取得所有可用的串口,放进字符型数组
        List_COM.Items.Clear() '清空列表
        ComboBox_Port1.Items.Clear() '清空下拉列表
        ComboBox_Port2.Items.Clear() '清空下拉列表
        ComboBox_Port3.Items.Clear() '清空下拉列表
        ComboBox_Port4.Items.Clear() '清空下拉列表

        ' Index 0 of every port list is the placeholder "请选择", so index k (k ≥ 1) is the k-th name
        ' in List_COM.
        ComboBox_Port1.Items.Add("请选择")
        For Each st In StrArray
            List_COM.Items.Add(st)
            ComboBox_Port1.Items.Add(st)
        Next
        ' COM_S holds the port count, which is also the highest valid index in each port list.
        COM_S = List_COM.Items.Count

        ' VB sizes an array by its upper bound, so this one has Count + 1 slots: the placeholder
        ' plus each port name. With three ports, ss holds the placeholder and the three names, and
        ' all four lists end up with the same four items.
        Dim ss(List_COM.Items.Count) As String
        ComboBox_Port1.Items.CopyTo(ss, 0)
        ComboBox_Port2.Items.AddRange(ss)
        ComboBox_Port3.Items.AddRange(ss)
        ComboBox_Port4.Items.AddRange(ss)

        ' Stored values are list positions, not port names, so when the set of ports changes, the
        ' same index can point to a different port.
        Port1_n = subkey.GetValue("Port1_n")
        Port2_n = subkey.GetValue("Port2_n")
        Port3_n = subkey.GetValue("Port3_n")
        Port4_n = subkey.GetValue("Port4_n")
        ' Indices above COM_S fall back to the placeholder. Example: a saved 4 with three ports
        ' found gives 4 > 3, so index 0 is selected and the port stays closed.
        If Port1_n <= COM_S Then
            ComboBox_Port1.SelectedIndex = Port1_n
        Else
            ComboBox_Port1.SelectedIndex = 0
        End If
        If Port2_n <= COM_S Then
            ComboBox_Port2.SelectedIndex = Port2_n
        Else
            ComboBox_Port2.SelectedIndex = 0
        End If
        If Port3_n <= COM_S Then
            ComboBox_Port3.SelectedIndex = Port3_n
        Else
            ComboBox_Port3.SelectedIndex = 0
        End If
        If Port4_n <= COM_S Then
            ComboBox_Port4.SelectedIndex = Port4_n
        Else
            ComboBox_Port4.SelectedIndex = 0
        End If
    End Sub
    '-----------------------------------定义串口关闭指令---------------------------------
    Sub Close_Port1()
        ' Closes the port if it is open and shows the closed state: button "打开" in lime, group box
        ' red. Any error from Close or the UI updates jumps to err, which shows a message with the
        ' error text instead of setting the labels.
        On Error GoTo err
        If SerialPort1.IsOpen Then SerialPort1.Close()
        Button_Port1.Text = "打开"
        Button_Port1.BackColor = Color.Lime
        GroupBox_Port1.Text = "第1串口已关闭"
        GroupBox_Port1.BackColor = Color.Red
        Exit Sub
err:
        MsgBox("串口不存在或已被占用！" & vbCrLf & ErrorToString())
    End Sub

    Sub Close_Port2()
        On Error GoTo err
        If SerialPort2.IsOpen Then SerialPort2.Close()
        Button_Port2.Text = "打开"
        Button_Port2.BackColor = Color.Lime
        GroupBox_Port2.Text = "第2串口已关闭"
        GroupBox_Port2.BackColor = Color.Red
        Exit Sub
err:
        MsgBox("串口不存在或已被占用！" & vbCrLf & ErrorToString())
    End Sub

    Sub Close_Port3()
        On Error GoTo err
        If SerialPort3.IsOpen Then SerialPort3.Close()
        Button_Port3.Text = "打开"
        Button_Port3.BackColor = Color.Lime
        GroupBox_Port3.Text = "第3串口已关闭"
        GroupBox_Port3.BackColor = Color.Red
        Exit Sub
err:
        MsgBox("串口不存在或已被占用！" & vbCrLf & ErrorToString())
    End Sub

    Sub Close_Port4()
        On Error GoTo err
        If SerialPort4.IsOpen Then SerialPort4.Close()
        Button_Port4.Text = "打开"
        Button_Port4.BackColor = Color.Lime
        GroupBox_Port4.Text = "第4串口已关闭"
        GroupBox_Port4.BackColor = Color.Red
        Exit Sub
err:
        MsgBox("串口不存在或已被占用！" & vbCrLf & ErrorToString())
    End Sub
    '-----------------------------------定义串口开启指令---------------------------------
    Sub Open_Port1()
        ' The port is closed first whenever it is open, so calling this on an open port reopens it
        ' and picks up a changed PortName. The closed-state labels are left to the caller.
        On Error GoTo err
        If SerialPort1.IsOpen Then SerialPort1.Close()
        ' Index 0 is the placeholder, so nothing is opened and the method returns with the port
        ' closed.
        If Port1_n = 0 Then Exit Sub
        SerialPort1.Open()
        Button_Port1.Text = "关闭"
        Button_Port1.BackColor = Color.Red
        GroupBox_Port1.Text = "第1串口已打开"
        GroupBox_Port1.BackColor = Color.Lime
        Exit Sub
' Any failure lands here, whether the port is busy or missing or its settings are rejected, and
' marks both controls yellow with "被占用".
err:
        Button_Port1.Text = "被占用"
        Button_Port1.BackColor = Color.Yellow
        GroupBox_Port1.Text = "第1串口被占用"
        GroupBox_Port1.BackColor = Color.Yellow
    End Sub

    Sub Open_Port2()
        On Error GoTo err
        If SerialPort2.IsOpen Then SerialPort2.Close()
        If Port2_n = 0 Then Exit Sub
        SerialPort2.Open()
        Button_Port2.Text = "关闭"
        Button_Port2.BackColor = Color.Red
        GroupBox_Port2.Text = "第2串口已打开"
        GroupBox_Port2.BackColor = Color.Lime
        Exit Sub
err:
        Button_Port2.Text = "被占用"
        Button_Port2.BackColor = Color.Yellow
        GroupBox_Port2.Text = "第2串口被占用"
        GroupBox_Port2.BackColor = Color.Yellow
    End Sub

    Sub Open_Port3()
        On Error GoTo err
        If SerialPort3.IsOpen Then SerialPort3.Close()
        If Port3_n = 0 Then Exit Sub
        SerialPort3.Open()
        Button_Port3.Text = "关闭"
        Button_Port3.BackColor = Color.Red
        GroupBox_Port3.Text = "第3串口已打开"
        GroupBox_Port3.BackColor = Color.Lime
        Exit Sub
err:
        Button_Port3.Text = "被占用"
        Button_Port3.BackColor = Color.Yellow
        GroupBox_Port3.Text = "第3串口被占用"
        GroupBox_Port3.BackColor = Color.Yellow
    End Sub

    Sub Open_Port4()
        On Error GoTo err
        If SerialPort4.IsOpen Then SerialPort4.Close()
        If Port4_n = 0 Then Exit Sub
        SerialPort4.Open()
        Button_Port4.Text = "关闭"
        Button_Port4.BackColor = Color.Red
        GroupBox_Port4.Text = "第4串口已打开"
        GroupBox_Port4.BackColor = Color.Lime
        Exit Sub
err:
        Button_Port4.Text = "被占用"
        Button_Port4.BackColor = Color.Yellow
        GroupBox_Port4.Text = "第4串口被占用"
        GroupBox_Port4.BackColor = Color.Yellow
    End Sub

    Private Sub Button_Port1_Click(sender As Object, e As EventArgs) Handles Button_Port1.Click
        ' Toggles on the port's real IsOpen state, not the button caption, so a port left yellow
        ' after a failed open is tried again with Open_Port1.
        If SerialPort1.IsOpen Then
            Close_Port1()
        Else
            Open_Port1()
        End If
    End Sub

    Private Sub Button_Port2_Click(sender As Object, e As EventArgs) Handles Button_Port2.Click
        If SerialPort2.IsOpen Then
            Close_Port2()
        Else
            Open_Port2()
        End If
    End Sub

    Private Sub Button_Port3_Click(sender As Object, e As EventArgs) Handles Button_Port3.Click
        If SerialPort3.IsOpen Then
            Close_Port3()
        Else
            Open_Port3()
        End If
    End Sub

    Private Sub Button_Port4_Click(sender As Object, e As EventArgs) Handles Button_Port4.Click
        If SerialPort4.IsOpen Then
            Close_Port4()
        Else
            Open_Port4()
        End If
    End Sub

    Private Sub ComboBox_Port1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Port1.SelectedIndexChanged
        ' The port is closed before PortName changes because SerialPort refuses a new PortName
        ' while the port is open.
        Close_Port1()
        Port1_n = ComboBox_Port1.SelectedIndex
        ' The index, not the name, is stored; ListAllCOM reads it back the next time it lists the
        ' ports.
        subkey.SetValue("Port1_n", Port1_n)
        ' For the placeholder, this sets PortName to the placeholder's text, and Open_Port1 then
        ' returns without opening because Port1_n is 0.
        SerialPort1.PortName = ComboBox_Port1.SelectedItem.ToString()
        Open_Port1()
    End Sub

    Private Sub ComboBox_Port2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Port2.SelectedIndexChanged
        Close_Port2()
        Port2_n = ComboBox_Port2.SelectedIndex
        subkey.SetValue("Port2_n", Port2_n)
        SerialPort2.PortName = ComboBox_Port2.SelectedItem.ToString()
        Open_Port2()
    End Sub

    Private Sub ComboBox_Port3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Port3.SelectedIndexChanged
        Close_Port3()
        Port3_n = ComboBox_Port3.SelectedIndex
        subkey.SetValue("Port3_n", Port3_n)
        SerialPort3.PortName = ComboBox_Port3.SelectedItem.ToString()
        Open_Port3()
    End Sub

    Private Sub ComboBox_Port4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Port4.SelectedIndexChanged
        Close_Port4()
        Port4_n = ComboBox_Port4.SelectedIndex
        subkey.SetValue("Port4_n", Port4_n)
        SerialPort4.PortName = ComboBox_Port4.SelectedItem.ToString()
        Open_Port4()
    End Sub
    '----------------------------波特率
    Private Sub ComboBox_BaudRate1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_BaudRate1.SelectedIndexChanged
        ' Val reads the leading number of the shown item text. The index, not the rate, is stored,
        ' so the list order must stay the same for saved settings to map to the same rate.
        SerialPort1.BaudRate = Val(ComboBox_BaudRate1.Text)
        subkey.SetValue("BaudRate1", ComboBox_BaudRate1.SelectedIndex)
    End Sub

    Private Sub ComboBox_BaudRate2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_BaudRate2.SelectedIndexChanged
        SerialPort2.BaudRate = Val(ComboBox_BaudRate2.Text)
        subkey.SetValue("BaudRate2", ComboBox_BaudRate2.SelectedIndex)
    End Sub

    Private Sub ComboBox_BaudRate3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_BaudRate3.SelectedIndexChanged
        SerialPort3.BaudRate = Val(ComboBox_BaudRate3.Text)
        subkey.SetValue("BaudRate3", ComboBox_BaudRate3.SelectedIndex)
    End Sub

    Private Sub ComboBox_BaudRate4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_BaudRate4.SelectedIndexChanged
        SerialPort4.BaudRate = Val(ComboBox_BaudRate4.Text)
        subkey.SetValue("BaudRate4", ComboBox_BaudRate4.SelectedIndex)
    End Sub
    '----------------------------数据位
    Private Sub ComboBox_DataBits1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_DataBits1.SelectedIndexChanged
        ' Same pattern as the baud rate: the number comes from the item text, and the index goes
        ' to the registry.
        SerialPort1.DataBits = Val(ComboBox_DataBits1.Text)
        subkey.SetValue("DataBits1", ComboBox_DataBits1.SelectedIndex)
    End Sub

    Private Sub ComboBox_DataBits2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_DataBits2.SelectedIndexChanged
        SerialPort2.DataBits = Val(ComboBox_DataBits2.Text)
        subkey.SetValue("DataBits2", ComboBox_DataBits2.SelectedIndex)
    End Sub

    Private Sub ComboBox_DataBits3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_DataBits3.SelectedIndexChanged
        SerialPort3.DataBits = Val(ComboBox_DataBits3.Text)
        subkey.SetValue("DataBits3", ComboBox_DataBits3.SelectedIndex)
    End Sub

    Private Sub ComboBox_DataBits4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_DataBits4.SelectedIndexChanged
        SerialPort4.DataBits = Val(ComboBox_DataBits4.Text)
        subkey.SetValue("DataBits4", ComboBox_DataBits4.SelectedIndex)
    End Sub
    '----------------------------奇偶性
    Private Sub ComboBox_Parity1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Parity1.SelectedIndexChanged
        ' The index is assigned directly to the Parity enum, where None, Odd, Even, Mark and Space
        ' are 0 to 4, so the list items must be in that order.
        SerialPort1.Parity = ComboBox_Parity1.SelectedIndex
        subkey.SetValue("Parity1", ComboBox_Parity1.SelectedIndex)
    End Sub

    Private Sub ComboBox_Parity2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Parity2.SelectedIndexChanged
        SerialPort2.Parity = ComboBox_Parity2.SelectedIndex
        subkey.SetValue("Parity2", ComboBox_Parity2.SelectedIndex)
    End Sub

    Private Sub ComboBox_Parity3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Parity3.SelectedIndexChanged
        SerialPort3.Parity = ComboBox_Parity3.SelectedIndex
        subkey.SetValue("Parity3", ComboBox_Parity3.SelectedIndex)
    End Sub

    Private Sub ComboBox_Parity4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Parity4.SelectedIndexChanged
        SerialPort4.Parity = ComboBox_Parity4.SelectedIndex
        subkey.SetValue("Parity4", ComboBox_Parity4.SelectedIndex)
    End Sub
    '----------------------------停止位 
    Private Sub ComboBox_StopBits1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_StopBits1.SelectedIndexChanged
        ' Indices 0 to 2 map to one, one and a half and two stop bits. Any other index, including
        ' -1 with nothing selected, leaves StopBits as it was but is still saved.
        Select Case ComboBox_StopBits1.SelectedIndex
            Case 0
                SerialPort1.StopBits = StopBits.One
            Case 1
                SerialPort1.StopBits = StopBits.OnePointFive
            Case 2
                SerialPort1.StopBits = StopBits.Two
        End Select
        subkey.SetValue("StopBits1", ComboBox_StopBits1.SelectedIndex)
    End Sub

    Private Sub ComboBox_StopBits2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_StopBits2.SelectedIndexChanged
        Select Case ComboBox_StopBits2.SelectedIndex
            Case 0
                SerialPort2.StopBits = StopBits.One
            Case 1
                SerialPort2.StopBits = StopBits.OnePointFive
            Case 2
                SerialPort2.StopBits = StopBits.Two
        End Select
        subkey.SetValue("StopBits2", ComboBox_StopBits2.SelectedIndex)
    End Sub

    Private Sub ComboBox_StopBits3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_StopBits3.SelectedIndexChanged
        Select Case ComboBox_StopBits3.SelectedIndex
            Case 0
                SerialPort3.StopBits = StopBits.One
            Case 1
                SerialPort3.StopBits = StopBits.OnePointFive
            Case 2
                SerialPort3.StopBits = StopBits.Two
        End Select
        subkey.SetValue("StopBits3", ComboBox_StopBits3.SelectedIndex)
    End Sub

    Private Sub ComboBox_StopBits4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_StopBits4.SelectedIndexChanged
        Select Case ComboBox_StopBits4.SelectedIndex
            Case 0
                SerialPort4.StopBits = StopBits.One
            Case 1
                SerialPort4.StopBits = StopBits.OnePointFive
            Case 2
                SerialPort4.StopBits = StopBits.Two
        End Select
        subkey.SetValue("StopBits4", ComboBox_StopBits4.SelectedIndex)
    End Sub
    '发送缓冲区
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' Saved under the same name that Form1_Load reads ("text1"), so the input comes back.
        subkey.SetValue("text1", TextBox1.Text)
        ' While the HEX_Fx box is checked, each edit rebuilds the Fx box from CRC of the send
        ' text. That assignment fires TextBox_Fx1_TextChanged, which saves the result.
        If CheckBox_HEX_Fx1.Checked Then
            TextBox_Fx1.Text = CRC(TextBox1.Text)
        Else
        End If
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        subkey.SetValue("text2", TextBox2.Text)
        If CheckBox_HEX_Fx2.Checked Then
            TextBox_Fx2.Text = CRC(TextBox2.Text)
        Else
        End If
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        subkey.SetValue("text3", TextBox3.Text)
        If CheckBox_HEX_Fx3.Checked Then
            TextBox_Fx3.Text = CRC(TextBox3.Text)
        Else
        End If
    End Sub

    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles TextBox4.TextChanged
        subkey.SetValue("text4", TextBox4.Text)
        If CheckBox_HEX_Fx4.Checked Then
            TextBox_Fx4.Text = CRC(TextBox4.Text)
        Else
        End If
    End Sub
    '发送未定时附加的文本
    Private Sub TextBox_Fx1_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Fx1.TextChanged
        ' Saved on every change, including changes made by the CRC rebuild.
        subkey.SetValue("text_Fx1", TextBox_Fx1.Text)
    End Sub

    Private Sub TextBox_Fx2_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Fx2.TextChanged
        subkey.SetValue("text_Fx2", TextBox_Fx2.Text)
    End Sub

    Private Sub TextBox_Fx3_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Fx3.TextChanged
        subkey.SetValue("text_Fx3", TextBox_Fx3.Text)
    End Sub

    Private Sub TextBox_Fx4_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Fx4.TextChanged
        subkey.SetValue("text_Fx4", TextBox_Fx4.Text)
    End Sub
    '-----发送时间间隔（延时）
    Private Sub TextBox_Delay1_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Delay1.TextChanged
        ' Rewriting the text through Val keeps only the leading number. For example, "12abc"
        ' becomes "12" and an empty box becomes "0". The rewrite fires this handler once more,
        ' which then sees the same text. A rewrite that changes the text moves the caret to the
        ' start, so it is put back at the end for continued typing.
        Dim typed As String = TextBox_Delay1.Text
        TextBox_Delay1.Text = Val(TextBox_Delay1.Text)
        If TextBox_Delay1.Text <> typed Then TextBox_Delay1.SelectionStart = TextBox_Delay1.Text.Length
        subkey.SetValue("Delay1", TextBox_Delay1.Text)
        ' The box value is divided by 1000, so 500 gives Delays_1 = 0.5 and an empty box gives 0.
        Delays_1 = Val(TextBox_Delay1.Text) / 1000
        ' Zero selects single sending and clears Sending_1. Any other value switches the button to
        ' "定时发送" in lime, while the zero branch keeps the current button colour.
        If Delays_1 = 0 Then
            Button_Send1.Text = "发送"
            Sending_1 = False
        Else
            Button_Send1.Text = "定时发送"
            Button_Send1.BackColor = Color.Lime
        End If
    End Sub

    Private Sub TextBox_Delay2_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Delay2.TextChanged
        ' Same normalising, caret handling and mode switch as TextBox_Delay1, for the second port.
        Dim typed As String = TextBox_Delay2.Text
        TextBox_Delay2.Text = Val(TextBox_Delay2.Text)
        If TextBox_Delay2.Text <> typed Then TextBox_Delay2.SelectionStart = TextBox_Delay2.Text.Length
        subkey.SetValue("Delay2", TextBox_Delay2.Text)
        Delays_2 = Val(TextBox_Delay2.Text) / 1000
        If Delays_2 = 0 Then
            Button_Send2.Text = "发送"
            Sending_2 = False
        Else
            Button_Send2.Text = "定时发送"
            Button_Send2.BackColor = Color.Lime
        End If
    End Sub

    Private Sub TextBox_Delay3_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Delay3.TextChanged
        Dim typed As String = TextBox_Delay3.Text
        TextBox_Delay3.Text = Val(TextBox_Delay3.Text)
        If TextBox_Delay3.Text <> typed Then TextBox_Delay3.SelectionStart = TextBox_Delay3.Text.Length
        subkey.SetValue("Delay3", TextBox_Delay3.Text)
        Delays_3 = Val(TextBox_Delay3.Text) / 1000
        If Delays_3 = 0 Then
            Button_Send3.Text = "发送"
            Sending_3 = False
        Else
            Button_Send3.Text = "定时发送"
            Button_Send3.BackColor = Color.Lime
        End If
    End Sub

    Private Sub TextBox_Delay4_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Delay4.TextChanged
        Dim typed As String = TextBox_Delay4.Text
        TextBox_Delay4.Text = Val(TextBox_Delay4.Text)
        If TextBox_Delay4.Text <> typed Then TextBox_Delay4.SelectionStart = TextBox_Delay4.Text.Length
        subkey.SetValue("Delay4", TextBox_Delay4.Text)
        Delays_4 = Val(TextBox_Delay4.Text) / 1000
        If Delays_4 = 0 Then
            Button_Send4.Text = "发送"
            Sending_4 = False
        Else
            Button_Send4.Text = "定时发送"
            Button_Send4.BackColor = Color.Lime
        End If
    End Sub
    '接收缓冲区
    Private Sub TextBox_Rc1_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Rc1.TextChanged
        ' Keeps the caret at the end and scrolls to it, so the newest received text stays in view.
        TextBox_Rc1.SelectionStart = TextBox_Rc1.Text.Length
        TextBox_Rc1.ScrollToCaret()
    End Sub

    Private Sub TextBox_Rc2_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Rc2.TextChanged
        TextBox_Rc2.SelectionStart = TextBox_Rc2.Text.Length
        TextBox_Rc2.ScrollToCaret()
    End Sub

    Private Sub TextBox_Rc3_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Rc3.TextChanged
        TextBox_Rc3.SelectionStart = TextBox_Rc3.Text.Length
        TextBox_Rc3.ScrollToCaret()
    End Sub

    Private Sub TextBox_Rc4_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Rc4.TextChanged
        TextBox_Rc4.SelectionStart = TextBox_Rc4.Text.Length '使滚动条总在最后
        TextBox_Rc4.ScrollToCaret()
    End Sub

    '------------------未定时时发送附加文本的十六进制选项
    Private Sub CheckBox_HEX_Fx1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_HEX_Fx1.CheckedChanged
        ' Saved as the Boolean's text. Checking rebuilds the Fx box from CRC of the matching send
        ' box, while unchecking leaves the current Fx text in place.
        subkey.SetValue("HEX_Fx1", CheckBox_HEX_Fx1.Checked)
        If CheckBox_HEX_Fx1.Checked Then
            TextBox_Fx1.Text = CRC(TextBox1.Text)
        Else
        End If

    End Sub

    Private Sub CheckBox_HEX_Fx2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_HEX_Fx2.CheckedChanged
        subkey.SetValue("HEX_Fx2", CheckBox_HEX_Fx2.Checked)
        If CheckBox_HEX_Fx2.Checked Then
            TextBox_Fx2.Text = CRC(TextBox2.Text)
        Else
        End If
    End Sub

    Private Sub CheckBox_HEX_Fx3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_HEX_Fx3.CheckedChanged
        subkey.SetValue("HEX_Fx3", CheckBox_HEX_Fx3.Checked)
        If CheckBox_HEX_Fx3.Checked Then
            TextBox_Fx3.Text = CRC(TextBox3.Text)
        Else
        End If
    End Sub

End Class
