Imports System.IO.Ports
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Form1 as the program starts it: created, shown (so its Load runs) with its timers stopped, so
''' that each tick comes from the test through the timer's own handler. Its program and MP3 folders
''' are the ones beside the test assembly.
''' </summary>
Public Class Board
    Implements IDisposable

    Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Public Const Port As String = "/dev/ttyUSB7"
    Public ReadOnly Form As WindowsApplication1.Form1

    Public Sub New()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Form = New WindowsApplication1.Form1()
        Form.Show()
        For Each timer As String In {"Com_T1", "Pow_T1", "Tx_T1"}
            Item(Of Timer)(timer).Enabled = False
        Next
    End Sub

    ''' <summary>A control or component of the form by its name.</summary>
    Public Function Item(Of T)(name As String) As T
        Return CType(Form.GetType().GetProperty(name, Hidden).GetValue(Form), T)
    End Function

    Default Public ReadOnly Property Control(name As String) As Control
        Get
            Return Item(Of Control)(name)
        End Get
    End Property

    ''' <summary>Runs an event handler of the form as its control would, with a left-button press.</summary>
    Public Sub Raise(handler As String, Optional times As Integer = 1)
        Dim method As MethodInfo = Form.GetType().GetMethod(handler, Hidden)
        Dim press As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        Dim e As Object = If(method.GetParameters()(1).ParameterType.IsInstanceOfType(press), press, Nothing)
        For i As Integer = 1 To times
            method.Invoke(Form, New Object() {Nothing, e})
        Next
    End Sub

    ''' <summary>Runs the action; returns the text of the last message box that it showed, or Nothing.</summary>
    Public Function Answered(action As Action) As String
        message = Nothing
        action()
        Return message
    End Function

    ''' <summary>Answers each message box that the form shows, so that none waits for a person.</summary>
    Private Sub Answer(sender As Object, e As EventArgs) Handles answering.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            Dim text As FieldInfo = box.GetType().GetField("msgbox_text", Hidden)
            If text IsNot Nothing Then
                message = CStr(text.GetValue(box))
                box.Close()
            End If
        Next
    End Sub
    WithEvents answering As New Timer With {.Interval = 50, .Enabled = True}
    Dim message As String

    ''' <summary>Selects the test port in the port list by a click, and connects.</summary>
    Public Function Connect() As SerialPort
        Raise("Com_T1_Tick")
        Item(Of ListBox)("COM_List").SelectedItem = Port
        Raise("COM_List_MouseClick")
        Item(Of Button)("COM_Bt").PerformClick()
        Return Item(Of SerialPort)("SerialPort1")
    End Function

    ''' <summary>Loads a program file by a click in the program list.</summary>
    Public Sub Load(file As String)
        Item(Of ListBox)("Program_List").SelectedIndex = Item(Of ListBox)("Program_List").FindStringExact(file)
        Raise("Program_List_MouseClick")
    End Sub

    ''' <summary>Writes a program file for this test, removed again on Dispose.</summary>
    Public Sub Write(file As String, ParamArray lines As String())
        IO.File.WriteAllLines("program/" & file, lines)
        written.Add("program/" & file)
    End Sub
    ReadOnly written As New List(Of String)

    ''' <summary>Opens the board's end of the test port's pty pair, with nothing waiting.</summary>
    Public Function Far() As SerialPort
        Dim other As New SerialPort("/tmp/board-test", 9600) With {.ReadTimeout = 2000}
        other.Open()
        other.DiscardInBuffer()
        Return other
    End Function

    ''' <summary>Reads the next frame that the program sent to the board.</summary>
    Public Shared Function Frame(other As SerialPort) As Byte()
        Return Enumerable.Range(0, 6).Select(Function(i) CByte(other.ReadByte())).ToArray()
    End Function

    ''' <summary>The MCI command string call that the program's sound goes through.</summary>
    Public Declare Function mciSendString Lib "winmm.dll" (command As String, buffer As Text.StringBuilder, bufferSize As Integer, hwndCallback As IntPtr) As Integer

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        answering.Dispose()
        written.ForEach(AddressOf IO.File.Delete)
    End Sub
End Class
