''' <summary>
''' Drives the manual power, direction and frequency controls by raising their event handlers on a
''' Board and checking the labels they write. Holding the up or down button arms Pow_T1. Each tick
''' then moves Lb_PowA by one, shown with a percent sign in Tx_PowD, and releasing the button stops
''' the change. Direction flips bit4_5 and moves the orange lamp, and the six frequency buttons act
''' as one exclusive group.
''' </summary>
Public Class DrivingTests
    <Fact>
    Public Sub PowerRampsWhileHeldDownToTheFloorAndStops()
        Using board As New Board()
            board.Raise("Bt_PowUP_MouseDown")
            board.Raise("Pow_T1_Tick", 3)
            Assert.Equal("3", board("Lb_PowA").Text)
            Assert.Equal("3%", board("Tx_PowD").Text)
            ' Two ticks from 99 give 100, not 101, so the ramp is capped at 100.
            board("Lb_PowA").Text = "99"
            board.Raise("Pow_T1_Tick", 2)
            Assert.Equal("100", board("Lb_PowA").Text)
            board.Raise("Bt_PowUP_MouseUp")
            board.Raise("Pow_T1_Tick")
            Assert.Equal("100", board("Lb_PowA").Text)

            ' CBox2's selection is the floor for ramping down: 12 becomes 11, then 10, and stays
            ' 10 on the third tick.
            board.Item(Of ComboBox)("CBox2").SelectedItem = "10"
            board("Lb_PowA").Text = "12"
            board.Raise("Bt_PowDOWN_MouseDown")
            board.Raise("Pow_T1_Tick", 3)
            Assert.Equal("10", board("Lb_PowA").Text)
            ' A value below the floor is lifted to it on the next tick, even while the down button
            ' is still held.
            board("Lb_PowA").Text = "5"
            board.Raise("Pow_T1_Tick")
            Assert.Equal("10", board("Lb_PowA").Text)
            board.Raise("Bt_PowDOWN_MouseUp")

            board.Raise("Bt_PowSTOP_MouseDown")
            Assert.Equal("0", board("Lb_PowA").Text)

            ' CBox10's value reaches Pow_T1's interval on the next tick, not at the moment it is
            ' selected.
            board.Item(Of ComboBox)("CBox10").SelectedItem = "250"
            board.Raise("Pow_T1_Tick")
            Assert.Equal(250, board.Item(Of Timer)("Pow_T1").Interval)
        End Using
    End Sub

    <Fact>
    Public Sub DirectionFlipsBit5AndItsLampsButNotWhilePowerIsHeld()
        Using board As New Board()
            board.Raise("Bt_PowFR_MouseDown")
            board.Raise("Pow_T1_Tick")
            Assert.Equal("1", board("bit4_5").Text)
            Assert.Equal(Color.FromArgb(255, 128, 0), board("P_RFb").BackColor)
            board.Raise("Bt_PowFR_MouseDown")
            board.Raise("Pow_T1_Tick")
            Assert.Equal("0", board("bit4_5").Text)
            Assert.Equal(Color.FromArgb(255, 128, 0), board("P_RFa").BackColor)

            ' With F_Pow1 at 1, this press must not flip bit4_5.
            board("F_Pow1").Text = "1"
            board.Raise("Bt_PowFR_MouseDown")
            Assert.Equal("0", board("bit4_5").Text)
        End Using
    End Sub

    <Fact>
    Public Sub EachFrequencyButtonLightsAloneAndSetsItsCode()
        Using board As New Board()
            ' Codes are indexed by button number minus one, so Bt_HZ3 expects 2 and Bt_HZ6 expects
            ' 20.
            Dim codes As String() = {"0", "1", "2", "4", "10", "20"}
            For pressed As Integer = 1 To 6
                board.Item(Of Button)("Bt_HZ" & pressed).PerformClick()
                For button As Integer = 1 To 6
                    Assert.Equal(If(button = pressed, Color.Lime, Color.White), board("Bt_HZ" & button).BackColor)
                Next
                Assert.Equal(codes(pressed - 1), board("Lb_PowB").Text)
            Next
        End Using
    End Sub
End Class
