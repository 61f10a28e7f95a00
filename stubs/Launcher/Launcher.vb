' Stand-in for .NET's serial event thread, which Mono's SerialPort lacks: it never raises
' DataReceived. This launcher runs from the program's output folder, starts the program there and,
' from a worker thread as .NET does, raises DataReceived on each open SerialPort of its forms while
' bytes are waiting, through Mono's internal SerialPort.OnDataReceived.
Imports System.IO.Ports
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms

Module Launcher
    Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    <STAThread>
    Sub Main(args As String())
        Dim program As Assembly = Assembly.LoadFrom(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WindowsApplication1.exe"))
        Dim events As New Thread(AddressOf RaiseDataReceived) With {.IsBackground = True}
        events.Start()
        program.EntryPoint.Invoke(Nothing, New Object() {args})
    End Sub

    Private Sub RaiseDataReceived()
        Dim raise As MethodInfo = GetType(SerialPort).GetMethod("OnDataReceived", Hidden, Nothing, New Type() {GetType(SerialDataReceivedEventArgs)}, Nothing)
        Dim chars As Object = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), Hidden, Nothing, New Object() {SerialData.Chars}, Nothing)
        Do
            Thread.Sleep(10)
            Try
                For Each form As Form In Application.OpenForms
                    For Each field As FieldInfo In form.GetType().GetFields(Hidden)
                        Dim port As SerialPort = TryCast(field.GetValue(form), SerialPort)
                        If port IsNot Nothing AndAlso port.IsOpen AndAlso port.BytesToRead > 0 Then raise.Invoke(port, New Object() {chars})
                    Next
                Next
            Catch ex As Exception
                ' A form closing or a port closing between the checks: look again on the next round.
            End Try
        Loop
    End Sub
End Module
