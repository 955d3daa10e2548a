Imports Xunit

''' <summary>
''' Keys appends at the caret after the box's existing text, so each keystroke goes through the
''' box's own handling. A leading zero does not survive: 012 reads back as 12, and 12 in hex is C.
''' </summary>
Public Class ConverterTests
    <Fact>
    Public Sub J11_HexTypedFillsTheOtherThreeBases()
        Run.Program(
            Sub(run)
                run.Keys(run.Main.TextBox_DEC, "012")
                Assert.Equal("12", run.Main.TextBox_DEC.Text)
                Assert.Equal("C", run.Main.TextBox_HEX.Text)
                ' Lowercase hex comes back uppercased, and the other three bases follow from its
                ' value: FF is 255, which is 377 in octal and eight ones in binary.
                run.Type(run.Main.TextBox_HEX, "ff")
                Assert.Equal("FF", run.Main.TextBox_HEX.Text)
                Assert.Equal("255", run.Main.TextBox_DEC.Text)
                Assert.Equal("377", run.Main.TextBox_OCT.Text)
                Assert.Equal("11111111", run.Main.TextBox_BIN.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Converter_BadInputGivesItsMessage_AndLeavesTheBoxesUsable()
        Run.Program(
            Sub(run)
                ' The digit 2 is not binary, so the conversion fails. The wait lets Run's Answerer
                ' timer take the message box text before it is checked.
                run.Type(run.Main.TextBox_BIN, "102")
                run.Wait(200)
                Assert.StartsWith("输入数据错误！", run.Messages.Last())
                ' After the failure, the other three boxes must still accept input.
                Assert.True(run.Main.TextBox_HEX.Enabled And run.Main.TextBox_DEC.Enabled And run.Main.TextBox_OCT.Enabled)
            End Sub)
    End Sub
End Class
