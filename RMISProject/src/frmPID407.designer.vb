Partial Class frmPID407
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New CommonControls.Panel
        Me.TabControlEX1 = New CommonControls.TabControlEX
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.T0 = New CommonControls.Textbox
        Me.Label30 = New CommonControls.Label
        Me.GroupBox4 = New CommonControls.GroupBox
        Me.R111 = New CommonControls.RadioButton
        Me.R110 = New CommonControls.RadioButton
        Me.GroupBox3 = New CommonControls.GroupBox
        Me.R1_2_1 = New CommonControls.RadioButton
        Me.R1_2_0 = New CommonControls.RadioButton
        Me.GroupBox1 = New CommonControls.GroupBox
        Me.R171 = New CommonControls.RadioButton
        Me.R170 = New CommonControls.RadioButton
        Me.GroupBox5 = New CommonControls.GroupBox
        Me.Label4 = New CommonControls.Label
        Me.T6 = New CommonControls.Textbox
        Me.Label3 = New CommonControls.Label
        Me.Label2 = New CommonControls.Label
        Me.Label1 = New CommonControls.Label
        Me.GroupBox2 = New CommonControls.GroupBox
        Me.R101 = New CommonControls.RadioButton
        Me.R100 = New CommonControls.RadioButton
        Me.Label5 = New CommonControls.Label
        Me.T22 = New CommonControls.Textbox
        Me.btnTlp = New CommonControls.Button
        Me.T4 = New CommonControls.Textbox
        Me.Label6 = New CommonControls.Label
        Me.T24 = New CommonControls.Textbox
        Me.btnTLP1 = New CommonControls.Button
        Me.T7 = New CommonControls.Textbox
        Me.GroupBox6 = New CommonControls.GroupBox
        Me.T26 = New CommonControls.Textbox
        Me.C13 = New CommonControls.ComboBox
        Me.Label7 = New CommonControls.Label
        Me.T36 = New CommonControls.Textbox
        Me.T12 = New CommonControls.Textbox
        Me.Label8 = New CommonControls.Label
        Me.T34 = New CommonControls.Textbox
        Me.T9 = New CommonControls.Textbox
        Me.Label9 = New CommonControls.Label
        Me.T11 = New CommonControls.Textbox
        Me.Label10 = New CommonControls.Label
        Me.Label11 = New CommonControls.Label
        Me.Label12 = New CommonControls.Label
        Me.T14 = New CommonControls.Textbox
        Me.C8 = New CommonControls.ComboBox
        Me.GroupBox7 = New CommonControls.GroupBox
        Me.T35 = New CommonControls.Textbox
        Me.T10 = New CommonControls.Textbox
        Me.Label14 = New CommonControls.Label
        Me.T23 = New CommonControls.Textbox
        Me.T5 = New CommonControls.Textbox
        Me.Label15 = New CommonControls.Label
        Me.Label16 = New CommonControls.Label
        Me.Label17 = New CommonControls.Label
        Me.btnTLP5 = New CommonControls.Button
        Me.btnTLP4 = New CommonControls.Button
        Me.btnTLP3 = New CommonControls.Button
        Me.btnTLP2 = New CommonControls.Button
        Me.Label19 = New CommonControls.Label
        Me.GroupBox8 = New CommonControls.GroupBox
        Me.T3 = New CommonControls.Textbox
        Me.T2 = New CommonControls.Textbox
        Me.Label18 = New CommonControls.Label
        Me.Label13 = New CommonControls.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label20 = New CommonControls.Label
        Me.Label21 = New CommonControls.Label
        Me.Label28 = New CommonControls.Label
        Me.Label27 = New CommonControls.Label
        Me.Label26 = New CommonControls.Label
        Me.Label22 = New CommonControls.Label
        Me.Label23 = New CommonControls.Label
        Me.Label24 = New CommonControls.Label
        Me.Label25 = New CommonControls.Label
        Me.T25 = New CommonControls.Textbox
        Me.GroupBox10 = New CommonControls.GroupBox
        Me.R141 = New CommonControls.RadioButton
        Me.R140 = New CommonControls.RadioButton
        Me.GroupBox9 = New CommonControls.GroupBox
        Me.R160 = New CommonControls.RadioButton
        Me.R161 = New CommonControls.RadioButton
        Me.Label31 = New CommonControls.Label
        Me.GroupBox11 = New CommonControls.GroupBox
        Me.T16 = New CommonControls.Textbox
        Me.T17 = New CommonControls.Textbox
        Me.T18 = New CommonControls.Textbox
        Me.T19 = New CommonControls.Textbox
        Me.T20 = New CommonControls.Textbox
        Me.T21 = New CommonControls.Textbox
        Me.T15 = New CommonControls.Textbox
        Me.T28 = New CommonControls.Textbox
        Me.T29 = New CommonControls.Textbox
        Me.T30 = New CommonControls.Textbox
        Me.T31 = New CommonControls.Textbox
        Me.T32 = New CommonControls.Textbox
        Me.T33 = New CommonControls.Textbox
        Me.T27 = New CommonControls.Textbox
        Me.GroupBox14 = New CommonControls.GroupBox
        Me.btnUpdate = New CommonControls.Button
        Me.btnClose = New CommonControls.Button
        Me.btnApply = New CommonControls.Button
        Me.Prg1 = New System.Windows.Forms.ProgressBar
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.TabControlEX1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TabControlEX1)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(832, 584)
        Me.Panel1.TabIndex = 0
        '
        'TabControlEX1
        '
        Me.TabControlEX1.Controls.Add(Me.TabPage1)
        Me.TabControlEX1.Controls.Add(Me.TabPage2)
        Me.TabControlEX1.Location = New System.Drawing.Point(8, 6)
        Me.TabControlEX1.Name = "TabControlEX1"
        Me.TabControlEX1.Size = New System.Drawing.Size(810, 570)
        Me.TabControlEX1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.T0)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox9)
        Me.TabPage1.Controls.Add(Me.GroupBox10)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox11)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Inputs / Outputs"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'T0
        '
        Me.T0.Location = New System.Drawing.Point(164, 6)
        Me.T0.Name = "T0"
        Me.T0.Size = New System.Drawing.Size(100, 21)
        Me.T0.TabIndex = 0
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 6)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(150, 20)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Point Tag (0)"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.R110)
        Me.GroupBox4.Controls.Add(Me.R111)
        Me.GroupBox4.Location = New System.Drawing.Point(292, 33)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(224, 48)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.Text = "Loop Mode"
        Me.GroupBox4.TabStop = False
        '
        'R111
        '
        Me.R111.Location = New System.Drawing.Point(126, 20)
        Me.R111.Name = "R111"
        Me.R111.Size = New System.Drawing.Size(84, 20)
        Me.R111.TabIndex = 0
        Me.R111.Text = "Override"
        '
        'R110
        '
        Me.R110.Location = New System.Drawing.Point(8, 20)
        Me.R110.Name = "R110"
        Me.R110.Size = New System.Drawing.Size(112, 20)
        Me.R110.TabIndex = 1
        Me.R110.Text = "Primary Only"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.R1_2_0)
        Me.GroupBox3.Controls.Add(Me.R1_2_1)
        Me.GroupBox3.Location = New System.Drawing.Point(522, 33)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(182, 48)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.Text = "Output Type"
        Me.GroupBox3.TabStop = False
        '
        'R1_2_1
        '
        Me.R1_2_1.Location = New System.Drawing.Point(84, 20)
        Me.R1_2_1.Name = "R1_2_1"
        Me.R1_2_1.Size = New System.Drawing.Size(84, 20)
        Me.R1_2_1.TabIndex = 0
        Me.R1_2_1.Text = "Discrete"
        '
        'R1_2_0
        '
        Me.R1_2_0.Location = New System.Drawing.Point(8, 20)
        Me.R1_2_0.Name = "R1_2_0"
        Me.R1_2_0.Size = New System.Drawing.Size(70, 20)
        Me.R1_2_0.TabIndex = 1
        Me.R1_2_0.Text = "Analog"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.R170)
        Me.GroupBox1.Controls.Add(Me.R171)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 142)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(189, 48)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.Text = "Control Variable / Setpoint Selector"
        Me.GroupBox1.TabStop = False
        '
        'R171
        '
        Me.R171.Location = New System.Drawing.Point(91, 20)
        Me.R171.Name = "R171"
        Me.R171.Size = New System.Drawing.Size(84, 20)
        Me.R171.TabIndex = 0
        Me.R171.Text = "Disabled"
        '
        'R170
        '
        Me.R170.Location = New System.Drawing.Point(8, 20)
        Me.R170.Name = "R170"
        Me.R170.Size = New System.Drawing.Size(77, 20)
        Me.R170.TabIndex = 1
        Me.R170.Text = "Enabled"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.T6)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.T22)
        Me.GroupBox5.Controls.Add(Me.Panel3)
        Me.GroupBox5.Controls.Add(Me.Panel2)
        Me.GroupBox5.Controls.Add(Me.Panel4)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(648, 212)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.Text = "Primary"
        Me.GroupBox5.TabStop = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Parameter 36"
        '
        'T6
        '
        Me.T6.Location = New System.Drawing.Point(164, 20)
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(100, 21)
        Me.T6.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Parameter 7"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Parameter 22"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Parameter 6"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.R100)
        Me.GroupBox2.Controls.Add(Me.R101)
        Me.GroupBox2.Location = New System.Drawing.Point(576, 142)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.Text = "Mode Bit 0"
        Me.GroupBox2.TabStop = False
        '
        'R101
        '
        Me.R101.Location = New System.Drawing.Point(84, 20)
        Me.R101.Name = "R101"
        Me.R101.Size = New System.Drawing.Size(70, 20)
        Me.R101.TabIndex = 0
        Me.R101.Text = "On"
        '
        'R100
        '
        Me.R100.Location = New System.Drawing.Point(8, 20)
        Me.R100.Name = "R100"
        Me.R100.Size = New System.Drawing.Size(70, 20)
        Me.R100.TabIndex = 1
        Me.R100.Text = "Off"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Primary Switch PV"
        '
        'T22
        '
        Me.T22.Location = New System.Drawing.Point(164, 47)
        Me.T22.Name = "T22"
        Me.T22.Size = New System.Drawing.Size(100, 21)
        Me.T22.TabIndex = 3
        '
        'btnTlp
        '
        Me.btnTlp.Location = New System.Drawing.Point(270, 6)
        Me.btnTlp.Name = "btnTlp"
        Me.btnTlp.Size = New System.Drawing.Size(26, 21)
        Me.btnTlp.TabIndex = 1
        Me.btnTlp.Text = "..."
        '
        'T4
        '
        Me.T4.Location = New System.Drawing.Point(164, 6)
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(100, 21)
        Me.T4.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Parameter 24"
        '
        'T24
        '
        Me.T24.Location = New System.Drawing.Point(164, 33)
        Me.T24.Name = "T24"
        Me.T24.Size = New System.Drawing.Size(100, 21)
        Me.T24.TabIndex = 4
        '
        'btnTLP1
        '
        Me.btnTLP1.Location = New System.Drawing.Point(270, 6)
        Me.btnTLP1.Name = "btnTLP1"
        Me.btnTLP1.Size = New System.Drawing.Size(26, 21)
        Me.btnTLP1.TabIndex = 1
        Me.btnTLP1.Text = "..."
        '
        'T7
        '
        Me.T7.Location = New System.Drawing.Point(164, 6)
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(100, 21)
        Me.T7.TabIndex = 2
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.T9)
        Me.GroupBox6.Controls.Add(Me.btnTLP2)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.T12)
        Me.GroupBox6.Controls.Add(Me.btnTLP3)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.T11)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.T14)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.T26)
        Me.GroupBox6.Controls.Add(Me.T34)
        Me.GroupBox6.Controls.Add(Me.C13)
        Me.GroupBox6.Location = New System.Drawing.Point(324, 224)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(310, 184)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.Text = "Override"
        Me.GroupBox6.TabStop = False
        '
        'T26
        '
        Me.T26.Location = New System.Drawing.Point(164, 128)
        Me.T26.Name = "T26"
        Me.T26.Size = New System.Drawing.Size(100, 21)
        Me.T26.TabIndex = 0
        '
        'C13
        '
        Me.C13.Location = New System.Drawing.Point(114, 155)
        Me.C13.Name = "C13"
        Me.C13.Size = New System.Drawing.Size(100, 21)
        Me.C13.TabIndex = 1
        Me.C13.Items.AddRange(New Object() {"Less Than", "Greater Than"})
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Parameter 9"
        '
        'T36
        '
        Me.T36.Location = New System.Drawing.Point(164, 6)
        Me.T36.Name = "T36"
        Me.T36.Size = New System.Drawing.Size(100, 21)
        Me.T36.TabIndex = 1
        '
        'T12
        '
        Me.T12.Location = New System.Drawing.Point(164, 47)
        Me.T12.Name = "T12"
        Me.T12.Size = New System.Drawing.Size(100, 21)
        Me.T12.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 47)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Parameter 12"
        '
        'T34
        '
        Me.T34.Location = New System.Drawing.Point(8, 155)
        Me.T34.Name = "T34"
        Me.T34.Size = New System.Drawing.Size(100, 21)
        Me.T34.TabIndex = 5
        '
        'T9
        '
        Me.T9.Location = New System.Drawing.Point(164, 20)
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(100, 21)
        Me.T9.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Switch When"
        '
        'T11
        '
        Me.T11.Location = New System.Drawing.Point(164, 74)
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(100, 21)
        Me.T11.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 74)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Parameter 11"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 101)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Parameter 14"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 128)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Parameter 26"
        '
        'T14
        '
        Me.T14.Location = New System.Drawing.Point(164, 101)
        Me.T14.Name = "T14"
        Me.T14.Size = New System.Drawing.Size(100, 21)
        Me.T14.TabIndex = 11
        '
        'C8
        '
        Me.C8.Location = New System.Drawing.Point(164, 33)
        Me.C8.Name = "C8"
        Me.C8.Size = New System.Drawing.Size(100, 21)
        Me.C8.TabIndex = 3
        Me.C8.Items.AddRange(New Object() {"Less Than", "Greater Than"})
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.T5)
        Me.GroupBox7.Controls.Add(Me.btnTLP4)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.T10)
        Me.GroupBox7.Controls.Add(Me.btnTLP5)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.T23)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.T35)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 224)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(310, 130)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.Text = "Output"
        Me.GroupBox7.TabStop = False
        '
        'T35
        '
        Me.T35.Location = New System.Drawing.Point(164, 101)
        Me.T35.Name = "T35"
        Me.T35.Size = New System.Drawing.Size(100, 21)
        Me.T35.TabIndex = 0
        '
        'T10
        '
        Me.T10.Location = New System.Drawing.Point(164, 47)
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(100, 21)
        Me.T10.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 74)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 20)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Parameter 23"
        '
        'T23
        '
        Me.T23.Location = New System.Drawing.Point(164, 74)
        Me.T23.Name = "T23"
        Me.T23.Size = New System.Drawing.Size(100, 21)
        Me.T23.TabIndex = 3
        '
        'T5
        '
        Me.T5.Location = New System.Drawing.Point(164, 20)
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(100, 21)
        Me.T5.TabIndex = 4
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 20)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 20)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "Primary output:"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 47)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 20)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Parameter 10"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(8, 101)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(150, 20)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "Parameter 35"
        '
        'btnTLP5
        '
        Me.btnTLP5.Location = New System.Drawing.Point(270, 47)
        Me.btnTLP5.Name = "btnTLP5"
        Me.btnTLP5.Size = New System.Drawing.Size(26, 21)
        Me.btnTLP5.TabIndex = 8
        Me.btnTLP5.Text = "..."
        '
        'btnTLP4
        '
        Me.btnTLP4.Location = New System.Drawing.Point(270, 20)
        Me.btnTLP4.Name = "btnTLP4"
        Me.btnTLP4.Size = New System.Drawing.Size(26, 21)
        Me.btnTLP4.TabIndex = 9
        Me.btnTLP4.Text = "..."
        '
        'btnTLP3
        '
        Me.btnTLP3.Location = New System.Drawing.Point(270, 47)
        Me.btnTLP3.Name = "btnTLP3"
        Me.btnTLP3.Size = New System.Drawing.Size(26, 21)
        Me.btnTLP3.TabIndex = 12
        Me.btnTLP3.Text = "..."
        '
        'btnTLP2
        '
        Me.btnTLP2.Location = New System.Drawing.Point(270, 20)
        Me.btnTLP2.Name = "btnTLP2"
        Me.btnTLP2.Size = New System.Drawing.Size(26, 21)
        Me.btnTLP2.TabIndex = 13
        Me.btnTLP2.Text = "..."
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 74)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 20)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Override Setpoint (25)"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label13)
        Me.GroupBox8.Controls.Add(Me.T2)
        Me.GroupBox8.Controls.Add(Me.Label18)
        Me.GroupBox8.Controls.Add(Me.T3)
        Me.GroupBox8.Controls.Add(Me.Label19)
        Me.GroupBox8.Controls.Add(Me.T25)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 33)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(278, 103)
        Me.GroupBox8.TabIndex = 6
        Me.GroupBox8.Text = ""
        Me.GroupBox8.TabStop = False
        '
        'T3
        '
        Me.T3.Location = New System.Drawing.Point(164, 47)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(100, 21)
        Me.T3.TabIndex = 1
        '
        'T2
        '
        Me.T2.Location = New System.Drawing.Point(164, 20)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(100, 21)
        Me.T2.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 47)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 20)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Primary Setpoint (3)"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Instance (2)"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Controls.Add(Me.Label21, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.T15, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label22, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.T16, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label23, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.T17, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label24, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.T18, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label25, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.T19, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label26, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.T20, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label27, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.T21, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label20, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label28, 0, 8)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.RowCount = 9
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 20)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(270, 245)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 20)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = ""
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label21
        '
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 20)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Parameter 15"
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label28
        '
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(150, 20)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = ""
        Me.Label28.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label27
        '
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(150, 20)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "Parameter 21"
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label26
        '
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(150, 20)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "Parameter 20"
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label22
        '
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(150, 20)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "Parameter 16"
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label23
        '
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 20)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "Parameter 17"
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label24
        '
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 20)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "Parameter 18"
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label25
        '
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(150, 20)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "Parameter 19"
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'T25
        '
        Me.T25.Location = New System.Drawing.Point(164, 74)
        Me.T25.Name = "T25"
        Me.T25.Size = New System.Drawing.Size(100, 21)
        Me.T25.TabIndex = 5
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.R140)
        Me.GroupBox10.Controls.Add(Me.R141)
        Me.GroupBox10.Location = New System.Drawing.Point(381, 142)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(189, 48)
        Me.GroupBox10.TabIndex = 7
        Me.GroupBox10.Text = "Auto Integrate"
        Me.GroupBox10.TabStop = False
        '
        'R141
        '
        Me.R141.Location = New System.Drawing.Point(98, 20)
        Me.R141.Name = "R141"
        Me.R141.Size = New System.Drawing.Size(77, 20)
        Me.R141.TabIndex = 0
        Me.R141.Text = "Enabled"
        '
        'R140
        '
        Me.R140.Location = New System.Drawing.Point(8, 20)
        Me.R140.Name = "R140"
        Me.R140.Size = New System.Drawing.Size(84, 20)
        Me.R140.TabIndex = 1
        Me.R140.Text = "Disabled"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.R160)
        Me.GroupBox9.Controls.Add(Me.R161)
        Me.GroupBox9.Controls.Add(Me.Label31)
        Me.GroupBox9.Location = New System.Drawing.Point(203, 142)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(172, 74)
        Me.GroupBox9.TabIndex = 8
        Me.GroupBox9.Text = "PV Time Base"
        Me.GroupBox9.TabStop = False
        '
        'R160
        '
        Me.R160.Location = New System.Drawing.Point(8, 20)
        Me.R160.Name = "R160"
        Me.R160.Size = New System.Drawing.Size(70, 20)
        Me.R160.TabIndex = 0
        Me.R160.Text = "Off"
        '
        'R161
        '
        Me.R161.Location = New System.Drawing.Point(84, 20)
        Me.R161.Name = "R161"
        Me.R161.Size = New System.Drawing.Size(70, 20)
        Me.R161.TabIndex = 1
        Me.R161.Text = "On"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 46)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(150, 20)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = ""
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox11.Controls.Add(Me.Panel5)
        Me.GroupBox11.Location = New System.Drawing.Point(8, 222)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(780, 314)
        Me.GroupBox11.TabIndex = 9
        Me.GroupBox11.Text = "Tuning (Primary / Override)"
        Me.GroupBox11.TabStop = False
        '
        'T16
        '
        Me.T16.Name = "T16"
        Me.T16.Size = New System.Drawing.Size(100, 21)
        Me.T16.TabIndex = 9
        '
        'T17
        '
        Me.T17.Name = "T17"
        Me.T17.Size = New System.Drawing.Size(100, 21)
        Me.T17.TabIndex = 10
        '
        'T18
        '
        Me.T18.Name = "T18"
        Me.T18.Size = New System.Drawing.Size(100, 21)
        Me.T18.TabIndex = 11
        '
        'T19
        '
        Me.T19.Name = "T19"
        Me.T19.Size = New System.Drawing.Size(100, 21)
        Me.T19.TabIndex = 12
        '
        'T20
        '
        Me.T20.Name = "T20"
        Me.T20.Size = New System.Drawing.Size(100, 21)
        Me.T20.TabIndex = 13
        '
        'T21
        '
        Me.T21.Name = "T21"
        Me.T21.Size = New System.Drawing.Size(100, 21)
        Me.T21.TabIndex = 14
        '
        'T15
        '
        Me.T15.Name = "T15"
        Me.T15.Size = New System.Drawing.Size(100, 21)
        Me.T15.TabIndex = 15
        '
        'T28
        '
        Me.T28.Location = New System.Drawing.Point(114, 6)
        Me.T28.Name = "T28"
        Me.T28.Size = New System.Drawing.Size(100, 21)
        Me.T28.TabIndex = 0
        '
        'T29
        '
        Me.T29.Location = New System.Drawing.Point(220, 6)
        Me.T29.Name = "T29"
        Me.T29.Size = New System.Drawing.Size(100, 21)
        Me.T29.TabIndex = 1
        '
        'T30
        '
        Me.T30.Location = New System.Drawing.Point(326, 6)
        Me.T30.Name = "T30"
        Me.T30.Size = New System.Drawing.Size(100, 21)
        Me.T30.TabIndex = 2
        '
        'T31
        '
        Me.T31.Location = New System.Drawing.Point(432, 6)
        Me.T31.Name = "T31"
        Me.T31.Size = New System.Drawing.Size(100, 21)
        Me.T31.TabIndex = 3
        '
        'T32
        '
        Me.T32.Location = New System.Drawing.Point(538, 6)
        Me.T32.Name = "T32"
        Me.T32.Size = New System.Drawing.Size(100, 21)
        Me.T32.TabIndex = 4
        '
        'T33
        '
        Me.T33.Location = New System.Drawing.Point(644, 6)
        Me.T33.Name = "T33"
        Me.T33.Size = New System.Drawing.Size(100, 21)
        Me.T33.TabIndex = 5
        '
        'T27
        '
        Me.T27.Location = New System.Drawing.Point(8, 6)
        Me.T27.Name = "T27"
        Me.T27.Size = New System.Drawing.Size(100, 21)
        Me.T27.TabIndex = 6
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.btnUpdate)
        Me.GroupBox14.Controls.Add(Me.btnApply)
        Me.GroupBox14.Controls.Add(Me.btnClose)
        Me.GroupBox14.Controls.Add(Me.Prg1)
        Me.GroupBox14.Location = New System.Drawing.Point(8, 598)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(322, 77)
        Me.GroupBox14.TabIndex = 1
        Me.GroupBox14.Text = ""
        Me.GroupBox14.TabStop = False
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
        'Prg1
        '
        Me.Prg1.Location = New System.Drawing.Point(8, 51)
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(300, 18)
        Me.Prg1.TabIndex = 3
        Me.Prg1.Visible = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.T27)
        Me.Panel5.Controls.Add(Me.T28)
        Me.Panel5.Controls.Add(Me.T29)
        Me.Panel5.Controls.Add(Me.T30)
        Me.Panel5.Controls.Add(Me.T31)
        Me.Panel5.Controls.Add(Me.T32)
        Me.Panel5.Controls.Add(Me.T33)
        Me.Panel5.Location = New System.Drawing.Point(8, 271)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(758, 35)
        Me.Panel5.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.T4)
        Me.Panel3.Controls.Add(Me.btnTlp)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.T24)
        Me.Panel3.Location = New System.Drawing.Point(8, 74)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(310, 62)
        Me.Panel3.TabIndex = 4
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.T7)
        Me.Panel2.Controls.Add(Me.btnTLP1)
        Me.Panel2.Location = New System.Drawing.Point(324, 74)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(310, 35)
        Me.Panel2.TabIndex = 5
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.T36)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.C8)
        Me.Panel4.Location = New System.Drawing.Point(8, 142)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(278, 62)
        Me.Panel4.TabIndex = 6
        '
        'frmPID407
        '
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox14)
        Me.ClientSize = New System.Drawing.Size(854, 683)
        Me.Name = "frmPID407"
        Me.Text = "PID"
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControlEX1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents TabControlEX1 As CommonControls.TabControlEX
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents T0 As CommonControls.Textbox
    Friend WithEvents Label30 As CommonControls.Label
    Friend WithEvents GroupBox4 As CommonControls.GroupBox
    Friend WithEvents R111 As CommonControls.RadioButton
    Friend WithEvents R110 As CommonControls.RadioButton
    Friend WithEvents GroupBox3 As CommonControls.GroupBox
    Friend WithEvents R1_2_1 As CommonControls.RadioButton
    Friend WithEvents R1_2_0 As CommonControls.RadioButton
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents R171 As CommonControls.RadioButton
    Friend WithEvents R170 As CommonControls.RadioButton
    Friend WithEvents GroupBox5 As CommonControls.GroupBox
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents T6 As CommonControls.Textbox
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents GroupBox2 As CommonControls.GroupBox
    Friend WithEvents R101 As CommonControls.RadioButton
    Friend WithEvents R100 As CommonControls.RadioButton
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents T22 As CommonControls.Textbox
    Friend WithEvents btnTlp As CommonControls.Button
    Friend WithEvents T4 As CommonControls.Textbox
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents T24 As CommonControls.Textbox
    Friend WithEvents btnTLP1 As CommonControls.Button
    Friend WithEvents T7 As CommonControls.Textbox
    Friend WithEvents GroupBox6 As CommonControls.GroupBox
    Friend WithEvents T26 As CommonControls.Textbox
    Friend WithEvents C13 As CommonControls.ComboBox
    Friend WithEvents Label7 As CommonControls.Label
    Friend WithEvents T36 As CommonControls.Textbox
    Friend WithEvents T12 As CommonControls.Textbox
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents T34 As CommonControls.Textbox
    Friend WithEvents T9 As CommonControls.Textbox
    Friend WithEvents Label9 As CommonControls.Label
    Friend WithEvents T11 As CommonControls.Textbox
    Friend WithEvents Label10 As CommonControls.Label
    Friend WithEvents Label11 As CommonControls.Label
    Friend WithEvents Label12 As CommonControls.Label
    Friend WithEvents T14 As CommonControls.Textbox
    Friend WithEvents C8 As CommonControls.ComboBox
    Friend WithEvents GroupBox7 As CommonControls.GroupBox
    Friend WithEvents T35 As CommonControls.Textbox
    Friend WithEvents T10 As CommonControls.Textbox
    Friend WithEvents Label14 As CommonControls.Label
    Friend WithEvents T23 As CommonControls.Textbox
    Friend WithEvents T5 As CommonControls.Textbox
    Friend WithEvents Label15 As CommonControls.Label
    Friend WithEvents Label16 As CommonControls.Label
    Friend WithEvents Label17 As CommonControls.Label
    Friend WithEvents btnTLP5 As CommonControls.Button
    Friend WithEvents btnTLP4 As CommonControls.Button
    Friend WithEvents btnTLP3 As CommonControls.Button
    Friend WithEvents btnTLP2 As CommonControls.Button
    Friend WithEvents Label19 As CommonControls.Label
    Friend WithEvents GroupBox8 As CommonControls.GroupBox
    Friend WithEvents T3 As CommonControls.Textbox
    Friend WithEvents T2 As CommonControls.Textbox
End Class
