''' <summary>Program files: their check on loading, and the automatic run of their steps.</summary>
Public Class ProgramTests
    Shared Function Listed(board As Board) As String()
        Return board("Tx_Program").Text.Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries).Skip(1).ToArray()
    End Function

    <Fact>
    Public Sub LoadingListsEachLineAndMarksTheFaultyOnes()
        Using board As New Board()
            board.Load("sample.csv")
            Assert.Equal("プログラムOK", board("Tx_PGok").Text)
            Assert.Equal(17, Listed(board).Length)
            Assert.Equal("0005 : pw【パワー 40】　", Listed(board)(4))

            board.Load("ng.csv")
            Assert.Equal("プログラムNG", board("Tx_PGok").Text)
            Dim lines As String() = Listed(board)
            Assert.DoesNotContain("※", lines(0))
            For Each line As String In lines.Skip(1).Take(8)
                Assert.EndsWith("※記述エラー", line)
            Next
            Assert.Equal("0010 : ※ ,(ｶﾝﾏ) 区切ｴﾗｰ", lines(9))

            ' Every one of these lines must pass the check, including power 100, hz 6 and a
            ' comment line.
            board.Write("edges.csv", "pw,100", "td,12:00:00", "ps,0", "pi,a", "hz,6", "d,1", "s,2", "m,x.mp3", ";,note")
            ' Bt_Re1 rereads the program folder, so a file written during the test becomes
            ' loadable.
            board.Item(Of Button)("Bt_Re1").PerformClick()
            board.Load("edges.csv")
            Assert.Equal("プログラムOK", board("Tx_PGok").Text)
            Assert.Equal("0009 : ; 【コメント 】　", Listed(board)(8))

            board.Write("short.csv", "t,1", "t", "t,2")
            board.Item(Of Button)("Bt_Re1").PerformClick()
            ' A line with no comma refuses the whole load with a message instead of marking that
            ' line, and Answered returns the message text.
            Assert.Equal("記述エラーにより読込不可(分割(ｶﾝﾏ)不良)", board.Answered(Sub() board.Load("short.csv")))
        End Using
    End Sub

    <Fact>
    Public Sub LoadingIsRefusedWhileARunIsOn()
        Using board As New Board()
            board.Load("sample.csv")
            board.Item(Of Button)("Bt_AutoStart").PerformClick()
            ' While a run is on, loading and Bt_Au_kousin are both refused with the same message,
            ' and the earlier OK status stays.
            Assert.Equal("プログラム制御を停止して下さい", board.Answered(Sub() board.Load("ng.csv")))
            Assert.Equal("プログラム制御を停止して下さい", board.Answered(Sub() board.Item(Of Button)("Bt_Au_kousin").PerformClick()))
            Assert.Equal("プログラムOK", board("Tx_PGok").Text)
        End Using
    End Sub

    ''' <summary>
    ''' Raises Tx_T1_Tick the given number of times and returns the step number shown in Au_PGNo1.
    ''' </summary>
    Shared Function Ticked(board As Board, Optional ticks As Integer = 1) As String
        board.Raise("Tx_T1_Tick", ticks)
        Return board("Au_PGNo1").Text
    End Function

    <Fact>
    Public Sub RunDoesEachStepOnTheTicksAndStopsAtTheEnd()
        Using board As New Board()
            board.Write("run.csv", ";,go", "t,2", "ps,0", "pw,50", "ps,1", "pw,52", "d,1", "hz,3", "pi,a1", "s,1", "m,chime.mp3")
            board.Item(Of Button)("Bt_Re1").PerformClick()
            board.Load("run.csv")
            board.Item(Of Button)("Bt_AutoStart").PerformClick()
            Assert.Equal("自動運転", board("Tx_zidou").Text)

            ' The number reads 1 for three ticks and 2 on the fourth. After ps,0, the power
            ' already equals the full 50 by the time the number reads 4.
            Assert.Equal("1", Ticked(board))
            Assert.Equal("1", Ticked(board, 2))
            Assert.Equal("2", Ticked(board))
            Assert.Equal("4", Ticked(board, 2))
            Assert.Equal("50", board("Lb_PowA").Text)
            ' After ps,1, the pw,52 step is reached one unit per tick: 51 while the number holds
            ' at 5, and 52 once it reads 6.
            Assert.Equal("5", Ticked(board))
            Assert.Equal("5", Ticked(board))
            Assert.Equal("51", board("Lb_PowA").Text)
            Assert.Equal("6", Ticked(board, 2))
            Assert.Equal("52", board("Lb_PowA").Text)
            Assert.Equal("8", Ticked(board, 2))
            Assert.Equal("1", board("bit4_5").Text)
            ' d,1 sets bit4_5, and hz,3 sets Lb_PowB to 2, the same code Bt_HZ3 gives.
            Assert.Equal("2", board("Lb_PowB").Text)

            ' The run holds at 8 while Rbit11_2 reads 1 and moves on once it is 0. It then holds
            ' at 9 until bit_S1 reads 1.
            board("Rbit11_2").Text = "1"
            Assert.Equal("8", Ticked(board, 2))
            board("Rbit11_2").Text = "0"
            Assert.Equal("9", Ticked(board))
            Assert.Equal("9", Ticked(board))
            board("bit_S1").Text = "1"
            Assert.Equal("10", Ticked(board))

            ' The last step opens chime.mp3 under the MCI alias MediaFile, so play returns 0, and
            ' the test closes it. Reaching the end clears AutoStartF but keeps the power at 52.
            Ticked(board)
            Assert.Equal(0, Board.mciSendString("play MediaFile", Nothing, 0, IntPtr.Zero))
            Board.mciSendString("close MediaFile", Nothing, 0, IntPtr.Zero)
            Assert.Equal("0", board("AutoStartF").Text)
            Assert.Equal("停　止", board("Tx_zidou").Text)
            Assert.Equal("52", board("Lb_PowA").Text)
        End Using
    End Sub

    <Fact>
    Public Sub RunStartsOverWhenRepeatedAndASecondPressStopsIt()
        Using board As New Board()
            board.Write("loop.csv", "t,0", ";,again")
            board.Item(Of Button)("Bt_Re1").PerformClick()
            board.Load("loop.csv")
            ' With Au_CkBox1 checked, two ticks bring the number back to 0 while AutoStartF stays
            ' 1, so the program starts over.
            board.Item(Of CheckBox)("Au_CkBox1").Checked = True
            board("Lb_PowA").Text = "30"
            board.Item(Of Button)("Bt_AutoStart").PerformClick()
            Assert.Equal("0", Ticked(board, 2))
            Assert.Equal("1", board("AutoStartF").Text)

            ' A second press stops the run and, unlike reaching the end, zeroes the power from 30.
            board.Item(Of Button)("Bt_AutoStart").PerformClick()
            Assert.Equal("0", board("AutoStartF").Text)
            Assert.Equal("0", board("Lb_PowA").Text)
            Assert.Equal("停　止", board("Tx_zidou").Text)

            board.Write("turnout.csv", "pi,a1", ";,moved")
            board.Item(Of Button)("Bt_Re1").PerformClick()
            board.Load("turnout.csv")
            board.Item(Of Button)("Bt_AutoStart").PerformClick()
            Ticked(board)
            ' Rbit11_2 at 1 holds the pi,a1 step at 0. After a stop and a restart with it at 0,
            ' the run reaches 1 on the second tick.
            board("Rbit11_2").Text = "1"
            Assert.Equal("0", Ticked(board))
            board.Item(Of Button)("Bt_AutoStart").PerformClick()
            board("Rbit11_2").Text = "0"
            board.Item(Of Button)("Bt_AutoStart").PerformClick()
            Assert.Equal("0", Ticked(board))
            Assert.Equal("1", Ticked(board))
        End Using
    End Sub

    <Fact>
    Public Sub RunIsRefusedWithoutAProgramOrWithAFaultyOne()
        Using board As New Board()
            ' Starting with no program loaded and starting with a faulty one are refused with
            ' different messages, and AutoStartF stays 0.
            Assert.Equal("実行するプログラムがありません", board.Answered(Sub() board.Item(Of Button)("Bt_AutoStart").PerformClick()))
            board.Load("ng.csv")
            Assert.Equal("プログラム中のエラー箇所を修正して下さい", board.Answered(Sub() board.Item(Of Button)("Bt_AutoStart").PerformClick()))
            Assert.Equal("0", board("AutoStartF").Text)
        End Using
    End Sub
End Class
