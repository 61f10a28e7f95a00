' Drives a serial-port control panel whose labels hold numeric state as text, shared by the load
' code, two timers and the port's receive event. Form1_Load fills the drop-down lists and zeroes
' those labels. Com_T1 rescans the COM ports and, once COM_Bt_Click has opened one, counts ticks
' that RxByte resets on every byte, so a silent link raises an error. Pow_T1 steps the percentage
' in Lb_PowA up or down while the matching flag label is 1. SerialPort1_DataReceived hands each
' received byte to RxByte on the UI thread, where frames starting with 253 are parsed and their
' last two bytes are summed over ten frames into the value shown in Tx_Hz02.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'FCW_1
        With CBox2
            ' Items are even steps from 0 to 40, and Pow_T1_Tick reads the selected text as the
            ' Byte floor HCU, so each item must stay a whole number from 0 to 255.
            .Items.Add("0")
            .Items.Add("2")
            .Items.Add("4")
            .Items.Add("6")
            .Items.Add("8")
            .Items.Add("10")
            .Items.Add("12")
            .Items.Add("14")
            .Items.Add("16")
            .Items.Add("18")
            .Items.Add("20")
            .Items.Add("22")
            .Items.Add("24")
            .Items.Add("26")
            .Items.Add("28")
            .Items.Add("30")
            .Items.Add("32")
            .Items.Add("34")
            .Items.Add("36")
            .Items.Add("38")
            .Items.Add("40")

            ' DropDownList stops free typing, so Text is always one of the numeric items and the
            ' implicit conversions in Pow_T1_Tick get a number; index 0 selects "0".
            .DropDownStyle = ComboBoxStyle.DropDownList
            .SelectedIndex = 0
        End With

        'ＭHz
        With CBox3
            .Items.Add("1")
            .Items.Add("2")
            .Items.Add("3")
            .Items.Add("4")
            .Items.Add("5")
            .Items.Add("6")
            .Items.Add("7")
            .Items.Add("8")
            .Items.Add("9")
            .Items.Add("10")
            .Items.Add("20")
            .Items.Add("30")
            .Items.Add("40")
            .Items.Add("50")
            .Items.Add("60")
            .Items.Add("70")
            .Items.Add("80")
            .Items.Add("90")
            .Items.Add("100")
            .Items.Add("150")
            .Items.Add("200")
            .DropDownStyle = ComboBoxStyle.DropDownList
            .SelectedIndex = 2
        End With

        'CBox10
        With CBox10
            ' Pow_T1_Tick copies the selected value into Pow_T1.Interval in milliseconds; index 1
            ' starts at 100.
            .Items.Add("50")
            .Items.Add("100")
            .Items.Add("150")
            .Items.Add("200")
            .Items.Add("250")
            .Items.Add("300")
            .DropDownStyle = ComboBoxStyle.DropDownList
            .SelectedIndex = 1
        End With

        Bt_PowUP.BackColor = Color.FromArgb(250, 250, 250)
        Bt_PowDOWN.BackColor = Color.FromArgb(250, 250, 250)
        ' Lb_com1 holds the port count from the last scan, so starting it at 0 makes the first
        ' scan that finds any port fill COM_List.
        Lb_com1.Text = 0
        Lb_com2.Text = 0
        Lb_com3.Text = 0
        COM_Bt.Image = Image.FromFile(Application.StartupPath & "/images/off2.gif")

        Bt_AutoStart.Image = Image.FromFile(Application.StartupPath & "/images/off2.gif")

        Tx_zidou.Text = "停　止"
        Tx_zidou.ForeColor = Color.Red
        ' Reset zeroes the flag and counter labels that the timer and receive handlers convert to
        ' numbers.
        Reset() '初期化

        プログラムファイル表示()

        a_100C.Text = 0
        a_100F.Text = 0
        Poi_1.Text = 0
        Poi_2.Text = 0
        Poi_3.Text = 0
        Reset1.Text = 0
        ChBox1.Checked = True

        Me.TopMost = True

        P_S1.BackColor = Color.FromArgb(220, 220, 255)
        P_S2.BackColor = Color.FromArgb(220, 220, 255)
        Bt_PowFR.BackColor = Color.FromArgb(220, 220, 255)

        MP3_List()

    End Sub

    ''' <summary>
    ''' Returns the receive parser to waiting for a header (F_Rx1 and F_Rx2 at 0), clears the
    ''' ten-frame accumulator in Lb_PWM_C, Lb_PWM_a and Lb_PWM_b, clears the watchdog in COM_C1 and
    ''' COM_F1, and highlights Bt_HZ1 alone.
    ''' </summary>
    Private Sub Reset()
        Lb_PowUP.Text = 0
        Lb_PowDOWN.Text = 0
        Lb_PowA.Text = 0
        Lb_PowB.Text = 0

        F_Pow1.Text = 0
        F_Tx1.Text = 0
        RxData11.Text = 0

        RxData12.Text = 0
        RxData13.Text = 0
        Henkan2_in.Text = 0
        Henkan2_out.Text = 0
        TxData11_2.Text = 0

        Lb_PWM_C.Text = 0
        Lb_PWM_a.Text = 0
        Lb_PWM_b.Text = 0
        F_Rx1.Text = 0
        F_Rx2.Text = 0
        AutoStartF.Text = 0
        Au_C1.Text = 0
        Au_C2.Text = 0
        Au_PGNo1.Text = 0
        Au_sp1.Text = 0
        Au_sp2.Text = 0
        Au_sp3.Text = 0
        Pro_a.Text = 0
        Pro_b.Text = 0
        Au_ok.Text = 0
        bit_S1.Text = 0
        bit_S2.Text = 0
        au_pf.Text = 0

        Bt_HZ1.BackColor = Color.Lime
        Bt_HZ2.BackColor = Color.White
        Bt_HZ3.BackColor = Color.White
        Bt_HZ4.BackColor = Color.White
        Bt_HZ5.BackColor = Color.White
        Bt_HZ6.BackColor = Color.White
        Lb_PowB.Text = 0
        COM_C1.Text = 0
        COM_F1.Text = 0


    End Sub

    Private Sub Com_T1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Com_T1.Tick
        Dim ArrayComPort(30) As String

        Dim HitC As Integer = 0
        ' Port count seen by the previous tick; COM_List is rebuilt only when the number of ports
        ' changes, so the user's selection survives ticks where nothing changed.
        Dim HitC1 As Integer = Lb_com1.Text

        For Each PossPort As String In My.Computer.Ports.SerialPortNames
            ' Each name passes through Lb_com2, which ends up showing the last port found.
            Lb_com2.Text = PossPort
            ArrayComPort(HitC) = Lb_com2.Text
            HitC += 1
        Next

        Lb_com1.Text = HitC

        If HitC1 = HitC Then

        ElseIf HitC = 0 Then
            COM_List.Items.Clear()
        Else

            COM_List.Items.Clear()
            Dim i As Integer
            For i = 0 To (HitC - 1)
                COM_List.Items.Add(ArrayComPort(i))
            Next i
        End If

        ' COM_F1 becomes 1 after a successful open; each tick adds one to COM_C1 and each byte
        ' handled by RxByte sets it back to 0, so the message appears on the sixth tick in a row
        ' with no byte received.
        If COM_F1.Text = 1 Then
            Dim HitC2 As Integer
            HitC2 = COM_C1.Text
            HitC2 += 1
            COM_C1.Text = HitC2
            If COM_C1.Text = 6 Then
                MsgBox("基板との通信ができません" & vbCrLf & "接続を確認して下さい", vbOKOnly, "通信エラー")
                ' Clearing COM_F1 stops the count, so the message is shown once, and the transmit
                ' flag and power value are cleared.
                COM_F1.Text = 0
                F_Tx1.Text = 0
                Lb_PowA.Text = 0

            End If

        End If

    End Sub

    Private Sub COM_List_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles COM_List.MouseClick

        ' Stores the clicked port name for COM_Bt_Click to open.
        Lb_com3.Text = COM_List.Text
    End Sub

    ''' <summary>
    ''' Each tick moves the power value one step in whichever direction flag is 1; up wins when both
    ''' are set.
    ''' </summary>
    Private Sub Pow_T1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pow_T1.Tick

        Dim PowHZ As Byte
        Dim HCU As Byte
        Dim Hspeed As Integer

        PowHZ = Lb_PowA.Text
        HCU = CBox2.Text
        Hspeed = CBox10.Text
        If Lb_PowUP.Text = 1 Then
            ' Up stops at 100: 99 becomes 100, and 100 stays 100.
            If PowHZ < 100 Then
                PowHZ = PowHZ + 1
                If PowHZ > 100 Then
                    PowHZ = 100
                End If
            End If

        ElseIf Lb_PowDOWN.Text = 1 Then
            If PowHZ > 0 Then
                Try

                    PowHZ = PowHZ - 1


                Catch ex As Exception
                    PowHZ = 0
                End Try

                ' Down stops at the CBox2 value: with a floor of 20, 21 steps to 20 and then
                ' stays; a value already under the floor, such as 5, becomes 4 and is then raised
                ' to 20.
                If PowHZ < HCU Then
                    PowHZ = HCU
                End If
            End If
        End If


        ' The new value is stored only while F_Pow1 is 0; otherwise it is displayed but Lb_PowA
        ' keeps its old value, and the next tick starts from that again.
        If F_Pow1.Text = 0 Then
            Lb_PowA.Text = PowHZ
        End If


        Tx_PowD.Text = PowHZ & "%"
        'bit_4_5.text /////////////////////////FR
        If bit4_5.Text = 0 Then
            P_RFa.BackColor = Color.FromArgb(255, 128, 0)
            P_RFb.BackColor = Color.FromArgb(255, 224, 192)
        ElseIf bit4_5.Text = 1 Then
            P_RFb.BackColor = Color.FromArgb(255, 128, 0)
            P_RFa.BackColor = Color.FromArgb(255, 224, 192)
        End If

        ' Set after the work, so a new CBox10 choice governs the gap before the next tick.
        Pow_T1.Interval = Hspeed
    End Sub

    ''' <summary>
    ''' Opens the chosen port at 9600 baud with no parity; when the port is already open, a click
    ''' only clears F_Tx1.
    ''' </summary>
    Private Sub COM_Bt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COM_Bt.Click

        If COM_List.SelectedIndex = -1 Then
            MsgBox("接続先のCOMポートを選択してください", MsgBoxStyle.OkOnly, "COMポートエラー")

            Exit Sub
        End If


        If SerialPort1.IsOpen = False Then

            ' Lb_com3 holds the name from the last mouse click on COM_List.
            SerialPort1.PortName = Lb_com3.Text
            SerialPort1.BaudRate = 9600
            SerialPort1.Parity = IO.Ports.Parity.None


            Try
                F_Tx1.Text = 1
                SerialPort1.Open()
                ' The previous image is disposed only after the new one is assigned, so the button
                ' never shows a disposed image.
                Dim OldImage As Image = COM_Bt.Image
                COM_Bt.Image = Image.FromFile(Application.StartupPath & "/images/on2.gif")
                OldImage.Dispose()
                Com_Tx.Text = Lb_com3.Text & " で通信中"
                Com_Tx.ForeColor = Color.Blue
                ' Arms the watchdog in Com_T1_Tick with a fresh count.
                COM_F1.Text = 1
                COM_C1.Text = 0

            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー")
                Dim OldImage As Image = COM_Bt.Image
                COM_Bt.Image = Image.FromFile(Application.StartupPath & "/images/off2.gif")
                OldImage.Dispose()
            End Try
        ElseIf SerialPort1.IsOpen Then
            F_Tx1.Text = 0

        End If
    End Sub

    Private Sub SerialPort1_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

        Dim Bytes As Integer
        ' Read the waiting data and pass each byte on
        Dim d As MyDelegate
        d = AddressOf RxByte
        ' Read once so the buffer size and the read count agree; with no waiting bytes the buffer
        ' is empty and the loop does nothing.
        Bytes = SerialPort1.BytesToRead

        Dim comBuffer(Bytes - 1) As Byte


        Try
            SerialPort1.Read(comBuffer, 0, Bytes)
            For index As Integer = 0 To comBuffer.Length - 1
                ' This handler runs off the UI thread, so each byte is passed through Invoke
                ' because RxByte writes to controls.
                Invoke(d, comBuffer(index))
            Next
        Catch ex As Exception
            Dim d2 As MyDelegate2
            d2 = AddressOf RxError
            Me.Invoke(d2)
        End Try
    End Sub

    Public Sub RxError()

    End Sub
    ''' <summary>
    ''' Handles one byte of a frame: a 253 header, a status byte, then two value bytes. F_Rx2 holds
    ''' the state for the next byte and is copied into F_Rx1 first, so state 0 ignores everything
    ''' but 253, and states 1 to 3 take the next byte whatever its value.
    ''' </summary>
    Private Sub RxByte(ByVal ivalue As Integer)
        Dim iRxData As Byte
        Dim Sbin11_2 As String
        Dim Sbin() As Byte
        Dim LB_PWM_C1 As Byte

        Dim HZ10, HZ10_2 As Byte
        Dim Hi, Hi2, Hi3, Hi4 As Integer
        Dim Hi_F As Integer

        ' Any byte, even one that is ignored, resets the Com_T1 count.
        COM_C1.Text = 0

        iRxData = ivalue
        F_Rx1.Text = F_Rx2.Text
        If F_Rx1.Text = 0 Then
            If iRxData = 253 Then
                F_Rx2.Text = 1

            End If
        ElseIf F_Rx1.Text = 1 Then
            F_Rx2.Text = 2
            RxData11.Text = iRxData
            Henkan2_in.Text = iRxData
            Henkan10_2()
            TxData11_2.Text = Henkan2_out.Text
            ' Henkan2_out is read as at least eight characters after Henkan10_2 runs; the last
            ' character goes to Sbin(0) and the first to Sbin(7), so Sbin(n) counts from the
            ' right.
            Sbin11_2 = Henkan2_out.Text
            ReDim Sbin(7)
            Sbin(0) = Sbin11_2.Substring(7, 1)
            Sbin(1) = Sbin11_2.Substring(6, 1)
            Sbin(2) = Sbin11_2.Substring(5, 1)
            Sbin(3) = Sbin11_2.Substring(4, 1)
            Sbin(4) = Sbin11_2.Substring(3, 1)
            Sbin(5) = Sbin11_2.Substring(2, 1)
            Sbin(6) = Sbin11_2.Substring(1, 1)
            Sbin(7) = Sbin11_2.Substring(0, 1)
            ' When the third character from the right is 1, a Poi_1 or Poi_2 of 2 advances to 3,
            ' tested in that order so only one moves; if neither is 2 and Poi_3 is 0, Rbit11_2,
            ' Poi_1 and Poi_2 are cleared and P_Move is tinted.
            If Sbin(2) = 1 Then
                If Poi_1.Text = 2 Then
                    Poi_1.Text = 3
                ElseIf Poi_2.Text = 2 Then
                    Poi_2.Text = 3
                ElseIf Poi_3.Text = 0 Then
                    Rbit11_2.Text = 0
                    Poi_1.Text = 0
                    Poi_2.Text = 0
                    P_Move.BackColor = Color.FromArgb(255, 230, 230)
                End If
            End If

            ' Sbin(0) and Sbin(1) light P_S1 and P_S2 blue when 1, and the pale default colour
            ' otherwise.
            bit_S1.Text = Sbin(0)
            bit_S2.Text = Sbin(1)
            If Sbin(0) = 1 Then
                P_S1.BackColor = Color.Blue
            Else
                P_S1.BackColor = Color.FromArgb(220, 220, 255)
            End If
            If Sbin(1) = 1 Then
                P_S2.BackColor = Color.Blue
            Else
                P_S2.BackColor = Color.FromArgb(220, 220, 255)
            End If
        ElseIf F_Rx1.Text = 2 Then

            F_Rx2.Text = 3
            RxData12.Text = iRxData

        ElseIf F_Rx1.Text = 3 Then
            ' Last byte of the frame, so the next byte must be a new header.
            F_Rx2.Text = 0
            RxData13.Text = iRxData


            LB_PWM_C1 = Lb_PWM_C.Text
            HZ10 = RxData12.Text
            HZ10_2 = RxData13.Text

            ' The two value bytes are summed separately over ten frames, counted 0 to 9 in
            ' Lb_PWM_C. The tenth frame adds its own bytes and shows the first sum times 100 plus
            ' the second sum: ten frames each carrying 3 and 20 give 30 and 200, shown as 3200Hz,
            ' and then the count and sums restart.
            If LB_PWM_C1 = 9 Then

                Lb_PWM_C.Text = 0
                Hi = Lb_PWM_a.Text
                Hi2 = Lb_PWM_b.Text
                Hi = Hi + HZ10
                Hi2 = Hi2 + HZ10_2
                Hi = Hi * 100
                Hi_F = Hi + Hi2

                Lb_PWM_a.Text = 0
                Lb_PWM_b.Text = 0
                Tx_Hz02.Text = Hi_F & "Hz"
            Else

                ' Frames before the tenth only add to the running sums, which are kept in the
                ' labels between bytes.
                LB_PWM_C1 = LB_PWM_C1 + 1
                Lb_PWM_C.Text = LB_PWM_C1
                Hi3 = Lb_PWM_a.Text
                Hi4 = Lb_PWM_b.Text
                Hi3 = Hi3 + HZ10
                Hi4 = Hi4 + HZ10_2
                Lb_PWM_a.Text = Hi3
                Lb_PWM_b.Text = Hi4

            End If

        End If

    End Sub

End Class
