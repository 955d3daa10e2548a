Imports Xunit

Public Class CrcTests
    <Fact>
    Public Sub J6_HexInputGetsModbusCrcLowByteFirst()
        Run.Program(
            Sub(run)
                ' Only the data bytes are typed. The Fx box shows them with a two-byte Modbus CRC
                ' appended, low byte first: a CRC value of 0x0A84 here shows as 84 0A.
                run.Type(run.Main.TextBox1, "01 03 00 00 00 01")
                Assert.Equal("01 03 00 00 00 01 84 0A", run.Main.TextBox_Fx1.Text)
                ' A first run starts with no settings key, so text1 holding this text proves the
                ' typed box was stored as typed.
                Assert.Equal("01 03 00 00 00 01", Run.Saved.GetValue("text1"))
            End Sub, firstRun:=True)
    End Sub

    <Fact>
    Public Sub Crc_BlankAndOneCharacterGiveNothing_NonHexCharacterEndsTheRun()
        Run.Program(
            Sub(run)
                ' The hex run stops at G, so the CRC covers only 01 03, yet it is appended after
                ' the whole typed text.
                run.Type(run.Main.TextBox2, "01 03 0G")
                Assert.Equal("01 03 0G 40 21", run.Main.TextBox_Fx2.Text)
                ' A single character gives an empty result rather than a CRC. So does a lone space
                ' typed over a box that had content.
                run.Type(run.Main.TextBox2, "1")
                Assert.Equal("", run.Main.TextBox_Fx2.Text)
                run.Type(run.Main.TextBox2, "01")
                run.Type(run.Main.TextBox2, " ")
                Assert.Equal("", run.Main.TextBox_Fx2.Text)
            End Sub, firstRun:=True)
    End Sub
End Class
