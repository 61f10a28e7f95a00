''' <summary>
''' Checks that Bt_PP refuses without a chosen MP3, opens and plays the selected file, and that
''' Bt_PS closes it.
''' </summary>
Public Class SoundTests
    <Fact>
    Public Sub PlayOpensAndPlaysTheSelectedFileAndStopClosesIt()
        Using board As New Board()
            Assert.Equal("MP3ファイルを選択して下さい", board.Answered(Sub() board.Item(Of Button)("Bt_PP").PerformClick()))

            board.Item(Of ListBox)("ListBox2").SelectedIndex = 0
            board.Item(Of Button)("Bt_PP").PerformClick()
            ' Play on the MediaFile alias succeeds with 0 while it is open, and after Bt_PS it
            ' fails.
            Assert.Equal(0, Board.mciSendString("play MediaFile", Nothing, 0, IntPtr.Zero))
            board.Item(Of Button)("Bt_PS").PerformClick()
            Assert.NotEqual(0, Board.mciSendString("play MediaFile", Nothing, 0, IntPtr.Zero))
        End Using
    End Sub
End Class
