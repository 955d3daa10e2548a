Partial Class Form1
    Inherits System.Windows.Forms.Form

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
