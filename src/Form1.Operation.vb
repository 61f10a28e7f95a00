' Sends a six-byte frame to a serial-port device on each form-timer tick while F_Tx1 is 1 and the
' port is open; the frame is built from values held in form labels. Button handlers change those
' labels, including one-shot point-switch bits in the fourth data byte. Labels act as shared
' state: F_Tx1 turns transmission on or off, Rbit11_2 with the Reset1 tick counter marks a point
' move as busy, and bit4_0 to bit4_7 hold the bits of that byte. Program files are listed from the
' program folder. A clicked file is read from Shift_JIS CSV into DSP1 in two passes, and each row
' is checked and echoed into Tx_Program, with an overall OK/NG result kept in Au_ok.
Imports System.IO
Imports System.IO.Ports
Imports System.Text.Encoding
Imports Microsoft.VisualBasic.FileIO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    '// **************************************
    '// **************************************
    '// **************************************
    '// **************************************
    '// **************************************
    '// **************************************
    Private Sub Tx_T1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx_T1.Tick
        '//------------------------------

        'F_Tx1に応じてタイマー起動停止
        If F_Tx1.Text = 0 Then
            ' The old image is kept so it can be disposed after the swap, because Image.FromFile
            ' keeps the gif and its memory until disposed; this block repeats on every tick while
            ' F_Tx1 is 0.
            Dim OldImage As Image = COM_Bt.Image
            COM_Bt.Image = Image.FromFile(Application.StartupPath & "/images/off2.gif")
            OldImage.Dispose()
            Try
                ' Closing an already closed SerialPort is allowed, so this can run every stopped
                ' tick; any failure here shows a message box and the tick carries on.
                SerialPort1.Close()                 '念のためクローズ
                Com_Tx.Text = "停　止"
                Com_Tx.ForeColor = Color.Red        'Redはシステムカラー名
                Tx_Hz02.Text = "0Hz"
                COM_F1.Text = 0

            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー")
            End Try
        End If

        '自動制御に応じて自動制御メイン起動
        If AutoStartF.Text = 1 Then
            自動制御メイン()
        End If

        'F_Tx1=1が送信＝実行中
        If F_Tx1.Text = 1 Then
            ' With F_Tx1 at 1 but the port closed, nothing is sent and the bit labels keep their
            ' values until a tick finds the port open.
            If SerialPort1.IsOpen Then

                'シリアル送信
                Dim TxData As Byte = Lb_PowA.Text          'パワー
                ' The label texts are converted implicitly to Byte, so each must hold a whole
                ' number from 0 to 255; other text throws outside any Try and leaves the tick
                ' handler.
                Dim TxData2 As Byte = Lb_PowB.Text          '時間
                Dim TxData3 As Byte = CBox3.Text          '設定数値
                ' Index i holds bit i, so the string built below reads the array in reverse, bit 7
                ' first.
                Dim TxData4bit() As Byte = New Byte(7) {}    '変換用※ビットは0からカウント  [0]にbit0
                TxData4bit(0) = bit4_0.Text

                TxData4bit(1) = bit4_1.Text
                TxData4bit(2) = bit4_2.Text
                TxData4bit(3) = bit4_3.Text
                TxData4bit(4) = bit4_4.Text
                TxData4bit(5) = bit4_5.Text

                TxData4bit(6) = bit4_6.Text
                TxData4bit(7) = bit4_7.Text

                Dim TxData4bitST As String
                ' Example: bit4_5, bit4_4 and bit4_0 at 1 and the rest 0 give "00110001", which
                ' parses to 49 (&H31).
                TxData4bitST = TxData4bit(7) & TxData4bit(6) & TxData4bit(5) & TxData4bit(4) & TxData4bit(3) & TxData4bit(2) & TxData4bit(1) & TxData4bit(0)
                Lb_Data4.Text = TxData4bitST

                ' Base-2 parsing accepts only 0 and 1, so a bit label holding anything else makes
                ' this throw.
                Dim TxData5 As Byte = System.Convert.ToUInt32(TxData4bitST, 2)   '2進数文字を数値に変換
                ' Clearing bit4_4 and bit4_0 to bit4_3 after TxData5 is taken makes a point
                ' command from P1a, P1b, P2a or P2b appear in one frame only; bit4_5 to bit4_7 are
                ' not touched, so the Bt_PowFR direction bit stays set across frames.
                bit4_4.Text = 0

                'DATA4はbin6に固定10/06
                bit4_0.Text = 0     '分
                bit4_1.Text = 0     '直
                bit4_2.Text = 0     '分
                bit4_3.Text = 0     '直
                Dim TxData6 As Byte = 0


                SerialPort1.Parity = Parity.None
                '------------------
                Dim aryDataS() As Byte = { _
                    &HFE, _
                    TxData, _
                    TxData2, _
                    TxData3, _
                    TxData5, _
                    TxData6}
                ' Frame order is the fixed &HFE first byte, power, time, the CBox3 value, the bit
                ' byte, then a zero byte.
                SerialPort1.Write(aryDataS, 0, aryDataS.Length)

            End If
        End If

        ' Busy countdown: a point command sets Reset1 to 0, each tick adds 1, and the tick that
        ' finds 30 clears Rbit11_2, so new point commands are accepted again about 31 ticks after
        ' the click; a value of exactly 50 only resets the counter.
        If Rbit11_2.Text = 1 Then
            Dim Re1Value As Integer = Reset1.Text
            If Re1Value = 30 Then
                Rbit11_2.Text = 0
                P_Move.BackColor = Color.FromArgb(255, 230, 230)
                Reset1.Text = 0

            ElseIf Re1Value = 50 Then
                Reset1.Text = 0

            Else
                Re1Value = Re1Value + 1
                Reset1.Text = Re1Value
            End If
        End If

    End Sub
    '// **************************************
    '// **************************************
    '// **************************************

    Private Sub Henkan10_2()
        ' The input text is converted implicitly to Integer, so non-numeric text throws.
        Dim Value As Integer = Henkan2_in.Text
        ' The binary digits are kept as a string, so 5 becomes "101".
        Dim Digits As String = System.Convert.ToString(Value, 2)

        ' PadLeft only adds zeros and never trims: 5 gives "00000101", while 300 gives the
        ' nine-digit "100101100".
        Digits = Digits.PadLeft(8, "0"c)
        Henkan2_out.Text = Digits
    End Sub

    '//05/29

    '▲ボタンのマウス▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼
    Private Sub Bt_PowUP_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bt_PowUP.MouseDown
        ' Lb_PowUP is 1 only while the mouse button is held on Bt_PowUP; MouseUp sets it back to
        ' 0.
        Bt_PowUP.BackColor = Color.Lime
        Lb_PowUP.Text = 1
    End Sub
    Private Sub Bt_PowUP_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bt_PowUP.MouseUp
        Bt_PowUP.BackColor = Color.White
        Lb_PowUP.Text = 0
    End Sub

    '▼ボタンのマウス▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲
    Private Sub Bt_PowDOWN_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bt_PowDOWN.MouseDown
        ' Lb_PowDOWN follows the same pattern: 1 while held down, 0 on release.
        Bt_PowDOWN.BackColor = Color.Lime
        Lb_PowDOWN.Text = 1
    End Sub
    Private Sub Bt_PowDOWN_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bt_PowDOWN.MouseUp
        Bt_PowDOWN.BackColor = Color.White
        Lb_PowDOWN.Text = 0
    End Sub


    '■停止
    Private Sub Bt_PowSTOP_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bt_PowSTOP.MouseDown
        Bt_PowSTOP.BackColor = Color.FromArgb(255, 50, 50)
        ' Zeroing Lb_PowA makes the power byte of the next frame sent by the tick 0.
        Lb_PowA.Text = 0
    End Sub
    Private Sub Bt_PowSTOP_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bt_PowSTOP.MouseUp
        Bt_PowSTOP.BackColor = Color.FromArgb(255, 220, 220)
    End Sub
    '▲
    '▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲

    '▼運転3看板の前後8/26
    Private Sub Bt_PowFR_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bt_PowFR.MouseDown
        Bt_PowFR.BackColor = Color.FromArgb(120, 120, 255)

        '運転では反転機能なし。ただし、条件あり。最初にPOWが入ってから♀が反応。
        If F_Pow1.Text = 0 Then
            ' bit4_5 is bit 5 of the data byte (adds 32) and toggles only while F_Pow1 is 0; the
            ' tick never clears it, so it stays until the next press.
            If bit4_5.Text = 0 Then    '4:3
                bit4_5.Text = 1
            ElseIf bit4_5.Text = 1 Then
                bit4_5.Text = 0
            End If
        End If

    End Sub
    Private Sub Bt_PowFR_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bt_PowFR.MouseUp
        Bt_PowFR.BackColor = Color.FromArgb(220, 220, 255)
    End Sub
    '▲運転3看板の前後▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲

    '05/30
    '▼ポイント手動ボタンbit4設定▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼

    '■ポイント１　分
    Private Sub Bt_P1a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_P1a.Click
        P1a()
    End Sub
    Private Sub P1a()
        ' Rbit11_2 at 1 means the tick is still counting down an earlier point move, so a second
        ' command is refused with a message.
        If Rbit11_2.Text = 0 Then
            '反対側のボタンをクリアしておく
            Bt_P1a.BackColor = Color.Lime
            Bt_P1b.BackColor = Color.White
            ' Button colours change even with the port closed, but the command bits, busy flag and
            ' counter are set only when it is open. Here bit 0 and bit 4 give a data byte of 17 if
            ' the other bits are 0.
            If SerialPort1.IsOpen Then
                bit4_0.Text = 1
                bit4_1.Text = 0
                Rbit11_2.Text = 1
                bit4_4.Text = 1
                P_Move.BackColor = Color.Red
                Reset1.Text = 0
            End If
        Else
            MsgBox("ポイント動作終了までお待ち下さい", , "エラー")
            Exit Sub
        End If
    End Sub


    Private Sub Bt_P1b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_P1b.Click
        P1b()
    End Sub
    Private Sub P1b()
        If Rbit11_2.Text = 0 Then
            '反対側のボタンをクリアしておく
            Bt_P1b.BackColor = Color.Lime
            Bt_P1a.BackColor = Color.White
            If SerialPort1.IsOpen Then
                ' Bit 1 and bit 4 give a data byte of 18 when the other bits are 0.
                bit4_0.Text = 0
                bit4_1.Text = 1
                Rbit11_2.Text = 1
                bit4_4.Text = 1
                P_Move.BackColor = Color.Red
                Reset1.Text = 0
            End If
        Else
            MsgBox("ポイント動作終了までお待ち下さい", , "エラー")
            Exit Sub
        End If
    End Sub

    '■ポイント２　直
    Private Sub Bt_P2a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_P2a.Click
        P2a()
    End Sub
    Private Sub P2a()
        If Rbit11_2.Text = 0 Then
            '反対側のボタンをクリアしておく
            Bt_P2a.BackColor = Color.Lime
            Bt_P2b.BackColor = Color.White
            If SerialPort1.IsOpen Then
                ' Bit 2 and bit 4 give a data byte of 20 when the other bits are 0.
                bit4_2.Text = 1
                bit4_3.Text = 0
                Rbit11_2.Text = 1
                bit4_4.Text = 1
                P_Move.BackColor = Color.Red
                Reset1.Text = 0
            End If
        Else
            MsgBox("ポイント動作終了までお待ち下さい", , "エラー")
            Exit Sub
        End If
    End Sub

    Private Sub Bt_P2b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_P2b.Click
        P2b()
    End Sub

    Private Sub P2b()
        If Rbit11_2.Text = 0 Then
            '反対側のボタンをクリアしておく
            Bt_P2b.BackColor = Color.Lime
            Bt_P2a.BackColor = Color.White
            If SerialPort1.IsOpen Then
                ' Bit 3 and bit 4 give a data byte of 24 when the other bits are 0.
                bit4_2.Text = 0
                bit4_3.Text = 1
                Rbit11_2.Text = 1
                bit4_4.Text = 1
                P_Move.BackColor = Color.Red
                Reset1.Text = 0
            End If
        Else
            MsgBox("ポイント動作終了までお待ち下さい", , "エラー")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Shows the same wait message that the point commands show while a move is busy.
    ''' </summary>
    Private Sub ポイントMSG()

        MsgBox("ポイント動作終了までお待ち下さい", , "エラー")
    End Sub


    Private Sub Bt_Auto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' F_Pow1 toggles between 0 and 1; switching it on also zeroes the power label, and any
        ' other value is left unchanged.
        If F_Pow1.Text = 0 Then                     '制御中のF_Pow1（POW ｵﾝﾌﾗｸﾞ）に応じてボタンloopを資格
            Lb_PowA.Text = 0
            F_Pow1.Text = 1

        ElseIf F_Pow1.Text = 1 Then
            F_Pow1.Text = 0

        End If
    End Sub

    '▼プログラムファィル読み込み▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼
    Private Sub プログラムファイル表示()
        Program_List.Items.Clear()              'リスト初期化

        ' The relative path resolves against the process's current directory, not the startup path
        ' used for the button image; a missing folder makes GetFiles throw.
        Dim di1 As New System.IO.DirectoryInfo("program")                   'ディレクトリ1
        ' The items are FileInfo objects, and the text the list shows for the selection is what
        ' later becomes Program_Name.
        Program_List.Items.AddRange(di1.GetFiles())                         'コンボボックスにディレクトリのファイル
    End Sub

    Private Sub Bt_Re1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Re1.Click
        プログラムファイル表示()              '再表示
    End Sub

    Private Sub Program_List_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Program_List.MouseClick
        ' Loading is refused while AutoStartF is 1, so DSP1 is not rebuilt while automatic control
        ' is running.
        If AutoStartF.Text = 1 Then
            MsgBox("プログラム制御を停止して下さい", , "エラー")
            Exit Sub
        End If


        '現在カーソルのあるインデックスを取得
        Dim i As Integer = Program_List.SelectedIndex
        ' A click on an empty part of the list leaves SelectedIndex at -1.
        If i = -1 Then
            Exit Sub
        End If

        '選択されているアイテムの文字列を取得
        Program_Name.Text = Program_List.Text       '変数名に値（ポイント名）

        ファイル内データ表示()
    End Sub

    Private Sub ファイル内データ表示()
        'プログラムファイルのデータを配列保存してAU_MovP内でリープ
        '行と列を記憶し配列後でindex［］にて抽出を行う
        'リープでカウント全数(gyou,retu) を変換する（配列定義で引かれる関係で手動)

        Dim Pa_tf As Microsoft.VisualBasic.FileIO.TextFieldParser = Nothing
        Try
            Dim Pro_FilePath As String = "program\" & Program_Name.Text
            '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－

            Dim Pa_aryRead As String()      'readfields用の文字配列 列数は0からカウント
            Dim Pa_gyou As Integer          'csv行数カウント用
            Dim Pa_retu As Integer          '列数

            ' The first pass only counts rows and fields so that DSP1 can be sized before any data
            ' is stored.
            Pa_tf = New Microsoft.VisualBasic.FileIO.TextFieldParser(Pro_FilePath, System.Text.Encoding.GetEncoding("Shift_JIS"))
            Pa_tf.SetDelimiters(",")
            Pa_gyou = 0
            Pa_retu = 0
            'フィールドの記録に限界まで行う（配列確定）
            Do While (Pa_tf.EndOfData = False)
                Pa_aryRead = Pa_tf.ReadFields()
                ' Pa_retu is overwritten for each row, so the column count comes from the last row
                ' read; TextFieldParser skips blank lines, so they are not counted.
                Pa_retu = Pa_aryRead.Length          '列数　一定になると想定
                Pa_gyou = Pa_gyou + 1
            Loop
            Pa_tf.Close()

            Pro_a.Text = Pa_gyou
            Pro_b.Text = Pa_retu

            ' Example: 5 rows of 2 fields show Pro_a 5 and Pro_b 2 and give DSP1(4, 1).
            Pa_gyou = Pa_gyou - 1                '行数をそのまま使う関係上、配列を使用するにはー1で０からカウントに
            Pa_retu = Pa_retu - 1                '列数をそのまま使う関係上、配列を使用するにはー1で０からカウントに
            ' ReDim without Preserve drops the previously loaded program.
            ReDim DSP1(Pa_gyou, Pa_retu)         '配列サイズ確定
            '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
            'ここから　DSPにプログラムデータ転写

            Dim i As Integer
            Dim Pa_aryRead2() As String      'readfields用配列

            i = 0
            ' A new parser is needed because the first one has read to the end and been closed.
            Pa_tf = New Microsoft.VisualBasic.FileIO.TextFieldParser(Pro_FilePath, System.Text.Encoding.GetEncoding("Shift_JIS"))
            Pa_tf.SetDelimiters(",")

            Do While (Pa_tf.EndOfData = False)
                Pa_aryRead2 = Pa_tf.ReadFields()                                '一スキャン
                Dim k As Integer
                ' Exactly Pa_retu + 1 fields are copied, so a row shorter than the last row throws
                ' into the outer Catch and a longer row loses its extra fields.
                For k = 0 To Pa_retu                                      '列
                    DSP1(i, k) = Pa_aryRead2(k)
                Next
                i = i + 1                                                   'Scan数カウントー１行進めて一スキャン
            Loop
            Pa_tf.Close()
            '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－

            '読み取り例
            Tx_Program.Text = ""
            Tx_Program.AppendText("ﾌｧｲﾙ : " & Program_Name.Text)
            Tx_Program.AppendText(System.Environment.NewLine)

            ' Au_ok starts at 0 and any row with an error sets it to 1.
            Au_ok.Text = 0
            '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
            Dim NoText As String = "0000"
            Dim l As Integer
            Dim No As Integer = 1
            l = 0
            For l = 0 To Pa_gyou

                ' No counts displayed rows from 1, error rows included; 7 becomes "0007".
                NoText = No
                NoText = NoText.PadLeft(4, "0"c)

                Dim ErrorNote As String = ""
                ' This inner Try keeps one bad row from stopping the listing: DSP1(l, 1) does not
                ' exist when the file has one column, and numeric comparisons on non-numeric text
                ' throw; both cases end in the Catch below and are reported as a comma error.
                Try
                    Dim DataPro As String = "xx不明xx"
                    If DSP1(l, 0) = "pw" Then
                        ' Comparing the text with a number converts it to a number, so "100"
                        ' passes, "120" is an error and "abc" throws.
                        If DSP1(l, 1) <= 100 Then
                        Else
                            ErrorNote = "※記述エラー"
                            Au_ok.Text = 1
                        End If
                        DataPro = "パワー"

                    ElseIf DSP1(l, 0) = "t" Then
                        DataPro = "時間"

                    ElseIf DSP1(l, 0) = "td" Then
                        DataPro = "時刻"
                        ' Only the length is checked, exactly 8 characters; the content is not
                        ' checked.
                        If DSP1(l, 1).Length = 8 Then
                        Else
                            ErrorNote = "※記述エラー"
                            Au_ok.Text = 1
                        End If

                    ElseIf DSP1(l, 0) = "d" Then
                        DataPro = "前進=0 /後退=1"
                        If DSP1(l, 1) = "1" Then
                        ElseIf DSP1(l, 1) = "0" Then
                        Else
                            ErrorNote = "※記述エラー"
                            Au_ok.Text = 1
                        End If

                    ElseIf DSP1(l, 0) = "pi" Then
                        DataPro = "電ポ(a=分 b=直)"
                        If DSP1(l, 1) = "a1" Then
                        ElseIf DSP1(l, 1) = "b1" Then
                        ElseIf DSP1(l, 1) = "a2" Then
                        ElseIf DSP1(l, 1) = "b2" Then
                        ElseIf DSP1(l, 1) = "a" Then
                        ElseIf DSP1(l, 1) = "b" Then
                        Else
                            ErrorNote = "※記述エラー"
                            Au_ok.Text = 1
                        End If

                    ElseIf DSP1(l, 0) = "s" Then
                        DataPro = "検知"
                        If DSP1(l, 1) = "1" Then
                        ElseIf DSP1(l, 1) = "2" Then
                        Else
                            ErrorNote = "※記述エラー"
                            Au_ok.Text = 1
                        End If

                    ElseIf DSP1(l, 0) = "ps" Then
                        DataPro = "加速/減速率"
                        ' Any numeric value of zero or more passes.
                        If DSP1(l, 1) >= 0 Then
                        Else
                            ErrorNote = "※記述エラー"
                            Au_ok.Text = 1
                        End If

                    ElseIf DSP1(l, 0) = "m" Then
                        DataPro = "MP3再生"

                    ElseIf DSP1(l, 0) = ";" Then
                        DataPro = "コメント"
                        ' Comment rows have their value blanked so only the label is shown.
                        DSP1(l, 1) = ""

                    ElseIf DSP1(l, 0) = "hz" Then
                        DataPro = "PWM周波数"
                        If DSP1(l, 1) = "1" Then
                        ElseIf DSP1(l, 1) = "2" Then
                        ElseIf DSP1(l, 1) = "3" Then
                        ElseIf DSP1(l, 1) = "4" Then
                        ElseIf DSP1(l, 1) = "5" Then
                        ElseIf DSP1(l, 1) = "6" Then
                        Else
                            ErrorNote = "※記述エラー"
                            Au_ok.Text = 1
                        End If

                    Else
                        ' An unknown command is still listed, but it marks the row and the whole
                        ' program as NG.
                        ErrorNote = "※記述エラー"
                        Au_ok.Text = 1
                    End If

                    'この上の文字枠＋１にて統一　プログラム指示

                    Dim DSPis02 As String = DSP1(l, 0).PadRight(2, " "c)   'DSPにプログラムデータを書く 枠数を指定

                    Tx_Program.AppendText(NoText & " : " & DSPis02 & "【" & DataPro & " " & DSP1(l, 1) & "】　" & ErrorNote)

                    Tx_Program.AppendText(System.Environment.NewLine)

                    No = No + 1
                Catch
                    Tx_Program.AppendText(NoText & " : " & "※ ,(ｶﾝﾏ) 区切ｴﾗｰ")
                    Tx_Program.AppendText(System.Environment.NewLine)

                    Au_ok.Text = 1
                    No = No + 1
                End Try
            Next

            ' The result is OK only if no row set Au_ok to 1.
            If Au_ok.Text = 0 Then
                Tx_PGok.ForeColor = Color.Blue
                Tx_PGok.Text = "プログラムOK"
            Else
                Tx_PGok.ForeColor = Color.Red
                Tx_PGok.Text = "プログラムNG"
            End If


        Catch ex As Exception
            ' This catches a missing file, a malformed CSV line or a short row. A failure in the
            ' second pass leaves DSP1 resized and partly filled, while Tx_Program and Tx_PGok
            ' still show the previous file.
            If Pa_tf IsNot Nothing Then Pa_tf.Close()
            MsgBox("記述エラーにより読込不可(分割(ｶﾝﾏ)不良)", , "エラー")
            Exit Sub
        End Try
    End Sub

End Class    'これは末尾
