Imports Xunit

Public Class OutLatchTests
    Private Const Cleared As String = "00 00 00 00 00 00 00 00"

    ''' <summary>
    ''' The driver is called directly with the form's ghBoard handle, so the strobe edges are read
    ''' from the board itself rather than from the form's controls.
    ''' </summary>
    Private Declare Function Dio_GetStrobeDir Lib "Nv_PiDio.dll" (ByVal hBoard As Integer, ByRef Instb As Integer, ByRef Otstb As Integer) As Integer

    ''' <summary>
    ''' The boxes from Open are not asserted here, because some models show one on Open.
    ''' </summary>
    Private Shared Function Open(ByVal model As Integer) As Screen
        Dim ui As New Screen("OutLatch")
        ui.Form.CmbBdName.SelectedIndex = model
        ui.Click(ui.Form.CmdOpen)
        Return ui
    End Function

    ''' <summary>
    ''' A pattern radio is checked and written with no box expected. The pin file is then returned,
    ''' so callers compare what actually reached the board.
    ''' </summary>
    Private Shared Function Write(ByVal ui As Screen, ByVal pattern As Object, ByVal board As String) As String
        pattern.Checked = True
        Assert.Empty(ui.Click(ui.Form.CmdOutWrite))
        Return Screen.Out(board)
    End Function

    <Fact>
    Public Sub EachModelOpensAsItsCodeSaysAndOpensAgainAfterClose()
        Using ui As New Screen("OutLatch")
            Dim f As Object = ui.Form
            ' Model 3 is opened twice, which checks that Open works again after Close. Model 3 and
            ' model 0 each show one box on Open. Model 0 leaves writing disabled, and only model 2
            ' enables the timer latch controls.
            For Each model As Integer In {3, 3, 0, 2}
                f.CmbBdName.SelectedIndex = model
                Dim boxes As List(Of String) = ui.Click(f.CmdOpen)
                Assert.Equal("オープンしました。", f.LblOpenStatus.Text)
                Select Case model
                    Case 3 : Assert.Equal("全64点を出力にしました", Assert.Single(boxes))
                    Case 0 : Assert.Contains("PD5006Pは入力64点の為", Assert.Single(boxes))
                    Case Else : Assert.Empty(boxes)
                End Select
                Assert.Equal(model = 2, CBool(f.CmdOutLatchTimer.Enabled))
                Assert.Equal(model = 2, CBool(f.CheckTimerOutLatch.Enabled))
                Assert.Equal(model <> 0, CBool(f.CmdOutWrite.Enabled))
                Assert.Empty(ui.Click(f.CmdClose))
                Assert.Equal("クローズしました。", f.LblOpenStatus.Text)
                Assert.False(f.CmdOutWrite.Enabled)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub EachPatternReachesThePinsAtOnce()
        Using ui As Screen = Open(3)
            Dim f As Object = ui.Form
            ' No latch option is checked, so each write reaches the pins at once. Slct1 to Slct5
            ' give FF, 00, 01, 55 and AA on every port.
            Assert.Equal("FF FF FF FF FF FF FF FF", Write(ui, f.RadioSlct1, "PD5306P-0"))
            Assert.Equal(Cleared, Write(ui, f.RadioSlct2, "PD5306P-0"))
            Assert.Equal("01 01 01 01 01 01 01 01", Write(ui, f.RadioSlct3, "PD5306P-0"))
            Assert.Equal("55 55 55 55 55 55 55 55", Write(ui, f.RadioSlct4, "PD5306P-0"))
            Assert.Equal("AA AA AA AA AA AA AA AA", Write(ui, f.RadioSlct5, "PD5306P-0"))
        End Using
    End Sub

    <Fact>
    Public Sub CommandHoldsWritesUntilExecutedAndNeedsItsBox()
        Using ui As Screen = Open(3)
            Dim f As Object = ui.Form
            f.CheckCmdOutLatch.Checked = True
            ' The pump gives the form's timer tick time to pass the checkbox to the board. After
            ' that the write at 266 stays held, and the pins read cleared until CmdOutLatch runs.
            ui.Pump(250)
            Assert.Equal(Cleared, Write(ui, f.RadioSlct4, "PD5306P-0"))
            Assert.Empty(ui.Click(f.CmdOutLatch))
            Assert.Equal("55 55 55 55 55 55 55 55", Screen.Out("PD5306P-0"))
            Write(ui, f.RadioSlct5, "PD5306P-0")
            f.CheckCmdOutLatch.Checked = False
            ui.Pump(250)
            ' Once the box is unchecked, CmdOutLatch shows exactly one box and does not release
            ' the AA pattern written before. The pins keep 55.
            Assert.Equal("OTSTB、命令による出力同時セットが、有効になっていません", Assert.Single(ui.Click(f.CmdOutLatch)))
            Assert.Equal("55 55 55 55 55 55 55 55", Screen.Out("PD5306P-0"))
        End Using
    End Sub

    <Fact>
    Public Sub TimerOneHoldsWritesUntilItExpiresAndNeedsItsBox()
        Using ui As Screen = Open(2)
            Dim f As Object = ui.Form
            f.CheckTimerOutLatch.Checked = True
            ui.Pump(250)
            Assert.Equal(Cleared, Write(ui, f.RadioSlct1, "PD5206P-0"))
            f.CmbTimer1.SelectedIndex = 1
            Assert.Empty(ui.Click(f.CmdOutLatchTimer))
            ui.Pump(200)
            ' 200 ms after the start, the timer 1 label must lie between 1 and 499, so the timer
            ' is counting, and the held pattern must not yet be on the pins.
            Assert.InRange(CInt(f.LpTimer1Exe.Text), 1, 499)
            Assert.Equal(Cleared, Screen.Out("PD5206P-0"))
            Assert.True(ui.Until(Function() ui.Boxes.Count = 1, 2000))
            Assert.Equal("タイマ１で割り込みが発生しました", ui.Boxes(0))
            ' On PD5206P only ports 4 to 7 take the FF pattern; ports 0 to 3 stay 00.
            Assert.Equal("00 00 00 00 FF FF FF FF", Screen.Out("PD5206P-0"))
            f.CheckTimerOutLatch.Checked = False
            Assert.Equal("タイマ１による出力同時セットが、有効になっていません", Assert.Single(ui.Click(f.CmdOutLatchTimer)))
        End Using
    End Sub

    <Fact>
    Public Sub OtstbEdgeReachesTheBoardAtOpenAndOnTheNextTick()
        Using ui As New Screen("OutLatch")
            Dim f As Object = ui.Form
            Dim instb, otstb As Integer
            ' The edge chosen before Open reaches the board during Open: falling edge gives an
            ' OTSTB value of 1. Switching to rising edge is passed on by the next tick within 250
            ' ms, which gives 0.
            f.RadioDownDir.Checked = True
            ui.Click(f.CmdOpen)
            Dio_GetStrobeDir(f.ghBoard, instb, otstb)
            Assert.Equal("0 1", instb & " " & otstb)
            f.RadioUpDir.Checked = True
            ui.Pump(250)
            Dio_GetStrobeDir(f.ghBoard, instb, otstb)
            Assert.Equal("0 0", instb & " " & otstb)
        End Using
    End Sub
End Class
