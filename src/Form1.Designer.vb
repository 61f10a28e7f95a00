Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Com_T1 = New System.Windows.Forms.Timer(Me.components)
        Me.Lb_com1 = New System.Windows.Forms.Label
        Me.Lb_com2 = New System.Windows.Forms.Label
        Me.Lb_com3 = New System.Windows.Forms.Label
        Me.Bt_P1a = New System.Windows.Forms.Button
        Me.Bt_P2a = New System.Windows.Forms.Button
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Pow_T1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.Bt_HZ2 = New System.Windows.Forms.Button
        Me.Bt_HZ1 = New System.Windows.Forms.Button
        Me.Bt_HZ6 = New System.Windows.Forms.Button
        Me.Bt_HZ5 = New System.Windows.Forms.Button
        Me.Bt_HZ4 = New System.Windows.Forms.Button
        Me.Bt_HZ3 = New System.Windows.Forms.Button
        Me.CBox3 = New System.Windows.Forms.ComboBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.P_Move = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Bt_P2b = New System.Windows.Forms.Button
        Me.Bt_P1b = New System.Windows.Forms.Button
        Me.Lb_PowUP = New System.Windows.Forms.Label
        Me.Lb_PowDOWN = New System.Windows.Forms.Label
        Me.Lb_PowA = New System.Windows.Forms.Label
        Me.F_Pow1 = New System.Windows.Forms.Label
        Me.Lb_PWM_C = New System.Windows.Forms.Label
        Me.Lb_PWM_a = New System.Windows.Forms.Label
        Me.Lb_PWM_b = New System.Windows.Forms.Label
        Me.Tx_T1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.P_S2 = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.P_S1 = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.Auto_T1 = New System.Windows.Forms.Timer(Me.components)
        Me.Lb_PowB = New System.Windows.Forms.Label
        Me.bit4_0 = New System.Windows.Forms.Label
        Me.Lb_Data4 = New System.Windows.Forms.Label
        Me.F_Tx1 = New System.Windows.Forms.Label
        Me.RxData11 = New System.Windows.Forms.Label
        Me.TxData11_2 = New System.Windows.Forms.Label
        Me.Henkan2_in = New System.Windows.Forms.Label
        Me.Henkan2_out = New System.Windows.Forms.Label
        Me.RxData12 = New System.Windows.Forms.Label
        Me.RxData13 = New System.Windows.Forms.Label
        Me.bit4_1 = New System.Windows.Forms.Label
        Me.bit4_2 = New System.Windows.Forms.Label
        Me.bit4_3 = New System.Windows.Forms.Label
        Me.bit4_4 = New System.Windows.Forms.Label
        Me.bit4_5 = New System.Windows.Forms.Label
        Me.bit4_6 = New System.Windows.Forms.Label
        Me.bit4_7 = New System.Windows.Forms.Label
        Me.Rbit11_2 = New System.Windows.Forms.Label
        Me.F_Rx1 = New System.Windows.Forms.Label
        Me.F_Rx2 = New System.Windows.Forms.Label
        Me.bit_S1 = New System.Windows.Forms.Label
        Me.bit_S2 = New System.Windows.Forms.Label
        Me.Program_List = New System.Windows.Forms.ListBox
        Me.Bt_Re1 = New System.Windows.Forms.Button
        Me.Tx_Program = New System.Windows.Forms.TextBox
        Me.Program_Name = New System.Windows.Forms.Label
        Me.Pro_b = New System.Windows.Forms.Label
        Me.Pro_a = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Au_Tx1 = New System.Windows.Forms.TextBox
        Me.Au_Tx2 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.AutoStartF = New System.Windows.Forms.Label
        Me.Au_C1 = New System.Windows.Forms.Label
        Me.Au_C2 = New System.Windows.Forms.Label
        Me.Au_PGNo1 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Au_Tx3 = New System.Windows.Forms.TextBox
        Me.Au_sp1 = New System.Windows.Forms.Label
        Me.Au_sp2 = New System.Windows.Forms.Label
        Me.Au_sp3 = New System.Windows.Forms.Label
        Me.Bt_Au_kousin = New System.Windows.Forms.Button
        Me.Label28 = New System.Windows.Forms.Label
        Me.Au_CkBox1 = New System.Windows.Forms.CheckBox
        Me.Tx_PGok = New System.Windows.Forms.TextBox
        Me.Au_ok = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.au_pf = New System.Windows.Forms.Label
        Me.a_100F = New System.Windows.Forms.Label
        Me.a_100C = New System.Windows.Forms.Label
        Me.Point = New System.Windows.Forms.Timer(Me.components)
        Me.Poi_1 = New System.Windows.Forms.Label
        Me.Poi_2 = New System.Windows.Forms.Label
        Me.Poi_3 = New System.Windows.Forms.Label
        Me.Reset1 = New System.Windows.Forms.Label
        Me.Time_T1 = New System.Windows.Forms.Timer(Me.components)
        Me.ChBox1 = New System.Windows.Forms.CheckBox
        Me.Lb_sp_F1 = New System.Windows.Forms.Label
        Me.Sp_T1 = New System.Windows.Forms.Timer(Me.components)
        Me.Lb_sp_F2 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Lb_sp_C1 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.COM_Bt = New System.Windows.Forms.Button
        Me.Com_Tx = New System.Windows.Forms.TextBox
        Me.COM_List = New System.Windows.Forms.ListBox
        Me.Panel31 = New System.Windows.Forms.Panel
        Me.Label36 = New System.Windows.Forms.Label
        Me.Tx_PowD = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Tx_Hz02 = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Panel32 = New System.Windows.Forms.Panel
        Me.Label31 = New System.Windows.Forms.Label
        Me.CBox2 = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Panel30 = New System.Windows.Forms.Panel
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.CBox10 = New System.Windows.Forms.ComboBox
        Me.Panel37 = New System.Windows.Forms.Panel
        Me.P_RFb = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.P_RFa = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Bt_PowUP = New System.Windows.Forms.Button
        Me.Bt_PowDOWN = New System.Windows.Forms.Button
        Me.Bt_PowFR = New System.Windows.Forms.Button
        Me.Bt_PowSTOP = New System.Windows.Forms.Button
        Me.COM_F1 = New System.Windows.Forms.Label
        Me.COM_C1 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Panel36 = New System.Windows.Forms.Panel
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label41 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Tx_zidou = New System.Windows.Forms.TextBox
        Me.Bt_AutoStart = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Pn10 = New System.Windows.Forms.Panel
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Bt_PS = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Bt_PP = New System.Windows.Forms.Button
        Me.Au_music = New System.Windows.Forms.Label
        Me.Panel7.SuspendLayout()
        Me.P_Move.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.P_S2.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.P_S1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.P_RFb.SuspendLayout()
        Me.P_RFa.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Pn10.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.SuspendLayout()
        '
        'Com_T1
        '
        Me.Com_T1.Enabled = True
        Me.Com_T1.Interval = 500
        '
        'Lb_com1
        '
        Me.Lb_com1.AutoSize = True
        Me.Lb_com1.Location = New System.Drawing.Point(502, 253)
        Me.Lb_com1.Name = "Lb_com1"
        Me.Lb_com1.Size = New System.Drawing.Size(48, 12)
        Me.Lb_com1.TabIndex = 1
        Me.Lb_com1.Text = "Lb_com1"
        '
        'Lb_com2
        '
        Me.Lb_com2.AutoSize = True
        Me.Lb_com2.Location = New System.Drawing.Point(502, 268)
        Me.Lb_com2.Name = "Lb_com2"
        Me.Lb_com2.Size = New System.Drawing.Size(48, 12)
        Me.Lb_com2.TabIndex = 1
        Me.Lb_com2.Text = "Lb_com2"
        '
        'Lb_com3
        '
        Me.Lb_com3.AutoSize = True
        Me.Lb_com3.Location = New System.Drawing.Point(502, 283)
        Me.Lb_com3.Name = "Lb_com3"
        Me.Lb_com3.Size = New System.Drawing.Size(48, 12)
        Me.Lb_com3.TabIndex = 1
        Me.Lb_com3.Text = "Lb_com3"
        '
        'Bt_P1a
        '
        Me.Bt_P1a.BackColor = System.Drawing.Color.White
        Me.Bt_P1a.Location = New System.Drawing.Point(10, 30)
        Me.Bt_P1a.Name = "Bt_P1a"
        Me.Bt_P1a.Size = New System.Drawing.Size(70, 50)
        Me.Bt_P1a.TabIndex = 3
        Me.Bt_P1a.Text = "P1 分岐"
        Me.Bt_P1a.UseVisualStyleBackColor = False
        '
        'Bt_P2a
        '
        Me.Bt_P2a.BackColor = System.Drawing.Color.White
        Me.Bt_P2a.Location = New System.Drawing.Point(90, 30)
        Me.Bt_P2a.Name = "Bt_P2a"
        Me.Bt_P2a.Size = New System.Drawing.Size(70, 50)
        Me.Bt_P2a.TabIndex = 3
        Me.Bt_P2a.Text = "P2 分岐"
        Me.Bt_P2a.UseVisualStyleBackColor = False
        '
        'Pow_T1
        '
        Me.Pow_T1.Enabled = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(75, 309)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 12)
        Me.Label2.TabIndex = 257
        Me.Label2.Text = "PWM周波数設定"
        '
        'Bt_HZ2
        '
        Me.Bt_HZ2.BackColor = System.Drawing.Color.White
        Me.Bt_HZ2.Location = New System.Drawing.Point(70, 330)
        Me.Bt_HZ2.Name = "Bt_HZ2"
        Me.Bt_HZ2.Size = New System.Drawing.Size(50, 30)
        Me.Bt_HZ2.TabIndex = 256
        Me.Bt_HZ2.Text = "500Hz"
        Me.Bt_HZ2.UseVisualStyleBackColor = False
        '
        'Bt_HZ1
        '
        Me.Bt_HZ1.BackColor = System.Drawing.Color.White
        Me.Bt_HZ1.Location = New System.Drawing.Point(10, 330)
        Me.Bt_HZ1.Name = "Bt_HZ1"
        Me.Bt_HZ1.Size = New System.Drawing.Size(50, 30)
        Me.Bt_HZ1.TabIndex = 256
        Me.Bt_HZ1.Text = "1kHz"
        Me.Bt_HZ1.UseVisualStyleBackColor = False
        '
        'Bt_HZ6
        '
        Me.Bt_HZ6.BackColor = System.Drawing.Color.White
        Me.Bt_HZ6.Location = New System.Drawing.Point(70, 370)
        Me.Bt_HZ6.Name = "Bt_HZ6"
        Me.Bt_HZ6.Size = New System.Drawing.Size(50, 30)
        Me.Bt_HZ6.TabIndex = 256
        Me.Bt_HZ6.Text = "50Hz"
        Me.Bt_HZ6.UseVisualStyleBackColor = False
        '
        'Bt_HZ5
        '
        Me.Bt_HZ5.BackColor = System.Drawing.Color.White
        Me.Bt_HZ5.Location = New System.Drawing.Point(10, 370)
        Me.Bt_HZ5.Name = "Bt_HZ5"
        Me.Bt_HZ5.Size = New System.Drawing.Size(50, 30)
        Me.Bt_HZ5.TabIndex = 256
        Me.Bt_HZ5.Text = "100Hz"
        Me.Bt_HZ5.UseVisualStyleBackColor = False
        '
        'Bt_HZ4
        '
        Me.Bt_HZ4.BackColor = System.Drawing.Color.White
        Me.Bt_HZ4.Location = New System.Drawing.Point(190, 330)
        Me.Bt_HZ4.Name = "Bt_HZ4"
        Me.Bt_HZ4.Size = New System.Drawing.Size(50, 30)
        Me.Bt_HZ4.TabIndex = 256
        Me.Bt_HZ4.Text = "200Hz"
        Me.Bt_HZ4.UseVisualStyleBackColor = False
        '
        'Bt_HZ3
        '
        Me.Bt_HZ3.BackColor = System.Drawing.Color.White
        Me.Bt_HZ3.Location = New System.Drawing.Point(130, 330)
        Me.Bt_HZ3.Name = "Bt_HZ3"
        Me.Bt_HZ3.Size = New System.Drawing.Size(50, 30)
        Me.Bt_HZ3.TabIndex = 256
        Me.Bt_HZ3.Text = "350Hz"
        Me.Bt_HZ3.UseVisualStyleBackColor = False
        '
        'CBox3
        '
        Me.CBox3.FormattingEnabled = True
        Me.CBox3.Location = New System.Drawing.Point(30, 24)
        Me.CBox3.Name = "CBox3"
        Me.CBox3.Size = New System.Drawing.Size(41, 20)
        Me.CBox3.TabIndex = 204
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Gray
        Me.Panel7.Controls.Add(Me.P_Move)
        Me.Panel7.Location = New System.Drawing.Point(10, 150)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(150, 30)
        Me.Panel7.TabIndex = 4
        '
        'P_Move
        '
        Me.P_Move.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.P_Move.Controls.Add(Me.Label10)
        Me.P_Move.Location = New System.Drawing.Point(2, 2)
        Me.P_Move.Name = "P_Move"
        Me.P_Move.Size = New System.Drawing.Size(146, 26)
        Me.P_Move.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(35, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 12)
        Me.Label10.TabIndex = 214
        Me.Label10.Text = "ポイント動作中"
        '
        'Bt_P2b
        '
        Me.Bt_P2b.BackColor = System.Drawing.Color.White
        Me.Bt_P2b.Location = New System.Drawing.Point(90, 90)
        Me.Bt_P2b.Name = "Bt_P2b"
        Me.Bt_P2b.Size = New System.Drawing.Size(70, 50)
        Me.Bt_P2b.TabIndex = 3
        Me.Bt_P2b.Text = "P2 直進"
        Me.Bt_P2b.UseVisualStyleBackColor = False
        '
        'Bt_P1b
        '
        Me.Bt_P1b.BackColor = System.Drawing.Color.White
        Me.Bt_P1b.Location = New System.Drawing.Point(10, 90)
        Me.Bt_P1b.Name = "Bt_P1b"
        Me.Bt_P1b.Size = New System.Drawing.Size(70, 50)
        Me.Bt_P1b.TabIndex = 3
        Me.Bt_P1b.Text = "P1 直進"
        Me.Bt_P1b.UseVisualStyleBackColor = False
        '
        'Lb_PowUP
        '
        Me.Lb_PowUP.AutoSize = True
        Me.Lb_PowUP.Location = New System.Drawing.Point(502, 298)
        Me.Lb_PowUP.Name = "Lb_PowUP"
        Me.Lb_PowUP.Size = New System.Drawing.Size(57, 12)
        Me.Lb_PowUP.TabIndex = 203
        Me.Lb_PowUP.Text = "Lb_PowUP"
        '
        'Lb_PowDOWN
        '
        Me.Lb_PowDOWN.AutoSize = True
        Me.Lb_PowDOWN.Location = New System.Drawing.Point(502, 313)
        Me.Lb_PowDOWN.Name = "Lb_PowDOWN"
        Me.Lb_PowDOWN.Size = New System.Drawing.Size(75, 12)
        Me.Lb_PowDOWN.TabIndex = 203
        Me.Lb_PowDOWN.Text = "Lb_PowDOWN"
        '
        'Lb_PowA
        '
        Me.Lb_PowA.AutoSize = True
        Me.Lb_PowA.Location = New System.Drawing.Point(502, 328)
        Me.Lb_PowA.Name = "Lb_PowA"
        Me.Lb_PowA.Size = New System.Drawing.Size(50, 12)
        Me.Lb_PowA.TabIndex = 203
        Me.Lb_PowA.Text = "Lb_PowA"
        '
        'F_Pow1
        '
        Me.F_Pow1.AutoSize = True
        Me.F_Pow1.Location = New System.Drawing.Point(502, 343)
        Me.F_Pow1.Name = "F_Pow1"
        Me.F_Pow1.Size = New System.Drawing.Size(43, 12)
        Me.F_Pow1.TabIndex = 206
        Me.F_Pow1.Text = "F_Pow1"
        '
        'Lb_PWM_C
        '
        Me.Lb_PWM_C.AutoSize = True
        Me.Lb_PWM_C.Location = New System.Drawing.Point(563, 419)
        Me.Lb_PWM_C.Name = "Lb_PWM_C"
        Me.Lb_PWM_C.Size = New System.Drawing.Size(58, 12)
        Me.Lb_PWM_C.TabIndex = 206
        Me.Lb_PWM_C.Text = "Lb_PWM_C"
        '
        'Lb_PWM_a
        '
        Me.Lb_PWM_a.AutoSize = True
        Me.Lb_PWM_a.Location = New System.Drawing.Point(563, 433)
        Me.Lb_PWM_a.Name = "Lb_PWM_a"
        Me.Lb_PWM_a.Size = New System.Drawing.Size(56, 12)
        Me.Lb_PWM_a.TabIndex = 206
        Me.Lb_PWM_a.Text = "Lb_PWM_a"
        '
        'Lb_PWM_b
        '
        Me.Lb_PWM_b.AutoSize = True
        Me.Lb_PWM_b.Location = New System.Drawing.Point(563, 447)
        Me.Lb_PWM_b.Name = "Lb_PWM_b"
        Me.Lb_PWM_b.Size = New System.Drawing.Size(56, 12)
        Me.Lb_PWM_b.TabIndex = 206
        Me.Lb_PWM_b.Text = "Lb_PWM_b"
        '
        'Tx_T1
        '
        Me.Tx_T1.Enabled = True
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Panel13.Controls.Add(Me.P_S2)
        Me.Panel13.Location = New System.Drawing.Point(90, 30)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(70, 30)
        Me.Panel13.TabIndex = 7
        '
        'P_S2
        '
        Me.P_S2.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.P_S2.Controls.Add(Me.Label18)
        Me.P_S2.Location = New System.Drawing.Point(2, 2)
        Me.P_S2.Name = "P_S2"
        Me.P_S2.Size = New System.Drawing.Size(66, 26)
        Me.P_S2.TabIndex = 6
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(11, 7)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(46, 12)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "S2 検知"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Panel12.Controls.Add(Me.P_S1)
        Me.Panel12.Location = New System.Drawing.Point(10, 30)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(70, 30)
        Me.Panel12.TabIndex = 7
        '
        'P_S1
        '
        Me.P_S1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.P_S1.Controls.Add(Me.Label17)
        Me.P_S1.Location = New System.Drawing.Point(2, 2)
        Me.P_S1.Name = "P_S1"
        Me.P_S1.Size = New System.Drawing.Size(66, 26)
        Me.P_S1.TabIndex = 6
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(11, 7)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(46, 12)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "S1 検知"
        '
        'Lb_PowB
        '
        Me.Lb_PowB.AutoSize = True
        Me.Lb_PowB.Location = New System.Drawing.Point(503, 449)
        Me.Lb_PowB.Name = "Lb_PowB"
        Me.Lb_PowB.Size = New System.Drawing.Size(50, 12)
        Me.Lb_PowB.TabIndex = 203
        Me.Lb_PowB.Text = "Lb_PowB"
        '
        'bit4_0
        '
        Me.bit4_0.AutoSize = True
        Me.bit4_0.Location = New System.Drawing.Point(608, 374)
        Me.bit4_0.Name = "bit4_0"
        Me.bit4_0.Size = New System.Drawing.Size(11, 12)
        Me.bit4_0.TabIndex = 206
        Me.bit4_0.Text = "0"
        '
        'Lb_Data4
        '
        Me.Lb_Data4.AutoSize = True
        Me.Lb_Data4.Location = New System.Drawing.Point(638, 374)
        Me.Lb_Data4.Name = "Lb_Data4"
        Me.Lb_Data4.Size = New System.Drawing.Size(11, 12)
        Me.Lb_Data4.TabIndex = 206
        Me.Lb_Data4.Text = "0"
        '
        'F_Tx1
        '
        Me.F_Tx1.AutoSize = True
        Me.F_Tx1.Location = New System.Drawing.Point(503, 464)
        Me.F_Tx1.Name = "F_Tx1"
        Me.F_Tx1.Size = New System.Drawing.Size(35, 12)
        Me.F_Tx1.TabIndex = 206
        Me.F_Tx1.Text = "F_Tx1"
        '
        'RxData11
        '
        Me.RxData11.AutoSize = True
        Me.RxData11.Location = New System.Drawing.Point(503, 389)
        Me.RxData11.Name = "RxData11"
        Me.RxData11.Size = New System.Drawing.Size(55, 12)
        Me.RxData11.TabIndex = 206
        Me.RxData11.Text = "RxData11"
        '
        'TxData11_2
        '
        Me.TxData11_2.AutoSize = True
        Me.TxData11_2.Location = New System.Drawing.Point(659, 374)
        Me.TxData11_2.Name = "TxData11_2"
        Me.TxData11_2.Size = New System.Drawing.Size(64, 12)
        Me.TxData11_2.TabIndex = 206
        Me.TxData11_2.Text = "TxData11_2"
        '
        'Henkan2_in
        '
        Me.Henkan2_in.AutoSize = True
        Me.Henkan2_in.Location = New System.Drawing.Point(503, 404)
        Me.Henkan2_in.Name = "Henkan2_in"
        Me.Henkan2_in.Size = New System.Drawing.Size(62, 12)
        Me.Henkan2_in.TabIndex = 206
        Me.Henkan2_in.Text = "Henkan2_in"
        '
        'Henkan2_out
        '
        Me.Henkan2_out.AutoSize = True
        Me.Henkan2_out.Location = New System.Drawing.Point(563, 403)
        Me.Henkan2_out.Name = "Henkan2_out"
        Me.Henkan2_out.Size = New System.Drawing.Size(69, 12)
        Me.Henkan2_out.TabIndex = 206
        Me.Henkan2_out.Text = "Henkan2_out"
        '
        'RxData12
        '
        Me.RxData12.AutoSize = True
        Me.RxData12.Location = New System.Drawing.Point(563, 389)
        Me.RxData12.Name = "RxData12"
        Me.RxData12.Size = New System.Drawing.Size(55, 12)
        Me.RxData12.TabIndex = 206
        Me.RxData12.Text = "RxData12"
        '
        'RxData13
        '
        Me.RxData13.AutoSize = True
        Me.RxData13.Location = New System.Drawing.Point(623, 389)
        Me.RxData13.Name = "RxData13"
        Me.RxData13.Size = New System.Drawing.Size(55, 12)
        Me.RxData13.TabIndex = 206
        Me.RxData13.Text = "RxData13"
        '
        'bit4_1
        '
        Me.bit4_1.AutoSize = True
        Me.bit4_1.Location = New System.Drawing.Point(593, 374)
        Me.bit4_1.Name = "bit4_1"
        Me.bit4_1.Size = New System.Drawing.Size(11, 12)
        Me.bit4_1.TabIndex = 207
        Me.bit4_1.Text = "0"
        '
        'bit4_2
        '
        Me.bit4_2.AutoSize = True
        Me.bit4_2.Location = New System.Drawing.Point(578, 374)
        Me.bit4_2.Name = "bit4_2"
        Me.bit4_2.Size = New System.Drawing.Size(11, 12)
        Me.bit4_2.TabIndex = 204
        Me.bit4_2.Text = "0"
        '
        'bit4_3
        '
        Me.bit4_3.AutoSize = True
        Me.bit4_3.Location = New System.Drawing.Point(563, 374)
        Me.bit4_3.Name = "bit4_3"
        Me.bit4_3.Size = New System.Drawing.Size(11, 12)
        Me.bit4_3.TabIndex = 205
        Me.bit4_3.Text = "0"
        '
        'bit4_4
        '
        Me.bit4_4.AutoSize = True
        Me.bit4_4.Location = New System.Drawing.Point(548, 374)
        Me.bit4_4.Name = "bit4_4"
        Me.bit4_4.Size = New System.Drawing.Size(11, 12)
        Me.bit4_4.TabIndex = 210
        Me.bit4_4.Text = "0"
        '
        'bit4_5
        '
        Me.bit4_5.AutoSize = True
        Me.bit4_5.Location = New System.Drawing.Point(533, 374)
        Me.bit4_5.Name = "bit4_5"
        Me.bit4_5.Size = New System.Drawing.Size(11, 12)
        Me.bit4_5.TabIndex = 211
        Me.bit4_5.Text = "0"
        '
        'bit4_6
        '
        Me.bit4_6.AutoSize = True
        Me.bit4_6.Location = New System.Drawing.Point(518, 374)
        Me.bit4_6.Name = "bit4_6"
        Me.bit4_6.Size = New System.Drawing.Size(11, 12)
        Me.bit4_6.TabIndex = 208
        Me.bit4_6.Text = "0"
        '
        'bit4_7
        '
        Me.bit4_7.AutoSize = True
        Me.bit4_7.Location = New System.Drawing.Point(503, 374)
        Me.bit4_7.Name = "bit4_7"
        Me.bit4_7.Size = New System.Drawing.Size(11, 12)
        Me.bit4_7.TabIndex = 209
        Me.bit4_7.Text = "0"
        '
        'Rbit11_2
        '
        Me.Rbit11_2.AutoSize = True
        Me.Rbit11_2.Location = New System.Drawing.Point(503, 416)
        Me.Rbit11_2.Name = "Rbit11_2"
        Me.Rbit11_2.Size = New System.Drawing.Size(11, 12)
        Me.Rbit11_2.TabIndex = 209
        Me.Rbit11_2.Text = "0"
        '
        'F_Rx1
        '
        Me.F_Rx1.AutoSize = True
        Me.F_Rx1.Location = New System.Drawing.Point(626, 419)
        Me.F_Rx1.Name = "F_Rx1"
        Me.F_Rx1.Size = New System.Drawing.Size(36, 12)
        Me.F_Rx1.TabIndex = 212
        Me.F_Rx1.Text = "F_Rx1"
        '
        'F_Rx2
        '
        Me.F_Rx2.AutoSize = True
        Me.F_Rx2.Location = New System.Drawing.Point(626, 437)
        Me.F_Rx2.Name = "F_Rx2"
        Me.F_Rx2.Size = New System.Drawing.Size(36, 12)
        Me.F_Rx2.TabIndex = 212
        Me.F_Rx2.Text = "F_Rx2"
        '
        'bit_S1
        '
        Me.bit_S1.AutoSize = True
        Me.bit_S1.Location = New System.Drawing.Point(648, 404)
        Me.bit_S1.Name = "bit_S1"
        Me.bit_S1.Size = New System.Drawing.Size(35, 12)
        Me.bit_S1.TabIndex = 212
        Me.bit_S1.Text = "bit_S1"
        '
        'bit_S2
        '
        Me.bit_S2.AutoSize = True
        Me.bit_S2.Location = New System.Drawing.Point(690, 404)
        Me.bit_S2.Name = "bit_S2"
        Me.bit_S2.Size = New System.Drawing.Size(35, 12)
        Me.bit_S2.TabIndex = 212
        Me.bit_S2.Text = "bit_S2"
        '
        'Program_List
        '
        Me.Program_List.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Program_List.FormattingEnabled = True
        Me.Program_List.DisplayMember = "Name"
        Me.Program_List.ItemHeight = 12
        Me.Program_List.Location = New System.Drawing.Point(10, 170)
        Me.Program_List.Name = "Program_List"
        Me.Program_List.Size = New System.Drawing.Size(280, 100)
        Me.Program_List.TabIndex = 227
        '
        'Bt_Re1
        '
        Me.Bt_Re1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt_Re1.Location = New System.Drawing.Point(130, 70)
        Me.Bt_Re1.Name = "Bt_Re1"
        Me.Bt_Re1.Size = New System.Drawing.Size(120, 30)
        Me.Bt_Re1.TabIndex = 3
        Me.Bt_Re1.Text = "リスト更新"
        Me.Bt_Re1.UseVisualStyleBackColor = False
        '
        'Tx_Program
        '
        Me.Tx_Program.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx_Program.Location = New System.Drawing.Point(10, 280)
        Me.Tx_Program.Multiline = True
        Me.Tx_Program.Name = "Tx_Program"
        Me.Tx_Program.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Tx_Program.Size = New System.Drawing.Size(280, 220)
        Me.Tx_Program.TabIndex = 228
        '
        'Program_Name
        '
        Me.Program_Name.AutoSize = True
        Me.Program_Name.Location = New System.Drawing.Point(152, 54)
        Me.Program_Name.Name = "Program_Name"
        Me.Program_Name.Size = New System.Drawing.Size(80, 12)
        Me.Program_Name.TabIndex = 229
        Me.Program_Name.Text = "Program_Name"
        '
        'Pro_b
        '
        Me.Pro_b.AutoSize = True
        Me.Pro_b.Location = New System.Drawing.Point(500, 166)
        Me.Pro_b.Name = "Pro_b"
        Me.Pro_b.Size = New System.Drawing.Size(32, 12)
        Me.Pro_b.TabIndex = 230
        Me.Pro_b.Text = "Pro_b"
        '
        'Pro_a
        '
        Me.Pro_a.AutoSize = True
        Me.Pro_a.Location = New System.Drawing.Point(533, 166)
        Me.Pro_a.Name = "Pro_a"
        Me.Pro_a.Size = New System.Drawing.Size(32, 12)
        Me.Pro_a.TabIndex = 230
        Me.Pro_a.Text = "Pro_a"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(66, 556)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(106, 12)
        Me.Label25.TabIndex = 237
        Me.Label25.Text = "= 実行中のプログラム"
        '
        'Au_Tx1
        '
        Me.Au_Tx1.Location = New System.Drawing.Point(10, 553)
        Me.Au_Tx1.Name = "Au_Tx1"
        Me.Au_Tx1.Size = New System.Drawing.Size(50, 19)
        Me.Au_Tx1.TabIndex = 238
        Me.Au_Tx1.Text = "0001"
        Me.Au_Tx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Au_Tx2
        '
        Me.Au_Tx2.Location = New System.Drawing.Point(10, 505)
        Me.Au_Tx2.Name = "Au_Tx2"
        Me.Au_Tx2.Size = New System.Drawing.Size(50, 19)
        Me.Au_Tx2.TabIndex = 239
        Me.Au_Tx2.Text = "1"
        Me.Au_Tx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(66, 510)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(81, 12)
        Me.Label26.TabIndex = 237
        Me.Label26.Text = "= 加速/減速率"
        '
        'AutoStartF
        '
        Me.AutoStartF.AutoSize = True
        Me.AutoStartF.Location = New System.Drawing.Point(502, 181)
        Me.AutoStartF.Name = "AutoStartF"
        Me.AutoStartF.Size = New System.Drawing.Size(61, 12)
        Me.AutoStartF.TabIndex = 240
        Me.AutoStartF.Text = "AutoStartF"
        '
        'Au_C1
        '
        Me.Au_C1.AutoSize = True
        Me.Au_C1.Location = New System.Drawing.Point(505, 225)
        Me.Au_C1.Name = "Au_C1"
        Me.Au_C1.Size = New System.Drawing.Size(37, 12)
        Me.Au_C1.TabIndex = 241
        Me.Au_C1.Text = "Au_C1"
        '
        'Au_C2
        '
        Me.Au_C2.AutoSize = True
        Me.Au_C2.Location = New System.Drawing.Point(544, 225)
        Me.Au_C2.Name = "Au_C2"
        Me.Au_C2.Size = New System.Drawing.Size(37, 12)
        Me.Au_C2.TabIndex = 241
        Me.Au_C2.Text = "Au_C2"
        '
        'Au_PGNo1
        '
        Me.Au_PGNo1.AutoSize = True
        Me.Au_PGNo1.Location = New System.Drawing.Point(504, 193)
        Me.Au_PGNo1.Name = "Au_PGNo1"
        Me.Au_PGNo1.Size = New System.Drawing.Size(58, 12)
        Me.Au_PGNo1.TabIndex = 242
        Me.Au_PGNo1.Text = "Au_PGNo1"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(66, 532)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(134, 12)
        Me.Label27.TabIndex = 243
        Me.Label27.Text = "x 100ms = タイムカウンター"
        '
        'Au_Tx3
        '
        Me.Au_Tx3.Location = New System.Drawing.Point(10, 529)
        Me.Au_Tx3.Name = "Au_Tx3"
        Me.Au_Tx3.Size = New System.Drawing.Size(50, 19)
        Me.Au_Tx3.TabIndex = 238
        Me.Au_Tx3.Text = "0"
        Me.Au_Tx3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Au_sp1
        '
        Me.Au_sp1.AutoSize = True
        Me.Au_sp1.Location = New System.Drawing.Point(616, 213)
        Me.Au_sp1.Name = "Au_sp1"
        Me.Au_sp1.Size = New System.Drawing.Size(41, 12)
        Me.Au_sp1.TabIndex = 244
        Me.Au_sp1.Text = "Au_sp1"
        '
        'Au_sp2
        '
        Me.Au_sp2.AutoSize = True
        Me.Au_sp2.Location = New System.Drawing.Point(634, 198)
        Me.Au_sp2.Name = "Au_sp2"
        Me.Au_sp2.Size = New System.Drawing.Size(41, 12)
        Me.Au_sp2.TabIndex = 244
        Me.Au_sp2.Text = "Au_sp2"
        '
        'Au_sp3
        '
        Me.Au_sp3.AutoSize = True
        Me.Au_sp3.Location = New System.Drawing.Point(571, 166)
        Me.Au_sp3.Name = "Au_sp3"
        Me.Au_sp3.Size = New System.Drawing.Size(41, 12)
        Me.Au_sp3.TabIndex = 244
        Me.Au_sp3.Text = "Au_sp3"
        '
        'Bt_Au_kousin
        '
        Me.Bt_Au_kousin.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt_Au_kousin.Location = New System.Drawing.Point(130, 110)
        Me.Bt_Au_kousin.Name = "Bt_Au_kousin"
        Me.Bt_Au_kousin.Size = New System.Drawing.Size(120, 30)
        Me.Bt_Au_kousin.TabIndex = 248
        Me.Bt_Au_kousin.Text = "プログラム更新"
        Me.Bt_Au_kousin.UseVisualStyleBackColor = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(32, 7)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 12)
        Me.Label28.TabIndex = 247
        Me.Label28.Text = "記述判定"
        '
        'Au_CkBox1
        '
        Me.Au_CkBox1.AutoSize = True
        Me.Au_CkBox1.Location = New System.Drawing.Point(25, 7)
        Me.Au_CkBox1.Name = "Au_CkBox1"
        Me.Au_CkBox1.Size = New System.Drawing.Size(65, 16)
        Me.Au_CkBox1.TabIndex = 246
        Me.Au_CkBox1.Text = "繰り返し"
        Me.Au_CkBox1.UseVisualStyleBackColor = True
        '
        'Tx_PGok
        '
        Me.Tx_PGok.ForeColor = System.Drawing.Color.Red
        Me.Tx_PGok.Location = New System.Drawing.Point(132, 40)
        Me.Tx_PGok.Name = "Tx_PGok"
        Me.Tx_PGok.Size = New System.Drawing.Size(116, 19)
        Me.Tx_PGok.TabIndex = 245
        Me.Tx_PGok.Text = "プログラム未選択"
        Me.Tx_PGok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Au_ok
        '
        Me.Au_ok.AutoSize = True
        Me.Au_ok.Location = New System.Drawing.Point(571, 185)
        Me.Au_ok.Name = "Au_ok"
        Me.Au_ok.Size = New System.Drawing.Size(35, 12)
        Me.Au_ok.TabIndex = 244
        Me.Au_ok.Text = "Au_ok"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(531, 603)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(231, 12)
        Me.Label22.TabIndex = 246
        Me.Label22.Text = "作者ホームページ  ( http://hobby-site.example/ )"
        '
        'au_pf
        '
        Me.au_pf.AutoSize = True
        Me.au_pf.Location = New System.Drawing.Point(528, 419)
        Me.au_pf.Name = "au_pf"
        Me.au_pf.Size = New System.Drawing.Size(31, 12)
        Me.au_pf.TabIndex = 212
        Me.au_pf.Text = "au_pf"
        '
        'a_100F
        '
        Me.a_100F.AutoSize = True
        Me.a_100F.Location = New System.Drawing.Point(679, 448)
        Me.a_100F.Name = "a_100F"
        Me.a_100F.Size = New System.Drawing.Size(40, 12)
        Me.a_100F.TabIndex = 249
        Me.a_100F.Text = "a_100F"
        '
        'a_100C
        '
        Me.a_100C.AutoSize = True
        Me.a_100C.Location = New System.Drawing.Point(679, 464)
        Me.a_100C.Name = "a_100C"
        Me.a_100C.Size = New System.Drawing.Size(41, 12)
        Me.a_100C.TabIndex = 249
        Me.a_100C.Text = "a_100C"
        '
        'Point
        '
        Me.Point.Enabled = True
        Me.Point.Interval = 20
        '
        'Poi_1
        '
        Me.Poi_1.AutoSize = True
        Me.Poi_1.Location = New System.Drawing.Point(674, 424)
        Me.Poi_1.Name = "Poi_1"
        Me.Poi_1.Size = New System.Drawing.Size(31, 12)
        Me.Poi_1.TabIndex = 251
        Me.Poi_1.Text = "Poi_1"
        '
        'Poi_2
        '
        Me.Poi_2.AutoSize = True
        Me.Poi_2.Location = New System.Drawing.Point(674, 437)
        Me.Poi_2.Name = "Poi_2"
        Me.Poi_2.Size = New System.Drawing.Size(31, 12)
        Me.Poi_2.TabIndex = 251
        Me.Poi_2.Text = "Poi_2"
        '
        'Poi_3
        '
        Me.Poi_3.AutoSize = True
        Me.Poi_3.Location = New System.Drawing.Point(644, 452)
        Me.Poi_3.Name = "Poi_3"
        Me.Poi_3.Size = New System.Drawing.Size(31, 12)
        Me.Poi_3.TabIndex = 251
        Me.Poi_3.Text = "Poi_3"
        '
        'Reset1
        '
        Me.Reset1.AutoSize = True
        Me.Reset1.Location = New System.Drawing.Point(683, 387)
        Me.Reset1.Name = "Reset1"
        Me.Reset1.Size = New System.Drawing.Size(41, 12)
        Me.Reset1.TabIndex = 252
        Me.Reset1.Text = "Reset1"
        '
        'Time_T1
        '
        Me.Time_T1.Enabled = True
        '
        'ChBox1
        '
        Me.ChBox1.AutoSize = True
        Me.ChBox1.Location = New System.Drawing.Point(15, 568)
        Me.ChBox1.Name = "ChBox1"
        Me.ChBox1.Size = New System.Drawing.Size(113, 16)
        Me.ChBox1.TabIndex = 255
        Me.ChBox1.Text = "ソフトを前面に出す"
        Me.ChBox1.UseVisualStyleBackColor = True
        '
        'Lb_sp_F1
        '
        Me.Lb_sp_F1.AutoSize = True
        Me.Lb_sp_F1.Location = New System.Drawing.Point(559, 482)
        Me.Lb_sp_F1.Name = "Lb_sp_F1"
        Me.Lb_sp_F1.Size = New System.Drawing.Size(50, 12)
        Me.Lb_sp_F1.TabIndex = 261
        Me.Lb_sp_F1.Text = "Lb_sp_F1"
        '
        'Lb_sp_F2
        '
        Me.Lb_sp_F2.AutoSize = True
        Me.Lb_sp_F2.Location = New System.Drawing.Point(503, 482)
        Me.Lb_sp_F2.Name = "Lb_sp_F2"
        Me.Lb_sp_F2.Size = New System.Drawing.Size(50, 12)
        Me.Lb_sp_F2.TabIndex = 261
        Me.Lb_sp_F2.Text = "Lb_sp_F2"
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(146, 49)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(315, 49)
        Me.PictureBox3.TabIndex = 263
        Me.PictureBox3.TabStop = False
        '
        'Lb_sp_C1
        '
        Me.Lb_sp_C1.AutoSize = True
        Me.Lb_sp_C1.Location = New System.Drawing.Point(611, 482)
        Me.Lb_sp_C1.Name = "Lb_sp_C1"
        Me.Lb_sp_C1.Size = New System.Drawing.Size(51, 12)
        Me.Lb_sp_C1.TabIndex = 261
        Me.Lb_sp_C1.Text = "Lb_sp_C1"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.COM_Bt)
        Me.GroupBox7.Controls.Add(Me.Com_Tx)
        Me.GroupBox7.Controls.Add(Me.COM_List)
        Me.GroupBox7.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(111, 100)
        Me.GroupBox7.TabIndex = 264
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "通信設定"
        '
        'COM_Bt
        '
        Me.COM_Bt.Location = New System.Drawing.Point(70, 24)
        Me.COM_Bt.Name = "COM_Bt"
        Me.COM_Bt.Size = New System.Drawing.Size(36, 36)
        Me.COM_Bt.TabIndex = 2
        Me.COM_Bt.UseVisualStyleBackColor = True
        '
        'Com_Tx
        '
        Me.Com_Tx.Location = New System.Drawing.Point(5, 73)
        Me.Com_Tx.Name = "Com_Tx"
        Me.Com_Tx.Size = New System.Drawing.Size(101, 19)
        Me.Com_Tx.TabIndex = 6
        Me.Com_Tx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'COM_List
        '
        Me.COM_List.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.COM_List.FormattingEnabled = True
        Me.COM_List.ItemHeight = 12
        Me.COM_List.Location = New System.Drawing.Point(5, 16)
        Me.COM_List.Name = "COM_List"
        Me.COM_List.Size = New System.Drawing.Size(60, 52)
        Me.COM_List.TabIndex = 0
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel31.Controls.Add(Me.Label36)
        Me.Panel31.Controls.Add(Me.Tx_PowD)
        Me.Panel31.Location = New System.Drawing.Point(30, 150)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(190, 44)
        Me.Panel31.TabIndex = 298
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(23, 14)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(42, 15)
        Me.Label36.TabIndex = 259
        Me.Label36.Text = "出 力"
        '
        'Tx_PowD
        '
        Me.Tx_PowD.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx_PowD.ForeColor = System.Drawing.Color.Blue
        Me.Tx_PowD.Location = New System.Drawing.Point(84, 5)
        Me.Tx_PowD.Name = "Tx_PowD"
        Me.Tx_PowD.Size = New System.Drawing.Size(70, 34)
        Me.Tx_PowD.TabIndex = 258
        Me.Tx_PowD.Text = "10%"
        Me.Tx_PowD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Tx_Hz02)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Location = New System.Drawing.Point(30, 199)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(190, 30)
        Me.Panel1.TabIndex = 296
        '
        'Tx_Hz02
        '
        Me.Tx_Hz02.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx_Hz02.Location = New System.Drawing.Point(92, 5)
        Me.Tx_Hz02.Name = "Tx_Hz02"
        Me.Tx_Hz02.Size = New System.Drawing.Size(62, 20)
        Me.Tx_Hz02.TabIndex = 203
        Me.Tx_Hz02.Text = "1000Hz"
        Me.Tx_Hz02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(13, 10)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(76, 12)
        Me.Label35.TabIndex = 266
        Me.Label35.Text = "PWM周波数 ："
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel32.Controls.Add(Me.Label31)
        Me.Panel32.Controls.Add(Me.CBox2)
        Me.Panel32.Controls.Add(Me.Label32)
        Me.Panel32.Location = New System.Drawing.Point(30, 269)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(190, 30)
        Me.Panel32.TabIndex = 297
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(160, 10)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(11, 12)
        Me.Label31.TabIndex = 265
        Me.Label31.Text = "%"
        '
        'CBox2
        '
        Me.CBox2.FormattingEnabled = True
        Me.CBox2.Location = New System.Drawing.Point(110, 5)
        Me.CBox2.Name = "CBox2"
        Me.CBox2.Size = New System.Drawing.Size(44, 20)
        Me.CBox2.TabIndex = 267
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(13, 10)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(75, 12)
        Me.Label32.TabIndex = 266
        Me.Label32.Text = "出力下限値 ："
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel30.Controls.Add(Me.Label33)
        Me.Panel30.Controls.Add(Me.Label34)
        Me.Panel30.Controls.Add(Me.CBox10)
        Me.Panel30.Location = New System.Drawing.Point(30, 234)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(190, 30)
        Me.Panel30.TabIndex = 295
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(160, 9)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(20, 12)
        Me.Label33.TabIndex = 265
        Me.Label33.Text = "ms"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(13, 9)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(63, 12)
        Me.Label34.TabIndex = 265
        Me.Label34.Text = "増減間隔 ："
        '
        'CBox10
        '
        Me.CBox10.FormattingEnabled = True
        Me.CBox10.Location = New System.Drawing.Point(101, 5)
        Me.CBox10.Name = "CBox10"
        Me.CBox10.Size = New System.Drawing.Size(53, 20)
        Me.CBox10.TabIndex = 266
        '
        'Panel37
        '
        Me.Panel37.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Panel37.Controls.Add(Me.P_RFb)
        Me.Panel37.Controls.Add(Me.P_RFa)
        Me.Panel37.Location = New System.Drawing.Point(113, 97)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(114, 34)
        Me.Panel37.TabIndex = 294
        '
        'P_RFb
        '
        Me.P_RFb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.P_RFb.Controls.Add(Me.Label9)
        Me.P_RFb.Location = New System.Drawing.Point(62, 2)
        Me.P_RFb.Name = "P_RFb"
        Me.P_RFb.Size = New System.Drawing.Size(50, 30)
        Me.P_RFb.TabIndex = 254
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 255
        Me.Label9.Text = "後退→"
        '
        'P_RFa
        '
        Me.P_RFa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.P_RFa.Controls.Add(Me.Label5)
        Me.P_RFa.Location = New System.Drawing.Point(2, 2)
        Me.P_RFa.Name = "P_RFa"
        Me.P_RFa.Size = New System.Drawing.Size(50, 30)
        Me.P_RFa.TabIndex = 254
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 255
        Me.Label5.Text = "←前進"
        '
        'Bt_PowUP
        '
        Me.Bt_PowUP.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Bt_PowUP.Location = New System.Drawing.Point(10, 30)
        Me.Bt_PowUP.Name = "Bt_PowUP"
        Me.Bt_PowUP.Size = New System.Drawing.Size(80, 50)
        Me.Bt_PowUP.TabIndex = 292
        Me.Bt_PowUP.Text = "加　速"
        Me.Bt_PowUP.UseVisualStyleBackColor = False
        '
        'Bt_PowDOWN
        '
        Me.Bt_PowDOWN.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Bt_PowDOWN.Location = New System.Drawing.Point(100, 30)
        Me.Bt_PowDOWN.Name = "Bt_PowDOWN"
        Me.Bt_PowDOWN.Size = New System.Drawing.Size(80, 50)
        Me.Bt_PowDOWN.TabIndex = 293
        Me.Bt_PowDOWN.Text = "減　速"
        Me.Bt_PowDOWN.UseVisualStyleBackColor = False
        '
        'Bt_PowFR
        '
        Me.Bt_PowFR.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Bt_PowFR.Location = New System.Drawing.Point(10, 90)
        Me.Bt_PowFR.Name = "Bt_PowFR"
        Me.Bt_PowFR.Size = New System.Drawing.Size(80, 50)
        Me.Bt_PowFR.TabIndex = 290
        Me.Bt_PowFR.Text = "前 / 後"
        Me.Bt_PowFR.UseVisualStyleBackColor = False
        '
        'Bt_PowSTOP
        '
        Me.Bt_PowSTOP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_PowSTOP.Location = New System.Drawing.Point(190, 30)
        Me.Bt_PowSTOP.Name = "Bt_PowSTOP"
        Me.Bt_PowSTOP.Size = New System.Drawing.Size(50, 50)
        Me.Bt_PowSTOP.TabIndex = 291
        Me.Bt_PowSTOP.Text = "停　止"
        Me.Bt_PowSTOP.UseVisualStyleBackColor = False
        '
        'COM_F1
        '
        Me.COM_F1.AutoSize = True
        Me.COM_F1.Location = New System.Drawing.Point(548, 86)
        Me.COM_F1.Name = "COM_F1"
        Me.COM_F1.Size = New System.Drawing.Size(47, 12)
        Me.COM_F1.TabIndex = 206
        Me.COM_F1.Text = "COM_F1"
        '
        'COM_C1
        '
        Me.COM_C1.AutoSize = True
        Me.COM_C1.Location = New System.Drawing.Point(540, 62)
        Me.COM_C1.Name = "COM_C1"
        Me.COM_C1.Size = New System.Drawing.Size(48, 12)
        Me.COM_C1.TabIndex = 206
        Me.COM_C1.Text = "COM_C1"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(36, 9)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(89, 12)
        Me.Label37.TabIndex = 265
        Me.Label37.Text = "電動ポイント操作"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(38, 7)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(92, 12)
        Me.Label38.TabIndex = 265
        Me.Label38.Text = "車両検知センサー"
        '
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel36.Controls.Add(Me.Label39)
        Me.Panel36.Controls.Add(Me.CBox3)
        Me.Panel36.Controls.Add(Me.Label40)
        Me.Panel36.Location = New System.Drawing.Point(10, 190)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(150, 50)
        Me.Panel36.TabIndex = 270
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(79, 28)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(42, 12)
        Me.Label39.TabIndex = 256
        Me.Label39.Text = "x 10ms"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(16, 5)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(123, 12)
        Me.Label40.TabIndex = 256
        Me.Label40.Text = "電動ポイントの動作時間"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gray
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Location = New System.Drawing.Point(458, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(304, 586)
        Me.Panel2.TabIndex = 271
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.Controls.Add(Me.Tx_PGok)
        Me.Panel3.Controls.Add(Me.Panel6)
        Me.Panel3.Controls.Add(Me.Label41)
        Me.Panel3.Controls.Add(Me.Label27)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.Bt_Au_kousin)
        Me.Panel3.Controls.Add(Me.Program_List)
        Me.Panel3.Controls.Add(Me.Au_Tx2)
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Controls.Add(Me.Tx_Program)
        Me.Panel3.Controls.Add(Me.Au_Tx3)
        Me.Panel3.Controls.Add(Me.Bt_Re1)
        Me.Panel3.Controls.Add(Me.Label25)
        Me.Panel3.Controls.Add(Me.Au_Tx1)
        Me.Panel3.Controls.Add(Me.Label26)
        Me.Panel3.Location = New System.Drawing.Point(2, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(300, 582)
        Me.Panel3.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel6.Controls.Add(Me.Label28)
        Me.Panel6.Location = New System.Drawing.Point(130, 16)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(120, 48)
        Me.Panel6.TabIndex = 258
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(10, 155)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(167, 12)
        Me.Label41.TabIndex = 8
        Me.Label41.Text = "プログラムリスト(上)、プログラム(下)"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel5.Controls.Add(Me.Au_CkBox1)
        Me.Panel5.Location = New System.Drawing.Point(10, 110)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(110, 30)
        Me.Panel5.TabIndex = 257
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Tx_zidou)
        Me.GroupBox1.Controls.Add(Me.Bt_AutoStart)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(110, 90)
        Me.GroupBox1.TabIndex = 256
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "自動運転"
        '
        'Tx_zidou
        '
        Me.Tx_zidou.ForeColor = System.Drawing.Color.Blue
        Me.Tx_zidou.Location = New System.Drawing.Point(5, 65)
        Me.Tx_zidou.Name = "Tx_zidou"
        Me.Tx_zidou.Size = New System.Drawing.Size(100, 19)
        Me.Tx_zidou.TabIndex = 249
        Me.Tx_zidou.Text = "自動運転"
        Me.Tx_zidou.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Bt_AutoStart
        '
        Me.Bt_AutoStart.Location = New System.Drawing.Point(37, 20)
        Me.Bt_AutoStart.Name = "Bt_AutoStart"
        Me.Bt_AutoStart.Size = New System.Drawing.Size(36, 36)
        Me.Bt_AutoStart.TabIndex = 248
        Me.Bt_AutoStart.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.Controls.Add(Me.Panel36)
        Me.Panel4.Controls.Add(Me.Label37)
        Me.Panel4.Controls.Add(Me.Bt_P2b)
        Me.Panel4.Controls.Add(Me.Panel7)
        Me.Panel4.Controls.Add(Me.Bt_P2a)
        Me.Panel4.Controls.Add(Me.Bt_P1b)
        Me.Panel4.Controls.Add(Me.Bt_P1a)
        Me.Panel4.Location = New System.Drawing.Point(2, 2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(170, 250)
        Me.Panel4.TabIndex = 272
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Gray
        Me.Panel8.Controls.Add(Me.Panel4)
        Me.Panel8.Location = New System.Drawing.Point(274, 120)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(174, 254)
        Me.Panel8.TabIndex = 273
        '
        'Pn10
        '
        Me.Pn10.BackColor = System.Drawing.SystemColors.Control
        Me.Pn10.Controls.Add(Me.Panel13)
        Me.Pn10.Controls.Add(Me.Label38)
        Me.Pn10.Controls.Add(Me.Panel12)
        Me.Pn10.Location = New System.Drawing.Point(2, 2)
        Me.Pn10.Name = "Pn10"
        Me.Pn10.Size = New System.Drawing.Size(170, 70)
        Me.Pn10.TabIndex = 274
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Gray
        Me.Panel10.Controls.Add(Me.Pn10)
        Me.Panel10.Location = New System.Drawing.Point(274, 384)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(174, 74)
        Me.Panel10.TabIndex = 275
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Gray
        Me.Panel9.Controls.Add(Me.Panel11)
        Me.Panel9.Location = New System.Drawing.Point(10, 120)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(254, 414)
        Me.Panel9.TabIndex = 276
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.SystemColors.Control
        Me.Panel11.Controls.Add(Me.Bt_HZ1)
        Me.Panel11.Controls.Add(Me.Panel31)
        Me.Panel11.Controls.Add(Me.Bt_HZ3)
        Me.Panel11.Controls.Add(Me.Bt_PowUP)
        Me.Panel11.Controls.Add(Me.Label1)
        Me.Panel11.Controls.Add(Me.Label2)
        Me.Panel11.Controls.Add(Me.Panel1)
        Me.Panel11.Controls.Add(Me.Bt_HZ4)
        Me.Panel11.Controls.Add(Me.Bt_PowSTOP)
        Me.Panel11.Controls.Add(Me.Bt_HZ2)
        Me.Panel11.Controls.Add(Me.Bt_HZ5)
        Me.Panel11.Controls.Add(Me.Panel32)
        Me.Panel11.Controls.Add(Me.Bt_HZ6)
        Me.Panel11.Controls.Add(Me.Bt_PowFR)
        Me.Panel11.Controls.Add(Me.Panel30)
        Me.Panel11.Controls.Add(Me.Bt_PowDOWN)
        Me.Panel11.Controls.Add(Me.Panel37)
        Me.Panel11.Location = New System.Drawing.Point(2, 2)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(250, 410)
        Me.Panel11.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(86, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 12)
        Me.Label1.TabIndex = 257
        Me.Label1.Text = "車両の操作"
        '
        'ListBox2
        '
        Me.ListBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.DisplayMember = "Name"
        Me.ListBox2.ItemHeight = 12
        Me.ListBox2.Location = New System.Drawing.Point(10, 30)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListBox2.Size = New System.Drawing.Size(90, 84)
        Me.ListBox2.TabIndex = 218
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Gray
        Me.Panel14.Controls.Add(Me.Panel15)
        Me.Panel14.Location = New System.Drawing.Point(274, 468)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(174, 128)
        Me.Panel14.TabIndex = 278
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.SystemColors.Control
        Me.Panel15.Controls.Add(Me.Bt_PS)
        Me.Panel15.Controls.Add(Me.Label3)
        Me.Panel15.Controls.Add(Me.Bt_PP)
        Me.Panel15.Controls.Add(Me.ListBox2)
        Me.Panel15.Location = New System.Drawing.Point(2, 2)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(170, 124)
        Me.Panel15.TabIndex = 0
        '
        'Bt_PS
        '
        Me.Bt_PS.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Bt_PS.Location = New System.Drawing.Point(110, 70)
        Me.Bt_PS.Name = "Bt_PS"
        Me.Bt_PS.Size = New System.Drawing.Size(50, 30)
        Me.Bt_PS.TabIndex = 221
        Me.Bt_PS.Text = "停 止"
        Me.Bt_PS.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(37, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 12)
        Me.Label3.TabIndex = 220
        Me.Label3.Text = "効果音再生(MP3)"
        '
        'Bt_PP
        '
        Me.Bt_PP.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Bt_PP.Location = New System.Drawing.Point(110, 30)
        Me.Bt_PP.Name = "Bt_PP"
        Me.Bt_PP.Size = New System.Drawing.Size(50, 30)
        Me.Bt_PP.TabIndex = 219
        Me.Bt_PP.Text = "再 生"
        Me.Bt_PP.UseVisualStyleBackColor = False
        '
        'Au_music
        '
        Me.Au_music.AutoSize = True
        Me.Au_music.Location = New System.Drawing.Point(209, 73)
        Me.Au_music.Name = "Au_music"
        Me.Au_music.Size = New System.Drawing.Size(53, 12)
        Me.Au_music.TabIndex = 279
        Me.Au_music.Text = "Au_music"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(774, 621)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.ChBox1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Lb_sp_F2)
        Me.Controls.Add(Me.Lb_sp_C1)
        Me.Controls.Add(Me.Lb_sp_F1)
        Me.Controls.Add(Me.Poi_2)
        Me.Controls.Add(Me.Poi_3)
        Me.Controls.Add(Me.Poi_1)
        Me.Controls.Add(Me.a_100C)
        Me.Controls.Add(Me.a_100F)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.au_pf)
        Me.Controls.Add(Me.bit_S2)
        Me.Controls.Add(Me.bit_S1)
        Me.Controls.Add(Me.F_Rx2)
        Me.Controls.Add(Me.F_Rx1)
        Me.Controls.Add(Me.Rbit11_2)
        Me.Controls.Add(Me.bit4_7)
        Me.Controls.Add(Me.bit4_6)
        Me.Controls.Add(Me.bit4_5)
        Me.Controls.Add(Me.bit4_4)
        Me.Controls.Add(Me.bit4_3)
        Me.Controls.Add(Me.bit4_2)
        Me.Controls.Add(Me.bit4_1)
        Me.Controls.Add(Me.RxData13)
        Me.Controls.Add(Me.RxData12)
        Me.Controls.Add(Me.Henkan2_out)
        Me.Controls.Add(Me.Henkan2_in)
        Me.Controls.Add(Me.Lb_PWM_b)
        Me.Controls.Add(Me.Lb_PWM_a)
        Me.Controls.Add(Me.Lb_PWM_C)
        Me.Controls.Add(Me.TxData11_2)
        Me.Controls.Add(Me.RxData11)
        Me.Controls.Add(Me.COM_C1)
        Me.Controls.Add(Me.COM_F1)
        Me.Controls.Add(Me.F_Tx1)
        Me.Controls.Add(Me.F_Pow1)
        Me.Controls.Add(Me.Lb_Data4)
        Me.Controls.Add(Me.bit4_0)
        Me.Controls.Add(Me.Lb_PowB)
        Me.Controls.Add(Me.Lb_PowA)
        Me.Controls.Add(Me.Lb_PowDOWN)
        Me.Controls.Add(Me.Lb_PowUP)
        Me.Controls.Add(Me.Lb_com3)
        Me.Controls.Add(Me.Lb_com2)
        Me.Controls.Add(Me.Lb_com1)
        Me.Controls.Add(Me.Reset1)
        Me.Controls.Add(Me.Au_sp2)
        Me.Controls.Add(Me.Au_sp1)
        Me.Controls.Add(Me.Au_PGNo1)
        Me.Controls.Add(Me.Au_ok)
        Me.Controls.Add(Me.AutoStartF)
        Me.Controls.Add(Me.Au_sp3)
        Me.Controls.Add(Me.Pro_a)
        Me.Controls.Add(Me.Pro_b)
        Me.Controls.Add(Me.Program_Name)
        Me.Controls.Add(Me.Au_C1)
        Me.Controls.Add(Me.Au_C2)
        Me.Controls.Add(Me.Au_music)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(790, 660)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(790, 660)
        Me.Name = "Form1"
        Me.Text = "M-07 制御ソフト (A-標準)　　(ver. 240405 修2)"
        Me.Panel7.ResumeLayout(False)
        Me.P_Move.ResumeLayout(False)
        Me.P_Move.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.P_S2.ResumeLayout(False)
        Me.P_S2.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.P_S1.ResumeLayout(False)
        Me.P_S1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.P_RFb.ResumeLayout(False)
        Me.P_RFb.PerformLayout()
        Me.P_RFa.ResumeLayout(False)
        Me.P_RFa.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Pn10.ResumeLayout(False)
        Me.Pn10.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
