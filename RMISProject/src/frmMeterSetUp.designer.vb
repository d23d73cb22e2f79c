Partial Class frmMeterSetUp
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.RadioButton43 = New CommonControls.RadioButton
        Me.RadioButton44 = New CommonControls.RadioButton
        Me.RadioButton45 = New CommonControls.RadioButton
        Me.btnClose = New CommonControls.Button
        Me.btnApply = New CommonControls.Button
        Me.btnUpdate = New CommonControls.Button
        Me.GroupBox24 = New CommonControls.GroupBox
        Me.Panel1 = New CommonControls.Panel
        Me.TabControlEX1 = New CommonControls.TabControlEX
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.T54 = New CommonControls.Textbox
        Me.Label4 = New CommonControls.Label
        Me.GroupBox5 = New CommonControls.GroupBox
        Me.T6 = New CommonControls.Textbox
        Me.Label3 = New CommonControls.Label
        Me.Label2 = New CommonControls.Label
        Me.GroupBox4 = New CommonControls.GroupBox
        Me.R57_3 = New CommonControls.RadioButton
        Me.R57_1 = New CommonControls.RadioButton
        Me.GroupBox3 = New CommonControls.GroupBox
        Me.R2_4_0 = New CommonControls.RadioButton
        Me.R2_4_1 = New CommonControls.RadioButton
        Me.GroupBox2 = New CommonControls.GroupBox
        Me.R4_6_1 = New CommonControls.RadioButton
        Me.R4_6_0 = New CommonControls.RadioButton
        Me.GroupBox1 = New CommonControls.GroupBox
        Me.R2_1_1 = New CommonControls.RadioButton
        Me.R2_1_0 = New CommonControls.RadioButton
        Me.T1 = New CommonControls.Textbox
        Me.Label1 = New CommonControls.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox32 = New CommonControls.GroupBox
        Me.T60 = New CommonControls.Textbox
        Me.Label92 = New CommonControls.Label
        Me.Label91 = New CommonControls.Label
        Me.Label90 = New CommonControls.Label
        Me.Label89 = New CommonControls.Label
        Me.Label88 = New CommonControls.Label
        Me.Label87 = New CommonControls.Label
        Me.Label86 = New CommonControls.Label
        Me.Label85 = New CommonControls.Label
        Me.Label84 = New CommonControls.Label
        Me.Label83 = New CommonControls.Label
        Me.Label82 = New CommonControls.Label
        Me.Label81 = New CommonControls.Label
        Me.Label80 = New CommonControls.Label
        Me.Label79 = New CommonControls.Label
        Me.Label78 = New CommonControls.Label
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.T77 = New CommonControls.Textbox
        Me.T84 = New CommonControls.Textbox
        Me.T61 = New CommonControls.Textbox
        Me.T66 = New CommonControls.Textbox
        Me.T62 = New CommonControls.Textbox
        Me.T67 = New CommonControls.Textbox
        Me.T63 = New CommonControls.Textbox
        Me.T68 = New CommonControls.Textbox
        Me.T64 = New CommonControls.Textbox
        Me.T69 = New CommonControls.Textbox
        Me.T65 = New CommonControls.Textbox
        Me.T70 = New CommonControls.Textbox
        Me.T71 = New CommonControls.Textbox
        Me.T78 = New CommonControls.Textbox
        Me.T72 = New CommonControls.Textbox
        Me.T79 = New CommonControls.Textbox
        Me.T73 = New CommonControls.Textbox
        Me.T80 = New CommonControls.Textbox
        Me.T74 = New CommonControls.Textbox
        Me.T81 = New CommonControls.Textbox
        Me.T75 = New CommonControls.Textbox
        Me.T82 = New CommonControls.Textbox
        Me.T76 = New CommonControls.Textbox
        Me.T83 = New CommonControls.Textbox
        Me.btnTLP4 = New CommonControls.Button
        Me.T59 = New CommonControls.Textbox
        Me.Label15 = New CommonControls.Label
        Me.R3_7_0 = New CommonControls.RadioButton
        Me.R3_7_1 = New CommonControls.RadioButton
        Me.GroupBox9 = New CommonControls.GroupBox
        Me.Label23 = New CommonControls.Label
        Me.Label22 = New CommonControls.Label
        Me.btnTLP3 = New CommonControls.Button
        Me.T44_1 = New CommonControls.Textbox
        Me.T45 = New CommonControls.Textbox
        Me.T47 = New CommonControls.Textbox
        Me.Label16 = New CommonControls.Label
        Me.Label17 = New CommonControls.Label
        Me.Label21 = New CommonControls.Label
        Me.GroupBox8 = New CommonControls.GroupBox
        Me.R46_1 = New CommonControls.RadioButton
        Me.R46_0 = New CommonControls.RadioButton
        Me.GroupBox7 = New CommonControls.GroupBox
        Me.Label13 = New CommonControls.Label
        Me.Label14 = New CommonControls.Label
        Me.lblFlowCutoff = New CommonControls.Label
        Me.T43 = New CommonControls.Textbox
        Me.T10 = New CommonControls.Textbox
        Me.T7 = New CommonControls.Textbox
        Me.Label18 = New CommonControls.Label
        Me.Label19 = New CommonControls.Label
        Me.Label20 = New CommonControls.Label
        Me.GroupBox6 = New CommonControls.GroupBox
        Me.Label12 = New CommonControls.Label
        Me.Label11 = New CommonControls.Label
        Me.lblUnit = New CommonControls.Label
        Me.btnTLP2 = New CommonControls.Button
        Me.btnTLP1 = New CommonControls.Button
        Me.btnTLP = New CommonControls.Button
        Me.T53 = New CommonControls.Textbox
        Me.T52 = New CommonControls.Textbox
        Me.T51 = New CommonControls.Textbox
        Me.T50 = New CommonControls.Textbox
        Me.T49 = New CommonControls.Textbox
        Me.T48 = New CommonControls.Textbox
        Me.Label9 = New CommonControls.Label
        Me.Label8 = New CommonControls.Label
        Me.Label7 = New CommonControls.Label
        Me.Label6 = New CommonControls.Label
        Me.lblDP = New CommonControls.Label
        Me.GroupBox33 = New CommonControls.GroupBox
        Me.Label93 = New CommonControls.Label
        Me.Label94 = New CommonControls.Label
        Me.T43_1 = New CommonControls.Textbox
        Me.T44 = New CommonControls.Textbox
        Me.Label95 = New CommonControls.Label
        Me.Label96 = New CommonControls.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label37 = New CommonControls.Label
        Me.Label36 = New CommonControls.Label
        Me.Label35 = New CommonControls.Label
        Me.Label34 = New CommonControls.Label
        Me.T21 = New CommonControls.Textbox
        Me.T20 = New CommonControls.Textbox
        Me.T14 = New CommonControls.Textbox
        Me.T13 = New CommonControls.Textbox
        Me.Label33 = New CommonControls.Label
        Me.Label32 = New CommonControls.Label
        Me.Label31 = New CommonControls.Label
        Me.Label30 = New CommonControls.Label
        Me.GroupBox16 = New CommonControls.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.R4_2_0 = New CommonControls.RadioButton
        Me.R4_2_1 = New CommonControls.RadioButton
        Me.R4_3_1 = New CommonControls.RadioButton
        Me.R4_3_0 = New CommonControls.RadioButton
        Me.GroupBox15 = New CommonControls.GroupBox
        Me.R2_2_0 = New CommonControls.RadioButton
        Me.R2_2_1 = New CommonControls.RadioButton
        Me.GroupBox14 = New CommonControls.GroupBox
        Me.R58_0 = New CommonControls.RadioButton
        Me.R58_1 = New CommonControls.RadioButton
        Me.GroupBox13 = New CommonControls.GroupBox
        Me.Label28 = New CommonControls.Label
        Me.R9_2 = New CommonControls.RadioButton
        Me.Label29 = New CommonControls.Label
        Me.T8 = New CommonControls.Textbox
        Me.R9_1 = New CommonControls.RadioButton
        Me.R9_0 = New CommonControls.RadioButton
        Me.GroupBox12 = New CommonControls.GroupBox
        Me.Label27 = New CommonControls.Label
        Me.R12_2 = New CommonControls.RadioButton
        Me.Label26 = New CommonControls.Label
        Me.T11 = New CommonControls.Textbox
        Me.R12_1 = New CommonControls.RadioButton
        Me.R12_0 = New CommonControls.RadioButton
        Me.GroupBox11 = New CommonControls.GroupBox
        Me.Label25 = New CommonControls.Label
        Me.T22 = New CommonControls.Textbox
        Me.R4_5_1 = New CommonControls.RadioButton
        Me.R4_5_0 = New CommonControls.RadioButton
        Me.GroupBox10 = New CommonControls.GroupBox
        Me.Label24 = New CommonControls.Label
        Me.T15 = New CommonControls.Textbox
        Me.R3_2_1 = New CommonControls.RadioButton
        Me.R3_2_0 = New CommonControls.RadioButton
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label59 = New CommonControls.Label
        Me.GroupBox23 = New CommonControls.GroupBox
        Me.Label63 = New CommonControls.Label
        Me.T19 = New CommonControls.Textbox
        Me.T18 = New CommonControls.Textbox
        Me.Label62 = New CommonControls.Label
        Me.Label61 = New CommonControls.Label
        Me.txtTotal = New CommonControls.Textbox
        Me.GroupBox22 = New CommonControls.GroupBox
        Me.R4_7_1 = New CommonControls.RadioButton
        Me.R4_7_0 = New CommonControls.RadioButton
        Me.GroupBox21 = New CommonControls.GroupBox
        Me.R3_5_1 = New CommonControls.RadioButton
        Me.R3_5_0 = New CommonControls.RadioButton
        Me.GroupBox20 = New CommonControls.GroupBox
        Me.T16 = New CommonControls.Textbox
        Me.R4_1_1 = New CommonControls.RadioButton
        Me.R4_1_0 = New CommonControls.RadioButton
        Me.GroupBox19 = New CommonControls.GroupBox
        Me.R3_4_1 = New CommonControls.RadioButton
        Me.R3_3_1 = New CommonControls.RadioButton
        Me.R3_3_0 = New CommonControls.RadioButton
        Me.GroupBox18 = New CommonControls.GroupBox
        Me.lblTypeUnit = New CommonControls.Label
        Me.T17 = New CommonControls.Textbox
        Me.R4_4_1 = New CommonControls.RadioButton
        Me.R4_4_0 = New CommonControls.RadioButton
        Me.GroupBox17 = New CommonControls.GroupBox
        Me.R3_1_0 = New CommonControls.RadioButton
        Me.R3_1_1 = New CommonControls.RadioButton
        Me.R3_0_0 = New CommonControls.RadioButton
        Me.TableLayoutPanel2 = New Global.System.Windows.Forms.TableLayoutPanel
        Me.Label58 = New CommonControls.Label
        Me.T42 = New CommonControls.Textbox
        Me.T41 = New CommonControls.Textbox
        Me.T40 = New CommonControls.Textbox
        Me.T27 = New CommonControls.Textbox
        Me.T26 = New CommonControls.Textbox
        Me.T25 = New CommonControls.Textbox
        Me.T39 = New CommonControls.Textbox
        Me.T38 = New CommonControls.Textbox
        Me.T37 = New CommonControls.Textbox
        Me.Label48 = New CommonControls.Label
        Me.Label49 = New CommonControls.Label
        Me.Label50 = New CommonControls.Label
        Me.Label51 = New CommonControls.Label
        Me.Label52 = New CommonControls.Label
        Me.Label53 = New CommonControls.Label
        Me.Label54 = New CommonControls.Label
        Me.Label55 = New CommonControls.Label
        Me.Label56 = New CommonControls.Label
        Me.Label57 = New CommonControls.Label
        Me.T36 = New CommonControls.Textbox
        Me.T85 = New CommonControls.Textbox
        Me.TableLayoutPanel1 = New Global.System.Windows.Forms.TableLayoutPanel
        Me.T35 = New CommonControls.Textbox
        Me.T34 = New CommonControls.Textbox
        Me.T33 = New CommonControls.Textbox
        Me.T32 = New CommonControls.Textbox
        Me.T31 = New CommonControls.Textbox
        Me.T30 = New CommonControls.Textbox
        Me.T29 = New CommonControls.Textbox
        Me.T28 = New CommonControls.Textbox
        Me.T24 = New CommonControls.Textbox
        Me.Label38 = New CommonControls.Label
        Me.Label39 = New CommonControls.Label
        Me.Label40 = New CommonControls.Label
        Me.Label41 = New CommonControls.Label
        Me.Label42 = New CommonControls.Label
        Me.Label43 = New CommonControls.Label
        Me.Label44 = New CommonControls.Label
        Me.Label45 = New CommonControls.Label
        Me.Label46 = New CommonControls.Label
        Me.Label47 = New CommonControls.Label
        Me.T23 = New CommonControls.Textbox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.GroupBox29 = New CommonControls.GroupBox
        Me.GroupBox31 = New CommonControls.GroupBox
        Me.R2_6_3 = New CommonControls.RadioButton
        Me.R2_6_1 = New CommonControls.RadioButton
        Me.R2_6_2 = New CommonControls.RadioButton
        Me.R2_6 = New CommonControls.RadioButton
        Me.Label71 = New CommonControls.Label
        Me.Label73 = New CommonControls.Label
        Me.Label74 = New CommonControls.Label
        Me.T90 = New CommonControls.Textbox
        Me.T56 = New CommonControls.Textbox
        Me.T55 = New CommonControls.Textbox
        Me.Label75 = New CommonControls.Label
        Me.Label76 = New CommonControls.Label
        Me.Label77 = New CommonControls.Label
        Me.GroupBox30 = New CommonControls.GroupBox
        Me.R86_1_1 = New CommonControls.RadioButton
        Me.R86_1_0 = New CommonControls.RadioButton
        Me.Prg1 = New System.Windows.Forms.ProgressBar
        Me.GroupBox25 = New CommonControls.GroupBox
        Me.Label5 = New CommonControls.Label
        Me.T2_15 = New CommonControls.Textbox
        Me.T10_15 = New CommonControls.Textbox
        Me.Label10 = New CommonControls.Label
        Me.GroupBox24.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControlEX1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.SuspendLayout()
        '
        'RadioButton43
        '
        Me.RadioButton43.Location = New System.Drawing.Point(8, 75)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(119, 20)
        Me.RadioButton43.TabIndex = 0
        Me.RadioButton43.Text = "RadioButton43"
        Me.RadioButton43.Visible = False
        '
        'RadioButton44
        '
        Me.RadioButton44.Location = New System.Drawing.Point(133, 75)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.Size = New System.Drawing.Size(119, 20)
        Me.RadioButton44.TabIndex = 1
        Me.RadioButton44.Text = "RadioButton44"
        Me.RadioButton44.Visible = False
        '
        'RadioButton45
        '
        Me.RadioButton45.Location = New System.Drawing.Point(8, 101)
        Me.RadioButton45.Name = "RadioButton45"
        Me.RadioButton45.Size = New System.Drawing.Size(119, 20)
        Me.RadioButton45.TabIndex = 2
        Me.RadioButton45.Text = "RadioButton45"
        Me.RadioButton45.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(170, 20)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        '
        'btnApply
        '
        Me.btnApply.Location = New System.Drawing.Point(89, 20)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 25)
        Me.btnApply.TabIndex = 4
        Me.btnApply.Text = "Apply"
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(8, 20)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 25)
        Me.btnUpdate.TabIndex = 5
        Me.btnUpdate.Text = "Update"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.btnUpdate)
        Me.GroupBox24.Controls.Add(Me.btnApply)
        Me.GroupBox24.Controls.Add(Me.btnClose)
        Me.GroupBox24.Controls.Add(Me.Prg1)
        Me.GroupBox24.Controls.Add(Me.RadioButton43)
        Me.GroupBox24.Controls.Add(Me.RadioButton44)
        Me.GroupBox24.Controls.Add(Me.RadioButton45)
        Me.GroupBox24.Location = New System.Drawing.Point(8, 612)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(322, 129)
        Me.GroupBox24.TabIndex = 0
        Me.GroupBox24.Text = ""
        Me.GroupBox24.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TabControlEX1)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(799, 598)
        Me.Panel1.TabIndex = 1
        '
        'TabControlEX1
        '
        Me.TabControlEX1.Controls.Add(Me.TabPage1)
        Me.TabControlEX1.Controls.Add(Me.TabPage2)
        Me.TabControlEX1.Controls.Add(Me.TabPage3)
        Me.TabControlEX1.Controls.Add(Me.TabPage4)
        Me.TabControlEX1.Controls.Add(Me.TabPage7)
        Me.TabControlEX1.Location = New System.Drawing.Point(8, 6)
        Me.TabControlEX1.Name = "TabControlEX1"
        Me.TabControlEX1.Size = New System.Drawing.Size(777, 584)
        Me.TabControlEX1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.T54)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'T54
        '
        Me.T54.Location = New System.Drawing.Point(164, 6)
        Me.T54.Name = "T54"
        Me.T54.Size = New System.Drawing.Size(100, 21)
        Me.T54.TabIndex = 0
        Me.T54.ReadOnly = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Alarm Status (54)"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.T6)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Location = New System.Drawing.Point(182, 114)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(344, 49)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.Text = ""
        Me.GroupBox5.TabStop = False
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
        Me.Label3.Location = New System.Drawing.Point(270, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 20)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Parameter 6"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.R57_1)
        Me.GroupBox4.Controls.Add(Me.R57_3)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 114)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.Text = "Parameter 57"
        Me.GroupBox4.TabStop = False
        '
        'R57_3
        '
        Me.R57_3.Location = New System.Drawing.Point(84, 20)
        Me.R57_3.Name = "R57_3"
        Me.R57_3.Size = New System.Drawing.Size(70, 20)
        Me.R57_3.TabIndex = 0
        Me.R57_3.Text = "3"
        '
        'R57_1
        '
        Me.R57_1.Location = New System.Drawing.Point(8, 20)
        Me.R57_1.Name = "R57_1"
        Me.R57_1.Size = New System.Drawing.Size(70, 20)
        Me.R57_1.TabIndex = 1
        Me.R57_1.Text = "1"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.R2_4_0)
        Me.GroupBox3.Controls.Add(Me.R2_4_1)
        Me.GroupBox3.Location = New System.Drawing.Point(524, 33)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.Text = "Configuration Bit 4"
        Me.GroupBox3.TabStop = False
        '
        'R2_4_0
        '
        Me.R2_4_0.Location = New System.Drawing.Point(8, 20)
        Me.R2_4_0.Name = "R2_4_0"
        Me.R2_4_0.Size = New System.Drawing.Size(70, 20)
        Me.R2_4_0.TabIndex = 0
        Me.R2_4_0.Text = "Off"
        '
        'R2_4_1
        '
        Me.R2_4_1.Location = New System.Drawing.Point(84, 20)
        Me.R2_4_1.Name = "R2_4_1"
        Me.R2_4_1.Size = New System.Drawing.Size(70, 20)
        Me.R2_4_1.TabIndex = 1
        Me.R2_4_1.Text = "On"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.R4_6_0)
        Me.GroupBox2.Controls.Add(Me.R4_6_1)
        Me.GroupBox2.Location = New System.Drawing.Point(350, 33)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.Text = "Option Bit 6"
        Me.GroupBox2.TabStop = False
        '
        'R4_6_1
        '
        Me.R4_6_1.Location = New System.Drawing.Point(84, 20)
        Me.R4_6_1.Name = "R4_6_1"
        Me.R4_6_1.Size = New System.Drawing.Size(70, 20)
        Me.R4_6_1.TabIndex = 0
        Me.R4_6_1.Text = "Off"
        '
        'R4_6_0
        '
        Me.R4_6_0.Location = New System.Drawing.Point(8, 20)
        Me.R4_6_0.Name = "R4_6_0"
        Me.R4_6_0.Size = New System.Drawing.Size(70, 20)
        Me.R4_6_0.TabIndex = 1
        Me.R4_6_0.Text = "On"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.R2_1_0)
        Me.GroupBox1.Controls.Add(Me.R2_1_1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.T1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 33)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 75)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.Text = "Meter Type"
        Me.GroupBox1.TabStop = False
        '
        'R2_1_1
        '
        Me.R2_1_1.Location = New System.Drawing.Point(196, 20)
        Me.R2_1_1.Name = "R2_1_1"
        Me.R2_1_1.Size = New System.Drawing.Size(126, 20)
        Me.R2_1_1.TabIndex = 0
        Me.R2_1_1.Text = "Linear (Pulse)"
        '
        'R2_1_0
        '
        Me.R2_1_0.Location = New System.Drawing.Point(8, 20)
        Me.R2_1_0.Name = "R2_1_0"
        Me.R2_1_0.Size = New System.Drawing.Size(182, 20)
        Me.R2_1_0.TabIndex = 1
        Me.R2_1_0.Text = "Differential (Orifice)"
        '
        'T1
        '
        Me.T1.Location = New System.Drawing.Point(164, 46)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(100, 21)
        Me.T1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Parameter 1"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Controls.Add(Me.GroupBox32)
        Me.TabPage2.Controls.Add(Me.GroupBox33)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Inputs"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.R3_7_0)
        Me.GroupBox32.Controls.Add(Me.R3_7_1)
        Me.GroupBox32.Controls.Add(Me.Label15)
        Me.GroupBox32.Controls.Add(Me.T59)
        Me.GroupBox32.Controls.Add(Me.btnTLP4)
        Me.GroupBox32.Controls.Add(Me.Label78)
        Me.GroupBox32.Controls.Add(Me.Label79)
        Me.GroupBox32.Controls.Add(Me.Label80)
        Me.GroupBox32.Controls.Add(Me.Label81)
        Me.GroupBox32.Controls.Add(Me.Label82)
        Me.GroupBox32.Controls.Add(Me.Label83)
        Me.GroupBox32.Controls.Add(Me.Label84)
        Me.GroupBox32.Controls.Add(Me.Label85)
        Me.GroupBox32.Controls.Add(Me.Label86)
        Me.GroupBox32.Controls.Add(Me.Label87)
        Me.GroupBox32.Controls.Add(Me.Label88)
        Me.GroupBox32.Controls.Add(Me.Label89)
        Me.GroupBox32.Controls.Add(Me.Label90)
        Me.GroupBox32.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox32.Controls.Add(Me.Label91)
        Me.GroupBox32.Controls.Add(Me.T60)
        Me.GroupBox32.Controls.Add(Me.Label92)
        Me.GroupBox32.Location = New System.Drawing.Point(358, 6)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(344, 482)
        Me.GroupBox32.TabIndex = 0
        Me.GroupBox32.Text = "K Factor"
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Visible = False
        '
        'T60
        '
        Me.T60.Location = New System.Drawing.Point(164, 453)
        Me.T60.Name = "T60"
        Me.T60.Size = New System.Drawing.Size(100, 21)
        Me.T60.TabIndex = 0
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(270, 453)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(60, 20)
        Me.Label92.TabIndex = 1
        Me.Label92.Text = ""
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(8, 453)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(150, 20)
        Me.Label91.TabIndex = 2
        Me.Label91.Text = "Parameter 60"
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(8, 427)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(150, 20)
        Me.Label90.TabIndex = 3
        Me.Label90.Text = ""
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(6, 346)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(21, 13)
        Me.Label89.TabIndex = 4
        Me.Label89.Text = ""
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(6, 320)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(14, 13)
        Me.Label88.TabIndex = 5
        Me.Label88.Text = ""
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(6, 293)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(14, 13)
        Me.Label87.TabIndex = 6
        Me.Label87.Text = ""
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(6, 267)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(14, 13)
        Me.Label86.TabIndex = 7
        Me.Label86.Text = ""
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(6, 241)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(14, 13)
        Me.Label85.TabIndex = 8
        Me.Label85.Text = ""
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(6, 213)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(14, 13)
        Me.Label84.TabIndex = 9
        Me.Label84.Text = ""
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(6, 187)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(14, 13)
        Me.Label83.TabIndex = 10
        Me.Label83.Text = ""
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(6, 160)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(14, 13)
        Me.Label82.TabIndex = 11
        Me.Label82.Text = ""
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(6, 134)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(14, 13)
        Me.Label81.TabIndex = 12
        Me.Label81.Text = ""
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(6, 108)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(14, 13)
        Me.Label80.TabIndex = 13
        Me.Label80.Text = ""
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(102, 86)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(55, 13)
        Me.Label79.TabIndex = 14
        Me.Label79.Text = ""
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(37, 86)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(53, 13)
        Me.Label78.TabIndex = 15
        Me.Label78.Text = ""
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(26, 102)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(143, 319)
        Me.TableLayoutPanel3.TabIndex = 16
        '
        'T77
        '
        Me.T77.Name = "T77"
        Me.T77.TabIndex = 0
        '
        'T84
        '
        Me.T84.Name = "T84"
        Me.T84.TabIndex = 1
        '
        'T61
        '
        Me.T61.Name = "T61"
        Me.T61.TabIndex = 2
        '
        'T66
        '
        Me.T66.Name = "T66"
        Me.T66.TabIndex = 3
        '
        'T62
        '
        Me.T62.Name = "T62"
        Me.T62.TabIndex = 4
        '
        'T67
        '
        Me.T67.Name = "T67"
        Me.T67.TabIndex = 5
        '
        'T63
        '
        Me.T63.Name = "T63"
        Me.T63.TabIndex = 6
        '
        'T68
        '
        Me.T68.Name = "T68"
        Me.T68.TabIndex = 7
        '
        'T64
        '
        Me.T64.Name = "T64"
        Me.T64.TabIndex = 8
        '
        'T69
        '
        Me.T69.Name = "T69"
        Me.T69.TabIndex = 9
        '
        'T65
        '
        Me.T65.Name = "T65"
        Me.T65.TabIndex = 10
        '
        'T70
        '
        Me.T70.Name = "T70"
        Me.T70.TabIndex = 11
        '
        'T71
        '
        Me.T71.Name = "T71"
        Me.T71.TabIndex = 12
        '
        'T78
        '
        Me.T78.Name = "T78"
        Me.T78.TabIndex = 13
        '
        'T72
        '
        Me.T72.Name = "T72"
        Me.T72.TabIndex = 14
        '
        'T79
        '
        Me.T79.Name = "T79"
        Me.T79.TabIndex = 15
        '
        'T73
        '
        Me.T73.Name = "T73"
        Me.T73.TabIndex = 16
        '
        'T80
        '
        Me.T80.Name = "T80"
        Me.T80.TabIndex = 17
        '
        'T74
        '
        Me.T74.Name = "T74"
        Me.T74.TabIndex = 18
        '
        'T81
        '
        Me.T81.Name = "T81"
        Me.T81.TabIndex = 19
        '
        'T75
        '
        Me.T75.Name = "T75"
        Me.T75.TabIndex = 20
        '
        'T82
        '
        Me.T82.Name = "T82"
        Me.T82.TabIndex = 21
        '
        'T76
        '
        Me.T76.Name = "T76"
        Me.T76.TabIndex = 22
        '
        'T83
        '
        Me.T83.Name = "T83"
        Me.T83.TabIndex = 23
        '
        'btnTLP4
        '
        Me.btnTLP4.Location = New System.Drawing.Point(165, 53)
        Me.btnTLP4.Name = "btnTLP4"
        Me.btnTLP4.Size = New System.Drawing.Size(29, 20)
        Me.btnTLP4.TabIndex = 17
        Me.btnTLP4.Text = "..."
        '
        'T59
        '
        Me.T59.Location = New System.Drawing.Point(50, 55)
        Me.T59.Name = "T59"
        Me.T59.Size = New System.Drawing.Size(109, 21)
        Me.T59.TabIndex = 18
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(6, 61)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 13)
        Me.Label15.TabIndex = 19
        Me.Label15.Text = "Parameter 59"
        '
        'R3_7_0
        '
        Me.R3_7_0.Location = New System.Drawing.Point(84, 20)
        Me.R3_7_0.Name = "R3_7_0"
        Me.R3_7_0.Size = New System.Drawing.Size(73, 17)
        Me.R3_7_0.TabIndex = 20
        Me.R3_7_0.Text = "Disabled"
        '
        'R3_7_1
        '
        Me.R3_7_1.Location = New System.Drawing.Point(9, 21)
        Me.R3_7_1.Name = "R3_7_1"
        Me.R3_7_1.Size = New System.Drawing.Size(69, 17)
        Me.R3_7_1.TabIndex = 21
        Me.R3_7_1.Text = "Enabled"
        '
        'GroupBox9
        '
        Me.GroupBox9.Location = New System.Drawing.Point(203, 196)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(285, 209)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.Text = "Stacked DP"
        Me.GroupBox9.TabStop = False
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(232, 78)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(45, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = ""
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(232, 52)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(45, 13)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = ""
        '
        'btnTLP3
        '
        Me.btnTLP3.Location = New System.Drawing.Point(232, 21)
        Me.btnTLP3.Name = "btnTLP3"
        Me.btnTLP3.Size = New System.Drawing.Size(29, 20)
        Me.btnTLP3.TabIndex = 2
        Me.btnTLP3.Text = "..."
        '
        'T44_1
        '
        Me.T44_1.Location = New System.Drawing.Point(117, 74)
        Me.T44_1.Name = "T44_1"
        Me.T44_1.Size = New System.Drawing.Size(109, 21)
        Me.T44_1.TabIndex = 3
        '
        'T45
        '
        Me.T45.Location = New System.Drawing.Point(164, 153)
        Me.T45.Name = "T45"
        Me.T45.Size = New System.Drawing.Size(100, 21)
        Me.T45.TabIndex = 4
        '
        'T47
        '
        Me.T47.Location = New System.Drawing.Point(8, 180)
        Me.T47.Name = "T47"
        Me.T47.Size = New System.Drawing.Size(100, 21)
        Me.T47.TabIndex = 5
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 101)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 20)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Parameter 45"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(8, 127)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(150, 20)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "Parameter 47"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 153)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 20)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "Parameter 44"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.R46_0)
        Me.GroupBox8.Controls.Add(Me.R46_1)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 196)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(189, 48)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.Text = "Stacked DP"
        Me.GroupBox8.TabStop = False
        '
        'R46_1
        '
        Me.R46_1.Location = New System.Drawing.Point(98, 20)
        Me.R46_1.Name = "R46_1"
        Me.R46_1.Size = New System.Drawing.Size(77, 20)
        Me.R46_1.TabIndex = 0
        Me.R46_1.Text = "Enabled"
        '
        'R46_0
        '
        Me.R46_0.Location = New System.Drawing.Point(8, 20)
        Me.R46_0.Name = "R46_0"
        Me.R46_0.Size = New System.Drawing.Size(84, 20)
        Me.R46_0.TabIndex = 1
        Me.R46_0.Text = "Disabled"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Controls.Add(Me.T7)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Controls.Add(Me.T10)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.Label20)
        Me.GroupBox7.Controls.Add(Me.T43)
        Me.GroupBox7.Controls.Add(Me.lblFlowCutoff)
        Me.GroupBox7.Location = New System.Drawing.Point(358, 6)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(344, 103)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.Text = "Orifice"
        Me.GroupBox7.TabStop = False
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(270, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 20)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Inches"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(270, 47)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 20)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Inches"
        '
        'lblFlowCutoff
        '
        Me.lblFlowCutoff.Location = New System.Drawing.Point(270, 74)
        Me.lblFlowCutoff.Name = "lblFlowCutoff"
        Me.lblFlowCutoff.Size = New System.Drawing.Size(60, 20)
        Me.lblFlowCutoff.TabIndex = 2
        Me.lblFlowCutoff.Text = "In H2O"
        '
        'T43
        '
        Me.T43.Location = New System.Drawing.Point(164, 74)
        Me.T43.Name = "T43"
        Me.T43.Size = New System.Drawing.Size(100, 21)
        Me.T43.TabIndex = 3
        '
        'T10
        '
        Me.T10.Location = New System.Drawing.Point(164, 47)
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(100, 21)
        Me.T10.TabIndex = 4
        '
        'T7
        '
        Me.T7.Location = New System.Drawing.Point(164, 20)
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(100, 21)
        Me.T7.TabIndex = 5
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 20)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 20)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "Parameter 7"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 47)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 20)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "Parameter 10"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 74)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 20)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "Parameter 43"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.lblDP)
        Me.GroupBox6.Controls.Add(Me.T51)
        Me.GroupBox6.Controls.Add(Me.lblUnit)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.T52)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.T53)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.T48)
        Me.GroupBox6.Controls.Add(Me.btnTLP)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.T49)
        Me.GroupBox6.Controls.Add(Me.btnTLP1)
        Me.GroupBox6.Controls.Add(Me.Label96)
        Me.GroupBox6.Controls.Add(Me.T50)
        Me.GroupBox6.Controls.Add(Me.btnTLP2)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(344, 184)
        Me.GroupBox6.TabIndex = 4
        Me.GroupBox6.Text = "Inputs"
        Me.GroupBox6.TabStop = False
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(270, 74)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 20)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Deg F"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(270, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 20)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "PSIA"
        '
        'lblUnit
        '
        Me.lblUnit.Location = New System.Drawing.Point(270, 20)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.Size = New System.Drawing.Size(60, 20)
        Me.lblUnit.TabIndex = 2
        Me.lblUnit.Text = "In H2O"
        '
        'btnTLP2
        '
        Me.btnTLP2.Location = New System.Drawing.Point(270, 155)
        Me.btnTLP2.Name = "btnTLP2"
        Me.btnTLP2.Size = New System.Drawing.Size(26, 21)
        Me.btnTLP2.TabIndex = 3
        Me.btnTLP2.Text = "..."
        '
        'btnTLP1
        '
        Me.btnTLP1.Location = New System.Drawing.Point(270, 128)
        Me.btnTLP1.Name = "btnTLP1"
        Me.btnTLP1.Size = New System.Drawing.Size(26, 21)
        Me.btnTLP1.TabIndex = 4
        Me.btnTLP1.Text = "..."
        '
        'btnTLP
        '
        Me.btnTLP.Location = New System.Drawing.Point(270, 101)
        Me.btnTLP.Name = "btnTLP"
        Me.btnTLP.Size = New System.Drawing.Size(26, 21)
        Me.btnTLP.TabIndex = 5
        Me.btnTLP.Text = "..."
        '
        'T53
        '
        Me.T53.Location = New System.Drawing.Point(164, 74)
        Me.T53.Name = "T53"
        Me.T53.Size = New System.Drawing.Size(100, 21)
        Me.T53.TabIndex = 6
        '
        'T52
        '
        Me.T52.Location = New System.Drawing.Point(164, 47)
        Me.T52.Name = "T52"
        Me.T52.Size = New System.Drawing.Size(100, 21)
        Me.T52.TabIndex = 7
        '
        'T51
        '
        Me.T51.Location = New System.Drawing.Point(164, 20)
        Me.T51.Name = "T51"
        Me.T51.Size = New System.Drawing.Size(100, 21)
        Me.T51.TabIndex = 8
        '
        'T50
        '
        Me.T50.Location = New System.Drawing.Point(164, 155)
        Me.T50.Name = "T50"
        Me.T50.Size = New System.Drawing.Size(100, 21)
        Me.T50.TabIndex = 9
        '
        'T49
        '
        Me.T49.Location = New System.Drawing.Point(164, 128)
        Me.T49.Name = "T49"
        Me.T49.Size = New System.Drawing.Size(100, 21)
        Me.T49.TabIndex = 10
        '
        'T48
        '
        Me.T48.Location = New System.Drawing.Point(164, 101)
        Me.T48.Name = "T48"
        Me.T48.Size = New System.Drawing.Size(100, 21)
        Me.T48.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 128)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Input Point (49)"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 101)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Input Point (48)"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Temperature"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Static Pressure"
        '
        'lblDP
        '
        Me.lblDP.Location = New System.Drawing.Point(8, 20)
        Me.lblDP.Name = "lblDP"
        Me.lblDP.Size = New System.Drawing.Size(150, 20)
        Me.lblDP.TabIndex = 16
        Me.lblDP.Text = "Differential Pressure"
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.Label93)
        Me.GroupBox33.Controls.Add(Me.T44)
        Me.GroupBox33.Controls.Add(Me.Label94)
        Me.GroupBox33.Controls.Add(Me.Label95)
        Me.GroupBox33.Controls.Add(Me.T43_1)
        Me.GroupBox33.Location = New System.Drawing.Point(8, 196)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(344, 76)
        Me.GroupBox33.TabIndex = 5
        Me.GroupBox33.Text = "Pulse Input"
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Visible = False
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(8, 20)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(150, 20)
        Me.Label93.TabIndex = 0
        Me.Label93.Text = "Parameter 44"
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(270, 20)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(60, 20)
        Me.Label94.TabIndex = 1
        Me.Label94.Text = "Pulses/Cf"
        '
        'T43_1
        '
        Me.T43_1.Location = New System.Drawing.Point(164, 47)
        Me.T43_1.Name = "T43_1"
        Me.T43_1.Size = New System.Drawing.Size(100, 21)
        Me.T43_1.TabIndex = 2
        '
        'T44
        '
        Me.T44.Location = New System.Drawing.Point(164, 20)
        Me.T44.Name = "T44"
        Me.T44.Size = New System.Drawing.Size(100, 21)
        Me.T44.TabIndex = 3
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(8, 47)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(150, 20)
        Me.Label95.TabIndex = 4
        Me.Label95.Text = "Parameter 43"
        '
        'Label96
        '
        Me.Label96.Location = New System.Drawing.Point(8, 155)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(150, 20)
        Me.Label96.TabIndex = 17
        Me.Label96.Text = "Input Point (50)"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.T13)
        Me.TabPage3.Controls.Add(Me.Label34)
        Me.TabPage3.Controls.Add(Me.Label31)
        Me.TabPage3.Controls.Add(Me.T14)
        Me.TabPage3.Controls.Add(Me.Label35)
        Me.TabPage3.Controls.Add(Me.Label32)
        Me.TabPage3.Controls.Add(Me.T20)
        Me.TabPage3.Controls.Add(Me.Label36)
        Me.TabPage3.Controls.Add(Me.Label33)
        Me.TabPage3.Controls.Add(Me.T21)
        Me.TabPage3.Controls.Add(Me.Label37)
        Me.TabPage3.Controls.Add(Me.GroupBox10)
        Me.TabPage3.Controls.Add(Me.GroupBox11)
        Me.TabPage3.Controls.Add(Me.GroupBox12)
        Me.TabPage3.Controls.Add(Me.GroupBox13)
        Me.TabPage3.Controls.Add(Me.GroupBox14)
        Me.TabPage3.Controls.Add(Me.GroupBox15)
        Me.TabPage3.Controls.Add(Me.GroupBox16)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Advanced"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(270, 87)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(60, 20)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Feet"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(270, 60)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(60, 20)
        Me.Label36.TabIndex = 1
        Me.Label36.Text = ""
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(270, 33)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(60, 20)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = ""
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(270, 6)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(60, 20)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = ""
        '
        'T21
        '
        Me.T21.Location = New System.Drawing.Point(164, 87)
        Me.T21.Name = "T21"
        Me.T21.Size = New System.Drawing.Size(100, 21)
        Me.T21.TabIndex = 4
        '
        'T20
        '
        Me.T20.Location = New System.Drawing.Point(164, 60)
        Me.T20.Name = "T20"
        Me.T20.Size = New System.Drawing.Size(100, 21)
        Me.T20.TabIndex = 5
        '
        'T14
        '
        Me.T14.Location = New System.Drawing.Point(164, 33)
        Me.T14.Name = "T14"
        Me.T14.Size = New System.Drawing.Size(100, 21)
        Me.T14.TabIndex = 6
        '
        'T13
        '
        Me.T13.Location = New System.Drawing.Point(164, 6)
        Me.T13.Name = "T13"
        Me.T13.Size = New System.Drawing.Size(100, 21)
        Me.T13.TabIndex = 7
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(8, 87)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(150, 20)
        Me.Label33.TabIndex = 8
        Me.Label33.Text = "Parameter 21"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(8, 60)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(150, 20)
        Me.Label32.TabIndex = 9
        Me.Label32.Text = "Parameter 20"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 33)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(150, 20)
        Me.Label31.TabIndex = 10
        Me.Label31.Text = "Parameter 14"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 6)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(150, 20)
        Me.Label30.TabIndex = 11
        Me.Label30.Text = "Parameter 13"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.R4_3_0)
        Me.GroupBox16.Controls.Add(Me.R4_3_1)
        Me.GroupBox16.Controls.Add(Me.Panel2)
        Me.GroupBox16.Location = New System.Drawing.Point(377, 276)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(232, 88)
        Me.GroupBox16.TabIndex = 12
        Me.GroupBox16.Text = "Pressure Tap"
        Me.GroupBox16.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.R4_2_0)
        Me.Panel2.Controls.Add(Me.R4_2_1)
        Me.Panel2.Location = New System.Drawing.Point(8, 46)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(210, 34)
        Me.Panel2.TabIndex = 0
        '
        'R4_2_0
        '
        Me.R4_2_0.Location = New System.Drawing.Point(8, 6)
        Me.R4_2_0.Name = "R4_2_0"
        Me.R4_2_0.Size = New System.Drawing.Size(98, 20)
        Me.R4_2_0.TabIndex = 0
        Me.R4_2_0.Text = "DownStream"
        '
        'R4_2_1
        '
        Me.R4_2_1.Location = New System.Drawing.Point(112, 6)
        Me.R4_2_1.Name = "R4_2_1"
        Me.R4_2_1.Size = New System.Drawing.Size(84, 20)
        Me.R4_2_1.TabIndex = 1
        Me.R4_2_1.Text = "UpStream"
        '
        'R4_3_1
        '
        Me.R4_3_1.Location = New System.Drawing.Point(84, 20)
        Me.R4_3_1.Name = "R4_3_1"
        Me.R4_3_1.Size = New System.Drawing.Size(84, 20)
        Me.R4_3_1.TabIndex = 1
        Me.R4_3_1.Text = "Absolute"
        '
        'R4_3_0
        '
        Me.R4_3_0.Location = New System.Drawing.Point(8, 20)
        Me.R4_3_0.Name = "R4_3_0"
        Me.R4_3_0.Size = New System.Drawing.Size(70, 20)
        Me.R4_3_0.TabIndex = 2
        Me.R4_3_0.Text = "Gauge"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.R2_2_0)
        Me.GroupBox15.Controls.Add(Me.R2_2_1)
        Me.GroupBox15.Location = New System.Drawing.Point(182, 276)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(189, 48)
        Me.GroupBox15.TabIndex = 13
        Me.GroupBox15.Text = "Limit Meter Events"
        Me.GroupBox15.TabStop = False
        '
        'R2_2_0
        '
        Me.R2_2_0.Location = New System.Drawing.Point(8, 20)
        Me.R2_2_0.Name = "R2_2_0"
        Me.R2_2_0.Size = New System.Drawing.Size(84, 20)
        Me.R2_2_0.TabIndex = 0
        Me.R2_2_0.Text = "Disabled"
        '
        'R2_2_1
        '
        Me.R2_2_1.Location = New System.Drawing.Point(98, 20)
        Me.R2_2_1.Name = "R2_2_1"
        Me.R2_2_1.Size = New System.Drawing.Size(77, 20)
        Me.R2_2_1.TabIndex = 1
        Me.R2_2_1.Text = "Enabled"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.R58_0)
        Me.GroupBox14.Controls.Add(Me.R58_1)
        Me.GroupBox14.Location = New System.Drawing.Point(8, 276)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox14.TabIndex = 14
        Me.GroupBox14.Text = "Force Recalculation"
        Me.GroupBox14.TabStop = False
        '
        'R58_0
        '
        Me.R58_0.Location = New System.Drawing.Point(8, 20)
        Me.R58_0.Name = "R58_0"
        Me.R58_0.Size = New System.Drawing.Size(70, 20)
        Me.R58_0.TabIndex = 0
        Me.R58_0.Text = "Clear"
        '
        'R58_1
        '
        Me.R58_1.Location = New System.Drawing.Point(84, 20)
        Me.R58_1.Name = "R58_1"
        Me.R58_1.Size = New System.Drawing.Size(70, 20)
        Me.R58_1.TabIndex = 1
        Me.R58_1.Text = "Set"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.R9_0)
        Me.GroupBox13.Controls.Add(Me.R9_1)
        Me.GroupBox13.Controls.Add(Me.R9_2)
        Me.GroupBox13.Controls.Add(Me.Label28)
        Me.GroupBox13.Controls.Add(Me.T8)
        Me.GroupBox13.Controls.Add(Me.Label29)
        Me.GroupBox13.Location = New System.Drawing.Point(358, 195)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(344, 75)
        Me.GroupBox13.TabIndex = 15
        Me.GroupBox13.Text = "Pipe Material"
        Me.GroupBox13.TabStop = False
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(8, 46)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(150, 20)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Ref Temperature"
        '
        'R9_2
        '
        Me.R9_2.Location = New System.Drawing.Point(223, 20)
        Me.R9_2.Name = "R9_2"
        Me.R9_2.Size = New System.Drawing.Size(70, 20)
        Me.R9_2.TabIndex = 1
        Me.R9_2.Text = "Carbon"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(270, 46)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(60, 20)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "Deg F"
        '
        'T8
        '
        Me.T8.Location = New System.Drawing.Point(164, 46)
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(100, 21)
        Me.T8.TabIndex = 3
        '
        'R9_1
        '
        Me.R9_1.Location = New System.Drawing.Point(147, 20)
        Me.R9_1.Name = "R9_1"
        Me.R9_1.Size = New System.Drawing.Size(70, 20)
        Me.R9_1.TabIndex = 4
        Me.R9_1.Text = "Monel"
        '
        'R9_0
        '
        Me.R9_0.Location = New System.Drawing.Point(8, 20)
        Me.R9_0.Name = "R9_0"
        Me.R9_0.Size = New System.Drawing.Size(133, 20)
        Me.R9_0.TabIndex = 5
        Me.R9_0.Text = "Stainless Steel"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.R12_0)
        Me.GroupBox12.Controls.Add(Me.R12_1)
        Me.GroupBox12.Controls.Add(Me.R12_2)
        Me.GroupBox12.Controls.Add(Me.Label27)
        Me.GroupBox12.Controls.Add(Me.T11)
        Me.GroupBox12.Controls.Add(Me.Label26)
        Me.GroupBox12.Location = New System.Drawing.Point(8, 195)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(344, 75)
        Me.GroupBox12.TabIndex = 16
        Me.GroupBox12.Text = "Orifice Material"
        Me.GroupBox12.TabStop = False
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 46)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(150, 20)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Ref Temperature"
        '
        'R12_2
        '
        Me.R12_2.Location = New System.Drawing.Point(223, 20)
        Me.R12_2.Name = "R12_2"
        Me.R12_2.Size = New System.Drawing.Size(70, 20)
        Me.R12_2.TabIndex = 1
        Me.R12_2.Text = "Carbon"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(270, 46)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 20)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "Deg F"
        '
        'T11
        '
        Me.T11.Location = New System.Drawing.Point(164, 46)
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(100, 21)
        Me.T11.TabIndex = 3
        '
        'R12_1
        '
        Me.R12_1.Location = New System.Drawing.Point(147, 20)
        Me.R12_1.Name = "R12_1"
        Me.R12_1.Size = New System.Drawing.Size(70, 20)
        Me.R12_1.TabIndex = 4
        Me.R12_1.Text = "Monel"
        '
        'R12_0
        '
        Me.R12_0.Location = New System.Drawing.Point(8, 20)
        Me.R12_0.Name = "R12_0"
        Me.R12_0.Size = New System.Drawing.Size(133, 20)
        Me.R12_0.TabIndex = 5
        Me.R12_0.Text = "Stainless Steel"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.R4_5_0)
        Me.GroupBox11.Controls.Add(Me.R4_5_1)
        Me.GroupBox11.Controls.Add(Me.Label25)
        Me.GroupBox11.Controls.Add(Me.T22)
        Me.GroupBox11.Location = New System.Drawing.Point(292, 114)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(278, 75)
        Me.GroupBox11.TabIndex = 17
        Me.GroupBox11.Text = "Option Bit 5 (4)"
        Me.GroupBox11.TabStop = False
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(8, 46)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(150, 20)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Parameter 22"
        '
        'T22
        '
        Me.T22.Location = New System.Drawing.Point(164, 46)
        Me.T22.Name = "T22"
        Me.T22.Size = New System.Drawing.Size(100, 21)
        Me.T22.TabIndex = 1
        '
        'R4_5_1
        '
        Me.R4_5_1.Location = New System.Drawing.Point(84, 20)
        Me.R4_5_1.Name = "R4_5_1"
        Me.R4_5_1.Size = New System.Drawing.Size(70, 20)
        Me.R4_5_1.TabIndex = 2
        Me.R4_5_1.Text = "On"
        '
        'R4_5_0
        '
        Me.R4_5_0.Location = New System.Drawing.Point(8, 20)
        Me.R4_5_0.Name = "R4_5_0"
        Me.R4_5_0.Size = New System.Drawing.Size(70, 20)
        Me.R4_5_0.TabIndex = 3
        Me.R4_5_0.Text = "Off"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.R3_2_0)
        Me.GroupBox10.Controls.Add(Me.R3_2_1)
        Me.GroupBox10.Controls.Add(Me.Label24)
        Me.GroupBox10.Controls.Add(Me.T15)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 114)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(278, 75)
        Me.GroupBox10.TabIndex = 18
        Me.GroupBox10.Text = "Option Bit 5"
        Me.GroupBox10.TabStop = False
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 46)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 20)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Parameter 15"
        '
        'T15
        '
        Me.T15.Location = New System.Drawing.Point(164, 46)
        Me.T15.Name = "T15"
        Me.T15.Size = New System.Drawing.Size(100, 21)
        Me.T15.TabIndex = 1
        '
        'R3_2_1
        '
        Me.R3_2_1.Location = New System.Drawing.Point(84, 20)
        Me.R3_2_1.Name = "R3_2_1"
        Me.R3_2_1.Size = New System.Drawing.Size(70, 20)
        Me.R3_2_1.TabIndex = 2
        Me.R3_2_1.Text = "On"
        '
        'R3_2_0
        '
        Me.R3_2_0.Location = New System.Drawing.Point(8, 20)
        Me.R3_2_0.Name = "R3_2_0"
        Me.R3_2_0.Size = New System.Drawing.Size(70, 20)
        Me.R3_2_0.TabIndex = 3
        Me.R3_2_0.Text = "Off"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage4.Controls.Add(Me.Label59)
        Me.TabPage4.Controls.Add(Me.txtTotal)
        Me.TabPage4.Controls.Add(Me.GroupBox17)
        Me.TabPage4.Controls.Add(Me.GroupBox18)
        Me.TabPage4.Controls.Add(Me.GroupBox19)
        Me.TabPage4.Controls.Add(Me.GroupBox20)
        Me.TabPage4.Controls.Add(Me.GroupBox21)
        Me.TabPage4.Controls.Add(Me.GroupBox22)
        Me.TabPage4.Controls.Add(Me.GroupBox23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Gas Quality"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(8, 311)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(150, 20)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "Total"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Label61)
        Me.GroupBox23.Controls.Add(Me.T18)
        Me.GroupBox23.Controls.Add(Me.Label62)
        Me.GroupBox23.Controls.Add(Me.T19)
        Me.GroupBox23.Controls.Add(Me.Label63)
        Me.GroupBox23.Location = New System.Drawing.Point(182, 474)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(344, 76)
        Me.GroupBox23.TabIndex = 1
        Me.GroupBox23.Text = "Gas Properties"
        Me.GroupBox23.TabStop = False
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(270, 47)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(60, 20)
        Me.Label63.TabIndex = 0
        Me.Label63.Text = "CP"
        '
        'T19
        '
        Me.T19.Location = New System.Drawing.Point(164, 47)
        Me.T19.Name = "T19"
        Me.T19.Size = New System.Drawing.Size(100, 21)
        Me.T19.TabIndex = 1
        '
        'T18
        '
        Me.T18.Location = New System.Drawing.Point(164, 20)
        Me.T18.Name = "T18"
        Me.T18.Size = New System.Drawing.Size(100, 21)
        Me.T18.TabIndex = 2
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(8, 47)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(150, 20)
        Me.Label62.TabIndex = 3
        Me.Label62.Text = "Parameter 19"
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(8, 20)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(150, 20)
        Me.Label61.TabIndex = 4
        Me.Label61.Text = "Parameter 18"
        '
        'txtTotal
        '
        Me.txtTotal.Location = New System.Drawing.Point(164, 311)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(100, 21)
        Me.txtTotal.TabIndex = 2
        Me.txtTotal.ReadOnly = True
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.R4_7_0)
        Me.GroupBox22.Controls.Add(Me.R4_7_1)
        Me.GroupBox22.Location = New System.Drawing.Point(8, 474)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox22.TabIndex = 3
        Me.GroupBox22.Text = "Option Bit 7"
        Me.GroupBox22.TabStop = False
        '
        'R4_7_1
        '
        Me.R4_7_1.Location = New System.Drawing.Point(84, 20)
        Me.R4_7_1.Name = "R4_7_1"
        Me.R4_7_1.Size = New System.Drawing.Size(70, 20)
        Me.R4_7_1.TabIndex = 0
        Me.R4_7_1.Text = "On"
        '
        'R4_7_0
        '
        Me.R4_7_0.Location = New System.Drawing.Point(8, 20)
        Me.R4_7_0.Name = "R4_7_0"
        Me.R4_7_0.Size = New System.Drawing.Size(70, 20)
        Me.R4_7_0.TabIndex = 1
        Me.R4_7_0.Text = "Off"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.R3_5_0)
        Me.GroupBox21.Controls.Add(Me.R3_5_1)
        Me.GroupBox21.Location = New System.Drawing.Point(587, 419)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox21.TabIndex = 4
        Me.GroupBox21.Text = "Mode Bit 5"
        Me.GroupBox21.TabStop = False
        '
        'R3_5_1
        '
        Me.R3_5_1.Location = New System.Drawing.Point(84, 20)
        Me.R3_5_1.Name = "R3_5_1"
        Me.R3_5_1.Size = New System.Drawing.Size(70, 20)
        Me.R3_5_1.TabIndex = 0
        Me.R3_5_1.Text = "On"
        '
        'R3_5_0
        '
        Me.R3_5_0.Location = New System.Drawing.Point(8, 20)
        Me.R3_5_0.Name = "R3_5_0"
        Me.R3_5_0.Size = New System.Drawing.Size(70, 20)
        Me.R3_5_0.TabIndex = 1
        Me.R3_5_0.Text = "Off"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.R4_1_0)
        Me.GroupBox20.Controls.Add(Me.R4_1_1)
        Me.GroupBox20.Controls.Add(Me.T16)
        Me.GroupBox20.Location = New System.Drawing.Point(307, 419)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(274, 49)
        Me.GroupBox20.TabIndex = 5
        Me.GroupBox20.Text = "Option Bit 1"
        Me.GroupBox20.TabStop = False
        '
        'T16
        '
        Me.T16.Location = New System.Drawing.Point(160, 20)
        Me.T16.Name = "T16"
        Me.T16.Size = New System.Drawing.Size(100, 21)
        Me.T16.TabIndex = 0
        '
        'R4_1_1
        '
        Me.R4_1_1.Location = New System.Drawing.Point(84, 20)
        Me.R4_1_1.Name = "R4_1_1"
        Me.R4_1_1.Size = New System.Drawing.Size(70, 20)
        Me.R4_1_1.TabIndex = 1
        Me.R4_1_1.Text = "On"
        '
        'R4_1_0
        '
        Me.R4_1_0.Location = New System.Drawing.Point(8, 20)
        Me.R4_1_0.Name = "R4_1_0"
        Me.R4_1_0.Size = New System.Drawing.Size(70, 20)
        Me.R4_1_0.TabIndex = 2
        Me.R4_1_0.Text = "Off"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.R3_3_0)
        Me.GroupBox19.Controls.Add(Me.R3_3_1)
        Me.GroupBox19.Controls.Add(Me.R3_4_1)
        Me.GroupBox19.Location = New System.Drawing.Point(8, 419)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(293, 48)
        Me.GroupBox19.TabIndex = 6
        Me.GroupBox19.Text = "Mode Bits 3-4"
        Me.GroupBox19.TabStop = False
        '
        'R3_4_1
        '
        Me.R3_4_1.Location = New System.Drawing.Point(195, 20)
        Me.R3_4_1.Name = "R3_4_1"
        Me.R3_4_1.Size = New System.Drawing.Size(84, 20)
        Me.R3_4_1.TabIndex = 0
        Me.R3_4_1.Text = "Bit 4 On"
        '
        'R3_3_1
        '
        Me.R3_3_1.Location = New System.Drawing.Point(105, 20)
        Me.R3_3_1.Name = "R3_3_1"
        Me.R3_3_1.Size = New System.Drawing.Size(84, 20)
        Me.R3_3_1.TabIndex = 1
        Me.R3_3_1.Text = "Bit 3 On"
        '
        'R3_3_0
        '
        Me.R3_3_0.Location = New System.Drawing.Point(8, 20)
        Me.R3_3_0.Name = "R3_3_0"
        Me.R3_3_0.Size = New System.Drawing.Size(91, 20)
        Me.R3_3_0.TabIndex = 2
        Me.R3_3_0.Text = "Bit 3 Off"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.R4_4_0)
        Me.GroupBox18.Controls.Add(Me.R4_4_1)
        Me.GroupBox18.Controls.Add(Me.lblTypeUnit)
        Me.GroupBox18.Controls.Add(Me.T17)
        Me.GroupBox18.Location = New System.Drawing.Point(314, 338)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(278, 75)
        Me.GroupBox18.TabIndex = 7
        Me.GroupBox18.Text = "Option Bit 4"
        Me.GroupBox18.TabStop = False
        '
        'lblTypeUnit
        '
        Me.lblTypeUnit.Location = New System.Drawing.Point(8, 46)
        Me.lblTypeUnit.Name = "lblTypeUnit"
        Me.lblTypeUnit.Size = New System.Drawing.Size(150, 20)
        Me.lblTypeUnit.TabIndex = 0
        Me.lblTypeUnit.Text = "Parameter 17"
        '
        'T17
        '
        Me.T17.Location = New System.Drawing.Point(164, 46)
        Me.T17.Name = "T17"
        Me.T17.Size = New System.Drawing.Size(100, 21)
        Me.T17.TabIndex = 1
        '
        'R4_4_1
        '
        Me.R4_4_1.Location = New System.Drawing.Point(84, 20)
        Me.R4_4_1.Name = "R4_4_1"
        Me.R4_4_1.Size = New System.Drawing.Size(70, 20)
        Me.R4_4_1.TabIndex = 2
        Me.R4_4_1.Text = "On"
        '
        'R4_4_0
        '
        Me.R4_4_0.Location = New System.Drawing.Point(8, 20)
        Me.R4_4_0.Name = "R4_4_0"
        Me.R4_4_0.Size = New System.Drawing.Size(70, 20)
        Me.R4_4_0.TabIndex = 3
        Me.R4_4_0.Text = "Off"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.R3_0_0)
        Me.GroupBox17.Controls.Add(Me.R3_1_0)
        Me.GroupBox17.Controls.Add(Me.R3_1_1)
        Me.GroupBox17.Location = New System.Drawing.Point(8, 338)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(300, 48)
        Me.GroupBox17.TabIndex = 8
        Me.GroupBox17.Text = "Mode Bits 0-1"
        Me.GroupBox17.TabStop = False
        '
        'R3_1_0
        '
        Me.R3_1_0.Location = New System.Drawing.Point(105, 20)
        Me.R3_1_0.Name = "R3_1_0"
        Me.R3_1_0.Size = New System.Drawing.Size(91, 20)
        Me.R3_1_0.TabIndex = 0
        Me.R3_1_0.Text = "Bit 1 Off"
        '
        'R3_1_1
        '
        Me.R3_1_1.Location = New System.Drawing.Point(202, 20)
        Me.R3_1_1.Name = "R3_1_1"
        Me.R3_1_1.Size = New System.Drawing.Size(84, 20)
        Me.R3_1_1.TabIndex = 1
        Me.R3_1_1.Text = "Bit 1 On"
        '
        'R3_0_0
        '
        Me.R3_0_0.Location = New System.Drawing.Point(8, 20)
        Me.R3_0_0.Name = "R3_0_0"
        Me.R3_0_0.Size = New System.Drawing.Size(91, 20)
        Me.R3_0_0.TabIndex = 2
        Me.R3_0_0.Text = "Bit 0 Off"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Controls.Add(Me.Label48, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.T25, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label49, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.T26, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label50, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.T27, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label51, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.T36, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label52, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.T37, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label53, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.T38, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label54, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.T39, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label55, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.T40, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label56, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.T41, 1, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label57, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.T42, 1, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label58, 0, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.T85, 1, 10)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel2.RowCount = 11
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(284, 6)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(270, 299)
        Me.TableLayoutPanel2.TabIndex = 9
        '
        'Label58
        '
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(150, 20)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "Parameter 85"
        Me.Label58.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'T42
        '
        Me.T42.Name = "T42"
        Me.T42.Size = New System.Drawing.Size(100, 21)
        Me.T42.TabIndex = 1
        '
        'T41
        '
        Me.T41.Name = "T41"
        Me.T41.Size = New System.Drawing.Size(100, 21)
        Me.T41.TabIndex = 2
        '
        'T40
        '
        Me.T40.Name = "T40"
        Me.T40.Size = New System.Drawing.Size(100, 21)
        Me.T40.TabIndex = 3
        '
        'T27
        '
        Me.T27.Name = "T27"
        Me.T27.Size = New System.Drawing.Size(100, 21)
        Me.T27.TabIndex = 4
        '
        'T26
        '
        Me.T26.Name = "T26"
        Me.T26.Size = New System.Drawing.Size(100, 21)
        Me.T26.TabIndex = 5
        '
        'T25
        '
        Me.T25.Name = "T25"
        Me.T25.Size = New System.Drawing.Size(100, 21)
        Me.T25.TabIndex = 6
        '
        'T39
        '
        Me.T39.Name = "T39"
        Me.T39.Size = New System.Drawing.Size(100, 21)
        Me.T39.TabIndex = 7
        '
        'T38
        '
        Me.T38.Name = "T38"
        Me.T38.Size = New System.Drawing.Size(100, 21)
        Me.T38.TabIndex = 8
        '
        'T37
        '
        Me.T37.Name = "T37"
        Me.T37.Size = New System.Drawing.Size(100, 21)
        Me.T37.TabIndex = 9
        '
        'Label48
        '
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(150, 20)
        Me.Label48.TabIndex = 10
        Me.Label48.Text = "Parameter 25"
        Me.Label48.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label49
        '
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(150, 20)
        Me.Label49.TabIndex = 11
        Me.Label49.Text = "Parameter 26"
        Me.Label49.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label50
        '
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(150, 20)
        Me.Label50.TabIndex = 12
        Me.Label50.Text = "Parameter 27"
        Me.Label50.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label51
        '
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(150, 20)
        Me.Label51.TabIndex = 13
        Me.Label51.Text = "Parameter 36"
        Me.Label51.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label52
        '
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(150, 20)
        Me.Label52.TabIndex = 14
        Me.Label52.Text = "Parameter 37"
        Me.Label52.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label53
        '
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(150, 20)
        Me.Label53.TabIndex = 15
        Me.Label53.Text = "Parameter 38"
        Me.Label53.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label54
        '
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(150, 20)
        Me.Label54.TabIndex = 16
        Me.Label54.Text = "Parameter 39"
        Me.Label54.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label55
        '
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(150, 20)
        Me.Label55.TabIndex = 17
        Me.Label55.Text = "Parameter 40"
        Me.Label55.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label56
        '
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(150, 20)
        Me.Label56.TabIndex = 18
        Me.Label56.Text = "Parameter 41"
        Me.Label56.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label57
        '
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(150, 20)
        Me.Label57.TabIndex = 19
        Me.Label57.Text = "Parameter 42"
        Me.Label57.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'T36
        '
        Me.T36.Name = "T36"
        Me.T36.Size = New System.Drawing.Size(100, 21)
        Me.T36.TabIndex = 20
        '
        'T85
        '
        Me.T85.Name = "T85"
        Me.T85.Size = New System.Drawing.Size(100, 21)
        Me.T85.TabIndex = 21
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Controls.Add(Me.Label38, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.T23, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label39, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.T24, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label40, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.T28, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label41, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.T29, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label42, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.T30, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label43, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.T31, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label44, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.T32, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label45, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.T33, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label46, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.T34, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label47, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.T35, 1, 9)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.RowCount = 10
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 6)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(270, 272)
        Me.TableLayoutPanel1.TabIndex = 10
        '
        'T35
        '
        Me.T35.Name = "T35"
        Me.T35.Size = New System.Drawing.Size(100, 21)
        Me.T35.TabIndex = 0
        '
        'T34
        '
        Me.T34.Name = "T34"
        Me.T34.Size = New System.Drawing.Size(100, 21)
        Me.T34.TabIndex = 1
        '
        'T33
        '
        Me.T33.Name = "T33"
        Me.T33.Size = New System.Drawing.Size(100, 21)
        Me.T33.TabIndex = 2
        '
        'T32
        '
        Me.T32.Name = "T32"
        Me.T32.Size = New System.Drawing.Size(100, 21)
        Me.T32.TabIndex = 3
        '
        'T31
        '
        Me.T31.Name = "T31"
        Me.T31.Size = New System.Drawing.Size(100, 21)
        Me.T31.TabIndex = 4
        '
        'T30
        '
        Me.T30.Name = "T30"
        Me.T30.Size = New System.Drawing.Size(100, 21)
        Me.T30.TabIndex = 5
        '
        'T29
        '
        Me.T29.Name = "T29"
        Me.T29.Size = New System.Drawing.Size(100, 21)
        Me.T29.TabIndex = 6
        '
        'T28
        '
        Me.T28.Name = "T28"
        Me.T28.Size = New System.Drawing.Size(100, 21)
        Me.T28.TabIndex = 7
        '
        'T24
        '
        Me.T24.Name = "T24"
        Me.T24.Size = New System.Drawing.Size(100, 21)
        Me.T24.TabIndex = 8
        '
        'Label38
        '
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(150, 20)
        Me.Label38.TabIndex = 9
        Me.Label38.Text = "Parameter 23"
        Me.Label38.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label39
        '
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(150, 20)
        Me.Label39.TabIndex = 10
        Me.Label39.Text = "Parameter 24"
        Me.Label39.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label40
        '
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(150, 20)
        Me.Label40.TabIndex = 11
        Me.Label40.Text = "Parameter 28"
        Me.Label40.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label41
        '
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(150, 20)
        Me.Label41.TabIndex = 12
        Me.Label41.Text = "Parameter 29"
        Me.Label41.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label42
        '
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(150, 20)
        Me.Label42.TabIndex = 13
        Me.Label42.Text = "Parameter 30"
        Me.Label42.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label43
        '
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(150, 20)
        Me.Label43.TabIndex = 14
        Me.Label43.Text = "Parameter 31"
        Me.Label43.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label44
        '
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(150, 20)
        Me.Label44.TabIndex = 15
        Me.Label44.Text = "Parameter 32"
        Me.Label44.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label45
        '
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(150, 20)
        Me.Label45.TabIndex = 16
        Me.Label45.Text = "Parameter 33"
        Me.Label45.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label46
        '
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(150, 20)
        Me.Label46.TabIndex = 17
        Me.Label46.Text = "Parameter 34"
        Me.Label46.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label47
        '
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(150, 20)
        Me.Label47.TabIndex = 18
        Me.Label47.Text = "Parameter 35"
        Me.Label47.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'T23
        '
        Me.T23.Name = "T23"
        Me.T23.Size = New System.Drawing.Size(100, 21)
        Me.T23.TabIndex = 19
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.GroupBox31)
        Me.TabPage7.Controls.Add(Me.GroupBox29)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.TabIndex = 4
        Me.TabPage7.Text = "Flow Limits"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.GroupBox30)
        Me.GroupBox29.Location = New System.Drawing.Point(358, 6)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(190, 76)
        Me.GroupBox29.TabIndex = 0
        Me.GroupBox29.Text = ""
        Me.GroupBox29.TabStop = False
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.R2_6)
        Me.GroupBox31.Controls.Add(Me.R2_6_2)
        Me.GroupBox31.Controls.Add(Me.R2_6_1)
        Me.GroupBox31.Controls.Add(Me.R2_6_3)
        Me.GroupBox31.Controls.Add(Me.Label75)
        Me.GroupBox31.Controls.Add(Me.T55)
        Me.GroupBox31.Controls.Add(Me.Label71)
        Me.GroupBox31.Controls.Add(Me.Label76)
        Me.GroupBox31.Controls.Add(Me.T56)
        Me.GroupBox31.Controls.Add(Me.Label73)
        Me.GroupBox31.Controls.Add(Me.Label77)
        Me.GroupBox31.Controls.Add(Me.T90)
        Me.GroupBox31.Controls.Add(Me.Label74)
        Me.GroupBox31.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(344, 129)
        Me.GroupBox31.TabIndex = 1
        Me.GroupBox31.Text = "Configuration Bits 6-5"
        Me.GroupBox31.TabStop = False
        '
        'R2_6_3
        '
        Me.R2_6_3.Location = New System.Drawing.Point(236, 20)
        Me.R2_6_3.Name = "R2_6_3"
        Me.R2_6_3.Size = New System.Drawing.Size(70, 20)
        Me.R2_6_3.TabIndex = 0
        Me.R2_6_3.Text = "11"
        '
        'R2_6_1
        '
        Me.R2_6_1.Location = New System.Drawing.Point(160, 20)
        Me.R2_6_1.Name = "R2_6_1"
        Me.R2_6_1.Size = New System.Drawing.Size(70, 20)
        Me.R2_6_1.TabIndex = 1
        Me.R2_6_1.Text = "10"
        '
        'R2_6_2
        '
        Me.R2_6_2.Location = New System.Drawing.Point(84, 20)
        Me.R2_6_2.Name = "R2_6_2"
        Me.R2_6_2.Size = New System.Drawing.Size(70, 20)
        Me.R2_6_2.TabIndex = 2
        Me.R2_6_2.Text = "01"
        '
        'R2_6
        '
        Me.R2_6.Location = New System.Drawing.Point(8, 20)
        Me.R2_6.Name = "R2_6"
        Me.R2_6.Size = New System.Drawing.Size(70, 20)
        Me.R2_6.TabIndex = 3
        Me.R2_6.Text = "00"
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(270, 46)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(60, 20)
        Me.Label71.TabIndex = 4
        Me.Label71.Text = "MCF/Day"
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(270, 73)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(60, 20)
        Me.Label73.TabIndex = 5
        Me.Label73.Text = "MCF/Day"
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(270, 100)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(60, 20)
        Me.Label74.TabIndex = 6
        Me.Label74.Text = "MCF/Day"
        '
        'T90
        '
        Me.T90.Location = New System.Drawing.Point(164, 100)
        Me.T90.Name = "T90"
        Me.T90.Size = New System.Drawing.Size(100, 21)
        Me.T90.TabIndex = 7
        '
        'T56
        '
        Me.T56.Location = New System.Drawing.Point(164, 73)
        Me.T56.Name = "T56"
        Me.T56.Size = New System.Drawing.Size(100, 21)
        Me.T56.TabIndex = 8
        '
        'T55
        '
        Me.T55.Location = New System.Drawing.Point(164, 46)
        Me.T55.Name = "T55"
        Me.T55.Size = New System.Drawing.Size(100, 21)
        Me.T55.TabIndex = 9
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(8, 46)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(150, 20)
        Me.Label75.TabIndex = 10
        Me.Label75.Text = "Parameter 55"
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(8, 73)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(150, 20)
        Me.Label76.TabIndex = 11
        Me.Label76.Text = "Parameter 56"
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(8, 100)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(150, 20)
        Me.Label77.TabIndex = 12
        Me.Label77.Text = "Parameter 90"
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.R86_1_0)
        Me.GroupBox30.Controls.Add(Me.R86_1_1)
        Me.GroupBox30.Location = New System.Drawing.Point(8, 20)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox30.TabIndex = 0
        Me.GroupBox30.Text = "Parameter 86 Bit 1"
        Me.GroupBox30.TabStop = False
        '
        'R86_1_1
        '
        Me.R86_1_1.Location = New System.Drawing.Point(84, 20)
        Me.R86_1_1.Name = "R86_1_1"
        Me.R86_1_1.Size = New System.Drawing.Size(70, 20)
        Me.R86_1_1.TabIndex = 0
        Me.R86_1_1.Text = "On"
        '
        'R86_1_0
        '
        Me.R86_1_0.Location = New System.Drawing.Point(8, 20)
        Me.R86_1_0.Name = "R86_1_0"
        Me.R86_1_0.Size = New System.Drawing.Size(70, 20)
        Me.R86_1_0.TabIndex = 1
        Me.R86_1_0.Text = "Off"
        '
        'Prg1
        '
        Me.Prg1.Location = New System.Drawing.Point(8, 51)
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(300, 18)
        Me.Prg1.TabIndex = 6
        Me.Prg1.Visible = False
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.Label5)
        Me.GroupBox25.Controls.Add(Me.T2_15)
        Me.GroupBox25.Controls.Add(Me.Label10)
        Me.GroupBox25.Controls.Add(Me.T10_15)
        Me.GroupBox25.Location = New System.Drawing.Point(8, 169)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(278, 76)
        Me.GroupBox25.TabIndex = 7
        Me.GroupBox25.Text = "System Values"
        Me.GroupBox25.TabStop = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "System Value 2"
        '
        'T2_15
        '
        Me.T2_15.Location = New System.Drawing.Point(164, 20)
        Me.T2_15.Name = "T2_15"
        Me.T2_15.Size = New System.Drawing.Size(100, 21)
        Me.T2_15.TabIndex = 1
        '
        'T10_15
        '
        Me.T10_15.Location = New System.Drawing.Point(164, 47)
        Me.T10_15.Name = "T10_15"
        Me.T10_15.Size = New System.Drawing.Size(100, 21)
        Me.T10_15.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 47)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "System Value 10"
        '
        'frmMeterSetUp
        '
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox24)
        Me.ClientSize = New System.Drawing.Size(821, 749)
        Me.Name = "frmMeterSetUp"
        Me.Text = "Meter Setup"
        InitializeComponentPart2()
        Me.GroupBox9.Location = New System.Drawing.Point(203, 196)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControlEX1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Label90.Size = New System.Drawing.Size(21, 13)
        Label90.StatBar = Nothing
        Label90.StatText = Nothing
        Label90.TabIndex = 29
        Label90.Text = "11"
        Label89.AutoSize = True
        Label89.BackColor = System.Drawing.Color.Transparent
        Label89.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label89.ForeColor = System.Drawing.Color.Black
        Label89.Location = New System.Drawing.Point(6, 346)
        Label89.Name = "Label89"
        Label89.Size = New System.Drawing.Size(21, 13)
        Label89.StatBar = Nothing
        Label89.StatText = Nothing
        Label89.TabIndex = 28
        Label89.Text = "10"
        Label88.AutoSize = True
        Label88.BackColor = System.Drawing.Color.Transparent
        Label88.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label88.ForeColor = System.Drawing.Color.Black
        Label88.Location = New System.Drawing.Point(6, 320)
        Label88.Name = "Label88"
        Label88.Size = New System.Drawing.Size(14, 13)
        Label88.StatBar = Nothing
        Label88.StatText = Nothing
        Label88.TabIndex = 27
        Label88.Text = "9"
        Label87.AutoSize = True
        Label87.BackColor = System.Drawing.Color.Transparent
        Label87.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label87.ForeColor = System.Drawing.Color.Black
        Label87.Location = New System.Drawing.Point(6, 293)
        Label87.Name = "Label87"
        Label87.Size = New System.Drawing.Size(14, 13)
        Label87.StatBar = Nothing
        Label87.StatText = Nothing
        Label87.TabIndex = 26
        Label87.Text = "8"
        Label86.AutoSize = True
        Label86.BackColor = System.Drawing.Color.Transparent
        Label86.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label86.ForeColor = System.Drawing.Color.Black
        Label86.Location = New System.Drawing.Point(6, 267)
        Label86.Name = "Label86"
        Label86.Size = New System.Drawing.Size(14, 13)
        Label86.StatBar = Nothing
        Label86.StatText = Nothing
        Label86.TabIndex = 25
        Label86.Text = "7"
        Label85.AutoSize = True
        Label85.BackColor = System.Drawing.Color.Transparent
        Label85.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label85.ForeColor = System.Drawing.Color.Black
        Label85.Location = New System.Drawing.Point(6, 241)
        Label85.Name = "Label85"
        Label85.Size = New System.Drawing.Size(14, 13)
        Label85.StatBar = Nothing
        Label85.StatText = Nothing
        Label85.TabIndex = 24
        Label85.Text = "6"
        Label84.AutoSize = True
        Label84.BackColor = System.Drawing.Color.Transparent
        Label84.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label84.ForeColor = System.Drawing.Color.Black
        Label84.Location = New System.Drawing.Point(6, 213)
        Label84.Name = "Label84"
        Label84.Size = New System.Drawing.Size(14, 13)
        Label84.StatBar = Nothing
        Label84.StatText = Nothing
        Label84.TabIndex = 23
        Label84.Text = "5"
        Label83.AutoSize = True
        Label83.BackColor = System.Drawing.Color.Transparent
        Label83.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label83.ForeColor = System.Drawing.Color.Black
        Label83.Location = New System.Drawing.Point(6, 187)
        Label83.Name = "Label83"
        Label83.Size = New System.Drawing.Size(14, 13)
        Label83.StatBar = Nothing
        Label83.StatText = Nothing
        Label83.TabIndex = 22
        Label83.Text = "4"
        Label82.AutoSize = True
        Label82.BackColor = System.Drawing.Color.Transparent
        Label82.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label82.ForeColor = System.Drawing.Color.Black
        Label82.Location = New System.Drawing.Point(6, 160)
        Label82.Name = "Label82"
        Label82.Size = New System.Drawing.Size(14, 13)
        Label82.StatBar = Nothing
        Label82.StatText = Nothing
        Label82.TabIndex = 21
        Label82.Text = "3"
        Label81.AutoSize = True
        Label81.BackColor = System.Drawing.Color.Transparent
        Label81.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label81.ForeColor = System.Drawing.Color.Black
        Label81.Location = New System.Drawing.Point(6, 134)
        Label81.Name = "Label81"
        Label81.Size = New System.Drawing.Size(14, 13)
        Label81.StatBar = Nothing
        Label81.StatText = Nothing
        Label81.TabIndex = 20
        Label81.Text = "2"
        Label80.AutoSize = True
        Label80.BackColor = System.Drawing.Color.Transparent
        Label80.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label80.ForeColor = System.Drawing.Color.Black
        Label80.Location = New System.Drawing.Point(6, 108)
        Label80.Name = "Label80"
        Label80.Size = New System.Drawing.Size(14, 13)
        Label80.StatBar = Nothing
        Label80.StatText = Nothing
        Label80.TabIndex = 19
        Label80.Text = "1"
        Label79.AutoSize = True
        Label79.BackColor = System.Drawing.Color.Transparent
        Label79.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label79.ForeColor = System.Drawing.Color.Black
        Label79.Location = New System.Drawing.Point(102, 86)
        Label79.Name = "Label79"
        Label79.Size = New System.Drawing.Size(55, 13)
        Label79.StatBar = Nothing
        Label79.StatText = Nothing
        Label79.TabIndex = 18
        Label79.Text = "EU Value"
        Label78.AutoSize = True
        Label78.BackColor = System.Drawing.Color.Transparent
        Label78.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label78.ForeColor = System.Drawing.Color.Black
        Label78.Location = New System.Drawing.Point(37, 86)
        Label78.Name = "Label78"
        Label78.Size = New System.Drawing.Size(53, 13)
        Label78.StatBar = Nothing
        Label78.StatText = Nothing
        Label78.TabIndex = 17
        Label78.Text = "K Factor"
        TableLayoutPanel3.ColumnCount = 2
        TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 68.0!))
        TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 81.0!))
        TableLayoutPanel3.Controls.Add(Me.T77, 0, 11)
        TableLayoutPanel3.Controls.Add(Me.T84, 1, 11)
        TableLayoutPanel3.Controls.Add(Me.T61, 0, 0)
        TableLayoutPanel3.Controls.Add(Me.T66, 1, 0)
        TableLayoutPanel3.Controls.Add(Me.T62, 0, 1)
        TableLayoutPanel3.Controls.Add(Me.T67, 1, 1)
        TableLayoutPanel3.Controls.Add(Me.T63, 0, 2)
        TableLayoutPanel3.Controls.Add(Me.T68, 1, 2)
        TableLayoutPanel3.Controls.Add(Me.T64, 0, 3)
        TableLayoutPanel3.Controls.Add(Me.T69, 1, 3)
        TableLayoutPanel3.Controls.Add(Me.T65, 0, 4)
        TableLayoutPanel3.Controls.Add(Me.T70, 1, 4)
        TableLayoutPanel3.Controls.Add(Me.T71, 0, 5)
        TableLayoutPanel3.Controls.Add(Me.T78, 1, 5)
        TableLayoutPanel3.Controls.Add(Me.T72, 0, 6)
        TableLayoutPanel3.Controls.Add(Me.T79, 1, 6)
        TableLayoutPanel3.Controls.Add(Me.T73, 0, 7)
        TableLayoutPanel3.Controls.Add(Me.T80, 1, 7)
        TableLayoutPanel3.Controls.Add(Me.T74, 0, 8)
        TableLayoutPanel3.Controls.Add(Me.T81, 1, 8)
        TableLayoutPanel3.Controls.Add(Me.T75, 0, 9)
        TableLayoutPanel3.Controls.Add(Me.T82, 1, 9)
        TableLayoutPanel3.Controls.Add(Me.T76, 0, 10)
        TableLayoutPanel3.Controls.Add(Me.T83, 1, 10)
        TableLayoutPanel3.Location = New System.Drawing.Point(26, 102)
        TableLayoutPanel3.Name = "TableLayoutPanel3"
        TableLayoutPanel3.RowCount = 12
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        TableLayoutPanel3.Size = New System.Drawing.Size(143, 319)
        TableLayoutPanel3.TabIndex = 16
        T77.Alpha = False
        T77.BackColor = System.Drawing.Color.White
        T77.BillingUse = True
        T77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T77.CheckField = Nothing
        T77.CheckField1 = Nothing
        T77.DisableSpecialCharacter = False
        T77.ErrorMessage = Nothing
        T77.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T77.Location = New System.Drawing.Point(3, 294)
        T77.Name = "T77"
        T77.ProperValue = True
        T77.Required = False
        T77.Size = New System.Drawing.Size(61, 21)
        T77.StatBar = Nothing
        T77.StatText = Nothing
        T77.TabIndex = 34
        T77.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T77.ValidationExpression = ""
        T84.Alpha = False
        T84.BackColor = System.Drawing.Color.White
        T84.BillingUse = True
        T84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T84.CheckField = Nothing
        T84.CheckField1 = Nothing
        T84.DisableSpecialCharacter = False
        T84.ErrorMessage = Nothing
        T84.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T84.Location = New System.Drawing.Point(71, 294)
        T84.Name = "T84"
        T84.ProperValue = True
        T84.Required = False
        T84.Size = New System.Drawing.Size(61, 21)
        T84.StatBar = Nothing
        T84.StatText = Nothing
        T84.TabIndex = 33
        T84.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T84.ValidationExpression = ""
        T61.Alpha = False
        T61.BackColor = System.Drawing.Color.White
        T61.BillingUse = True
        T61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T61.CheckField = Nothing
        T61.CheckField1 = Nothing
        T61.DisableSpecialCharacter = False
        T61.ErrorMessage = Nothing
        T61.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T61.Location = New System.Drawing.Point(3, 3)
        T61.Name = "T61"
        T61.ProperValue = True
        T61.Required = False
        T61.Size = New System.Drawing.Size(61, 21)
        T61.StatBar = Nothing
        T61.StatText = Nothing
        T61.TabIndex = 11
        T61.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T61.ValidationExpression = ""
        T66.Alpha = False
        T66.BackColor = System.Drawing.Color.White
        T66.BillingUse = True
        T66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T66.CheckField = Nothing
        T66.CheckField1 = Nothing
        T66.DisableSpecialCharacter = False
        T66.ErrorMessage = Nothing
        T66.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T66.Location = New System.Drawing.Point(71, 3)
        T66.Name = "T66"
        T66.ProperValue = True
        T66.Required = False
        T66.Size = New System.Drawing.Size(61, 21)
        T66.StatBar = Nothing
        T66.StatText = Nothing
        T66.TabIndex = 12
        T66.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T66.ValidationExpression = ""
        T62.Alpha = False
        T62.BackColor = System.Drawing.Color.White
        T62.BillingUse = True
        T62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T62.CheckField = Nothing
        T62.CheckField1 = Nothing
        T62.DisableSpecialCharacter = False
        T62.ErrorMessage = Nothing
        T62.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T62.Location = New System.Drawing.Point(3, 30)
        T62.Name = "T62"
        T62.ProperValue = True
        T62.Required = False
        T62.Size = New System.Drawing.Size(61, 21)
        T62.StatBar = Nothing
        T62.StatText = Nothing
        T62.TabIndex = 13
        T62.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T62.ValidationExpression = ""
        T67.Alpha = False
        T67.BackColor = System.Drawing.Color.White
        T67.BillingUse = True
        T67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T67.CheckField = Nothing
        T67.CheckField1 = Nothing
        T67.DisableSpecialCharacter = False
        T67.ErrorMessage = Nothing
        T67.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T67.Location = New System.Drawing.Point(71, 30)
        T67.Name = "T67"
        T67.ProperValue = True
        T67.Required = False
        T67.Size = New System.Drawing.Size(61, 21)
        T67.StatBar = Nothing
        T67.StatText = Nothing
        T67.TabIndex = 14
        T67.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T67.ValidationExpression = ""
        T63.Alpha = False
        T63.BackColor = System.Drawing.Color.White
        T63.BillingUse = True
        T63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T63.CheckField = Nothing
        T63.CheckField1 = Nothing
        T63.DisableSpecialCharacter = False
        T63.ErrorMessage = Nothing
        T63.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T63.Location = New System.Drawing.Point(3, 56)
        T63.Name = "T63"
        T63.ProperValue = True
        T63.Required = False
        T63.Size = New System.Drawing.Size(61, 21)
        T63.StatBar = Nothing
        T63.StatText = Nothing
        T63.TabIndex = 15
        T63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T63.ValidationExpression = ""
        T68.Alpha = False
        T68.BackColor = System.Drawing.Color.White
        T68.BillingUse = True
        T68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T68.CheckField = Nothing
        T68.CheckField1 = Nothing
        T68.DisableSpecialCharacter = False
        T68.ErrorMessage = Nothing
        T68.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T68.Location = New System.Drawing.Point(71, 56)
        T68.Name = "T68"
        T68.ProperValue = True
        T68.Required = False
        T68.Size = New System.Drawing.Size(61, 21)
        T68.StatBar = Nothing
        T68.StatText = Nothing
        T68.TabIndex = 16
        T68.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T68.ValidationExpression = ""
        T64.Alpha = False
        T64.BackColor = System.Drawing.Color.White
        T64.BillingUse = True
        T64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T64.CheckField = Nothing
        T64.CheckField1 = Nothing
        T64.DisableSpecialCharacter = False
        T64.ErrorMessage = Nothing
        T64.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T64.Location = New System.Drawing.Point(3, 83)
        T64.Name = "T64"
        T64.ProperValue = True
        T64.Required = False
        T64.Size = New System.Drawing.Size(61, 21)
        T64.StatBar = Nothing
        T64.StatText = Nothing
        T64.TabIndex = 17
        T64.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T64.ValidationExpression = ""
        T69.Alpha = False
        T69.BackColor = System.Drawing.Color.White
        T69.BillingUse = True
        T69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T69.CheckField = Nothing
        T69.CheckField1 = Nothing
        T69.DisableSpecialCharacter = False
        T69.ErrorMessage = Nothing
        T69.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T69.Location = New System.Drawing.Point(71, 83)
        T69.Name = "T69"
        T69.ProperValue = True
        T69.Required = False
        T69.Size = New System.Drawing.Size(61, 21)
        T69.StatBar = Nothing
        T69.StatText = Nothing
        T69.TabIndex = 18
        T69.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T69.ValidationExpression = ""
        T65.Alpha = False
        T65.BackColor = System.Drawing.Color.White
        T65.BillingUse = True
        T65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T65.CheckField = Nothing
        T65.CheckField1 = Nothing
        T65.DisableSpecialCharacter = False
        T65.ErrorMessage = Nothing
        T65.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T65.Location = New System.Drawing.Point(3, 109)
        T65.Name = "T65"
        T65.ProperValue = True
        T65.Required = False
        T65.Size = New System.Drawing.Size(61, 21)
        T65.StatBar = Nothing
        T65.StatText = Nothing
        T65.TabIndex = 19
        T65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T65.ValidationExpression = ""
        T70.Alpha = False
        T70.BackColor = System.Drawing.Color.White
        T70.BillingUse = True
        T70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T70.CheckField = Nothing
        T70.CheckField1 = Nothing
        T70.DisableSpecialCharacter = False
        T70.ErrorMessage = Nothing
        T70.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T70.Location = New System.Drawing.Point(71, 109)
        T70.Name = "T70"
        T70.ProperValue = True
        T70.Required = False
        T70.Size = New System.Drawing.Size(61, 21)
        T70.StatBar = Nothing
        T70.StatText = Nothing
        T70.TabIndex = 20
        T70.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T70.ValidationExpression = ""
        T71.Alpha = False
        T71.BackColor = System.Drawing.Color.White
        T71.BillingUse = True
        T71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T71.CheckField = Nothing
        T71.CheckField1 = Nothing
        T71.DisableSpecialCharacter = False
        T71.ErrorMessage = Nothing
        T71.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T71.Location = New System.Drawing.Point(3, 137)
        T71.Name = "T71"
        T71.ProperValue = True
        T71.Required = False
        T71.Size = New System.Drawing.Size(61, 21)
        T71.StatBar = Nothing
        T71.StatText = Nothing
        T71.TabIndex = 21
        T71.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T71.ValidationExpression = ""
        T78.Alpha = False
        T78.BackColor = System.Drawing.Color.White
        T78.BillingUse = True
        T78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T78.CheckField = Nothing
        T78.CheckField1 = Nothing
        T78.DisableSpecialCharacter = False
        T78.ErrorMessage = Nothing
        T78.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T78.Location = New System.Drawing.Point(71, 137)
        T78.Name = "T78"
        T78.ProperValue = True
        T78.Required = False
        T78.Size = New System.Drawing.Size(61, 21)
        T78.StatBar = Nothing
        T78.StatText = Nothing
        T78.TabIndex = 22
        T78.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T78.ValidationExpression = ""
        T72.Alpha = False
        T72.BackColor = System.Drawing.Color.White
        T72.BillingUse = True
        T72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T72.CheckField = Nothing
        T72.CheckField1 = Nothing
        T72.DisableSpecialCharacter = False
        T72.ErrorMessage = Nothing
        T72.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T72.Location = New System.Drawing.Point(3, 163)
        T72.Name = "T72"
        T72.ProperValue = True
        T72.Required = False
        T72.Size = New System.Drawing.Size(61, 21)
        T72.StatBar = Nothing
        T72.StatText = Nothing
        T72.TabIndex = 23
        T72.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T72.ValidationExpression = ""
        T79.Alpha = False
        T79.BackColor = System.Drawing.Color.White
        T79.BillingUse = True
        T79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T79.CheckField = Nothing
        T79.CheckField1 = Nothing
        T79.DisableSpecialCharacter = False
        T79.ErrorMessage = Nothing
        T79.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T79.Location = New System.Drawing.Point(71, 163)
        T79.Name = "T79"
        T79.ProperValue = True
        T79.Required = False
        T79.Size = New System.Drawing.Size(61, 21)
        T79.StatBar = Nothing
        T79.StatText = Nothing
        T79.TabIndex = 24
        T79.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T79.ValidationExpression = ""
        T73.Alpha = False
        T73.BackColor = System.Drawing.Color.White
        T73.BillingUse = True
        T73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T73.CheckField = Nothing
        T73.CheckField1 = Nothing
        T73.DisableSpecialCharacter = False
        T73.ErrorMessage = Nothing
        T73.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T73.Location = New System.Drawing.Point(3, 189)
        T73.Name = "T73"
        T73.ProperValue = True
        T73.Required = False
        T73.Size = New System.Drawing.Size(61, 21)
        T73.StatBar = Nothing
        T73.StatText = Nothing
        T73.TabIndex = 25
        T73.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T73.ValidationExpression = ""
        T80.Alpha = False
        T80.BackColor = System.Drawing.Color.White
        T80.BillingUse = True
        T80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T80.CheckField = Nothing
        T80.CheckField1 = Nothing
        T80.DisableSpecialCharacter = False
        T80.ErrorMessage = Nothing
        T80.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T80.Location = New System.Drawing.Point(71, 189)
        T80.Name = "T80"
        T80.ProperValue = True
        T80.Required = False
        T80.Size = New System.Drawing.Size(61, 21)
        T80.StatBar = Nothing
        T80.StatText = Nothing
        T80.TabIndex = 26
        T80.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T80.ValidationExpression = ""
        T74.Alpha = False
        T74.BackColor = System.Drawing.Color.White
        T74.BillingUse = True
        T74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T74.CheckField = Nothing
        T74.CheckField1 = Nothing
        T74.DisableSpecialCharacter = False
        T74.ErrorMessage = Nothing
        T74.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T74.Location = New System.Drawing.Point(3, 216)
        T74.Name = "T74"
        T74.ProperValue = True
        T74.Required = False
        T74.Size = New System.Drawing.Size(61, 21)
        T74.StatBar = Nothing
        T74.StatText = Nothing
        T74.TabIndex = 27
        T74.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T74.ValidationExpression = ""
        T81.Alpha = False
        T81.BackColor = System.Drawing.Color.White
        T81.BillingUse = True
        T81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T81.CheckField = Nothing
        T81.CheckField1 = Nothing
        T81.DisableSpecialCharacter = False
        T81.ErrorMessage = Nothing
        T81.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T81.Location = New System.Drawing.Point(71, 216)
        T81.Name = "T81"
        T81.ProperValue = True
        T81.Required = False
        T81.Size = New System.Drawing.Size(61, 21)
        T81.StatBar = Nothing
        T81.StatText = Nothing
        T81.TabIndex = 28
        T81.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T81.ValidationExpression = ""
        T75.Alpha = False
        T75.BackColor = System.Drawing.Color.White
        T75.BillingUse = True
        T75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T75.CheckField = Nothing
        T75.CheckField1 = Nothing
        T75.DisableSpecialCharacter = False
        T75.ErrorMessage = Nothing
        T75.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T75.Location = New System.Drawing.Point(3, 242)
        T75.Name = "T75"
        T75.ProperValue = True
        T75.Required = False
        T75.Size = New System.Drawing.Size(61, 21)
        T75.StatBar = Nothing
        T75.StatText = Nothing
        T75.TabIndex = 29
        T75.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T75.ValidationExpression = ""
        T82.Alpha = False
        T82.BackColor = System.Drawing.Color.White
        T82.BillingUse = True
        T82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T82.CheckField = Nothing
        T82.CheckField1 = Nothing
        T82.DisableSpecialCharacter = False
        T82.ErrorMessage = Nothing
        T82.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T82.Location = New System.Drawing.Point(71, 242)
        T82.Name = "T82"
        T82.ProperValue = True
        T82.Required = False
        T82.Size = New System.Drawing.Size(61, 21)
        T82.StatBar = Nothing
        T82.StatText = Nothing
        T82.TabIndex = 30
        T82.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T82.ValidationExpression = ""
        T76.Alpha = False
        T76.BackColor = System.Drawing.Color.White
        T76.BillingUse = True
        T76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T76.CheckField = Nothing
        T76.CheckField1 = Nothing
        T76.DisableSpecialCharacter = False
        T76.ErrorMessage = Nothing
        T76.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T76.Location = New System.Drawing.Point(3, 268)
        T76.Name = "T76"
        T76.ProperValue = True
        T76.Required = False
        T76.Size = New System.Drawing.Size(61, 21)
        T76.StatBar = Nothing
        T76.StatText = Nothing
        T76.TabIndex = 31
        T76.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T76.ValidationExpression = ""
        T83.Alpha = False
        T83.BackColor = System.Drawing.Color.White
        T83.BillingUse = True
        T83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T83.CheckField = Nothing
        T83.CheckField1 = Nothing
        T83.DisableSpecialCharacter = False
        T83.ErrorMessage = Nothing
        T83.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T83.Location = New System.Drawing.Point(71, 268)
        T83.Name = "T83"
        T83.ProperValue = True
        T83.Required = False
        T83.Size = New System.Drawing.Size(61, 21)
        T83.StatBar = Nothing
        T83.StatText = Nothing
        T83.TabIndex = 32
        T83.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T83.ValidationExpression = ""
        btnTLP4.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        btnTLP4.Cursor = System.Windows.Forms.Cursors.Hand
        btnTLP4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnTLP4.ForeColor = System.Drawing.Color.Black
        btnTLP4.Location = New System.Drawing.Point(165, 53)
        btnTLP4.Name = "btnTLP4"
        btnTLP4.Size = New System.Drawing.Size(29, 20)
        btnTLP4.TabIndex = 15
        btnTLP4.Text = "..."
        btnTLP4.UseVisualStyleBackColor = True
        T59.Alpha = False
        T59.BackColor = System.Drawing.Color.White
        T59.BillingUse = True
        T59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T59.CheckField = Nothing
        T59.CheckField1 = Nothing
        T59.DisableSpecialCharacter = False
        T59.Enabled = False
        T59.ErrorMessage = Nothing
        T59.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T59.Location = New System.Drawing.Point(50, 55)
        T59.Name = "T59"
        T59.ProperValue = True
        T59.Required = False
        T59.Size = New System.Drawing.Size(109, 21)
        T59.StatBar = Nothing
        T59.StatText = Nothing
        T59.TabIndex = 14
        T59.ValidationExpression = ""
        Label15.AutoSize = True
        Label15.BackColor = System.Drawing.Color.Transparent
        Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label15.ForeColor = System.Drawing.Color.Black
        Label15.Location = New System.Drawing.Point(6, 61)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(38, 13)
        Label15.StatBar = Nothing
        Label15.StatText = Nothing
        Label15.TabIndex = 13
        Label15.Text = "Input"
        R3_7_0.AutoSize = True
        R3_7_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        R3_7_0.ForeColor = System.Drawing.Color.Black
        R3_7_0.Location = New System.Drawing.Point(84, 20)
        R3_7_0.Name = "R3_7_0"
        R3_7_0.Size = New System.Drawing.Size(73, 17)
        R3_7_0.StatBar = Nothing
        R3_7_0.StatText = Nothing
        R3_7_0.TabIndex = 1
        R3_7_0.TabStop = True
        R3_7_0.Text = "Disabled"
        R3_7_0.UseVisualStyleBackColor = True
        R3_7_1.AutoSize = True
        R3_7_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        R3_7_1.ForeColor = System.Drawing.Color.Black
        R3_7_1.Location = New System.Drawing.Point(9, 21)
        R3_7_1.Name = "R3_7_1"
        R3_7_1.Size = New System.Drawing.Size(69, 17)
        R3_7_1.StatBar = Nothing
        R3_7_1.StatText = Nothing
        R3_7_1.TabIndex = 0
        R3_7_1.TabStop = True
        R3_7_1.Text = "Enabled"
        R3_7_1.UseVisualStyleBackColor = True
        GroupBox9.BackColor = System.Drawing.Color.Transparent
        GroupBox9.Controls.Add(Me.Label23)
        GroupBox9.Controls.Add(Me.Label22)
        GroupBox9.Controls.Add(Me.btnTLP3)
        GroupBox9.Controls.Add(Me.T44_1)
        GroupBox9.Controls.Add(Me.T45)
        GroupBox9.Controls.Add(Me.T47)
        GroupBox9.Controls.Add(Me.Label16)
        GroupBox9.Controls.Add(Me.Label17)
        GroupBox9.Controls.Add(Me.Label21)
        GroupBox9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox9.ForeColor = System.Drawing.Color.Navy
        GroupBox9.Location = New System.Drawing.Point(105, 241)
        GroupBox9.Name = "GroupBox9"
        GroupBox9.Size = New System.Drawing.Size(284, 103)
        GroupBox9.StatBar = Nothing
        GroupBox9.StatText = Nothing
        GroupBox9.TabIndex = 3
        GroupBox9.TabStop = False
        GroupBox9.Text = "Stacked DP"
        Label23.AutoSize = True
        Label23.BackColor = System.Drawing.Color.Transparent
        Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label23.ForeColor = System.Drawing.Color.Black
        Label23.Location = New System.Drawing.Point(232, 78)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(45, 13)
        Label23.StatBar = Nothing
        Label23.StatText = Nothing
        Label23.TabIndex = 16
        Label23.Text = "In H2O"
        Label22.AutoSize = True
        Label22.BackColor = System.Drawing.Color.Transparent
        Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.ForeColor = System.Drawing.Color.Black
        Label22.Location = New System.Drawing.Point(232, 52)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(45, 13)
        Label22.StatBar = Nothing
        Label22.StatText = Nothing
        Label22.TabIndex = 15
        Label22.Text = "In H2O"
        btnTLP3.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        btnTLP3.Cursor = System.Windows.Forms.Cursors.Hand
        btnTLP3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnTLP3.ForeColor = System.Drawing.Color.Black
        btnTLP3.Location = New System.Drawing.Point(232, 21)
        btnTLP3.Name = "btnTLP3"
        btnTLP3.Size = New System.Drawing.Size(29, 20)
        btnTLP3.TabIndex = 12
        btnTLP3.Text = "..."
        btnTLP3.UseVisualStyleBackColor = True
        T44_1.Alpha = False
        T44_1.BackColor = System.Drawing.Color.White
        T44_1.BillingUse = True
        T44_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T44_1.CheckField = Nothing
        T44_1.CheckField1 = Nothing
        T44_1.DisableSpecialCharacter = False
        T44_1.ErrorMessage = Nothing
        T44_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T44_1.Location = New System.Drawing.Point(117, 74)
        T44_1.Name = "T44_1"
        T44_1.ProperValue = True
        T44_1.Required = False
        T44_1.Size = New System.Drawing.Size(109, 21)
        T44_1.StatBar = Nothing
        T44_1.StatText = Nothing
        T44_1.TabIndex = 10
        T44_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T44_1.ValidationExpression = ""
        T45.Alpha = False
    End Sub

End Class
