Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TextBox_Delay3 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CheckBox_HEX_Rc3 = New System.Windows.Forms.CheckBox()
        Me.Label_Rc3 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CheckBox_HEX_Fx3 = New System.Windows.Forms.CheckBox()
        Me.Label_Fx3 = New System.Windows.Forms.Label()
        Me.Button_Port3 = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ComboBox_BaudRate3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_StopBits3 = New System.Windows.Forms.ComboBox()
        Me.TextBox_Delay2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox_Port2 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CheckBox_HEX_Rc2 = New System.Windows.Forms.CheckBox()
        Me.Label_Rc2 = New System.Windows.Forms.Label()
        Me.CheckBox_HEX_Fx2 = New System.Windows.Forms.CheckBox()
        Me.Label_Fx2 = New System.Windows.Forms.Label()
        Me.Button_Port2 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ComboBox_BaudRate2 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBox_StopBits2 = New System.Windows.Forms.ComboBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.ComboBox_Parity2 = New System.Windows.Forms.ComboBox()
        Me.TextBox_Fx2 = New System.Windows.Forms.TextBox()
        Me.ComboBox_DataBits2 = New System.Windows.Forms.ComboBox()
        Me.TextBox_Rc2 = New System.Windows.Forms.TextBox()
        Me.Button_Send2 = New System.Windows.Forms.Button()
        Me.Button__Clear2 = New System.Windows.Forms.Button()
        Me.ComboBox_Port2 = New System.Windows.Forms.ComboBox()
        Me.CheckBox_Threading = New System.Windows.Forms.CheckBox()
        Me.GroupBox_Port3 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_Parity3 = New System.Windows.Forms.ComboBox()
        Me.TextBox_Fx3 = New System.Windows.Forms.TextBox()
        Me.ComboBox_DataBits3 = New System.Windows.Forms.ComboBox()
        Me.TextBox_Rc3 = New System.Windows.Forms.TextBox()
        Me.Button_Send3 = New System.Windows.Forms.Button()
        Me.Button__Clear3 = New System.Windows.Forms.Button()
        Me.ComboBox_Port3 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox_Port1 = New System.Windows.Forms.GroupBox()
        Me.TextBox_Delay1 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label_Rc1 = New System.Windows.Forms.Label()
        Me.Label_Fx1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CheckBox_HEX_Rc1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_HEX_Fx1 = New System.Windows.Forms.CheckBox()
        Me.Button_Port1 = New System.Windows.Forms.Button()
        Me.ComboBox_BaudRate1 = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Fx1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Rc1 = New System.Windows.Forms.TextBox()
        Me.ComboBox_StopBits1 = New System.Windows.Forms.ComboBox()
        Me.Button_Send1 = New System.Windows.Forms.Button()
        Me.ComboBox_Parity1 = New System.Windows.Forms.ComboBox()
        Me.Button__Clear1 = New System.Windows.Forms.Button()
        Me.ComboBox_DataBits1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Port1 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.OpenAll = New System.Windows.Forms.Button()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.TextBox_OCT = New System.Windows.Forms.TextBox()
        Me.TextBox_BIN = New System.Windows.Forms.TextBox()
        Me.GroupBox_System = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox_DEC = New System.Windows.Forms.TextBox()
        Me.TextBox_HEX = New System.Windows.Forms.TextBox()
        Me.List_COM = New System.Windows.Forms.ListBox()
        Me.Button_List = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Button_Updata = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CheckBox_HEX_Rc4 = New System.Windows.Forms.CheckBox()
        Me.Label_Rc4 = New System.Windows.Forms.Label()
        Me.Label_Fx4 = New System.Windows.Forms.Label()
        Me.Button_Port4 = New System.Windows.Forms.Button()
        Me.CheckBox_HEX_Fx4 = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CloseAll = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboBox_StopBits4 = New System.Windows.Forms.ComboBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.ComboBox_BaudRate4 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox_Parity4 = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.SerialPort3 = New System.IO.Ports.SerialPort(Me.components)
        Me.SerialPort2 = New System.IO.Ports.SerialPort(Me.components)
        Me.TextBox_Delay4 = New System.Windows.Forms.TextBox()
        Me.GroupBox_Port4 = New System.Windows.Forms.GroupBox()
        Me.TextBox_Fx4 = New System.Windows.Forms.TextBox()
        Me.ComboBox_DataBits4 = New System.Windows.Forms.ComboBox()
        Me.Button_Send4 = New System.Windows.Forms.Button()
        Me.TextBox_Rc4 = New System.Windows.Forms.TextBox()
        Me.ComboBox_Port4 = New System.Windows.Forms.ComboBox()
        Me.Button__Clear4 = New System.Windows.Forms.Button()
        Me.SerialPort4 = New System.IO.Ports.SerialPort(Me.components)
        Me.Button_UnReg = New System.Windows.Forms.Button()
        Me.Label_Stop = New System.Windows.Forms.Label()
        Me.GroupBox_Port2.SuspendLayout()
        Me.GroupBox_Port3.SuspendLayout()
        Me.GroupBox_Port1.SuspendLayout()
        Me.GroupBox_System.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Port4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox_Delay3
        '
        Me.TextBox_Delay3.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_Delay3.Location = New System.Drawing.Point(418, 76)
        Me.TextBox_Delay3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox_Delay3.Name = "TextBox_Delay3"
        Me.TextBox_Delay3.Size = New System.Drawing.Size(45, 29)
        Me.TextBox_Delay3.TabIndex = 366
        Me.TextBox_Delay3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(2, 106)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 19)
        Me.Label12.TabIndex = 353
        Me.Label12.Text = "校验"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(2, 69)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(47, 19)
        Me.Label17.TabIndex = 352
        Me.Label17.Text = "输入"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(459, 79)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(58, 19)
        Me.Label18.TabIndex = 365
        Me.Label18.Text = "ms/次"
        '
        'CheckBox_HEX_Rc3
        '
        Me.CheckBox_HEX_Rc3.AutoSize = True
        Me.CheckBox_HEX_Rc3.Location = New System.Drawing.Point(416, 191)
        Me.CheckBox_HEX_Rc3.Name = "CheckBox_HEX_Rc3"
        Me.CheckBox_HEX_Rc3.Size = New System.Drawing.Size(101, 23)
        Me.CheckBox_HEX_Rc3.TabIndex = 339
        Me.CheckBox_HEX_Rc3.Text = "HEX显示"
        Me.CheckBox_HEX_Rc3.UseVisualStyleBackColor = True
        '
        'Label_Rc3
        '
        Me.Label_Rc3.AutoSize = True
        Me.Label_Rc3.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_Rc3.ForeColor = System.Drawing.Color.Black
        Me.Label_Rc3.Location = New System.Drawing.Point(475, 168)
        Me.Label_Rc3.Name = "Label_Rc3"
        Me.Label_Rc3.Size = New System.Drawing.Size(19, 19)
        Me.Label_Rc3.TabIndex = 362
        Me.Label_Rc3.Text = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(459, 80)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 19)
        Me.Label13.TabIndex = 349
        Me.Label13.Text = "ms/次"
        '
        'CheckBox_HEX_Fx3
        '
        Me.CheckBox_HEX_Fx3.AutoSize = True
        Me.CheckBox_HEX_Fx3.Location = New System.Drawing.Point(416, 53)
        Me.CheckBox_HEX_Fx3.Name = "CheckBox_HEX_Fx3"
        Me.CheckBox_HEX_Fx3.Size = New System.Drawing.Size(101, 23)
        Me.CheckBox_HEX_Fx3.TabIndex = 338
        Me.CheckBox_HEX_Fx3.Text = "HEX发送"
        Me.CheckBox_HEX_Fx3.UseVisualStyleBackColor = True
        '
        'Label_Fx3
        '
        Me.Label_Fx3.AutoSize = True
        Me.Label_Fx3.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_Fx3.ForeColor = System.Drawing.Color.Black
        Me.Label_Fx3.Location = New System.Drawing.Point(475, 144)
        Me.Label_Fx3.Name = "Label_Fx3"
        Me.Label_Fx3.Size = New System.Drawing.Size(19, 19)
        Me.Label_Fx3.TabIndex = 361
        Me.Label_Fx3.Text = "0"
        '
        'Button_Port3
        '
        Me.Button_Port3.BackColor = System.Drawing.Color.Red
        Me.Button_Port3.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_Port3.ForeColor = System.Drawing.Color.Black
        Me.Button_Port3.Location = New System.Drawing.Point(425, 23)
        Me.Button_Port3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button_Port3.Name = "Button_Port3"
        Me.Button_Port3.Size = New System.Drawing.Size(89, 29)
        Me.Button_Port3.TabIndex = 338
        Me.Button_Port3.Text = "未打开"
        Me.Button_Port3.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(418, 168)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(66, 19)
        Me.Label25.TabIndex = 360
        Me.Label25.Text = "接收："
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(418, 144)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(66, 19)
        Me.Label26.TabIndex = 359
        Me.Label26.Text = "发送："
        '
        'ComboBox_BaudRate3
        '
        Me.ComboBox_BaudRate3.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox_BaudRate3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_BaudRate3.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_BaudRate3.FormattingEnabled = True
        Me.ComboBox_BaudRate3.Items.AddRange(New Object() {"110", "300", "600", "1200", "2400", "4800", "9600", "19200", "38400", "56000", "57600", "115200", "128000", "256000"})
        Me.ComboBox_BaudRate3.Location = New System.Drawing.Point(116, 25)
        Me.ComboBox_BaudRate3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox_BaudRate3.Name = "ComboBox_BaudRate3"
        Me.ComboBox_BaudRate3.Size = New System.Drawing.Size(102, 27)
        Me.ComboBox_BaudRate3.TabIndex = 338
        '
        'ComboBox_StopBits3
        '
        Me.ComboBox_StopBits3.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox_StopBits3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_StopBits3.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_StopBits3.FormattingEnabled = True
        Me.ComboBox_StopBits3.Items.AddRange(New Object() {"1", "1.5", "2"})
        Me.ComboBox_StopBits3.Location = New System.Drawing.Point(353, 25)
        Me.ComboBox_StopBits3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox_StopBits3.Name = "ComboBox_StopBits3"
        Me.ComboBox_StopBits3.Size = New System.Drawing.Size(59, 27)
        Me.ComboBox_StopBits3.TabIndex = 341
        '
        'TextBox_Delay2
        '
        Me.TextBox_Delay2.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_Delay2.Location = New System.Drawing.Point(416, 77)
        Me.TextBox_Delay2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox_Delay2.Name = "TextBox_Delay2"
        Me.TextBox_Delay2.Size = New System.Drawing.Size(45, 29)
        Me.TextBox_Delay2.TabIndex = 353
        Me.TextBox_Delay2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(55, 62)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(357, 29)
        Me.TextBox3.TabIndex = 291
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(2, 69)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(47, 19)
        Me.Label27.TabIndex = 352
        Me.Label27.Text = "输入"
        '
        'GroupBox_Port2
        '
        Me.GroupBox_Port2.BackColor = System.Drawing.Color.White
        Me.GroupBox_Port2.Controls.Add(Me.TextBox_Delay2)
        Me.GroupBox_Port2.Controls.Add(Me.Label23)
        Me.GroupBox_Port2.Controls.Add(Me.Label27)
        Me.GroupBox_Port2.Controls.Add(Me.Label14)
        Me.GroupBox_Port2.Controls.Add(Me.CheckBox_HEX_Rc2)
        Me.GroupBox_Port2.Controls.Add(Me.Label_Rc2)
        Me.GroupBox_Port2.Controls.Add(Me.CheckBox_HEX_Fx2)
        Me.GroupBox_Port2.Controls.Add(Me.Label_Fx2)
        Me.GroupBox_Port2.Controls.Add(Me.Button_Port2)
        Me.GroupBox_Port2.Controls.Add(Me.Label15)
        Me.GroupBox_Port2.Controls.Add(Me.ComboBox_BaudRate2)
        Me.GroupBox_Port2.Controls.Add(Me.Label16)
        Me.GroupBox_Port2.Controls.Add(Me.ComboBox_StopBits2)
        Me.GroupBox_Port2.Controls.Add(Me.TextBox2)
        Me.GroupBox_Port2.Controls.Add(Me.ComboBox_Parity2)
        Me.GroupBox_Port2.Controls.Add(Me.TextBox_Fx2)
        Me.GroupBox_Port2.Controls.Add(Me.ComboBox_DataBits2)
        Me.GroupBox_Port2.Controls.Add(Me.TextBox_Rc2)
        Me.GroupBox_Port2.Controls.Add(Me.Button_Send2)
        Me.GroupBox_Port2.Controls.Add(Me.Button__Clear2)
        Me.GroupBox_Port2.Controls.Add(Me.ComboBox_Port2)
        Me.GroupBox_Port2.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox_Port2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox_Port2.Location = New System.Drawing.Point(544, 195)
        Me.GroupBox_Port2.Name = "GroupBox_Port2"
        Me.GroupBox_Port2.Size = New System.Drawing.Size(520, 259)
        Me.GroupBox_Port2.TabIndex = 390
        Me.GroupBox_Port2.TabStop = False
        Me.GroupBox_Port2.Text = "第2串口"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(2, 106)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(47, 19)
        Me.Label23.TabIndex = 353
        Me.Label23.Text = "校验"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(459, 80)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(58, 19)
        Me.Label14.TabIndex = 351
        Me.Label14.Text = "ms/次"
        '
        'CheckBox_HEX_Rc2
        '
        Me.CheckBox_HEX_Rc2.AutoSize = True
        Me.CheckBox_HEX_Rc2.Location = New System.Drawing.Point(416, 192)
        Me.CheckBox_HEX_Rc2.Name = "CheckBox_HEX_Rc2"
        Me.CheckBox_HEX_Rc2.Size = New System.Drawing.Size(101, 23)
        Me.CheckBox_HEX_Rc2.TabIndex = 337
        Me.CheckBox_HEX_Rc2.Text = "HEX显示"
        Me.CheckBox_HEX_Rc2.UseVisualStyleBackColor = True
        '
        'Label_Rc2
        '
        Me.Label_Rc2.AutoSize = True
        Me.Label_Rc2.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_Rc2.ForeColor = System.Drawing.Color.Black
        Me.Label_Rc2.Location = New System.Drawing.Point(475, 169)
        Me.Label_Rc2.Name = "Label_Rc2"
        Me.Label_Rc2.Size = New System.Drawing.Size(19, 19)
        Me.Label_Rc2.TabIndex = 352
        Me.Label_Rc2.Text = "0"
        '
        'CheckBox_HEX_Fx2
        '
        Me.CheckBox_HEX_Fx2.AutoSize = True
        Me.CheckBox_HEX_Fx2.Location = New System.Drawing.Point(416, 54)
        Me.CheckBox_HEX_Fx2.Name = "CheckBox_HEX_Fx2"
        Me.CheckBox_HEX_Fx2.Size = New System.Drawing.Size(101, 23)
        Me.CheckBox_HEX_Fx2.TabIndex = 336
        Me.CheckBox_HEX_Fx2.Text = "HEX发送"
        Me.CheckBox_HEX_Fx2.UseVisualStyleBackColor = True
        '
        'Label_Fx2
        '
        Me.Label_Fx2.AutoSize = True
        Me.Label_Fx2.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_Fx2.ForeColor = System.Drawing.Color.Black
        Me.Label_Fx2.Location = New System.Drawing.Point(475, 146)
        Me.Label_Fx2.Name = "Label_Fx2"
        Me.Label_Fx2.Size = New System.Drawing.Size(19, 19)
        Me.Label_Fx2.TabIndex = 351
        Me.Label_Fx2.Text = "0"
        '
        'Button_Port2
        '
        Me.Button_Port2.BackColor = System.Drawing.Color.Red
        Me.Button_Port2.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_Port2.ForeColor = System.Drawing.Color.Black
        Me.Button_Port2.Location = New System.Drawing.Point(425, 24)
        Me.Button_Port2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button_Port2.Name = "Button_Port2"
        Me.Button_Port2.Size = New System.Drawing.Size(89, 29)
        Me.Button_Port2.TabIndex = 334
        Me.Button_Port2.Text = "未打开"
        Me.Button_Port2.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(418, 169)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(66, 19)
        Me.Label15.TabIndex = 350
        Me.Label15.Text = "接收："
        '
        'ComboBox_BaudRate2
        '
        Me.ComboBox_BaudRate2.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox_BaudRate2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_BaudRate2.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_BaudRate2.FormattingEnabled = True
        Me.ComboBox_BaudRate2.Items.AddRange(New Object() {"110", "300", "600", "1200", "2400", "4800", "9600", "19200", "38400", "56000", "57600", "115200", "128000", "256000"})
        Me.ComboBox_BaudRate2.Location = New System.Drawing.Point(116, 25)
        Me.ComboBox_BaudRate2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox_BaudRate2.Name = "ComboBox_BaudRate2"
        Me.ComboBox_BaudRate2.Size = New System.Drawing.Size(102, 27)
        Me.ComboBox_BaudRate2.TabIndex = 334
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(418, 145)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 19)
        Me.Label16.TabIndex = 349
        Me.Label16.Text = "发送："
        '
        'ComboBox_StopBits2
        '
        Me.ComboBox_StopBits2.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox_StopBits2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_StopBits2.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_StopBits2.FormattingEnabled = True
        Me.ComboBox_StopBits2.Items.AddRange(New Object() {"1", "1.5", "2"})
        Me.ComboBox_StopBits2.Location = New System.Drawing.Point(353, 25)
        Me.ComboBox_StopBits2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox_StopBits2.Name = "ComboBox_StopBits2"
        Me.ComboBox_StopBits2.Size = New System.Drawing.Size(59, 27)
        Me.ComboBox_StopBits2.TabIndex = 337
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(55, 62)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(357, 29)
        Me.TextBox2.TabIndex = 290
        '
        'ComboBox_Parity2
        '
        Me.ComboBox_Parity2.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox_Parity2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Parity2.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_Parity2.FormattingEnabled = True
        Me.ComboBox_Parity2.Items.AddRange(New Object() {"None", "Odd", "Even", "Mark", "Space"})
        Me.ComboBox_Parity2.Location = New System.Drawing.Point(266, 25)
        Me.ComboBox_Parity2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox_Parity2.Name = "ComboBox_Parity2"
        Me.ComboBox_Parity2.Size = New System.Drawing.Size(81, 27)
        Me.ComboBox_Parity2.TabIndex = 336
        '
        'TextBox_Fx2
        '
        Me.TextBox_Fx2.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_Fx2.Location = New System.Drawing.Point(55, 101)
        Me.TextBox_Fx2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox_Fx2.Name = "TextBox_Fx2"
        Me.TextBox_Fx2.Size = New System.Drawing.Size(357, 29)
        Me.TextBox_Fx2.TabIndex = 294
        '
        'ComboBox_DataBits2
        '
        Me.ComboBox_DataBits2.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox_DataBits2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_DataBits2.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_DataBits2.FormattingEnabled = True
        Me.ComboBox_DataBits2.Items.AddRange(New Object() {"8", "7", "6"})
        Me.ComboBox_DataBits2.Location = New System.Drawing.Point(224, 25)
        Me.ComboBox_DataBits2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox_DataBits2.Name = "ComboBox_DataBits2"
        Me.ComboBox_DataBits2.Size = New System.Drawing.Size(36, 27)
        Me.ComboBox_DataBits2.TabIndex = 335
        '
        'TextBox_Rc2
        '
        Me.TextBox_Rc2.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_Rc2.Location = New System.Drawing.Point(6, 142)
        Me.TextBox_Rc2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox_Rc2.Multiline = True
        Me.TextBox_Rc2.Name = "TextBox_Rc2"
        Me.TextBox_Rc2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_Rc2.Size = New System.Drawing.Size(406, 102)
        Me.TextBox_Rc2.TabIndex = 304
        '
        'Button_Send2
        '
        Me.Button_Send2.BackColor = System.Drawing.Color.Silver
        Me.Button_Send2.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_Send2.ForeColor = System.Drawing.Color.Black
        Me.Button_Send2.Location = New System.Drawing.Point(416, 110)
        Me.Button_Send2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button_Send2.Name = "Button_Send2"
        Me.Button_Send2.Size = New System.Drawing.Size(101, 29)
        Me.Button_Send2.TabIndex = 305
        Me.Button_Send2.Text = "发送2"
        Me.Button_Send2.UseVisualStyleBackColor = False
        '
        'Button__Clear2
        '
        Me.Button__Clear2.BackColor = System.Drawing.Color.Silver
        Me.Button__Clear2.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button__Clear2.ForeColor = System.Drawing.Color.Black
        Me.Button__Clear2.Location = New System.Drawing.Point(425, 216)
        Me.Button__Clear2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button__Clear2.Name = "Button__Clear2"
        Me.Button__Clear2.Size = New System.Drawing.Size(89, 29)
        Me.Button__Clear2.TabIndex = 306
        Me.Button__Clear2.Text = "清空2"
        Me.Button__Clear2.UseVisualStyleBackColor = False
        '
        'ComboBox_Port2
        '
        Me.ComboBox_Port2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Port2.DropDownWidth = 102
        Me.ComboBox_Port2.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_Port2.FormattingEnabled = True
        Me.ComboBox_Port2.Location = New System.Drawing.Point(6, 25)
        Me.ComboBox_Port2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox_Port2.Name = "ComboBox_Port2"
        Me.ComboBox_Port2.Size = New System.Drawing.Size(104, 27)
        Me.ComboBox_Port2.TabIndex = 316
        '
        'CheckBox_Threading
        '
        Me.CheckBox_Threading.AutoSize = True
        Me.CheckBox_Threading.Checked = True
        Me.CheckBox_Threading.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Threading.ForeColor = System.Drawing.Color.Yellow
        Me.CheckBox_Threading.Location = New System.Drawing.Point(1115, 145)
        Me.CheckBox_Threading.Name = "CheckBox_Threading"
        Me.CheckBox_Threading.Size = New System.Drawing.Size(168, 23)
        Me.CheckBox_Threading.TabIndex = 401
        Me.CheckBox_Threading.Text = "开启多线程模式"
        Me.CheckBox_Threading.UseVisualStyleBackColor = True
        Me.CheckBox_Threading.Visible = False
        '
        'GroupBox_Port3
        '
        Me.GroupBox_Port3.BackColor = System.Drawing.Color.White
        Me.GroupBox_Port3.Controls.Add(Me.TextBox_Delay3)
        Me.GroupBox_Port3.Controls.Add(Me.Label12)
        Me.GroupBox_Port3.Controls.Add(Me.Label17)
        Me.GroupBox_Port3.Controls.Add(Me.Label18)
        Me.GroupBox_Port3.Controls.Add(Me.CheckBox_HEX_Rc3)
        Me.GroupBox_Port3.Controls.Add(Me.Label_Rc3)
        Me.GroupBox_Port3.Controls.Add(Me.CheckBox_HEX_Fx3)
        Me.GroupBox_Port3.Controls.Add(Me.Label_Fx3)
        Me.GroupBox_Port3.Controls.Add(Me.Button_Port3)
        Me.GroupBox_Port3.Controls.Add(Me.Label25)
        Me.GroupBox_Port3.Controls.Add(Me.Label26)
        Me.GroupBox_Port3.Controls.Add(Me.ComboBox_BaudRate3)
        Me.GroupBox_Port3.Controls.Add(Me.ComboBox_StopBits3)
        Me.GroupBox_Port3.Controls.Add(Me.TextBox3)
        Me.GroupBox_Port3.Controls.Add(Me.ComboBox_Parity3)
        Me.GroupBox_Port3.Controls.Add(Me.TextBox_Fx3)
        Me.GroupBox_Port3.Controls.Add(Me.ComboBox_DataBits3)
        Me.GroupBox_Port3.Controls.Add(Me.TextBox_Rc3)
        Me.GroupBox_Port3.Controls.Add(Me.Button_Send3)
        Me.GroupBox_Port3.Controls.Add(Me.Button__Clear3)
        Me.GroupBox_Port3.Controls.Add(Me.ComboBox_Port3)
        Me.GroupBox_Port3.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox_Port3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox_Port3.Location = New System.Drawing.Point(12, 460)
        Me.GroupBox_Port3.Name = "GroupBox_Port3"
        Me.GroupBox_Port3.Size = New System.Drawing.Size(520, 259)
        Me.GroupBox_Port3.TabIndex = 392
        Me.GroupBox_Port3.TabStop = False
        Me.GroupBox_Port3.Text = "第3串口"
        '
        'ComboBox_Parity3
        '
        Me.ComboBox_Parity3.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox_Parity3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Parity3.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_Parity3.FormattingEnabled = True
        Me.ComboBox_Parity3.Items.AddRange(New Object() {"None", "Odd", "Even", "Mark", "Space"})
        Me.ComboBox_Parity3.Location = New System.Drawing.Point(266, 25)
        Me.ComboBox_Parity3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox_Parity3.Name = "ComboBox_Parity3"
        Me.ComboBox_Parity3.Size = New System.Drawing.Size(81, 27)
        Me.ComboBox_Parity3.TabIndex = 340
        '
        'TextBox_Fx3
        '
        Me.TextBox_Fx3.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_Fx3.Location = New System.Drawing.Point(55, 101)
        Me.TextBox_Fx3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox_Fx3.Name = "TextBox_Fx3"
        Me.TextBox_Fx3.Size = New System.Drawing.Size(357, 29)
        Me.TextBox_Fx3.TabIndex = 295
        '
        'ComboBox_DataBits3
        '
        Me.ComboBox_DataBits3.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox_DataBits3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_DataBits3.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_DataBits3.FormattingEnabled = True
        Me.ComboBox_DataBits3.Items.AddRange(New Object() {"8", "7", "6"})
        Me.ComboBox_DataBits3.Location = New System.Drawing.Point(224, 25)
        Me.ComboBox_DataBits3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox_DataBits3.Name = "ComboBox_DataBits3"
        Me.ComboBox_DataBits3.Size = New System.Drawing.Size(36, 27)
        Me.ComboBox_DataBits3.TabIndex = 339
        '
        'TextBox_Rc3
        '
        Me.TextBox_Rc3.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_Rc3.Location = New System.Drawing.Point(6, 142)
        Me.TextBox_Rc3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox_Rc3.Multiline = True
        Me.TextBox_Rc3.Name = "TextBox_Rc3"
        Me.TextBox_Rc3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_Rc3.Size = New System.Drawing.Size(406, 102)
        Me.TextBox_Rc3.TabIndex = 307
        '
        'Button_Send3
        '
        Me.Button_Send3.BackColor = System.Drawing.Color.Silver
        Me.Button_Send3.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_Send3.ForeColor = System.Drawing.Color.Black
        Me.Button_Send3.Location = New System.Drawing.Point(416, 109)
        Me.Button_Send3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button_Send3.Name = "Button_Send3"
        Me.Button_Send3.Size = New System.Drawing.Size(101, 29)
        Me.Button_Send3.TabIndex = 308
        Me.Button_Send3.Text = "发送3"
        Me.Button_Send3.UseVisualStyleBackColor = False
        '
        'Button__Clear3
        '
        Me.Button__Clear3.BackColor = System.Drawing.Color.Silver
        Me.Button__Clear3.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button__Clear3.ForeColor = System.Drawing.Color.Black
        Me.Button__Clear3.Location = New System.Drawing.Point(425, 215)
        Me.Button__Clear3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button__Clear3.Name = "Button__Clear3"
        Me.Button__Clear3.Size = New System.Drawing.Size(89, 29)
        Me.Button__Clear3.TabIndex = 309
        Me.Button__Clear3.Text = "清空3"
        Me.Button__Clear3.UseVisualStyleBackColor = False
        '
        'ComboBox_Port3
        '
        Me.ComboBox_Port3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Port3.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_Port3.FormattingEnabled = True
        Me.ComboBox_Port3.Location = New System.Drawing.Point(6, 25)
        Me.ComboBox_Port3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox_Port3.Name = "ComboBox_Port3"
        Me.ComboBox_Port3.Size = New System.Drawing.Size(104, 27)
        Me.ComboBox_Port3.TabIndex = 318
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(532, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(300, 95)
        Me.Label8.TabIndex = 343
        Me.Label8.Text = "1、点击任意一种进制输入框" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2、开始输入对应数据" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3、" &
    "其它三种进制将自动同步转换"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(1085, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(249, 152)
        Me.Label5.TabIndex = 391
        Me.Label5.Text = "本软件完全免费" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "特别鸣谢大虾小李无私指点" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
    "↓↓↓敬请扫码关注↓↓↓" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "示例科技工作室"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(24, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 19)
        Me.Label3.TabIndex = 336
        Me.Label3.Text = "八进制："
        '
        'GroupBox_Port1
        '
        Me.GroupBox_Port1.BackColor = System.Drawing.Color.White
        Me.GroupBox_Port1.Controls.Add(Me.TextBox_Delay1)
        Me.GroupBox_Port1.Controls.Add(Me.Label19)
        Me.GroupBox_Port1.Controls.Add(Me.Label13)
        Me.GroupBox_Port1.Controls.Add(Me.Label11)
        Me.GroupBox_Port1.Controls.Add(Me.Label_Rc1)
        Me.GroupBox_Port1.Controls.Add(Me.Label_Fx1)
        Me.GroupBox_Port1.Controls.Add(Me.Label10)
        Me.GroupBox_Port1.Controls.Add(Me.Label9)
        Me.GroupBox_Port1.Controls.Add(Me.CheckBox_HEX_Rc1)
        Me.GroupBox_Port1.Controls.Add(Me.CheckBox_HEX_Fx1)
        Me.GroupBox_Port1.Controls.Add(Me.Button_Port1)
        Me.GroupBox_Port1.Controls.Add(Me.ComboBox_BaudRate1)
        Me.GroupBox_Port1.Controls.Add(Me.TextBox1)
        Me.GroupBox_Port1.Controls.Add(Me.TextBox_Fx1)
        Me.GroupBox_Port1.Controls.Add(Me.TextBox_Rc1)
        Me.GroupBox_Port1.Controls.Add(Me.ComboBox_StopBits1)
        Me.GroupBox_Port1.Controls.Add(Me.Button_Send1)
        Me.GroupBox_Port1.Controls.Add(Me.ComboBox_Parity1)
        Me.GroupBox_Port1.Controls.Add(Me.Button__Clear1)
        Me.GroupBox_Port1.Controls.Add(Me.ComboBox_DataBits1)
        Me.GroupBox_Port1.Controls.Add(Me.ComboBox_Port1)
        Me.GroupBox_Port1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox_Port1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox_Port1.Location = New System.Drawing.Point(12, 195)
        Me.GroupBox_Port1.Name = "GroupBox_Port1"
        Me.GroupBox_Port1.Size = New System.Drawing.Size(520, 259)
        Me.GroupBox_Port1.TabIndex = 389
        Me.GroupBox_Port1.TabStop = False
        Me.GroupBox_Port1.Text = "第1串口"
        '
        'TextBox_Delay1
        '
        Me.TextBox_Delay1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_Delay1.Location = New System.Drawing.Point(418, 77)
        Me.TextBox_Delay1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox_Delay1.Name = "TextBox_Delay1"
        Me.TextBox_Delay1.Size = New System.Drawing.Size(45, 29)
        Me.TextBox_Delay1.TabIndex = 352
        Me.TextBox_Delay1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(2, 106)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(47, 19)
        Me.Label19.TabIndex = 351
        Me.Label19.Text = "校验"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(2, 69)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 19)
        Me.Label11.TabIndex = 348
        Me.Label11.Text = "输入"
        '
        'Label_Rc1
        '
        Me.Label_Rc1.AutoSize = True
        Me.Label_Rc1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_Rc1.ForeColor = System.Drawing.Color.Black
        Me.Label_Rc1.Location = New System.Drawing.Point(475, 169)
        Me.Label_Rc1.Name = "Label_Rc1"
        Me.Label_Rc1.Size = New System.Drawing.Size(19, 19)
        Me.Label_Rc1.TabIndex = 347
        Me.Label_Rc1.Text = "0"
        '
        'Label_Fx1
        '
        Me.Label_Fx1.AutoSize = True
        Me.Label_Fx1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_Fx1.ForeColor = System.Drawing.Color.Black
        Me.Label_Fx1.Location = New System.Drawing.Point(475, 146)
        Me.Label_Fx1.Name = "Label_Fx1"
        Me.Label_Fx1.Size = New System.Drawing.Size(19, 19)
        Me.Label_Fx1.TabIndex = 346
        Me.Label_Fx1.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(418, 169)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 19)
        Me.Label10.TabIndex = 345
        Me.Label10.Text = "接收："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(418, 146)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 19)
        Me.Label9.TabIndex = 344
        Me.Label9.Text = "发送："
        '
        'CheckBox_HEX_Rc1
        '
        Me.CheckBox_HEX_Rc1.AutoSize = True
        Me.CheckBox_HEX_Rc1.Location = New System.Drawing.Point(416, 192)
        Me.CheckBox_HEX_Rc1.Name = "CheckBox_HEX_Rc1"
        Me.CheckBox_HEX_Rc1.Size = New System.Drawing.Size(101, 23)
        Me.CheckBox_HEX_Rc1.TabIndex = 335
        Me.CheckBox_HEX_Rc1.Text = "HEX显示"
        Me.CheckBox_HEX_Rc1.UseVisualStyleBackColor = True
        '
        'CheckBox_HEX_Fx1
        '
        Me.CheckBox_HEX_Fx1.AutoSize = True
        Me.CheckBox_HEX_Fx1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox_HEX_Fx1.Location = New System.Drawing.Point(416, 54)
        Me.CheckBox_HEX_Fx1.Name = "CheckBox_HEX_Fx1"
        Me.CheckBox_HEX_Fx1.Size = New System.Drawing.Size(101, 23)
        Me.CheckBox_HEX_Fx1.TabIndex = 334
        Me.CheckBox_HEX_Fx1.Text = "HEX发送"
        Me.CheckBox_HEX_Fx1.UseVisualStyleBackColor = True
        '
        'Button_Port1
        '
        Me.Button_Port1.BackColor = System.Drawing.Color.Silver
        Me.Button_Port1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_Port1.ForeColor = System.Drawing.Color.Black
        Me.Button_Port1.Location = New System.Drawing.Point(425, 23)
        Me.Button_Port1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button_Port1.Name = "Button_Port1"
        Me.Button_Port1.Size = New System.Drawing.Size(89, 29)
        Me.Button_Port1.TabIndex = 333
        Me.Button_Port1.Text = "未打开"
        Me.Button_Port1.UseVisualStyleBackColor = False
        '
        'ComboBox_BaudRate1
        '
        Me.ComboBox_BaudRate1.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox_BaudRate1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_BaudRate1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_BaudRate1.FormattingEnabled = True
        Me.ComboBox_BaudRate1.Items.AddRange(New Object() {"110", "300", "600", "1200", "2400", "4800", "9600", "19200", "38400", "56000", "57600", "115200", "128000", "256000"})
        Me.ComboBox_BaudRate1.Location = New System.Drawing.Point(116, 25)
        Me.ComboBox_BaudRate1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox_BaudRate1.Name = "ComboBox_BaudRate1"
        Me.ComboBox_BaudRate1.Size = New System.Drawing.Size(102, 27)
        Me.ComboBox_BaudRate1.TabIndex = 329
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(55, 62)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(357, 29)
        Me.TextBox1.TabIndex = 289
        '
        'TextBox_Fx1
        '
        Me.TextBox_Fx1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_Fx1.Location = New System.Drawing.Point(55, 101)
        Me.TextBox_Fx1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox_Fx1.Name = "TextBox_Fx1"
        Me.TextBox_Fx1.Size = New System.Drawing.Size(357, 29)
        Me.TextBox_Fx1.TabIndex = 293
        '
        'TextBox_Rc1
        '
        Me.TextBox_Rc1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_Rc1.Location = New System.Drawing.Point(6, 142)
        Me.TextBox_Rc1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox_Rc1.Multiline = True
        Me.TextBox_Rc1.Name = "TextBox_Rc1"
        Me.TextBox_Rc1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_Rc1.Size = New System.Drawing.Size(406, 102)
        Me.TextBox_Rc1.TabIndex = 301
        '
        'ComboBox_StopBits1
        '
        Me.ComboBox_StopBits1.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox_StopBits1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_StopBits1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_StopBits1.FormattingEnabled = True
        Me.ComboBox_StopBits1.Items.AddRange(New Object() {"1", "1.5", "2"})
        Me.ComboBox_StopBits1.Location = New System.Drawing.Point(353, 25)
        Me.ComboBox_StopBits1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox_StopBits1.Name = "ComboBox_StopBits1"
        Me.ComboBox_StopBits1.Size = New System.Drawing.Size(59, 27)
        Me.ComboBox_StopBits1.TabIndex = 332
        '
        'Button_Send1
        '
        Me.Button_Send1.BackColor = System.Drawing.Color.Silver
        Me.Button_Send1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_Send1.ForeColor = System.Drawing.Color.Black
        Me.Button_Send1.Location = New System.Drawing.Point(416, 111)
        Me.Button_Send1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button_Send1.Name = "Button_Send1"
        Me.Button_Send1.Size = New System.Drawing.Size(101, 29)
        Me.Button_Send1.TabIndex = 302
        Me.Button_Send1.Text = "发送1"
        Me.Button_Send1.UseVisualStyleBackColor = False
        '
        'ComboBox_Parity1
        '
        Me.ComboBox_Parity1.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox_Parity1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Parity1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_Parity1.FormattingEnabled = True
        Me.ComboBox_Parity1.Items.AddRange(New Object() {"None", "Odd", "Even", "Mark", "Space"})
        Me.ComboBox_Parity1.Location = New System.Drawing.Point(266, 25)
        Me.ComboBox_Parity1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox_Parity1.Name = "ComboBox_Parity1"
        Me.ComboBox_Parity1.Size = New System.Drawing.Size(81, 27)
        Me.ComboBox_Parity1.TabIndex = 331
        '
        'Button__Clear1
        '
        Me.Button__Clear1.BackColor = System.Drawing.Color.Silver
        Me.Button__Clear1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button__Clear1.ForeColor = System.Drawing.Color.Black
        Me.Button__Clear1.Location = New System.Drawing.Point(425, 216)
        Me.Button__Clear1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button__Clear1.Name = "Button__Clear1"
        Me.Button__Clear1.Size = New System.Drawing.Size(89, 29)
        Me.Button__Clear1.TabIndex = 303
        Me.Button__Clear1.Text = "清空1"
        Me.Button__Clear1.UseVisualStyleBackColor = False
        '
        'ComboBox_DataBits1
        '
        Me.ComboBox_DataBits1.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox_DataBits1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_DataBits1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_DataBits1.FormattingEnabled = True
        Me.ComboBox_DataBits1.Items.AddRange(New Object() {"8", "7", "6"})
        Me.ComboBox_DataBits1.Location = New System.Drawing.Point(224, 25)
        Me.ComboBox_DataBits1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox_DataBits1.Name = "ComboBox_DataBits1"
        Me.ComboBox_DataBits1.Size = New System.Drawing.Size(36, 27)
        Me.ComboBox_DataBits1.TabIndex = 330
        '
        'ComboBox_Port1
        '
        Me.ComboBox_Port1.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox_Port1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Port1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_Port1.FormattingEnabled = True
        Me.ComboBox_Port1.Location = New System.Drawing.Point(6, 25)
        Me.ComboBox_Port1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox_Port1.Name = "ComboBox_Port1"
        Me.ComboBox_Port1.Size = New System.Drawing.Size(104, 27)
        Me.ComboBox_Port1.TabIndex = 314
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(24, 134)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 19)
        Me.Label4.TabIndex = 334
        Me.Label4.Text = "二进制："
        '
        'OpenAll
        '
        Me.OpenAll.BackColor = System.Drawing.Color.Lime
        Me.OpenAll.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.OpenAll.ForeColor = System.Drawing.Color.Black
        Me.OpenAll.Location = New System.Drawing.Point(128, 61)
        Me.OpenAll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.OpenAll.Name = "OpenAll"
        Me.OpenAll.Size = New System.Drawing.Size(69, 53)
        Me.OpenAll.TabIndex = 386
        Me.OpenAll.Text = "全部打开"
        Me.OpenAll.UseVisualStyleBackColor = False
        '
        'TextBox_OCT
        '
        Me.TextBox_OCT.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_OCT.Location = New System.Drawing.Point(114, 95)
        Me.TextBox_OCT.Name = "TextBox_OCT"
        Me.TextBox_OCT.Size = New System.Drawing.Size(400, 29)
        Me.TextBox_OCT.TabIndex = 335
        '
        'TextBox_BIN
        '
        Me.TextBox_BIN.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_BIN.Location = New System.Drawing.Point(114, 131)
        Me.TextBox_BIN.Name = "TextBox_BIN"
        Me.TextBox_BIN.Size = New System.Drawing.Size(718, 29)
        Me.TextBox_BIN.TabIndex = 333
        '
        'GroupBox_System
        '
        Me.GroupBox_System.BackColor = System.Drawing.Color.Black
        Me.GroupBox_System.Controls.Add(Me.Label8)
        Me.GroupBox_System.Controls.Add(Me.Label3)
        Me.GroupBox_System.Controls.Add(Me.TextBox_OCT)
        Me.GroupBox_System.Controls.Add(Me.Label4)
        Me.GroupBox_System.Controls.Add(Me.TextBox_BIN)
        Me.GroupBox_System.Controls.Add(Me.Label2)
        Me.GroupBox_System.Controls.Add(Me.Label1)
        Me.GroupBox_System.Controls.Add(Me.TextBox_DEC)
        Me.GroupBox_System.Controls.Add(Me.TextBox_HEX)
        Me.GroupBox_System.ForeColor = System.Drawing.Color.White
        Me.GroupBox_System.Location = New System.Drawing.Point(212, 12)
        Me.GroupBox_System.Name = "GroupBox_System"
        Me.GroupBox_System.Size = New System.Drawing.Size(852, 172)
        Me.GroupBox_System.TabIndex = 388
        Me.GroupBox_System.TabStop = False
        Me.GroupBox_System.Text = "进制转换"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(24, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 19)
        Me.Label2.TabIndex = 332
        Me.Label2.Text = "十进制："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(5, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 19)
        Me.Label1.TabIndex = 331
        Me.Label1.Text = "十六进制："
        '
        'TextBox_DEC
        '
        Me.TextBox_DEC.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_DEC.Location = New System.Drawing.Point(115, 59)
        Me.TextBox_DEC.Name = "TextBox_DEC"
        Me.TextBox_DEC.Size = New System.Drawing.Size(399, 29)
        Me.TextBox_DEC.TabIndex = 330
        '
        'TextBox_HEX
        '
        Me.TextBox_HEX.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_HEX.Location = New System.Drawing.Point(115, 23)
        Me.TextBox_HEX.Name = "TextBox_HEX"
        Me.TextBox_HEX.Size = New System.Drawing.Size(399, 29)
        Me.TextBox_HEX.TabIndex = 329
        '
        'List_COM
        '
        Me.List_COM.BackColor = System.Drawing.Color.White
        Me.List_COM.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.List_COM.ForeColor = System.Drawing.Color.Black
        Me.List_COM.FormattingEnabled = True
        Me.List_COM.ItemHeight = 21
        Me.List_COM.Location = New System.Drawing.Point(12, 33)
        Me.List_COM.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.List_COM.Name = "List_COM"
        Me.List_COM.Size = New System.Drawing.Size(100, 151)
        Me.List_COM.TabIndex = 387
        '
        'Button_List
        '
        Me.Button_List.BackColor = System.Drawing.Color.White
        Me.Button_List.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_List.ForeColor = System.Drawing.Color.Black
        Me.Button_List.Location = New System.Drawing.Point(128, 12)
        Me.Button_List.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button_List.Name = "Button_List"
        Me.Button_List.Size = New System.Drawing.Size(69, 31)
        Me.Button_List.TabIndex = 398
        Me.Button_List.Text = "刷新"
        Me.Button_List.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(459, 79)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(58, 19)
        Me.Label24.TabIndex = 363
        Me.Label24.Text = "ms/次"
        '
        'Button_Updata
        '
        Me.Button_Updata.BackColor = System.Drawing.Color.Lime
        Me.Button_Updata.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_Updata.ForeColor = System.Drawing.Color.Black
        Me.Button_Updata.Location = New System.Drawing.Point(1100, 675)
        Me.Button_Updata.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button_Updata.Name = "Button_Updata"
        Me.Button_Updata.Size = New System.Drawing.Size(218, 44)
        Me.Button_Updata.TabIndex = 399
        Me.Button_Updata.Text = "检查更新"
        Me.Button_Updata.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1080, 196)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(258, 258)
        Me.PictureBox1.TabIndex = 394
        Me.PictureBox1.TabStop = False
        '
        'CheckBox_HEX_Rc4
        '
        Me.CheckBox_HEX_Rc4.AutoSize = True
        Me.CheckBox_HEX_Rc4.Location = New System.Drawing.Point(416, 191)
        Me.CheckBox_HEX_Rc4.Name = "CheckBox_HEX_Rc4"
        Me.CheckBox_HEX_Rc4.Size = New System.Drawing.Size(101, 23)
        Me.CheckBox_HEX_Rc4.TabIndex = 343
        Me.CheckBox_HEX_Rc4.Text = "HEX显示"
        Me.CheckBox_HEX_Rc4.UseVisualStyleBackColor = True
        '
        'Label_Rc4
        '
        Me.Label_Rc4.AutoSize = True
        Me.Label_Rc4.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_Rc4.ForeColor = System.Drawing.Color.Black
        Me.Label_Rc4.Location = New System.Drawing.Point(475, 168)
        Me.Label_Rc4.Name = "Label_Rc4"
        Me.Label_Rc4.Size = New System.Drawing.Size(19, 19)
        Me.Label_Rc4.TabIndex = 357
        Me.Label_Rc4.Text = "0"
        '
        'Label_Fx4
        '
        Me.Label_Fx4.AutoSize = True
        Me.Label_Fx4.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_Fx4.ForeColor = System.Drawing.Color.Black
        Me.Label_Fx4.Location = New System.Drawing.Point(475, 144)
        Me.Label_Fx4.Name = "Label_Fx4"
        Me.Label_Fx4.Size = New System.Drawing.Size(19, 19)
        Me.Label_Fx4.TabIndex = 356
        Me.Label_Fx4.Text = "0"
        '
        'Button_Port4
        '
        Me.Button_Port4.BackColor = System.Drawing.Color.Red
        Me.Button_Port4.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_Port4.ForeColor = System.Drawing.Color.Black
        Me.Button_Port4.Location = New System.Drawing.Point(425, 24)
        Me.Button_Port4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button_Port4.Name = "Button_Port4"
        Me.Button_Port4.Size = New System.Drawing.Size(89, 29)
        Me.Button_Port4.TabIndex = 342
        Me.Button_Port4.Text = "未打开"
        Me.Button_Port4.UseVisualStyleBackColor = False
        '
        'CheckBox_HEX_Fx4
        '
        Me.CheckBox_HEX_Fx4.AutoSize = True
        Me.CheckBox_HEX_Fx4.Location = New System.Drawing.Point(416, 53)
        Me.CheckBox_HEX_Fx4.Name = "CheckBox_HEX_Fx4"
        Me.CheckBox_HEX_Fx4.Size = New System.Drawing.Size(101, 23)
        Me.CheckBox_HEX_Fx4.TabIndex = 342
        Me.CheckBox_HEX_Fx4.Text = "HEX发送"
        Me.CheckBox_HEX_Fx4.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(418, 168)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(66, 19)
        Me.Label20.TabIndex = 355
        Me.Label20.Text = "接收："
        '
        'CloseAll
        '
        Me.CloseAll.BackColor = System.Drawing.Color.Red
        Me.CloseAll.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CloseAll.ForeColor = System.Drawing.Color.Black
        Me.CloseAll.Location = New System.Drawing.Point(128, 131)
        Me.CloseAll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CloseAll.Name = "CloseAll"
        Me.CloseAll.Size = New System.Drawing.Size(69, 53)
        Me.CloseAll.TabIndex = 397
        Me.CloseAll.Text = "全部关闭"
        Me.CloseAll.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(418, 144)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(66, 19)
        Me.Label21.TabIndex = 354
        Me.Label21.Text = "发送："
        '
        'ComboBox_StopBits4
        '
        Me.ComboBox_StopBits4.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox_StopBits4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_StopBits4.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_StopBits4.FormattingEnabled = True
        Me.ComboBox_StopBits4.Items.AddRange(New Object() {"1", "1.5", "2"})
        Me.ComboBox_StopBits4.Location = New System.Drawing.Point(353, 25)
        Me.ComboBox_StopBits4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox_StopBits4.Name = "ComboBox_StopBits4"
        Me.ComboBox_StopBits4.Size = New System.Drawing.Size(59, 27)
        Me.ComboBox_StopBits4.TabIndex = 345
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(55, 62)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(357, 29)
        Me.TextBox4.TabIndex = 292
        '
        'ComboBox_BaudRate4
        '
        Me.ComboBox_BaudRate4.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox_BaudRate4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_BaudRate4.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_BaudRate4.FormattingEnabled = True
        Me.ComboBox_BaudRate4.Items.AddRange(New Object() {"110", "300", "600", "1200", "2400", "4800", "9600", "19200", "38400", "56000", "57600", "115200", "128000", "256000"})
        Me.ComboBox_BaudRate4.Location = New System.Drawing.Point(116, 25)
        Me.ComboBox_BaudRate4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox_BaudRate4.Name = "ComboBox_BaudRate4"
        Me.ComboBox_BaudRate4.Size = New System.Drawing.Size(102, 27)
        Me.ComboBox_BaudRate4.TabIndex = 342
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(12, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 19)
        Me.Label7.TabIndex = 396
        Me.Label7.Text = "本机串口"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Yellow
        Me.Label6.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(1082, 470)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(252, 126)
        Me.Label6.TabIndex = 395
        Me.Label6.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "！！！警告！！！" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "使用本软件禁止连接负载" & Global.Microsoft.VisualBasic.ChrW(13) &
    Global.Microsoft.VisualBasic.ChrW(10) & "若操作失误可能引发事故" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox_Parity4
        '
        Me.ComboBox_Parity4.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox_Parity4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Parity4.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_Parity4.FormattingEnabled = True
        Me.ComboBox_Parity4.Items.AddRange(New Object() {"None", "Odd", "Even", "Mark", "Space"})
        Me.ComboBox_Parity4.Location = New System.Drawing.Point(266, 25)
        Me.ComboBox_Parity4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox_Parity4.Name = "ComboBox_Parity4"
        Me.ComboBox_Parity4.Size = New System.Drawing.Size(81, 27)
        Me.ComboBox_Parity4.TabIndex = 344
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(2, 69)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(47, 19)
        Me.Label28.TabIndex = 367
        Me.Label28.Text = "输入"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(2, 106)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(47, 19)
        Me.Label22.TabIndex = 368
        Me.Label22.Text = "校验"
        '
        'TextBox_Delay4
        '
        Me.TextBox_Delay4.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_Delay4.Location = New System.Drawing.Point(416, 76)
        Me.TextBox_Delay4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox_Delay4.Name = "TextBox_Delay4"
        Me.TextBox_Delay4.Size = New System.Drawing.Size(45, 29)
        Me.TextBox_Delay4.TabIndex = 369
        Me.TextBox_Delay4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox_Port4
        '
        Me.GroupBox_Port4.BackColor = System.Drawing.Color.White
        Me.GroupBox_Port4.Controls.Add(Me.TextBox_Delay4)
        Me.GroupBox_Port4.Controls.Add(Me.Label22)
        Me.GroupBox_Port4.Controls.Add(Me.Label28)
        Me.GroupBox_Port4.Controls.Add(Me.Label24)
        Me.GroupBox_Port4.Controls.Add(Me.CheckBox_HEX_Rc4)
        Me.GroupBox_Port4.Controls.Add(Me.Label_Rc4)
        Me.GroupBox_Port4.Controls.Add(Me.CheckBox_HEX_Fx4)
        Me.GroupBox_Port4.Controls.Add(Me.Label_Fx4)
        Me.GroupBox_Port4.Controls.Add(Me.Button_Port4)
        Me.GroupBox_Port4.Controls.Add(Me.Label20)
        Me.GroupBox_Port4.Controls.Add(Me.Label21)
        Me.GroupBox_Port4.Controls.Add(Me.ComboBox_BaudRate4)
        Me.GroupBox_Port4.Controls.Add(Me.ComboBox_StopBits4)
        Me.GroupBox_Port4.Controls.Add(Me.TextBox4)
        Me.GroupBox_Port4.Controls.Add(Me.ComboBox_Parity4)
        Me.GroupBox_Port4.Controls.Add(Me.TextBox_Fx4)
        Me.GroupBox_Port4.Controls.Add(Me.ComboBox_DataBits4)
        Me.GroupBox_Port4.Controls.Add(Me.Button_Send4)
        Me.GroupBox_Port4.Controls.Add(Me.TextBox_Rc4)
        Me.GroupBox_Port4.Controls.Add(Me.ComboBox_Port4)
        Me.GroupBox_Port4.Controls.Add(Me.Button__Clear4)
        Me.GroupBox_Port4.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox_Port4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox_Port4.Location = New System.Drawing.Point(544, 460)
        Me.GroupBox_Port4.Name = "GroupBox_Port4"
        Me.GroupBox_Port4.Size = New System.Drawing.Size(520, 259)
        Me.GroupBox_Port4.TabIndex = 393
        Me.GroupBox_Port4.TabStop = False
        Me.GroupBox_Port4.Text = "第4串口"
        '
        'TextBox_Fx4
        '
        Me.TextBox_Fx4.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_Fx4.Location = New System.Drawing.Point(55, 101)
        Me.TextBox_Fx4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox_Fx4.Name = "TextBox_Fx4"
        Me.TextBox_Fx4.Size = New System.Drawing.Size(357, 29)
        Me.TextBox_Fx4.TabIndex = 296
        '
        'ComboBox_DataBits4
        '
        Me.ComboBox_DataBits4.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox_DataBits4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_DataBits4.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_DataBits4.FormattingEnabled = True
        Me.ComboBox_DataBits4.Items.AddRange(New Object() {"8", "7", "6"})
        Me.ComboBox_DataBits4.Location = New System.Drawing.Point(224, 25)
        Me.ComboBox_DataBits4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox_DataBits4.Name = "ComboBox_DataBits4"
        Me.ComboBox_DataBits4.Size = New System.Drawing.Size(36, 27)
        Me.ComboBox_DataBits4.TabIndex = 343
        '
        'Button_Send4
        '
        Me.Button_Send4.BackColor = System.Drawing.Color.Silver
        Me.Button_Send4.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_Send4.ForeColor = System.Drawing.Color.Black
        Me.Button_Send4.Location = New System.Drawing.Point(416, 109)
        Me.Button_Send4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button_Send4.Name = "Button_Send4"
        Me.Button_Send4.Size = New System.Drawing.Size(101, 29)
        Me.Button_Send4.TabIndex = 311
        Me.Button_Send4.Text = "发送4"
        Me.Button_Send4.UseVisualStyleBackColor = False
        '
        'TextBox_Rc4
        '
        Me.TextBox_Rc4.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_Rc4.Location = New System.Drawing.Point(6, 142)
        Me.TextBox_Rc4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox_Rc4.Multiline = True
        Me.TextBox_Rc4.Name = "TextBox_Rc4"
        Me.TextBox_Rc4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_Rc4.Size = New System.Drawing.Size(406, 102)
        Me.TextBox_Rc4.TabIndex = 310
        '
        'ComboBox_Port4
        '
        Me.ComboBox_Port4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Port4.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_Port4.FormattingEnabled = True
        Me.ComboBox_Port4.Location = New System.Drawing.Point(6, 25)
        Me.ComboBox_Port4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox_Port4.Name = "ComboBox_Port4"
        Me.ComboBox_Port4.Size = New System.Drawing.Size(104, 27)
        Me.ComboBox_Port4.TabIndex = 320
        '
        'Button__Clear4
        '
        Me.Button__Clear4.BackColor = System.Drawing.Color.Silver
        Me.Button__Clear4.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button__Clear4.ForeColor = System.Drawing.Color.Black
        Me.Button__Clear4.Location = New System.Drawing.Point(425, 215)
        Me.Button__Clear4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button__Clear4.Name = "Button__Clear4"
        Me.Button__Clear4.Size = New System.Drawing.Size(89, 29)
        Me.Button__Clear4.TabIndex = 312
        Me.Button__Clear4.Text = "清空4"
        Me.Button__Clear4.UseVisualStyleBackColor = False
        '
        'Button_UnReg
        '
        Me.Button_UnReg.BackColor = System.Drawing.Color.Red
        Me.Button_UnReg.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_UnReg.ForeColor = System.Drawing.Color.White
        Me.Button_UnReg.Location = New System.Drawing.Point(1100, 613)
        Me.Button_UnReg.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button_UnReg.Name = "Button_UnReg"
        Me.Button_UnReg.Size = New System.Drawing.Size(218, 47)
        Me.Button_UnReg.TabIndex = 400
        Me.Button_UnReg.Text = "清除注册信息并退出"
        Me.Button_UnReg.UseVisualStyleBackColor = False
        '
        'Label_Stop
        '
        Me.Label_Stop.AutoSize = True
        Me.Label_Stop.Font = New System.Drawing.Font("宋体", 36.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_Stop.ForeColor = System.Drawing.Color.Red
        Me.Label_Stop.Location = New System.Drawing.Point(1078, 26)
        Me.Label_Stop.Name = "Label_Stop"
        Me.Label_Stop.Size = New System.Drawing.Size(265, 96)
        Me.Label_Stop.TabIndex = 385
        Me.Label_Stop.Text = "正在停止" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "请稍候……"
        Me.Label_Stop.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1350, 730)
        Me.Controls.Add(Me.Label_Stop)
        Me.Controls.Add(Me.GroupBox_Port2)
        Me.Controls.Add(Me.CheckBox_Threading)
        Me.Controls.Add(Me.GroupBox_Port3)
        Me.Controls.Add(Me.GroupBox_Port1)
        Me.Controls.Add(Me.OpenAll)
        Me.Controls.Add(Me.GroupBox_System)
        Me.Controls.Add(Me.List_COM)
        Me.Controls.Add(Me.Button_List)
        Me.Controls.Add(Me.Button_Updata)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.CloseAll)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox_Port4)
        Me.Controls.Add(Me.Button_UnReg)
        Me.Controls.Add(Me.Label5)
        Me.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.GroupBox_Port2.ResumeLayout(False)
        Me.GroupBox_Port2.PerformLayout()
        Me.GroupBox_Port3.ResumeLayout(False)
        Me.GroupBox_Port3.PerformLayout()
        Me.GroupBox_Port1.ResumeLayout(False)
        Me.GroupBox_Port1.PerformLayout()
        Me.GroupBox_System.ResumeLayout(False)
        Me.GroupBox_System.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Port4.ResumeLayout(False)
        Me.GroupBox_Port4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBox_Delay3 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_HEX_Rc3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Rc3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_HEX_Fx3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Fx3 As System.Windows.Forms.Label
    Friend WithEvents Button_Port3 As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_BaudRate3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_StopBits3 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_Delay2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Port2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_HEX_Rc2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Rc2 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_HEX_Fx2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Fx2 As System.Windows.Forms.Label
    Friend WithEvents Button_Port2 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_BaudRate2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_StopBits2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox_Parity2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_Fx2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox_DataBits2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_Rc2 As System.Windows.Forms.TextBox
    Friend WithEvents Button_Send2 As System.Windows.Forms.Button
    Friend WithEvents Button__Clear2 As System.Windows.Forms.Button
    Friend WithEvents ComboBox_Port2 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox_Threading As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox_Port3 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox_Parity3 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_Fx3 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox_DataBits3 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_Rc3 As System.Windows.Forms.TextBox
    Friend WithEvents Button_Send3 As System.Windows.Forms.Button
    Friend WithEvents Button__Clear3 As System.Windows.Forms.Button
    Friend WithEvents ComboBox_Port3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Port1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_Delay1 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label_Rc1 As System.Windows.Forms.Label
    Friend WithEvents Label_Fx1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_HEX_Rc1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_HEX_Fx1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button_Port1 As System.Windows.Forms.Button
    Friend WithEvents ComboBox_BaudRate1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Fx1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Rc1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox_StopBits1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button_Send1 As System.Windows.Forms.Button
    Friend WithEvents ComboBox_Parity1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button__Clear1 As System.Windows.Forms.Button
    Friend WithEvents ComboBox_DataBits1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Port1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents OpenAll As System.Windows.Forms.Button
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents TextBox_OCT As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_BIN As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_System As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_DEC As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_HEX As System.Windows.Forms.TextBox
    Friend WithEvents List_COM As System.Windows.Forms.ListBox
    Friend WithEvents Button_List As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Button_Updata As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox_HEX_Rc4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Rc4 As System.Windows.Forms.Label
    Friend WithEvents Label_Fx4 As System.Windows.Forms.Label
    Friend WithEvents Button_Port4 As System.Windows.Forms.Button
    Friend WithEvents CheckBox_HEX_Fx4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents CloseAll As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_StopBits4 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox_BaudRate4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Parity4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents SerialPort3 As System.IO.Ports.SerialPort
    Friend WithEvents SerialPort2 As System.IO.Ports.SerialPort
    Friend WithEvents TextBox_Delay4 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_Port4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_Fx4 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox_DataBits4 As System.Windows.Forms.ComboBox
End Class
