Imports System.IO.Ports
Imports System.Threading

''' <summary>The board connection, over the test port's pty pair.</summary>
Public Class ConnectionTests
    <Fact>
    Public Sub ConnectOpensTheSelectedPortAndPressedAgainClosesItOnTheNextTick()
        Using board As New Board()
            ' Pressing the connect button before any port is chosen only shows a message; the port
            ' list is still empty until Connect runs the Com_T1 tick.
            Assert.Equal("接続先のCOMポートを選択してください", board.Answered(Sub() board.Item(Of Button)("COM_Bt").PerformClick()))

            Dim port As SerialPort = board.Connect()
            Assert.True(port.IsOpen)
            Assert.Equal(9600, port.BaudRate)
            Assert.Equal(Board.Port & " で通信中", board("Com_Tx").Text)

            ' A second press does not close the port at once; the close waits for the next Tx_T1
            ' tick, so the port stays open until then.
            board.Item(Of Button)("COM_Bt").PerformClick()
            Assert.True(port.IsOpen)
            board.Raise("Tx_T1_Tick")
            Assert.False(port.IsOpen)
            Assert.Equal("停　止", board("Com_Tx").Text)
        End Using
    End Sub

    <Fact>
    Public Sub EachTickSendsAFrameAndAPointCommandGoesOutOnce()
        Using board As New Board(), far As SerialPort = board.Far()
            board.Connect()
            board("Lb_PowA").Text = "40"
            board.Item(Of Button)("Bt_HZ2").PerformClick()
            board.Raise("Bt_PowFR_MouseDown")
            board.Item(Of Button)("Bt_P2b").PerformClick()

            board.Raise("Tx_T1_Tick")
            ' Bytes: FE, power 40 %, PWM code 1 (500 Hz on the board), point time 3 x 10 ms, and
            ' bits &H38 = 32 + 16 + 8, that is back, point move and P2 b.
            Assert.Equal(New Byte() {&HFE, 40, 1, 3, &H38, 0}, Board.Frame(far))
            board.Raise("Tx_T1_Tick")
            ' On the next tick only the direction bit 32 is left: the point-move and coil bits go
            ' out in one frame only.
            Assert.Equal(New Byte() {&HFE, 40, 1, 3, &H20, 0}, Board.Frame(far))
        End Using
    End Sub

    Shared Sub Receive(board As Board, far As SerialPort, ParamArray bytes As Byte())
        Dim port As SerialPort = board.Item(Of SerialPort)("SerialPort1")
        far.Write(bytes, 0, bytes.Length)
        Dim waited As Integer = 0
        ' Waits at most 2000 ms, in 10 ms steps, until every written byte has reached the
        ' program's port, then runs the handler on the test thread.
        Do While port.BytesToRead < bytes.Length AndAlso waited < 2000
            Thread.Sleep(10)
            waited += 10
        Loop
        board.Raise("SerialPort1_DataReceived")
    End Sub

    <Fact>
    Public Sub BoardFramesShowSensorsFrequencyAndEndThePointLock()
        Using board As New Board(), far As SerialPort = board.Far()
            board.Connect().DiscardInBuffer()
            board("COM_C1").Text = "4"
            ' The 7 and 0 before 253 are not a frame start and must be skipped; status 3 sets S1
            ' and S2, and 0, 50 give 0 x 100 + 50 = 50 tens of Hz, so 500 Hz.
            Receive(board, far, 7, 0, 253, 3, 0, 50)
            Assert.Equal("0", board("COM_C1").Text)
            Assert.Equal("1", board("bit_S1").Text)
            Assert.Equal("1", board("bit_S2").Text)
            Assert.Equal(Color.Blue, board("P_S1").BackColor)
            Assert.Equal(Color.Blue, board("P_S2").BackColor)

            ' With the first frame, these make nine frames, and the test expects no 500Hz label
            ' yet; only the tenth frame brings it.
            For i As Integer = 2 To 9
                Receive(board, far, 253, 1, 0, 50)
            Next
            Assert.NotEqual("500Hz", board("Tx_Hz02").Text)
            Receive(board, far, 253, 1, 0, 50)
            Assert.Equal("500Hz", board("Tx_Hz02").Text)
            Assert.Equal(Color.FromArgb(220, 220, 255), board("P_S2").BackColor)

            board.Item(Of Button)("Bt_P1a").PerformClick()
            Receive(board, far, 253, 0, 0, 50)
            Assert.Equal("1", board("Rbit11_2").Text)
            ' Status 4 (bit 2) reports the point move finished, which clears the lock; bit 0 is
            ' clear, so S1 reads 0.
            Receive(board, far, 253, 4, 0, 50)
            Assert.Equal("0", board("Rbit11_2").Text)
            Assert.Equal("0", board("bit_S1").Text)
        End Using
    End Sub

    <Fact>
    Public Sub SixTicksWithoutAnswerWarnAndStopSending()
        Using board As New Board()
            Dim port As SerialPort = board.Connect()
            ' Five ticks with no answer stay silent; the sixth shows the warning.
            Assert.Null(board.Answered(Sub() board.Raise("Com_T1_Tick", 5)))
            Assert.Equal("基板との通信ができません" & vbCrLf & "接続を確認して下さい", board.Answered(Sub() board.Raise("Com_T1_Tick")))
            board.Raise("Tx_T1_Tick")
            Assert.False(port.IsOpen)
        End Using
    End Sub

    <Fact>
    Public Sub PointButtonsSetTheirCoilBitsAndLockUntilThirtyTicksPass()
        Using board As New Board()
            ' Without a connection, the button lights but sets no lock.
            board.Item(Of Button)("Bt_P1a").PerformClick()
            Assert.Equal(Color.Lime, board("Bt_P1a").BackColor)
            Assert.Equal("0", board("Rbit11_2").Text)

            board.Connect()
            ' Each pair is a point button and its expected coil pattern on bit4_0 to bit4_3;
            ' bit4_4 must also be 1.
            For Each point As String() In {({"Bt_P1a", "1000"}), ({"Bt_P1b", "0100"}), ({"Bt_P2a", "0010"}), ({"Bt_P2b", "0001"})}
                board.Item(Of Button)(point(0)).PerformClick()
                Assert.Equal(point(1) & "1", String.Concat(Enumerable.Range(0, 5).Select(Function(bit) board("bit4_" & bit).Text)))
                Assert.Equal("1", board("Rbit11_2").Text)
                Assert.Equal(Color.Red, board("P_Move").BackColor)
                Assert.Equal("ポイント動作終了までお待ち下さい", board.Answered(Sub() board.Item(Of Button)("Bt_P1b").PerformClick()))

                ' Thirty ticks leave the lock set; the thirty-first clears it.
                board.Raise("Tx_T1_Tick", 30)
                Assert.Equal("1", board("Rbit11_2").Text)
                board.Raise("Tx_T1_Tick")
                Assert.Equal("0", board("Rbit11_2").Text)
            Next
        End Using
    End Sub
End Class
