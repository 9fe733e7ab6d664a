Imports Xunit

Public Class OutputTests
    Private Const Cleared As String = "00 00 00 00 00 00 00 00"

    ''' <summary>
    ''' Fills both 32-bit boxes, writes all eight bytes and returns the pin file of the given board,
    ''' which defaults to PD5306P-0.
    ''' </summary>
    Private Shared Function Write8(ByVal ui As Screen, ByVal data1 As String, ByVal data2 As String, Optional ByVal board As String = "PD5306P-0") As String
        ui.Form.Data_8Byte(0).Text = data1
        ui.Form.Data_8Byte(1).Text = data2
        Assert.Empty(ui.Click(ui.Form.Cmd_Out_8Byte))
        Return Screen.Out(board)
    End Function

    <Fact>
    Public Sub EachModelOpensWithItsDefaultsAndCloseClearsTheOutputs()
        Using ui As New Screen("Project1")
            Dim f As Object = ui.Form
            Dim names() As String = {"PD5106P-0", "PD5206P-0", "PD5306P-0"}
            ' These are the pins after writing all FF, one entry per model. Model 1 drives only
            ' ports 4 to 7, while models 0 and 2 drive all eight.
            Dim written() As String = {"FF FF FF FF FF FF FF FF", "00 00 00 00 FF FF FF FF", "FF FF FF FF FF FF FF FF"}
            For model As Integer = 0 To 2
                f.CmBdName.SelectedIndex = model
                Assert.Empty(ui.Click(f.CmdOpen))
                Assert.Equal("オープンしました。", f.LblOpenStatus.Text)
                Assert.False(f.CmBdName.Enabled)
                ' Only model 2 opens with direction option 1 both checked and enabled.
                Assert.Equal(model = 2, CBool(f.OptIoDir(1).Checked And f.OptIoDir(1).Enabled))
                ' Model 1 preselects port 4 and signal 32 (4 × 8), its first output port.
                Assert.Equal(If(model = 1, 4, 0), CInt(f.CmbPortNo_1Byte.SelectedIndex))
                Assert.Equal(If(model = 1, 32, 0), CInt(f.CmbSigNo_1Bit.SelectedIndex))
                Assert.Equal(written(model), Write8(ui, "FFFFFFFF", "FFFFFFFF", names(model)))
                Assert.Empty(ui.Click(f.CmdClose))
                Assert.Equal("クローズしました。", f.LblOpenStatus.Text)
                ' Close must bring every pin of that board back to 00.
                Assert.Equal(Cleared, Screen.Out(names(model)))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub WriteByPortPutsEachValueOnTheChosenPorts()
        Using ui As Screen = Screen.Opened("Project1")
            Dim f As Object = ui.Form
            f.CmbPortNo_1Byte.SelectedIndex = 1
            f.Data_1Byte.Text = "5A"
            f.CmbPortNo_2Byte.SelectedIndex = 2
            f.Data_2Byte.Text = "1234"
            f.CmbPortNo_4Byte.SelectedIndex = 4
            f.Data_4Byte.Text = "89ABCDEF"
            For Each button As Object In {f.Cmd_Out_1Byte, f.Cmd_Out_2Byte, f.Cmd_Out_4Byte}
                Assert.Empty(ui.Click(button))
            Next
            ' 5A goes to port 1. 1234 at port 2 is stored low byte first, so port 2 gets 34 and
            ' port 3 gets 12. 89ABCDEF at port 4 fills ports 4 to 7 as EF CD AB 89.
            Assert.Equal("00 5A 34 12 EF CD AB 89", Screen.Out("PD5306P-0"))
            ' Each 32-bit box is stored low byte first: 11223344 fills ports 0 to 3 as 44 33 22
            ' 11, and the second box fills ports 4 to 7.
            Assert.Equal("44 33 22 11 88 77 66 55", Write8(ui, "11223344", "55667788"))
            f.Data_nByte(0).Text = "A1"
            f.Data_nByte(1).Text = "B2"
            f.Data_nByte(2).Text = "C3"
            Assert.Empty(ui.Click(f.Cmd_Out_nByte))
            ' The n-byte write changes only ports 0, 4 and 7; the other ports keep the values from
            ' the 8-byte write.
            Assert.Equal("A1 33 22 11 B2 77 66 C3", Screen.Out("PD5306P-0"))
        End Using
    End Sub

    <Fact>
    Public Sub WriteBySignalSetsAndClearsTheChosenSignals()
        Using ui As Screen = Screen.Opened("Project1")
            Dim f As Object = ui.Form
            f.CmbSigNo_1Bit.SelectedIndex = 9
            Assert.Empty(ui.Click(f.Cmd_Out_1Bit))
            Assert.Empty(ui.Click(f.Cmd_Out_nBit))
            ' Signal 9 is bit 1 of port 1, which gives 02 in byte 1. The n-bit write with default
            ' choices sets bit 1 of port 0, bit 0 of port 3 and bit 7 of port 7.
            Assert.Equal("02 02 00 01 00 00 00 80", Screen.Out("PD5306P-0"))
            f.Data_nBit(0).SelectedIndex = 0
            Assert.Empty(ui.Click(f.Cmd_Out_nBit))
            ' Setting the first n-bit value to 0 clears only bit 1 of port 0 and leaves the other
            ' set bits in place.
            Assert.Equal("00 02 00 01 00 00 00 80", Screen.Out("PD5306P-0"))
        End Using
    End Sub

    <Fact>
    Public Sub ClearAllSetsEveryOutputToZero()
        Using ui As Screen = Screen.Opened("Project1")
            Write8(ui, "FFFFFFFF", "FFFFFFFF")
            Assert.Empty(ui.Click(ui.Form.Cmd_Out_All0))
            Assert.Equal(Cleared, Screen.Out("PD5306P-0"))
        End Using
    End Sub

    <Fact>
    Public Sub EachDirectionOptionClearsThenDrivesOnlyItsOutputs()
        Using ui As Screen = Screen.Opened("Project1")
            Dim expected() As String = {Cleared, "FF FF FF FF FF FF FF FF", "FF FF FF FF 00 00 00 00", "00 FF 00 FF 00 FF 00 FF", "80 80 80 80 80 80 80 80"}
            Write8(ui, "FFFFFFFF", "FFFFFFFF")
            For Each index As Integer In {2, 3, 4, 0, 1}
                ui.Form.OptIoDir(index).Checked = True
                ' Every change of direction option must clear the pins before anything is written.
                ' The all-FF write then shows only that option's outputs: option 0 drives nothing,
                ' and option 4 drives only bit 7 of each port.
                Assert.Equal(Cleared, Screen.Out("PD5306P-0"))
                Assert.Equal(expected(index), Write8(ui, "FFFFFFFF", "FFFFFFFF"))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ValueNotHexOrOutOfRangeShowsTheFormsMessageAndWritesNothing()
        Using ui As Screen = Screen.Opened("Project1")
            ' 1FF is too wide for one byte and XYZ is not hex. Both must show the same single box
            ' and leave the pins cleared.
            For Each value As String In {"1FF", "XYZ"}
                ui.Form.Data_1Byte.Text = value
                Assert.Equal("出力値には 0～FF(16進数)の値を入力して下さい。", Assert.Single(ui.Click(ui.Form.Cmd_Out_1Byte)))
                Assert.Equal(Cleared, Screen.Out("PD5306P-0"))
            Next
        End Using
    End Sub
End Class
