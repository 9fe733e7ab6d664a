Imports Xunit

Public Class InputTests

    ''' <summary>
    ''' The levels are written to the PD5306P-0 pin file before the form exists, so the first read
    ''' after Open sees them. There are eight hex bytes, ports 0 to 7 in order.
    ''' </summary>
    Private Shared Function Open(ByVal levels As String) As Screen
        Screen.SetIn("PD5306P-0", levels)
        Return Screen.Opened("Project1")
    End Function

    <Fact>
    Public Sub EachModelOpensAndClosesAndOnlyPD5306PSetsDirection()
        ' This test uses New rather than Opened, since each pass must pick a model in CmBdName
        ' before clicking Open.
        Using ui As New Screen("Project1")
            Dim f As Object = ui.Form
            For model As Integer = 0 To 3
                f.CmBdName.SelectedIndex = model
                Assert.Empty(ui.Click(f.CmdOpen))
                Assert.Equal("オープンしました。", f.LblOpenStatus.Text)
                Assert.False(f.CmBdName.Enabled)
                Assert.False(f.CmbSwNo.Enabled)
                ' Only model index 3 enables direction option 4, and Close must disable it again
                ' before the next model is tried.
                Assert.Equal(model = 3, CBool(f.OptIoDir(4).Enabled))
                Assert.Empty(ui.Click(f.CmdClose))
                Assert.Equal("クローズしました。", f.LblOpenStatus.Text)
                Assert.True(f.CmBdName.Enabled)
                Assert.False(f.OptIoDir(4).Enabled)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ReadByPortShowsTheLevelsOfTheChosenPorts()
        Using ui As Screen = Open("11 22 33 44 55 66 77 88")
            Dim f As Object = ui.Form
            f.CmbPortNo_1Byte.SelectedIndex = 3
            f.CmbPortNo_2Byte.SelectedIndex = 1
            f.CmbPortNo_4Byte.SelectedIndex = 4
            For Each button As Object In {f.Cmd_In_1Byte, f.Cmd_In_2Byte, f.Cmd_In_4Byte, f.Cmd_In_8Byte, f.Cmd_In_nByte}
                Assert.Empty(ui.Click(button))
            Next
            ' With levels 11 to 88 on ports 0 to 7, 1-byte port 3 reads 44. The 2-byte read at
            ' index 1 covers ports 1 and 2, giving 3322 with the high byte first. The 4-byte read
            ' at index 4 covers ports 4 to 7, giving 88776655.
            Assert.Equal("44 3322 88776655", String.Join(" ", f.Data_1Byte.Text, f.Data_2Byte.Text, f.Data_4Byte.Text))
            Assert.Equal("44332211 88776655", String.Join(" ", f.Data_8Byte(0).Text, f.Data_8Byte(1).Text))
            ' The n-byte port selections are left at their defaults, and the expected values are
            ' the levels of ports 0, 4 and 7.
            Assert.Equal("11 55 88", String.Join(" ", f.Data_nByte(0).Text, f.Data_nByte(1).Text, f.Data_nByte(2).Text))
        End Using
    End Sub

    <Fact>
    Public Sub ReadBySignalShowsEachSignalsLevel()
        ' Port 0 is 02, so signal 1 (bit 1 of port 0) reads 1 and signal 2 (bit 2) reads 0. The
        ' other two n-bit selections keep their defaults and must land on set bits.
        Using ui As Screen = Open("02 00 00 01 00 00 00 80")
            Dim f As Object = ui.Form
            f.CmbSigNo_1Bit.SelectedIndex = 1
            f.CmbSigNo_nBit(0).SelectedIndex = 2
            Assert.Empty(ui.Click(f.Cmd_In_1Bit))
            Assert.Empty(ui.Click(f.Cmd_In_nBit))
            Assert.Equal("1", f.Data_1Bit.Text)
            Assert.Equal("0 1 1", String.Join(" ", f.Data_nBit(0).Text, f.Data_nBit(1).Text, f.Data_nBit(2).Text))
        End Using
    End Sub

    <Fact>
    Public Sub EachDirectionOptionMakesItsSignalsOutputs()
        Using ui As Screen = Open("FF FF FF FF FF FF FF FF")
            Dim f As Object = ui.Form
            ' Every input is high, so a 0 bit can only be a signal the option made an output. The
            ' array is indexed by option number: option 2 turns everything into outputs, and
            ' option 4 turns bit 7 of each port into an output. The loop ends on option 0 to check
            ' that switching back restores all inputs.
            Dim expected() As String = {"FFFFFFFF FFFFFFFF", "0 0", "0 FFFFFFFF", "FF00FF FF00FF", "7F7F7F7F 7F7F7F7F"}
            For Each index As Integer In {1, 2, 3, 4, 0}
                f.OptIoDir(index).Checked = True
                Assert.Empty(ui.Click(f.Cmd_In_8Byte))
                Assert.Equal(expected(index), String.Join(" ", f.Data_8Byte(0).Text, f.Data_8Byte(1).Text))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ReadBeforeOpenShowsTheDriverErrorAndKeepsTheLabel()
        Using ui As New Screen("Project1")
            Dim f As Object = ui.Form
            Dim before As String = f.Data_1Byte.Text
            ' Before Open the driver answers with error 300 h, and the data label must keep its
            ' earlier text.
            Assert.Contains("エラーコード = 300 h", Assert.Single(ui.Click(f.Cmd_In_1Byte)))
            Assert.Equal(before, f.Data_1Byte.Text)
        End Using
    End Sub
End Class
