''' <summary>
''' Checks the form's state on startup and its housekeeping: the program and MP3 lists filled from
''' their folders, the stopped status with Bt_HZ1 lit, the application's main form, the serial port
''' list rebuilt by Com_T1, Bt_Re1 rereading the program folder, and TopMost following ChBox1. Each
''' test builds and disposes its own Board, except the one that gets the main form through the
''' application object.
''' </summary>
Public Class StartTests
    Shared Function Shown(list As ListBox) As String()
        ' Sorts the display texts by name, so the lists compare regardless of insertion order.
        Return list.Items.Cast(Of Object)().Select(Function(item) list.GetItemText(item)).OrderBy(Function(name) name).ToArray()
    End Function

    <Fact>
    Public Sub LoadFillsTheListsAndShowsStopped()
        Using board As New Board()
            Assert.Equal({"ng.csv", "sample.csv"}, Shown(board.Item(Of ListBox)("Program_List")))
            Assert.Equal({"chime.mp3"}, Shown(board.Item(Of ListBox)("ListBox2")))
            Assert.Equal("停　止", board("Tx_zidou").Text)
            Assert.Equal(Color.Lime, board("Bt_HZ1").BackColor)
            Assert.NotNull(board.Item(Of Button)("COM_Bt").Image)
        End Using
    End Sub

    <Fact>
    Public Sub ApplicationStartsWithForm1()
        Const Hidden As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        ' Creates My.MyApplication by reflection, calls its non-public OnCreateMainForm, then
        ' reads its non-public MainForm property.
        Dim application As Object = Activator.CreateInstance(GetType(WindowsApplication1.Form1).Assembly.GetType("WindowsApplication1.My.MyApplication"))
        application.GetType().GetMethod("OnCreateMainForm", Hidden).Invoke(application, Nothing)
        Using main As Form = CType(application.GetType().GetProperty("MainForm", Hidden).GetValue(application), Form)
            Assert.IsType(Of WindowsApplication1.Form1)(main)
        End Using
    End Sub

    <Fact>
    Public Sub PortListIsRebuiltWhenThePortCountChanges()
        Using board As New Board()
            Dim ports As ListBox = board.Item(Of ListBox)("COM_List")
            board.Raise("Com_T1_Tick")
            ' A tick fills COM_List with the machine's serial port names, Board.Port among them.
            Assert.Equal(My.Computer.Ports.SerialPortNames.OrderBy(Function(name) name), Shown(ports))
            Assert.Contains(Board.Port, Shown(ports))

            ports.Items.Add("stale")
            ' A tick with Lb_com1 unchanged leaves the list alone, stale entry included.
            board.Raise("Com_T1_Tick")
            Assert.Contains("stale", Shown(ports))

            ' Setting Lb_com1 to 0 makes the next tick rebuild the list and drop the stale entry.
            board("Lb_com1").Text = "0"
            board.Raise("Com_T1_Tick")
            Assert.DoesNotContain("stale", Shown(ports))
        End Using
    End Sub

    <Fact>
    Public Sub ListUpdateReadsTheProgramFolderAgain()
        Using board As New Board()
            board.Write("added.csv", "t,1")
            Assert.DoesNotContain("added.csv", Shown(board.Item(Of ListBox)("Program_List")))
            board.Item(Of Button)("Bt_Re1").PerformClick()
            Assert.Contains("added.csv", Shown(board.Item(Of ListBox)("Program_List")))
        End Using
    End Sub

    <Fact>
    Public Sub OnTopFollowsItsCheckBox()
        Using board As New Board()
            ' TopMost starts on and follows ChBox1 both ways.
            Assert.True(board.Form.TopMost)
            board.Item(Of CheckBox)("ChBox1").Checked = False
            Assert.False(board.Form.TopMost)
            board.Item(Of CheckBox)("ChBox1").Checked = True
            Assert.True(board.Form.TopMost)
        End Using
    End Sub
End Class
