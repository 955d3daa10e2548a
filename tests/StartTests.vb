Imports Xunit

Public Class StartTests
    <Fact>
    Public Sub J1_FirstRunWritesDefaults_LaterRunBringsSettingsBack()
        Run.Program(
            Sub(run)
                ' The window title starts with the program name and its version.
                Assert.StartsWith("君控串口助手20190501", run.Main.Text)
                Assert.StartsWith("检测本机第一次运行本软件", run.Messages.Single())
                ' A first run writes defaults to the settings key: the baud rate as list index 6
                ' and the threading option as the string True.
                Assert.Equal(6, Run.Saved.GetValue("BaudRate1"))
                Assert.Equal("True", Run.Saved.GetValue("Threading"))
                ' These changes get no save step here, yet the next start must show them, so the
                ' program stores them on its own.
                run.Main.ComboBox_BaudRate2.SelectedIndex = 11
                run.Main.CheckBox_HEX_Fx3.Checked = False
                run.Main.TextBox3.Text = "hello"
                run.Main.TextBox_Fx3.Text = "hello world"
            End Sub, firstRun:=True)
        Run.Program(
            Sub(run)
                ' This time there is no first-run message, and the stored index 11 of the baud
                ' list comes back as 115200.
                Assert.Empty(run.Messages)
                Assert.Equal("115200", run.Main.ComboBox_BaudRate2.Text)
                Assert.False(run.Main.CheckBox_HEX_Fx3.Checked)
                Assert.Equal("hello", run.Main.TextBox3.Text)
                Assert.Equal("hello world", run.Main.TextBox_Fx3.Text)
            End Sub)
    End Sub
End Class
