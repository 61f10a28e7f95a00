' Stand-in for the model-railway control board, a device that is not to be had here. It sits on
' the far end of a pty pair (see stubs/start) and answers each frame that the program sends
' (FE, power %, PWM code, point time in 10 ms, bits, 0) with one frame: 253, status (bit0 sensor
' S1, bit1 sensor S2, bit2 point move finished), then the PWM frequency in tens of Hz as hundreds
' and the rest. A line 1 or 2 on standard input flips sensor S1 or S2; end of input stops it.
Imports System.Collections.Generic
Imports System.IO.Ports
Imports System.Threading

Module Board
    ReadOnly Frequencies As New Dictionary(Of Integer, Integer) From {{0, 1000}, {1, 500}, {2, 350}, {4, 200}, {10, 100}, {20, 50}}
    Dim sensors As Integer
    Dim moveEnd As DateTime
    Dim moving As Boolean

    Sub Main(args As String())
        Dim port As New SerialPort(args(0), 9600)
        port.Open()
        Dim answering As New Thread(Sub() Answer(port)) With {.IsBackground = True}
        answering.Start()
        Console.WriteLine("board on " & args(0) & ": type 1 or 2 to flip sensor S1 or S2, Ctrl-D to stop")
        Dim line As String = Console.ReadLine()
        Do While line IsNot Nothing
            If line.Trim() = "1" OrElse line.Trim() = "2" Then
                sensors = sensors Xor CInt(line.Trim())
                Console.WriteLine("S1 " & (sensors And 1) & ", S2 " & (sensors >> 1))
            End If
            line = Console.ReadLine()
        Loop
        port.Close()
    End Sub

    Private Sub Answer(port As SerialPort)
        Dim frame(5) As Byte
        Dim before As String = ""
        Do
            frame(0) = CByte(port.ReadByte())
            If frame(0) <> &HFE Then Continue Do
            For i As Integer = 1 To 5
                frame(i) = CByte(port.ReadByte())
            Next
            Dim hz As Integer = 0
            Frequencies.TryGetValue(frame(2), hz)
            Dim bits As String = Convert.ToString(frame(4), 2).PadLeft(8, "0"c)
            Dim text As String = BitConverter.ToString(frame).Replace("-", " ") & "  power " & frame(1) & " %, PWM code " & frame(2) &
                " = " & hz & " Hz, point time " & frame(3) & " x 10 ms, bits " & bits & " (" &
                If((frame(4) And 32) = 0, "forward", "back") & If((frame(4) And 1) <> 0, ", P1 a", "") &
                If((frame(4) And 2) <> 0, ", P1 b", "") & If((frame(4) And 4) <> 0, ", P2 a", "") &
                If((frame(4) And 8) <> 0, ", P2 b", "") & If((frame(4) And 16) <> 0, ", point move", "") & ")"
            If text <> before Then Console.WriteLine(text)
            before = text

            If (frame(4) And 16) <> 0 Then
                moving = True
                moveEnd = DateTime.Now.AddMilliseconds(frame(3) * 10)
            End If
            Dim status As Integer = sensors
            If moving AndAlso DateTime.Now >= moveEnd Then
                moving = False
                status = status Or 4
            End If
            Dim tens As Integer = hz \ 10
            port.Write(New Byte() {253, CByte(status), CByte(tens \ 100), CByte(tens Mod 100)}, 0, 4)
        Loop
    End Sub
End Module
