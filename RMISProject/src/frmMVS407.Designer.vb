Partial Class frmMVS407
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New CommonControls.Panel
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.R40_4_1 = New CommonControls.RadioButton
        Me.T45 = New CommonControls.Textbox
        Me.T44 = New CommonControls.Textbox
        Me.Label15 = New CommonControls.Label
        Me.Label16 = New CommonControls.Label
        Me.T43 = New CommonControls.Textbox
        Me.T42 = New CommonControls.Textbox
        Me.Label17 = New CommonControls.Label
        Me.Label18 = New CommonControls.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.R34_4_0 = New CommonControls.RadioButton
        Me.R34_4_1 = New CommonControls.RadioButton
        Me.T39 = New CommonControls.Textbox
        Me.T38 = New CommonControls.Textbox
        Me.Label19 = New CommonControls.Label
        Me.Label20 = New CommonControls.Label
        Me.T37 = New CommonControls.Textbox
        Me.T36 = New CommonControls.Textbox
        Me.Label21 = New CommonControls.Label
        Me.Label22 = New CommonControls.Label
        Me.GroupBox3 = New CommonControls.GroupBox
        Me.btnUpdate = New CommonControls.Button
        Me.btnClose = New CommonControls.Button
        Me.btnApply = New CommonControls.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Panel2 = New CommonControls.Panel
        Me.Label28 = New CommonControls.Label
        Me.btnFreeze = New CommonControls.Button
        Me.GroupBox14 = New CommonControls.GroupBox
        Me.btnTemp = New CommonControls.Button
        Me.btnSPCalibrate = New CommonControls.Button
        Me.btnDPCalib = New CommonControls.Button
        Me.Label29 = New CommonControls.Label
        Me.Label30 = New CommonControls.Label
        Me.Label31 = New CommonControls.Label
        Me.L10 = New CommonControls.Label
        Me.L9 = New CommonControls.Label
        Me.L8 = New CommonControls.Label
        Me.L3 = New CommonControls.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label32 = New CommonControls.Label
        Me.Label33 = New CommonControls.Label
        Me.Panel3 = New CommonControls.Panel
        Me.T31 = New CommonControls.Textbox
        Me.L31_1 = New CommonControls.Label
        Me.L31 = New CommonControls.Label
        Me.Label34 = New CommonControls.Label
        Me.btnCancel = New CommonControls.Button
        Me.btnCalib = New CommonControls.Button
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label35 = New CommonControls.Label
        Me.btnDone = New CommonControls.Button
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.btnDPZero = New CommonControls.Button
        Me.btnSPZero = New CommonControls.Button
        Me.R2_4_1 = New CommonControls.RadioButton
        Me.R2_4_0 = New CommonControls.RadioButton
        Me.btnTempZero = New CommonControls.Button
        Me.TabControlEX1 = New CommonControls.TabControlEX
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.T0 = New CommonControls.Textbox
        Me.Label27 = New CommonControls.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.T47 = New CommonControls.Textbox
        Me.T41 = New CommonControls.Textbox
        Me.Label13 = New CommonControls.Label
        Me.Label12 = New CommonControls.Label
        Me.Label11 = New CommonControls.Label
        Me.T35 = New CommonControls.Textbox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.R34_0_0 = New CommonControls.RadioButton
        Me.R34_0_1 = New CommonControls.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label10 = New CommonControls.Label
        Me.Label9 = New CommonControls.Label
        Me.Label8 = New CommonControls.Label
        Me.Label7 = New CommonControls.Label
        Me.T10 = New CommonControls.Textbox
        Me.T9 = New CommonControls.Textbox
        Me.Label5 = New CommonControls.Label
        Me.Label6 = New CommonControls.Label
        Me.T11 = New CommonControls.Textbox
        Me.T8 = New CommonControls.Textbox
        Me.Label3 = New CommonControls.Label
        Me.Label4 = New CommonControls.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.T7 = New CommonControls.Textbox
        Me.T1 = New CommonControls.Textbox
        Me.Label2 = New CommonControls.Label
        Me.Label1 = New CommonControls.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.R2_1_1 = New CommonControls.RadioButton
        Me.R2_1_0 = New CommonControls.RadioButton
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.R2_2_1 = New CommonControls.RadioButton
        Me.R2_2_0 = New CommonControls.RadioButton
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.R2_3_0 = New CommonControls.RadioButton
        Me.R2_3_1 = New CommonControls.RadioButton
        Me.T4 = New CommonControls.Textbox
        Me.Label14 = New CommonControls.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox12 = New CommonControls.GroupBox
        Me.R34_5_3 = New CommonControls.RadioButton
        Me.R34_5_1 = New CommonControls.RadioButton
        Me.R34_5_2 = New CommonControls.RadioButton
        Me.R34_5 = New CommonControls.RadioButton
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.R46_4_0 = New CommonControls.RadioButton
        Me.R46_4_1 = New CommonControls.RadioButton
        Me.T51 = New CommonControls.Textbox
        Me.T50 = New CommonControls.Textbox
        Me.Label23 = New CommonControls.Label
        Me.Label24 = New CommonControls.Label
        Me.T49 = New CommonControls.Textbox
        Me.T48 = New CommonControls.Textbox
        Me.Label25 = New CommonControls.Label
        Me.Label26 = New CommonControls.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.R40_4_0 = New CommonControls.RadioButton
        Me.Prg1 = New System.Windows.Forms.ProgressBar
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.T3 = New CommonControls.Textbox
        Me.R30 = New CommonControls.RadioButton
        Me.R31 = New CommonControls.RadioButton
        Me.T5 = New CommonControls.Textbox
        Me.Panel1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabControlEX1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TabControlEX1)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(833, 372)
        Me.Panel1.TabIndex = 0
        '
        'Timer5
        '
        Me.Timer5.Interval = 1000
        '
        'Timer6
        '
        Me.Timer6.Interval = 1000
        '
        'Timer7
        '
        Me.Timer7.Interval = 1000
        '
        'R40_4_1
        '
        Me.R40_4_1.Location = New System.Drawing.Point(161, 128)
        Me.R40_4_1.Name = "R40_4_1"
        Me.R40_4_1.Size = New System.Drawing.Size(140, 20)
        Me.R40_4_1.TabIndex = 0
        Me.R40_4_1.Text = "Alarming Enabled"
        '
        'T45
        '
        Me.T45.Location = New System.Drawing.Point(164, 101)
        Me.T45.Name = "T45"
        Me.T45.Size = New System.Drawing.Size(100, 21)
        Me.T45.TabIndex = 1
        '
        'T44
        '
        Me.T44.Location = New System.Drawing.Point(164, 74)
        Me.T44.Name = "T44"
        Me.T44.Size = New System.Drawing.Size(100, 21)
        Me.T44.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 20)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 20)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Low Alarm (42)"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 47)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 20)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "High Alarm (43)"
        '
        'T43
        '
        Me.T43.Location = New System.Drawing.Point(164, 47)
        Me.T43.Name = "T43"
        Me.T43.Size = New System.Drawing.Size(100, 21)
        Me.T43.TabIndex = 5
        '
        'T42
        '
        Me.T42.Location = New System.Drawing.Point(164, 20)
        Me.T42.Name = "T42"
        Me.T42.Size = New System.Drawing.Size(100, 21)
        Me.T42.TabIndex = 6
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(8, 74)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(150, 20)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "Deadband (44)"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 101)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 20)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "Fault Value (45)"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label19)
        Me.GroupBox9.Controls.Add(Me.T36)
        Me.GroupBox9.Controls.Add(Me.Label20)
        Me.GroupBox9.Controls.Add(Me.T37)
        Me.GroupBox9.Controls.Add(Me.Label21)
        Me.GroupBox9.Controls.Add(Me.T38)
        Me.GroupBox9.Controls.Add(Me.Label22)
        Me.GroupBox9.Controls.Add(Me.T39)
        Me.GroupBox9.Controls.Add(Me.R34_4_0)
        Me.GroupBox9.Controls.Add(Me.R34_4_1)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(315, 156)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.Text = "DP Alarms"
        Me.GroupBox9.TabStop = False
        '
        'R34_4_0
        '
        Me.R34_4_0.Location = New System.Drawing.Point(8, 128)
        Me.R34_4_0.Name = "R34_4_0"
        Me.R34_4_0.Size = New System.Drawing.Size(147, 20)
        Me.R34_4_0.TabIndex = 0
        Me.R34_4_0.Text = "Alarming Disabled"
        '
        'R34_4_1
        '
        Me.R34_4_1.Location = New System.Drawing.Point(161, 128)
        Me.R34_4_1.Name = "R34_4_1"
        Me.R34_4_1.Size = New System.Drawing.Size(140, 20)
        Me.R34_4_1.TabIndex = 1
        Me.R34_4_1.Text = "Alarming Enabled"
        '
        'T39
        '
        Me.T39.Location = New System.Drawing.Point(164, 101)
        Me.T39.Name = "T39"
        Me.T39.Size = New System.Drawing.Size(100, 21)
        Me.T39.TabIndex = 2
        '
        'T38
        '
        Me.T38.Location = New System.Drawing.Point(164, 74)
        Me.T38.Name = "T38"
        Me.T38.Size = New System.Drawing.Size(100, 21)
        Me.T38.TabIndex = 3
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 20)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "Low Alarm (36)"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 47)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 20)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "High Alarm (37)"
        '
        'T37
        '
        Me.T37.Location = New System.Drawing.Point(164, 47)
        Me.T37.Name = "T37"
        Me.T37.Size = New System.Drawing.Size(100, 21)
        Me.T37.TabIndex = 6
        '
        'T36
        '
        Me.T36.Location = New System.Drawing.Point(164, 20)
        Me.T36.Name = "T36"
        Me.T36.Size = New System.Drawing.Size(100, 21)
        Me.T36.TabIndex = 7
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 74)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 20)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "Deadband (38)"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(8, 101)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(150, 20)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = "Fault Value (39)"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnUpdate)
        Me.GroupBox3.Controls.Add(Me.btnApply)
        Me.GroupBox3.Controls.Add(Me.btnClose)
        Me.GroupBox3.Controls.Add(Me.Prg1)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 386)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(322, 77)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.Text = ""
        Me.GroupBox3.TabStop = False
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(8, 20)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 25)
        Me.btnUpdate.TabIndex = 0
        Me.btnUpdate.Text = "Update"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(170, 20)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'btnApply
        '
        Me.btnApply.Location = New System.Drawing.Point(89, 20)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 25)
        Me.btnApply.TabIndex = 2
        Me.btnApply.Text = "Apply"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel2)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "Calibration"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnFreeze)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.GroupBox14)
        Me.Panel2.Location = New System.Drawing.Point(8, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(366, 295)
        Me.Panel2.TabIndex = 0
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(8, 37)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(150, 20)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Freeze the inputs before calibrating"
        '
        'btnFreeze
        '
        Me.btnFreeze.Location = New System.Drawing.Point(8, 6)
        Me.btnFreeze.Name = "btnFreeze"
        Me.btnFreeze.Size = New System.Drawing.Size(75, 25)
        Me.btnFreeze.TabIndex = 1
        Me.btnFreeze.Text = "Freeze"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label29)
        Me.GroupBox14.Controls.Add(Me.L3)
        Me.GroupBox14.Controls.Add(Me.Label30)
        Me.GroupBox14.Controls.Add(Me.L8)
        Me.GroupBox14.Controls.Add(Me.Label31)
        Me.GroupBox14.Controls.Add(Me.L9)
        Me.GroupBox14.Controls.Add(Me.Label33)
        Me.GroupBox14.Controls.Add(Me.L10)
        Me.GroupBox14.Controls.Add(Me.btnDPCalib)
        Me.GroupBox14.Controls.Add(Me.btnSPCalibrate)
        Me.GroupBox14.Controls.Add(Me.btnTemp)
        Me.GroupBox14.Controls.Add(Me.btnDPZero)
        Me.GroupBox14.Controls.Add(Me.btnSPZero)
        Me.GroupBox14.Controls.Add(Me.btnTempZero)
        Me.GroupBox14.Location = New System.Drawing.Point(8, 63)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(344, 224)
        Me.GroupBox14.TabIndex = 2
        Me.GroupBox14.Text = "Calibration"
        Me.GroupBox14.TabStop = False
        '
        'btnTemp
        '
        Me.btnTemp.Location = New System.Drawing.Point(114, 129)
        Me.btnTemp.Name = "btnTemp"
        Me.btnTemp.Size = New System.Drawing.Size(114, 25)
        Me.btnTemp.TabIndex = 0
        Me.btnTemp.Text = "Calibrate Temp"
        '
        'btnSPCalibrate
        '
        Me.btnSPCalibrate.Location = New System.Drawing.Point(8, 129)
        Me.btnSPCalibrate.Name = "btnSPCalibrate"
        Me.btnSPCalibrate.Size = New System.Drawing.Size(100, 25)
        Me.btnSPCalibrate.TabIndex = 1
        Me.btnSPCalibrate.Text = "Calibrate SP"
        '
        'btnDPCalib
        '
        Me.btnDPCalib.Location = New System.Drawing.Point(230, 98)
        Me.btnDPCalib.Name = "btnDPCalib"
        Me.btnDPCalib.Size = New System.Drawing.Size(100, 25)
        Me.btnDPCalib.TabIndex = 2
        Me.btnDPCalib.Text = "Calibrate DP"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(8, 20)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(150, 20)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "Poll Mode"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 46)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(150, 20)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "Differential Pressure"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 72)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(150, 20)
        Me.Label31.TabIndex = 5
        Me.Label31.Text = "Static Pressure"
        '
        'L10
        '
        Me.L10.Location = New System.Drawing.Point(164, 98)
        Me.L10.Name = "L10"
        Me.L10.Size = New System.Drawing.Size(60, 20)
        Me.L10.TabIndex = 6
        Me.L10.Text = ""
        '
        'L9
        '
        Me.L9.Location = New System.Drawing.Point(164, 72)
        Me.L9.Name = "L9"
        Me.L9.Size = New System.Drawing.Size(60, 20)
        Me.L9.TabIndex = 7
        Me.L9.Text = ""
        '
        'L8
        '
        Me.L8.Location = New System.Drawing.Point(164, 46)
        Me.L8.Name = "L8"
        Me.L8.Size = New System.Drawing.Size(60, 20)
        Me.L8.TabIndex = 8
        Me.L8.Text = ""
        '
        'L3
        '
        Me.L3.Location = New System.Drawing.Point(164, 20)
        Me.L3.Name = "L3"
        Me.L3.Size = New System.Drawing.Size(60, 20)
        Me.L3.TabIndex = 9
        Me.L3.Text = ""
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'DataGridView1
        '
        Me.DataGridView1.Location = New System.Drawing.Point(8, 90)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(560, 150)
        Me.DataGridView1.TabIndex = 0
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5})
        Me.DataGridView1.AllowUserToAddRows = False
        '
        'Column1
        '
        Me.Column1.HeaderText = "Action"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.HeaderText = "Live Value"
        Me.Column2.Name = "Column2"
        '
        'Column3
        '
        Me.Column3.HeaderText = "Set Value"
        Me.Column3.Name = "Column3"
        '
        'Column4
        '
        Me.Column4.HeaderText = "Difference"
        Me.Column4.Name = "Column4"
        '
        'Column5
        '
        Me.Column5.HeaderText = "Deviation %"
        Me.Column5.Name = "Column5"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(8, 32)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(150, 20)
        Me.Label32.TabIndex = 1
        Me.Label32.Text = "Set Value"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(8, 98)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(150, 20)
        Me.Label33.TabIndex = 10
        Me.Label33.Text = "Temperature"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label34)
        Me.Panel3.Controls.Add(Me.Label32)
        Me.Panel3.Controls.Add(Me.T31)
        Me.Panel3.Controls.Add(Me.Label35)
        Me.Panel3.Controls.Add(Me.L31)
        Me.Panel3.Controls.Add(Me.L31_1)
        Me.Panel3.Controls.Add(Me.btnCalib)
        Me.Panel3.Controls.Add(Me.btnDone)
        Me.Panel3.Controls.Add(Me.btnCancel)
        Me.Panel3.Controls.Add(Me.DataGridView1)
        Me.Panel3.Location = New System.Drawing.Point(8, 469)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(582, 248)
        Me.Panel3.TabIndex = 2
        Me.Panel3.Visible = False
        '
        'T31
        '
        Me.T31.Location = New System.Drawing.Point(164, 32)
        Me.T31.Name = "T31"
        Me.T31.Size = New System.Drawing.Size(100, 21)
        Me.T31.TabIndex = 2
        '
        'L31_1
        '
        Me.L31_1.Location = New System.Drawing.Point(230, 59)
        Me.L31_1.Name = "L31_1"
        Me.L31_1.Size = New System.Drawing.Size(60, 20)
        Me.L31_1.TabIndex = 3
        Me.L31_1.Text = ""
        '
        'L31
        '
        Me.L31.Location = New System.Drawing.Point(164, 59)
        Me.L31.Name = "L31"
        Me.L31.Size = New System.Drawing.Size(60, 20)
        Me.L31.TabIndex = 4
        Me.L31.Text = ""
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(8, 6)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(150, 20)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "Calibration"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(458, 59)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        '
        'btnCalib
        '
        Me.btnCalib.Location = New System.Drawing.Point(296, 59)
        Me.btnCalib.Name = "btnCalib"
        Me.btnCalib.Size = New System.Drawing.Size(75, 25)
        Me.btnCalib.TabIndex = 7
        Me.btnCalib.Text = "Set Zero"
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(8, 59)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(150, 20)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "Live Value / Deviation %"
        '
        'btnDone
        '
        Me.btnDone.Location = New System.Drawing.Point(377, 59)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(75, 25)
        Me.btnDone.TabIndex = 9
        Me.btnDone.Text = "Done"
        Me.btnDone.Visible = False
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'btnDPZero
        '
        Me.btnDPZero.Location = New System.Drawing.Point(8, 160)
        Me.btnDPZero.Name = "btnDPZero"
        Me.btnDPZero.Size = New System.Drawing.Size(107, 25)
        Me.btnDPZero.TabIndex = 11
        Me.btnDPZero.Text = "Zero Shift DP"
        '
        'btnSPZero
        '
        Me.btnSPZero.Location = New System.Drawing.Point(121, 160)
        Me.btnSPZero.Name = "btnSPZero"
        Me.btnSPZero.Size = New System.Drawing.Size(107, 25)
        Me.btnSPZero.TabIndex = 12
        Me.btnSPZero.Text = "Zero Shift SP"
        '
        'R2_4_1
        '
        Me.R2_4_1.Location = New System.Drawing.Point(465, 6)
        Me.R2_4_1.Name = "R2_4_1"
        Me.R2_4_1.Size = New System.Drawing.Size(182, 20)
        Me.R2_4_1.TabIndex = 0
        Me.R2_4_1.Text = "Configuration Bit 4 On"
        '
        'R2_4_0
        '
        Me.R2_4_0.Location = New System.Drawing.Point(270, 6)
        Me.R2_4_0.Name = "R2_4_0"
        Me.R2_4_0.Size = New System.Drawing.Size(189, 20)
        Me.R2_4_0.TabIndex = 1
        Me.R2_4_0.Text = "Configuration Bit 4 Off"
        '
        'btnTempZero
        '
        Me.btnTempZero.Location = New System.Drawing.Point(8, 191)
        Me.btnTempZero.Name = "btnTempZero"
        Me.btnTempZero.Size = New System.Drawing.Size(121, 25)
        Me.btnTempZero.TabIndex = 13
        Me.btnTempZero.Text = "Zero Shift Temp"
        '
        'TabControlEX1
        '
        Me.TabControlEX1.Controls.Add(Me.TabPage1)
        Me.TabControlEX1.Controls.Add(Me.TabPage2)
        Me.TabControlEX1.Controls.Add(Me.TabPage3)
        Me.TabControlEX1.Controls.Add(Me.TabPage4)
        Me.TabControlEX1.Location = New System.Drawing.Point(8, 6)
        Me.TabControlEX1.Name = "TabControlEX1"
        Me.TabControlEX1.Size = New System.Drawing.Size(811, 358)
        Me.TabControlEX1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.T0)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox13)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'T0
        '
        Me.T0.Location = New System.Drawing.Point(164, 6)
        Me.T0.Name = "T0"
        Me.T0.Size = New System.Drawing.Size(100, 21)
        Me.T0.TabIndex = 0
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 6)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(150, 20)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Sensor Tag (0)"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.T35)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.T41)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.T47)
        Me.GroupBox5.Location = New System.Drawing.Point(511, 169)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(278, 103)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.Text = "Alarm Status"
        Me.GroupBox5.TabStop = False
        '
        'T47
        '
        Me.T47.Location = New System.Drawing.Point(164, 74)
        Me.T47.Name = "T47"
        Me.T47.Size = New System.Drawing.Size(100, 21)
        Me.T47.TabIndex = 0
        Me.T47.ReadOnly = True
        '
        'T41
        '
        Me.T41.Location = New System.Drawing.Point(164, 47)
        Me.T41.Name = "T41"
        Me.T41.Size = New System.Drawing.Size(100, 21)
        Me.T41.TabIndex = 1
        Me.T41.ReadOnly = True
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 74)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "PT Alarm Code (47)"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 47)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "AP Alarm Code (41)"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "DP Alarm Code (35)"
        '
        'T35
        '
        Me.T35.Location = New System.Drawing.Point(164, 20)
        Me.T35.Name = "T35"
        Me.T35.Size = New System.Drawing.Size(100, 21)
        Me.T35.TabIndex = 5
        Me.T35.ReadOnly = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.R34_0_0)
        Me.GroupBox4.Controls.Add(Me.R34_0_1)
        Me.GroupBox4.Location = New System.Drawing.Point(337, 169)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.Text = "DP Mode Bit 0"
        Me.GroupBox4.TabStop = False
        '
        'R34_0_0
        '
        Me.R34_0_0.Location = New System.Drawing.Point(8, 20)
        Me.R34_0_0.Name = "R34_0_0"
        Me.R34_0_0.Size = New System.Drawing.Size(70, 20)
        Me.R34_0_0.TabIndex = 0
        Me.R34_0_0.Text = "Off"
        '
        'R34_0_1
        '
        Me.R34_0_1.Location = New System.Drawing.Point(84, 20)
        Me.R34_0_1.Name = "R34_0_1"
        Me.R34_0_1.Size = New System.Drawing.Size(70, 20)
        Me.R34_0_1.TabIndex = 1
        Me.R34_0_1.Text = "On"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.T8)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.T9)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.T10)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.T11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Location = New System.Drawing.Point(292, 33)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(344, 130)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.Text = "Readings"
        Me.GroupBox2.TabStop = False
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(270, 101)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 20)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 101)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Parameter 11"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(270, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 20)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Deg F"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Temperature (10)"
        '
        'T10
        '
        Me.T10.Location = New System.Drawing.Point(164, 74)
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(100, 21)
        Me.T10.TabIndex = 4
        '
        'T9
        '
        Me.T9.Location = New System.Drawing.Point(164, 47)
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(100, 21)
        Me.T9.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Static Pressure (9)"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(270, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 20)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "PSI"
        '
        'T11
        '
        Me.T11.Location = New System.Drawing.Point(164, 101)
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(100, 21)
        Me.T11.TabIndex = 8
        '
        'T8
        '
        Me.T8.Location = New System.Drawing.Point(164, 20)
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(100, 21)
        Me.T8.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Differential Pressure (8)"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(270, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 20)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "InH2O"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.T1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.T7)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 33)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(278, 76)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.Text = "Sensor"
        Me.GroupBox1.TabStop = False
        '
        'T7
        '
        Me.T7.Location = New System.Drawing.Point(164, 47)
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(100, 21)
        Me.T7.TabIndex = 0
        '
        'T1
        '
        Me.T1.Location = New System.Drawing.Point(164, 20)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(100, 21)
        Me.T1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Sensor Voltage (7)"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Sensor Address (1)"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.T4)
        Me.TabPage2.Controls.Add(Me.R2_4_0)
        Me.TabPage2.Controls.Add(Me.R2_4_1)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "Configuration"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.R2_1_0)
        Me.GroupBox8.Controls.Add(Me.R2_1_1)
        Me.GroupBox8.Location = New System.Drawing.Point(356, 33)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.Text = "Configuration Bit 1"
        Me.GroupBox8.TabStop = False
        '
        'R2_1_1
        '
        Me.R2_1_1.Location = New System.Drawing.Point(84, 20)
        Me.R2_1_1.Name = "R2_1_1"
        Me.R2_1_1.Size = New System.Drawing.Size(70, 20)
        Me.R2_1_1.TabIndex = 0
        Me.R2_1_1.Text = "On"
        '
        'R2_1_0
        '
        Me.R2_1_0.Location = New System.Drawing.Point(8, 20)
        Me.R2_1_0.Name = "R2_1_0"
        Me.R2_1_0.Size = New System.Drawing.Size(70, 20)
        Me.R2_1_0.TabIndex = 1
        Me.R2_1_0.Text = "Off"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.R2_2_0)
        Me.GroupBox7.Controls.Add(Me.R2_2_1)
        Me.GroupBox7.Location = New System.Drawing.Point(182, 33)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.Text = "Configuration Bit 2"
        Me.GroupBox7.TabStop = False
        '
        'R2_2_1
        '
        Me.R2_2_1.Location = New System.Drawing.Point(84, 20)
        Me.R2_2_1.Name = "R2_2_1"
        Me.R2_2_1.Size = New System.Drawing.Size(70, 20)
        Me.R2_2_1.TabIndex = 0
        Me.R2_2_1.Text = "On"
        '
        'R2_2_0
        '
        Me.R2_2_0.Location = New System.Drawing.Point(8, 20)
        Me.R2_2_0.Name = "R2_2_0"
        Me.R2_2_0.Size = New System.Drawing.Size(70, 20)
        Me.R2_2_0.TabIndex = 1
        Me.R2_2_0.Text = "Off"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.R2_3_0)
        Me.GroupBox6.Controls.Add(Me.R2_3_1)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 33)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox6.TabIndex = 4
        Me.GroupBox6.Text = "Configuration Bit 3"
        Me.GroupBox6.TabStop = False
        '
        'R2_3_0
        '
        Me.R2_3_0.Location = New System.Drawing.Point(8, 20)
        Me.R2_3_0.Name = "R2_3_0"
        Me.R2_3_0.Size = New System.Drawing.Size(70, 20)
        Me.R2_3_0.TabIndex = 0
        Me.R2_3_0.Text = "Off"
        '
        'R2_3_1
        '
        Me.R2_3_1.Location = New System.Drawing.Point(84, 20)
        Me.R2_3_1.Name = "R2_3_1"
        Me.R2_3_1.Size = New System.Drawing.Size(70, 20)
        Me.R2_3_1.TabIndex = 1
        Me.R2_3_1.Text = "On"
        '
        'T4
        '
        Me.T4.Location = New System.Drawing.Point(164, 6)
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(100, 21)
        Me.T4.TabIndex = 5
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 20)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Interface Revision (4)"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        Me.TabPage3.Controls.Add(Me.GroupBox10)
        Me.TabPage3.Controls.Add(Me.GroupBox11)
        Me.TabPage3.Controls.Add(Me.GroupBox12)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "Alarms"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.R34_5)
        Me.GroupBox12.Controls.Add(Me.R34_5_2)
        Me.GroupBox12.Controls.Add(Me.R34_5_1)
        Me.GroupBox12.Controls.Add(Me.R34_5_3)
        Me.GroupBox12.Location = New System.Drawing.Point(329, 168)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(258, 74)
        Me.GroupBox12.TabIndex = 1
        Me.GroupBox12.Text = "Alarm Reporting"
        Me.GroupBox12.TabStop = False
        '
        'R34_5_3
        '
        Me.R34_5_3.Location = New System.Drawing.Point(8, 46)
        Me.R34_5_3.Name = "R34_5_3"
        Me.R34_5_3.Size = New System.Drawing.Size(140, 20)
        Me.R34_5_3.TabIndex = 0
        Me.R34_5_3.Text = "On Set and Clear"
        '
        'R34_5_1
        '
        Me.R34_5_1.Location = New System.Drawing.Point(174, 20)
        Me.R34_5_1.Name = "R34_5_1"
        Me.R34_5_1.Size = New System.Drawing.Size(70, 20)
        Me.R34_5_1.TabIndex = 1
        Me.R34_5_1.Text = "On Set"
        '
        'R34_5_2
        '
        Me.R34_5_2.Location = New System.Drawing.Point(84, 20)
        Me.R34_5_2.Name = "R34_5_2"
        Me.R34_5_2.Size = New System.Drawing.Size(84, 20)
        Me.R34_5_2.TabIndex = 2
        Me.R34_5_2.Text = "On Clear"
        '
        'R34_5
        '
        Me.R34_5.Location = New System.Drawing.Point(8, 20)
        Me.R34_5.Name = "R34_5"
        Me.R34_5.Size = New System.Drawing.Size(70, 20)
        Me.R34_5.TabIndex = 3
        Me.R34_5.Text = "None"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label23)
        Me.GroupBox11.Controls.Add(Me.T48)
        Me.GroupBox11.Controls.Add(Me.Label24)
        Me.GroupBox11.Controls.Add(Me.T49)
        Me.GroupBox11.Controls.Add(Me.Label25)
        Me.GroupBox11.Controls.Add(Me.T50)
        Me.GroupBox11.Controls.Add(Me.Label26)
        Me.GroupBox11.Controls.Add(Me.T51)
        Me.GroupBox11.Controls.Add(Me.R46_4_0)
        Me.GroupBox11.Controls.Add(Me.R46_4_1)
        Me.GroupBox11.Location = New System.Drawing.Point(8, 168)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(315, 156)
        Me.GroupBox11.TabIndex = 2
        Me.GroupBox11.Text = "PT Alarms"
        Me.GroupBox11.TabStop = False
        '
        'R46_4_0
        '
        Me.R46_4_0.Location = New System.Drawing.Point(8, 128)
        Me.R46_4_0.Name = "R46_4_0"
        Me.R46_4_0.Size = New System.Drawing.Size(147, 20)
        Me.R46_4_0.TabIndex = 0
        Me.R46_4_0.Text = "Alarming Disabled"
        '
        'R46_4_1
        '
        Me.R46_4_1.Location = New System.Drawing.Point(161, 128)
        Me.R46_4_1.Name = "R46_4_1"
        Me.R46_4_1.Size = New System.Drawing.Size(140, 20)
        Me.R46_4_1.TabIndex = 1
        Me.R46_4_1.Text = "Alarming Enabled"
        '
        'T51
        '
        Me.T51.Location = New System.Drawing.Point(164, 101)
        Me.T51.Name = "T51"
        Me.T51.Size = New System.Drawing.Size(100, 21)
        Me.T51.TabIndex = 2
        '
        'T50
        '
        Me.T50.Location = New System.Drawing.Point(164, 74)
        Me.T50.Name = "T50"
        Me.T50.Size = New System.Drawing.Size(100, 21)
        Me.T50.TabIndex = 3
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(8, 20)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 20)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "Low Alarm (48)"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 47)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 20)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "High Alarm (49)"
        '
        'T49
        '
        Me.T49.Location = New System.Drawing.Point(164, 47)
        Me.T49.Name = "T49"
        Me.T49.Size = New System.Drawing.Size(100, 21)
        Me.T49.TabIndex = 6
        '
        'T48
        '
        Me.T48.Location = New System.Drawing.Point(164, 20)
        Me.T48.Name = "T48"
        Me.T48.Size = New System.Drawing.Size(100, 21)
        Me.T48.TabIndex = 7
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(8, 74)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(150, 20)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "Deadband (50)"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(8, 101)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(150, 20)
        Me.Label26.TabIndex = 9
        Me.Label26.Text = "Fault Value (51)"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label15)
        Me.GroupBox10.Controls.Add(Me.T42)
        Me.GroupBox10.Controls.Add(Me.Label16)
        Me.GroupBox10.Controls.Add(Me.T43)
        Me.GroupBox10.Controls.Add(Me.Label17)
        Me.GroupBox10.Controls.Add(Me.T44)
        Me.GroupBox10.Controls.Add(Me.Label18)
        Me.GroupBox10.Controls.Add(Me.T45)
        Me.GroupBox10.Controls.Add(Me.R40_4_0)
        Me.GroupBox10.Controls.Add(Me.R40_4_1)
        Me.GroupBox10.Location = New System.Drawing.Point(329, 6)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(315, 156)
        Me.GroupBox10.TabIndex = 3
        Me.GroupBox10.Text = "AP Alarms"
        Me.GroupBox10.TabStop = False
        '
        'R40_4_0
        '
        Me.R40_4_0.Location = New System.Drawing.Point(8, 128)
        Me.R40_4_0.Name = "R40_4_0"
        Me.R40_4_0.Size = New System.Drawing.Size(147, 20)
        Me.R40_4_0.TabIndex = 9
        Me.R40_4_0.Text = "Alarming Disabled"
        '
        'Prg1
        '
        Me.Prg1.Location = New System.Drawing.Point(8, 51)
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(300, 18)
        Me.Prg1.TabIndex = 3
        Me.Prg1.Visible = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.R30)
        Me.GroupBox13.Controls.Add(Me.R31)
        Me.GroupBox13.Controls.Add(Me.T3)
        Me.GroupBox13.Controls.Add(Me.T5)
        Me.GroupBox13.Location = New System.Drawing.Point(8, 169)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(323, 76)
        Me.GroupBox13.TabIndex = 6
        Me.GroupBox13.Text = "Poll Mode (3) / Status (5)"
        Me.GroupBox13.TabStop = False
        '
        'T3
        '
        Me.T3.Location = New System.Drawing.Point(209, 20)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(100, 21)
        Me.T3.TabIndex = 0
        Me.T3.ReadOnly = True
        '
        'R30
        '
        Me.R30.Location = New System.Drawing.Point(8, 20)
        Me.R30.Name = "R30"
        Me.R30.Size = New System.Drawing.Size(84, 20)
        Me.R30.TabIndex = 1
        Me.R30.Text = "Off Scan"
        '
        'R31
        '
        Me.R31.Location = New System.Drawing.Point(98, 20)
        Me.R31.Name = "R31"
        Me.R31.Size = New System.Drawing.Size(105, 20)
        Me.R31.TabIndex = 2
        Me.R31.Text = "Normal Poll"
        '
        'T5
        '
        Me.T5.Location = New System.Drawing.Point(8, 47)
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(100, 21)
        Me.T5.TabIndex = 3
        Me.T5.ReadOnly = True
        '
        'frmMVS407
        '
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Panel3)
        Me.ClientSize = New System.Drawing.Size(855, 725)
        Me.Name = "frmMVS407"
        Me.Text = "MVS Values"
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControlEX1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend WithEvents R40_4_1 As CommonControls.RadioButton
    Friend WithEvents T45 As CommonControls.Textbox
    Friend WithEvents T44 As CommonControls.Textbox
    Friend WithEvents Label15 As CommonControls.Label
    Friend WithEvents Label16 As CommonControls.Label
    Friend WithEvents T43 As CommonControls.Textbox
    Friend WithEvents T42 As CommonControls.Textbox
    Friend WithEvents Label17 As CommonControls.Label
    Friend WithEvents Label18 As CommonControls.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents R34_4_0 As CommonControls.RadioButton
    Friend WithEvents R34_4_1 As CommonControls.RadioButton
    Friend WithEvents T39 As CommonControls.Textbox
    Friend WithEvents T38 As CommonControls.Textbox
    Friend WithEvents Label19 As CommonControls.Label
    Friend WithEvents Label20 As CommonControls.Label
    Friend WithEvents T37 As CommonControls.Textbox
    Friend WithEvents T36 As CommonControls.Textbox
    Friend WithEvents Label21 As CommonControls.Label
    Friend WithEvents Label22 As CommonControls.Label
    Friend WithEvents GroupBox3 As CommonControls.GroupBox
    Friend WithEvents btnUpdate As CommonControls.Button
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As CommonControls.Panel
    Friend WithEvents Label28 As CommonControls.Label
    Friend WithEvents btnFreeze As CommonControls.Button
    Friend WithEvents GroupBox14 As CommonControls.GroupBox
    Friend WithEvents btnTemp As CommonControls.Button
    Friend WithEvents btnSPCalibrate As CommonControls.Button
    Friend WithEvents btnDPCalib As CommonControls.Button
    Friend WithEvents Label29 As CommonControls.Label
    Friend WithEvents Label30 As CommonControls.Label
    Friend WithEvents Label31 As CommonControls.Label
    Friend WithEvents L10 As CommonControls.Label
    Friend WithEvents L9 As CommonControls.Label
    Friend WithEvents L8 As CommonControls.Label
    Friend WithEvents L3 As CommonControls.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label32 As CommonControls.Label
    Friend WithEvents Label33 As CommonControls.Label
    Friend WithEvents Panel3 As CommonControls.Panel
    Friend WithEvents T31 As CommonControls.Textbox
    Friend WithEvents L31_1 As CommonControls.Label
    Friend WithEvents L31 As CommonControls.Label
    Friend WithEvents Label34 As CommonControls.Label
    Friend WithEvents btnCancel As CommonControls.Button
    Friend WithEvents btnCalib As CommonControls.Button
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label35 As CommonControls.Label
    Friend WithEvents btnDone As CommonControls.Button
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents btnDPZero As CommonControls.Button
    Friend WithEvents btnSPZero As CommonControls.Button
    Friend WithEvents R2_4_1 As CommonControls.RadioButton
    Friend WithEvents R2_4_0 As CommonControls.RadioButton
    Friend WithEvents btnTempZero As CommonControls.Button
    Friend WithEvents TabControlEX1 As CommonControls.TabControlEX
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents T0 As CommonControls.Textbox
    Friend WithEvents Label27 As CommonControls.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents T47 As CommonControls.Textbox
    Friend WithEvents T41 As CommonControls.Textbox
    Friend WithEvents Label13 As CommonControls.Label
    Friend WithEvents Label12 As CommonControls.Label
    Friend WithEvents Label11 As CommonControls.Label
    Friend WithEvents T35 As CommonControls.Textbox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents R34_0_0 As CommonControls.RadioButton
    Friend WithEvents R34_0_1 As CommonControls.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As CommonControls.Label
    Friend WithEvents Label9 As CommonControls.Label
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents Label7 As CommonControls.Label
    Friend WithEvents T10 As CommonControls.Textbox
    Friend WithEvents T9 As CommonControls.Textbox
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents T11 As CommonControls.Textbox
    Friend WithEvents T8 As CommonControls.Textbox
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents T7 As CommonControls.Textbox
    Friend WithEvents T1 As CommonControls.Textbox
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents R2_1_1 As CommonControls.RadioButton
    Friend WithEvents R2_1_0 As CommonControls.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents R2_2_1 As CommonControls.RadioButton
    Friend WithEvents R2_2_0 As CommonControls.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents R2_3_0 As CommonControls.RadioButton
    Friend WithEvents R2_3_1 As CommonControls.RadioButton
    Friend WithEvents T4 As CommonControls.Textbox
    Friend WithEvents Label14 As CommonControls.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox12 As CommonControls.GroupBox
    Friend WithEvents R34_5_3 As CommonControls.RadioButton
    Friend WithEvents R34_5_1 As CommonControls.RadioButton
    Friend WithEvents R34_5_2 As CommonControls.RadioButton
    Friend WithEvents R34_5 As CommonControls.RadioButton
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents R46_4_0 As CommonControls.RadioButton
    Friend WithEvents R46_4_1 As CommonControls.RadioButton
    Friend WithEvents T51 As CommonControls.Textbox
    Friend WithEvents T50 As CommonControls.Textbox
    Friend WithEvents Label23 As CommonControls.Label
    Friend WithEvents Label24 As CommonControls.Label
    Friend WithEvents T49 As CommonControls.Textbox
    Friend WithEvents T48 As CommonControls.Textbox
    Friend WithEvents Label25 As CommonControls.Label
    Friend WithEvents Label26 As CommonControls.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents R40_4_0 As CommonControls.RadioButton
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents T3 As CommonControls.Textbox
    Friend WithEvents R30 As CommonControls.RadioButton
    Friend WithEvents R31 As CommonControls.RadioButton
    Friend WithEvents T5 As CommonControls.Textbox
End Class
