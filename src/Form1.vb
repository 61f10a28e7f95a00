' Sets up the form's shared state: a winmm entry point for sending MCI command strings, the alias
' under which a media file is addressed, a two-dimensional string table, and the designer-held
' controls, including Windows Forms timers, a serial port, labels, buttons, list boxes and text
' boxes. The constructor must build the controls before anything uses them, and Dispose releases
' the component container before the base form.
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With Declare Auto, the runtime picks the ANSI or Unicode export of mciSendString. Any reply
    ''' text is written into buffer, up to bufferSize characters. The return value is 0 on success
    ''' and an MCI error code otherwise, so callers must check it rather than assume playback
    ''' started.
    ''' </summary>
    Private Declare Auto Function mciSendString Lib "winmm.dll" Alias "mciSendString" _
    (ByVal command As String, ByVal buffer As Text.StringBuilder, ByVal bufferSize As Integer, ByVal hwndCallback As IntPtr) As Integer

    ''' <summary>
    ''' Every MCI command that opens, plays, stops or closes the same file has to use this exact
    ''' alias. A command sent under a different name targets a device that was never opened and
    ''' returns an error code.
    ''' </summary>
    Dim aliasName As String = "MediaFile" '音楽ファイルの別名

    ''' <summary>
    ''' The array is declared without bounds, so it stays Nothing until it is dimensioned with ReDim
    ''' or assigned. Indexing it before that throws NullReferenceException.
    ''' </summary>
    Dim DSP1(,) As String

    ''' <summary>
    ''' InitializeComponent has to run before any other code reads the WithEvents fields below,
    ''' because they hold Nothing until it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form releases its resources even if disposing the
        ' component container throws.
        Try
            ' When disposing is False, the call comes from finalization, and other managed objects
            ' may already be finalized, so the container is released only on an explicit Dispose.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, Handles clauses bind their events
    ''' automatically. Assigning a new instance to a field moves those handlers to that instance.
    ''' </summary>
    Friend WithEvents Com_T1 As System.Windows.Forms.Timer
    Friend WithEvents Lb_com1 As System.Windows.Forms.Label
    Friend WithEvents Lb_com2 As System.Windows.Forms.Label
    Friend WithEvents Lb_com3 As System.Windows.Forms.Label
    Friend WithEvents Bt_P1a As System.Windows.Forms.Button
    Friend WithEvents Bt_P2a As System.Windows.Forms.Button
    ''' <summary>
    ''' SerialPort raises DataReceived on a thread-pool thread, not the UI thread. Any handler that
    ''' writes to the labels here must marshal through Invoke or BeginInvoke.
    ''' </summary>
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    ''' <summary>
    ''' Tick events on a Windows Forms timer run on the UI thread. Tick handlers can therefore
    ''' update controls directly, but a slow handler freezes the form until it returns.
    ''' </summary>
    Friend WithEvents Pow_T1 As System.Windows.Forms.Timer
    Friend WithEvents Bt_P1b As System.Windows.Forms.Button
    Friend WithEvents Bt_P2b As System.Windows.Forms.Button
    Friend WithEvents Lb_PowUP As System.Windows.Forms.Label
    Friend WithEvents Lb_PowDOWN As System.Windows.Forms.Label
    Friend WithEvents Lb_PowA As System.Windows.Forms.Label
    Friend WithEvents F_Pow1 As System.Windows.Forms.Label
    Friend WithEvents Lb_PWM_C As System.Windows.Forms.Label
    Friend WithEvents Lb_PWM_a As System.Windows.Forms.Label
    Friend WithEvents Lb_PWM_b As System.Windows.Forms.Label
    Friend WithEvents Tx_T1 As System.Windows.Forms.Timer
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents P_Move As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents P_S2 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents P_S1 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Auto_T1 As System.Windows.Forms.Timer
    Friend WithEvents Lb_PowB As System.Windows.Forms.Label
    Friend WithEvents bit4_0 As System.Windows.Forms.Label
    Friend WithEvents Lb_Data4 As System.Windows.Forms.Label
    Friend WithEvents F_Tx1 As System.Windows.Forms.Label
    Friend WithEvents RxData11 As System.Windows.Forms.Label
    Friend WithEvents TxData11_2 As System.Windows.Forms.Label
    Friend WithEvents Henkan2_in As System.Windows.Forms.Label
    Friend WithEvents Henkan2_out As System.Windows.Forms.Label
    Friend WithEvents RxData12 As System.Windows.Forms.Label
    Friend WithEvents RxData13 As System.Windows.Forms.Label
    Friend WithEvents bit4_1 As System.Windows.Forms.Label
    Friend WithEvents bit4_2 As System.Windows.Forms.Label
    Friend WithEvents bit4_3 As System.Windows.Forms.Label
    Friend WithEvents bit4_4 As System.Windows.Forms.Label
    Friend WithEvents bit4_5 As System.Windows.Forms.Label
    Friend WithEvents bit4_6 As System.Windows.Forms.Label
    Friend WithEvents bit4_7 As System.Windows.Forms.Label
    Friend WithEvents Rbit11_2 As System.Windows.Forms.Label
    Friend WithEvents F_Rx1 As System.Windows.Forms.Label
    Friend WithEvents F_Rx2 As System.Windows.Forms.Label
    Friend WithEvents bit_S1 As System.Windows.Forms.Label
    Friend WithEvents bit_S2 As System.Windows.Forms.Label
    ''' <summary>
    ''' ListBox items are stored as Object. Code that reads the selected entry must handle a
    ''' SelectedIndex of -1 when nothing is chosen.
    ''' </summary>
    Friend WithEvents Program_List As System.Windows.Forms.ListBox
    Friend WithEvents Bt_Re1 As System.Windows.Forms.Button
    Friend WithEvents Tx_Program As System.Windows.Forms.TextBox
    Friend WithEvents Program_Name As System.Windows.Forms.Label
    Friend WithEvents Pro_b As System.Windows.Forms.Label
    Friend WithEvents Pro_a As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Au_Tx1 As System.Windows.Forms.TextBox
    Friend WithEvents Au_Tx2 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents AutoStartF As System.Windows.Forms.Label
    Friend WithEvents Au_C1 As System.Windows.Forms.Label
    Friend WithEvents Au_C2 As System.Windows.Forms.Label
    Friend WithEvents Au_PGNo1 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Au_Tx3 As System.Windows.Forms.TextBox
    Friend WithEvents Au_sp1 As System.Windows.Forms.Label
    Friend WithEvents Au_sp2 As System.Windows.Forms.Label
    Friend WithEvents Au_sp3 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Tx_PGok As System.Windows.Forms.TextBox
    Friend WithEvents Au_ok As System.Windows.Forms.Label
    Friend WithEvents Au_CkBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Bt_PP As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Bt_PS As System.Windows.Forms.Button
    Friend WithEvents Au_music As System.Windows.Forms.Label

End Class
