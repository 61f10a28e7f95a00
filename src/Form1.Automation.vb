' Runs a stored step program one step per call and provides the manual buttons around it. 自動制御メイン
' reads the step index from Au_PGNo1 and fetches the command and data from DSP1. It then either
' advances the index or leaves it unchanged, so the same step is retried on the next call. Wait,
' level and phase state lives in the Au_C1, Lb_PowA, Au_Tx2 and au_pf controls, and
' Bt_AutoStart_Click resets it before a run. The music routines open, play, stop and close an MP3
' through mciSendString under one alias, so a stop must come before each new play.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Delegate Sub MyDelegate(ByVal intData As Integer)
    Public Delegate Sub MyDelegate2()

    Private Sub 自動制御メイン()
        Dim PGNo, Pr_LSIZE As Integer

        'プログラムＮｏ設定
        PGNo = Au_PGNo1.Text
        Dim A, S_D, Pro_No As String
        Pro_No = PGNo + 1
        Pro_No = Pro_No.PadLeft(4, "0")
        Au_Tx1.Text = Pro_No

        Dim C_S As Integer
        ' Column 0 holds the command and column 1 its data. A step whose command matches no
        ' branch, or whose data no branch accepts, leaves PGNo unchanged, so that step runs again
        ' on the next call.
        A = DSP1(PGNo, 0)     'コマンド
        S_D = DSP1(PGNo, 1)     'データ

        ' Au_C1 counts calls on this step, and the step ends when the count equals the data. Data
        ' 3 takes four calls: counts 0, 1 and 2 increment, then 3 matches. The counter is then
        ' reset to 0 for the next wait.
        If A = "t" Then
            C_S = Au_C1.Text
            If S_D = C_S Then
                PGNo = PGNo + 1
                Au_PGNo1.Text = PGNo
                C_S = 0
                Au_C1.Text = C_S
            Else
                C_S = C_S + 1
                Au_C1.Text = C_S
            End If
        ElseIf A = "hz" Then
            ' Only data 1 to 6 select a button and advance; any other value stalls on this step.
            If S_D = 1 Then
                Hz1()
                PGNo = PGNo + 1
                Au_PGNo1.Text = PGNo
            ElseIf S_D = 2 Then
                Hz2()
                PGNo = PGNo + 1
                Au_PGNo1.Text = PGNo
            ElseIf S_D = 3 Then
                Hz3()
                PGNo = PGNo + 1
                Au_PGNo1.Text = PGNo
            ElseIf S_D = 4 Then
                Hz4()
                PGNo = PGNo + 1
                Au_PGNo1.Text = PGNo
            ElseIf S_D = 5 Then
                Hz5()
                PGNo = PGNo + 1
                Au_PGNo1.Text = PGNo
            ElseIf S_D = 6 Then
                Hz6()
                PGNo = PGNo + 1
                Au_PGNo1.Text = PGNo
            End If
        ElseIf A = "pw" Then
            ' Lb_PowA holds the current level. In mode 0 (Au_Tx2, set by a "ps" step) it jumps
            ' straight to the data. In mode 1 it moves one unit per call and advances only once it
            ' equals the target, so going from 3 to 5 gives 4, then 5, then the advancing call.
            Dim Po_N As Integer
            Po_N = Lb_PowA.Text
            If Au_Tx2.Text = 0 Then
                Lb_PowA.Text = S_D    '絶対値
                PGNo = PGNo + 1
                Au_PGNo1.Text = PGNo
            ElseIf Au_Tx2.Text = 1 Then
                If S_D = Po_N Then      ''等しい
                    Lb_PowA.Text = Po_N
                    PGNo = PGNo + 1
                    Au_PGNo1.Text = PGNo
                ElseIf S_D > Po_N Then      ''大きい
                    Po_N = Po_N + 1
                    Lb_PowA.Text = Po_N
                ElseIf S_D < Po_N Then      ''小さい
                    Po_N = Po_N - 1
                    Lb_PowA.Text = Po_N
                End If
            End If
        ElseIf A = "d" Then  '装置出力セット
            ' Only 0 or 1 is written to bit4_5; other data stalls the program here.
            If S_D = 0 Then
                bit4_5.Text = 0
                PGNo = PGNo + 1
                Au_PGNo1.Text = PGNo
            ElseIf S_D = 1 Then
                bit4_5.Text = 1
                PGNo = PGNo + 1
                Au_PGNo1.Text = PGNo
            End If
        ElseIf A = "ps" Then    'ポンス
            ' Sets the mode read by later "pw" steps: 0 jumps to the target, and any other value
            ' ramps one unit at a time.
            If S_D = 0 Then
                Au_Tx2.Text = 0
                PGNo = PGNo + 1
                Au_PGNo1.Text = PGNo
            Else
                Au_Tx2.Text = 1
                PGNo = PGNo + 1
                Au_PGNo1.Text = PGNo
            End If
        ElseIf A = "pi" Then    'ポンスセット
            ' au_pf tracks two phases. The first call sets it to 1 and, if Rbit11_2 is 0, calls
            ' P1a, P1b, P2a or P2b according to the data. Later calls wait until Rbit11_2 reads 0
            ' before advancing and clearing the phase.
            If au_pf.Text = 0 Then
                au_pf.Text = 1
                If Rbit11_2.Text = 0 Then
                    If S_D = "a1" Then
                        P1a()
                    ElseIf S_D = "b1" Then
                        P1b()
                    ElseIf S_D = "a2" Then
                        P2a()
                    ElseIf S_D = "b2" Then
                        P2b()
                    End If
                End If
            ElseIf au_pf.Text = 1 Then
                If Rbit11_2.Text = 0 Then
                    PGNo = PGNo + 1
                    Au_PGNo1.Text = PGNo
                    au_pf.Text = 0
                End If
            End If
        ElseIf A = "m" Then    'MP3再生
            ' Whatever is playing is stopped and closed first, because both playback routines use
            ' the same alias.
            Au_music.Text = S_D
            Try
                音楽１停止()
                プログラム再生()
                PGNo = PGNo + 1
                Au_PGNo1.Text = PGNo
            Catch ex As Exception
                Lb_PowA.Text = 0
                AutoStartF.Text = 0
                Dim OldImage As Image = Bt_AutoStart.Image
                Bt_AutoStart.Image = Image.FromFile(Application.StartupPath & "/images/off2.gif")
                OldImage.Dispose()
                MsgBox("MP3ファイルが取込みできませんでした", , "エラー")
            End Try

        ElseIf A = "s" Then
            ' The step advances only once the chosen input bit reads 1, and it is rechecked on
            ' each call.
            If S_D = "1" Then
                If bit_S1.Text = 1 Then
                    PGNo = PGNo + 1
                    Au_PGNo1.Text = PGNo
                End If
            ElseIf S_D = "2" Then
                If bit_S2.Text = 1 Then
                    PGNo = PGNo + 1
                    Au_PGNo1.Text = PGNo
                End If
            End If
        ElseIf A = ";" Then    ''''コメント　スキップ
            PGNo = PGNo + 1
            Au_PGNo1.Text = PGNo
        End If


        ' This copies the wait counter, not the step index.
        Au_Tx3.Text = Au_C1.Text  '現在のプログラムNo

        ' Pro_a holds the step count, so reaching it means the last step has just advanced. With
        ' Au_CkBox1 checked, the index wraps to 0 and the program repeats; otherwise the run stops
        ' and the button and status switch to their stopped look.
        Pr_LSIZE = Pro_a.Text
        If Au_CkBox1.Checked = True Then
            If PGNo = Pr_LSIZE Then '''終了
                Au_PGNo1.Text = 0
            End If
        Else
            If PGNo = Pr_LSIZE Then '''終了
                AutoStartF.Text = 0 '制御停止
                ' The old image is disposed only after the new one is assigned, so the button
                ' never holds a disposed image.
                Dim OldImage As Image = Bt_AutoStart.Image
                Bt_AutoStart.Image = Image.FromFile(Application.StartupPath & "/images/off2.gif")
                OldImage.Dispose()
                Tx_zidou.Text = "停　止"
                Tx_zidou.ForeColor = Color.Red
            End If
        End If

    End Sub

    Private Sub Bt_Au_kousin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Au_kousin.Click
        ' A program cannot be chosen while AutoStartF is 1, and nothing happens when no list entry
        ' is selected.
        If AutoStartF.Text = 1 Then
            MsgBox("プログラム制御を停止して下さい", , "エラー")
            Exit Sub
        End If

        Dim Selectitem As Integer

        Selectitem = Program_List.SelectedIndex
        If Selectitem = -1 Then
            Exit Sub
        End If
        Program_Name.Text = Program_List.Text
        ファイル内データ表示()
    End Sub

    Private Sub ChBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChBox1.CheckedChanged
        ' Keeps the form above other windows while ChBox1 is checked.
        If ChBox1.Checked = True Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
    End Sub

    ''' <summary>
    ''' The manual buttons call the same routines as an "hz" step, so manual and programmed
    ''' selection share one display state.
    ''' </summary>
    Private Sub Bt_HZ1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_HZ1.Click
        Hz1()
    End Sub

    Private Sub Bt_HZ2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_HZ2.Click
        Hz2()
    End Sub

    Private Sub Bt_HZ3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_HZ3.Click
        Hz3()
    End Sub

    Private Sub Bt_HZ4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_HZ4.Click
        Hz4()
    End Sub

    Private Sub Bt_HZ5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_HZ5.Click
        Hz5()
    End Sub
    Private Sub Bt_HZ6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_HZ6.Click
        Hz6()
    End Sub

    ''' <summary>
    ''' Each Hz routine colours its own button lime and the other five white. It writes a fixed
    ''' value to Lb_PowB: 0, 1, 2, 4, 10 and 20 for Hz1 to Hz6.
    ''' </summary>
    Private Sub Hz1()
        Bt_HZ1.BackColor = Color.Lime
        Bt_HZ2.BackColor = Color.White
        Bt_HZ3.BackColor = Color.White
        Bt_HZ4.BackColor = Color.White
        Bt_HZ5.BackColor = Color.White
        Bt_HZ6.BackColor = Color.White
        Lb_PowB.Text = 0
    End Sub
    Private Sub Hz2()
        Bt_HZ1.BackColor = Color.White
        Bt_HZ2.BackColor = Color.Lime
        Bt_HZ3.BackColor = Color.White
        Bt_HZ4.BackColor = Color.White
        Bt_HZ5.BackColor = Color.White
        Bt_HZ6.BackColor = Color.White
        Lb_PowB.Text = 1
    End Sub
    Private Sub Hz3()
        Bt_HZ1.BackColor = Color.White
        Bt_HZ2.BackColor = Color.White
        Bt_HZ3.BackColor = Color.Lime
        Bt_HZ4.BackColor = Color.White
        Bt_HZ5.BackColor = Color.White
        Bt_HZ6.BackColor = Color.White
        Lb_PowB.Text = 2
    End Sub
    Private Sub Hz4()
        Bt_HZ1.BackColor = Color.White
        Bt_HZ2.BackColor = Color.White
        Bt_HZ3.BackColor = Color.White
        Bt_HZ4.BackColor = Color.Lime
        Bt_HZ5.BackColor = Color.White
        Bt_HZ6.BackColor = Color.White
        Lb_PowB.Text = 4
    End Sub
    Private Sub Hz5()
        Bt_HZ1.BackColor = Color.White
        Bt_HZ2.BackColor = Color.White
        Bt_HZ3.BackColor = Color.White
        Bt_HZ4.BackColor = Color.White
        Bt_HZ6.BackColor = Color.White
        Bt_HZ5.BackColor = Color.Lime
        Lb_PowB.Text = 10
    End Sub
    Private Sub Hz6()
        Bt_HZ1.BackColor = Color.White
        Bt_HZ2.BackColor = Color.White
        Bt_HZ3.BackColor = Color.White
        Bt_HZ4.BackColor = Color.White
        Bt_HZ5.BackColor = Color.White
        Bt_HZ6.BackColor = Color.Lime
        Lb_PowB.Text = 20
    End Sub
    Private Sub Bt_AutoStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_AutoStart.Click

        ' Both checks come before the toggle, so with zero steps or Au_ok at 1 even stopping is
        ' refused.
        If Pro_a.Text = 0 Then
            MsgBox("実行するプログラムがありません", , "エラー")
            Exit Sub
        End If
        If Au_ok.Text = 1 Then
            MsgBox("プログラム中のエラー箇所を修正して下さい", , "エラー")
            Exit Sub
        End If
        If AutoStartF.Text = 0 Then
            ' Starting always restarts from the first step with the wait counter and the "pi" phase
            ' cleared.
            Au_PGNo1.Text = 0
            AutoStartF.Text = 1
            Au_C1.Text = 0
            au_pf.Text = 0
            Dim OldImage As Image = Bt_AutoStart.Image
            Bt_AutoStart.Image = Image.FromFile(Application.StartupPath & "/images/on2.gif")
            OldImage.Dispose()
            Tx_zidou.Text = "自動運転"
            Tx_zidou.ForeColor = Color.Blue
        ElseIf AutoStartF.Text = 1 Then
            ' Stopping resets the level to 0 but leaves the step index as it was; the next start
            ' sets it back to 0.
            Lb_PowA.Text = 0
            AutoStartF.Text = 0
            Dim OldImage As Image = Bt_AutoStart.Image
            Bt_AutoStart.Image = Image.FromFile(Application.StartupPath & "/images/off2.gif")
            OldImage.Dispose()
            Tx_zidou.Text = "停　止"
            Tx_zidou.ForeColor = Color.Red
        End If


    End Sub

    Private Sub MP3_List()
        ListBox2.Items.Clear()

        ' "MP3" is resolved against the working directory, unlike the image paths, which use
        ' Application.StartupPath. GetFiles throws if the folder does not exist.
        Dim di As New System.IO.DirectoryInfo("MP3")

        '情報を取得する
        ListBox2.Items.AddRange(di.GetFiles())

    End Sub

    Private Sub プログラム再生()
        ' Double quotes are removed because the path is wrapped in quotes inside the MCI command.
        Dim wavFileName As String = "MP3\" & Au_music.Text.Replace("""", "")

        'wavファイルを開きaliasNameという名前を付ける
        Dim cmd As String = "open """ & wavFileName & """ alias " & aliasName
        ' A nonzero return is an MCI error code. If the file fails to open, nothing plays and no
        ' exception is raised, so an "m" step still advances.
        If mciSendString(cmd, Nothing, 0, IntPtr.Zero) <> 0 Then
            Return
        End If
        ' Without the wait flag, MCI play returns at once, so the program keeps stepping while the
        ' file plays.
        cmd = "play " & aliasName
        mciSendString(cmd, Nothing, 0, IntPtr.Zero)
    End Sub

    Private Sub 音楽１再生()
        Dim wavFileName As String
        ' A ListBox2 selection is required, and its text is used as the file name under MP3.
        If ListBox2.SelectedIndex = -1 Then
            MsgBox("MP3ファイルを選択して下さい", , "エラー")
            Exit Sub
        End If

        wavFileName = "MP3\" & ListBox2.Text

        'wavファイルを開きaliasNameという名前を付ける
        Dim cmd As String = "open """ & wavFileName & """ alias " & aliasName
        If mciSendString(cmd, Nothing, 0, IntPtr.Zero) <> 0 Then
            Return
        End If
        cmd = "play " & aliasName
        mciSendString(cmd, Nothing, 0, IntPtr.Zero)
    End Sub

    Private Sub 音楽１停止()
        'ファイルを停止し、開放する
        Dim cmd As String = "stop " & aliasName
        mciSendString(cmd, Nothing, 0, IntPtr.Zero)
        cmd = "close " & aliasName
        mciSendString(cmd, Nothing, 0, IntPtr.Zero)
    End Sub

    ''' <summary>
    ''' Stopping first frees the alias before the selected file is opened.
    ''' </summary>
    Private Sub Bt_PP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_PP.Click
        音楽１停止()
        音楽１再生()
    End Sub

    Private Sub Bt_PS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_PS.Click
        音楽１停止()
    End Sub

End Class
