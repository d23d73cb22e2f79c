Partial Class frmMeterValue103
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Textbox3 = New CommonControls.Textbox
        Me.Label5 = New CommonControls.Label
        Me.GroupBox4 = New CommonControls.GroupBox
        Me.Textbox4 = New CommonControls.Textbox
        Me.Label6 = New CommonControls.Label
        Me.Label7 = New CommonControls.Label
        Me.Label8 = New CommonControls.Label
        Me.Label9 = New CommonControls.Label
        Me.Label10 = New CommonControls.Label
        Me.Textbox5 = New CommonControls.Textbox
        Me.Textbox6 = New CommonControls.Textbox
        Me.Textbox7 = New CommonControls.Textbox
        Me.Label11 = New CommonControls.Label
        Me.Label12 = New CommonControls.Label
        Me.Label15 = New CommonControls.Label
        Me.GroupBox5 = New CommonControls.GroupBox
        Me.RadioButton7 = New CommonControls.RadioButton
        Me.RadioButton8 = New CommonControls.RadioButton
        Me.GroupBox6 = New CommonControls.GroupBox
        Me.RadioButton9 = New CommonControls.RadioButton
        Me.RadioButton10 = New CommonControls.RadioButton
        Me.GroupBox8 = New CommonControls.GroupBox
        Me.RadioButton11 = New CommonControls.RadioButton
        Me.RadioButton12 = New CommonControls.RadioButton
        Me.Textbox8 = New CommonControls.Textbox
        Me.Label16 = New CommonControls.Label
        Me.btnApply = New CommonControls.Button
        Me.btnClose = New CommonControls.Button
        Me.btnUpdate = New CommonControls.Button
        Me.GroupBox3 = New CommonControls.GroupBox
        Me.Panel1 = New CommonControls.Panel
        Me.TabControlEX1 = New CommonControls.TabControlEX
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox27 = New CommonControls.GroupBox
        Me.R2_4_0 = New CommonControls.RadioButton
        Me.R2_4_1 = New CommonControls.RadioButton
        Me.GroupBox32 = New CommonControls.GroupBox
        Me.T60 = New CommonControls.Textbox
        Me.Label92 = New CommonControls.Label
        Me.Label84 = New CommonControls.Label
        Me.Label83 = New CommonControls.Label
        Me.Label82 = New CommonControls.Label
        Me.Label81 = New CommonControls.Label
        Me.Label80 = New CommonControls.Label
        Me.Label79 = New CommonControls.Label
        Me.Label78 = New CommonControls.Label
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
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
        Me.btnTLP4 = New CommonControls.Button
        Me.T59 = New CommonControls.Textbox
        Me.Label17 = New CommonControls.Label
        Me.R3_7_0 = New CommonControls.RadioButton
        Me.R3_7_1 = New CommonControls.RadioButton
        Me.T54 = New CommonControls.Textbox
        Me.Label4 = New CommonControls.Label
        Me.GroupBox2 = New CommonControls.GroupBox
        Me.R2_1_1_ = New CommonControls.RadioButton
        Me.R2_1_0_ = New CommonControls.RadioButton
        Me.R3_5_0 = New CommonControls.RadioButton
        Me.GroupBox20 = New CommonControls.GroupBox
        Me.T16 = New CommonControls.Textbox
        Me.R4_1_1 = New CommonControls.RadioButton
        Me.R4_1_0 = New CommonControls.RadioButton
        Me.GroupBox22 = New CommonControls.GroupBox
        Me.R4_7_1 = New CommonControls.RadioButton
        Me.R4_7_0 = New CommonControls.RadioButton
        Me.GroupBox19 = New CommonControls.GroupBox
        Me.R3_4_1 = New CommonControls.RadioButton
        Me.R3_3_1 = New CommonControls.RadioButton
        Me.R3_3_0 = New CommonControls.RadioButton
        Me.GroupBox18 = New CommonControls.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.R4_6_1 = New CommonControls.RadioButton
        Me.R4_6_0 = New CommonControls.RadioButton
        Me.T17 = New CommonControls.Textbox
        Me.R4_4_1 = New CommonControls.RadioButton
        Me.R4_4_0 = New CommonControls.RadioButton
        Me.Label59 = New CommonControls.Label
        Me.txtTotal = New CommonControls.Textbox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.T35 = New CommonControls.Textbox
        Me.T34 = New CommonControls.Textbox
        Me.T33 = New CommonControls.Textbox
        Me.T32 = New CommonControls.Textbox
        Me.T31 = New CommonControls.Textbox
        Me.T30 = New CommonControls.Textbox
        Me.T29 = New CommonControls.Textbox
        Me.T28 = New CommonControls.Textbox
        Me.T24 = New CommonControls.Textbox
        Me.GroupBox1 = New CommonControls.GroupBox
        Me.R2_1_1 = New CommonControls.RadioButton
        Me.R2_1_0 = New CommonControls.RadioButton
        Me.T0 = New CommonControls.Textbox
        Me.Label1 = New CommonControls.Label
        Me.GroupBox7 = New CommonControls.GroupBox
        Me.T6 = New CommonControls.Textbox
        Me.Label3 = New CommonControls.Label
        Me.Label2 = New CommonControls.Label
        Me.Label13 = New CommonControls.Label
        Me.Label14 = New CommonControls.Label
        Me.lblFlowCutoff = New CommonControls.Label
        Me.T43 = New CommonControls.Textbox
        Me.T10 = New CommonControls.Textbox
        Me.T7 = New CommonControls.Textbox
        Me.Label18 = New CommonControls.Label
        Me.Label19 = New CommonControls.Label
        Me.Label20 = New CommonControls.Label
        Me.GroupBox33 = New CommonControls.GroupBox
        Me.Label93 = New CommonControls.Label
        Me.Label94 = New CommonControls.Label
        Me.T43_1 = New CommonControls.Textbox
        Me.T6_1 = New CommonControls.Textbox
        Me.Label95 = New CommonControls.Label
        Me.Label96 = New CommonControls.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox12 = New CommonControls.GroupBox
        Me.R57_3 = New CommonControls.RadioButton
        Me.R57_1 = New CommonControls.RadioButton
        Me.GroupBox9 = New CommonControls.GroupBox
        Me.Label23 = New CommonControls.Label
        Me.Label22 = New CommonControls.Label
        Me.btnTLP3 = New CommonControls.Button
        Me.T44 = New CommonControls.Textbox
        Me.T45 = New CommonControls.Textbox
        Me.T47 = New CommonControls.Textbox
        Me.Label21 = New CommonControls.Label
        Me.Label24 = New CommonControls.Label
        Me.Label25 = New CommonControls.Label
        Me.GroupBox10 = New CommonControls.GroupBox
        Me.R46_1 = New CommonControls.RadioButton
        Me.R46_0 = New CommonControls.RadioButton
        Me.GroupBox11 = New CommonControls.GroupBox
        Me.Label26 = New CommonControls.Label
        Me.Label27 = New CommonControls.Label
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
        Me.Label28 = New CommonControls.Label
        Me.Label29 = New CommonControls.Label
        Me.Label30 = New CommonControls.Label
        Me.Label31 = New CommonControls.Label
        Me.lblDP = New CommonControls.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox21 = New CommonControls.GroupBox
        Me.R3_5_1 = New CommonControls.RadioButton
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
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.lblCp = New CommonControls.Label
        Me.T19 = New CommonControls.Textbox
        Me.T18 = New CommonControls.Textbox
        Me.lblHeat = New CommonControls.Label
        Me.lblViscosity = New CommonControls.Label
        Me.Label58 = New CommonControls.Label
        Me.Label60 = New CommonControls.Label
        Me.Label61 = New CommonControls.Label
        Me.Label62 = New CommonControls.Label
        Me.T21 = New CommonControls.Textbox
        Me.T20 = New CommonControls.Textbox
        Me.T14 = New CommonControls.Textbox
        Me.T13 = New CommonControls.Textbox
        Me.Label63 = New CommonControls.Label
        Me.Label64 = New CommonControls.Label
        Me.Label65 = New CommonControls.Label
        Me.Label66 = New CommonControls.Label
        Me.GroupBox16 = New CommonControls.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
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
        Me.GroupBox23 = New CommonControls.GroupBox
        Me.Label32 = New CommonControls.Label
        Me.R9_2 = New CommonControls.RadioButton
        Me.Label33 = New CommonControls.Label
        Me.T8 = New CommonControls.Textbox
        Me.R9_1 = New CommonControls.RadioButton
        Me.R9_0 = New CommonControls.RadioButton
        Me.GroupBox24 = New CommonControls.GroupBox
        Me.Label34 = New CommonControls.Label
        Me.R12_2 = New CommonControls.RadioButton
        Me.Label35 = New CommonControls.Label
        Me.T11 = New CommonControls.Textbox
        Me.R12_1 = New CommonControls.RadioButton
        Me.R12_0 = New CommonControls.RadioButton
        Me.GroupBox25 = New CommonControls.GroupBox
        Me.Label36 = New CommonControls.Label
        Me.T22 = New CommonControls.Textbox
        Me.R4_5_1 = New CommonControls.RadioButton
        Me.R4_5_0 = New CommonControls.RadioButton
        Me.GroupBox26 = New CommonControls.GroupBox
        Me.Label37 = New CommonControls.Label
        Me.T15 = New CommonControls.Textbox
        Me.R3_2_1 = New CommonControls.RadioButton
        Me.R3_2_0 = New CommonControls.RadioButton
        Me.GroupBox17 = New CommonControls.GroupBox
        Me.R3_1_0 = New CommonControls.RadioButton
        Me.R3_1_1 = New CommonControls.RadioButton
        Me.R3_0_0 = New CommonControls.RadioButton
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox13 = New CommonControls.GroupBox
        Me.Label77 = New CommonControls.Label
        Me.GroupBox31 = New CommonControls.GroupBox
        Me.R2_6_3 = New CommonControls.RadioButton
        Me.R2_6_1 = New CommonControls.RadioButton
        Me.R2_6_2 = New CommonControls.RadioButton
        Me.R2_6 = New CommonControls.RadioButton
        Me.Label76 = New CommonControls.Label
        Me.Label73 = New CommonControls.Label
        Me.T55 = New CommonControls.Textbox
        Me.Label74 = New CommonControls.Label
        Me.T56 = New CommonControls.Textbox
        Me.Prg1 = New System.Windows.Forms.ProgressBar
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControlEX1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.SuspendLayout()
        '
        'Textbox3
        '
        Me.Textbox3.Location = New System.Drawing.Point(164, 20)
        Me.Textbox3.Name = "Textbox3"
        Me.Textbox3.Size = New System.Drawing.Size(100, 21)
        Me.Textbox3.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Textbox3)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Textbox4)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Textbox5)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Textbox6)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Textbox7)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Textbox8)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.GroupBox5)
        Me.GroupBox4.Controls.Add(Me.GroupBox6)
        Me.GroupBox4.Controls.Add(Me.GroupBox8)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(811, 342)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.Text = ""
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Visible = False
        '
        'Textbox4
        '
        Me.Textbox4.Location = New System.Drawing.Point(164, 47)
        Me.Textbox4.Name = "Textbox4"
        Me.Textbox4.Size = New System.Drawing.Size(100, 21)
        Me.Textbox4.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 101)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 128)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 155)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = ""
        '
        'Textbox5
        '
        Me.Textbox5.Location = New System.Drawing.Point(164, 74)
        Me.Textbox5.Name = "Textbox5"
        Me.Textbox5.Size = New System.Drawing.Size(100, 21)
        Me.Textbox5.TabIndex = 8
        '
        'Textbox6
        '
        Me.Textbox6.Location = New System.Drawing.Point(164, 101)
        Me.Textbox6.Name = "Textbox6"
        Me.Textbox6.Size = New System.Drawing.Size(100, 21)
        Me.Textbox6.TabIndex = 9
        '
        'Textbox7
        '
        Me.Textbox7.Location = New System.Drawing.Point(164, 128)
        Me.Textbox7.Name = "Textbox7"
        Me.Textbox7.Size = New System.Drawing.Size(100, 21)
        Me.Textbox7.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 182)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 208)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = ""
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 234)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 20)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = ""
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RadioButton7)
        Me.GroupBox5.Controls.Add(Me.RadioButton8)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 286)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(252, 48)
        Me.GroupBox5.TabIndex = 14
        Me.GroupBox5.Text = ""
        Me.GroupBox5.TabStop = False
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(8, 20)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(112, 20)
        Me.RadioButton7.TabIndex = 0
        Me.RadioButton7.Text = "RadioButton7"
        '
        'RadioButton8
        '
        Me.RadioButton8.Location = New System.Drawing.Point(126, 20)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(112, 20)
        Me.RadioButton8.TabIndex = 1
        Me.RadioButton8.Text = "RadioButton8"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RadioButton9)
        Me.GroupBox6.Controls.Add(Me.RadioButton10)
        Me.GroupBox6.Location = New System.Drawing.Point(266, 286)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(259, 48)
        Me.GroupBox6.TabIndex = 15
        Me.GroupBox6.Text = ""
        Me.GroupBox6.TabStop = False
        '
        'RadioButton9
        '
        Me.RadioButton9.Location = New System.Drawing.Point(8, 20)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(112, 20)
        Me.RadioButton9.TabIndex = 0
        Me.RadioButton9.Text = "RadioButton9"
        '
        'RadioButton10
        '
        Me.RadioButton10.Location = New System.Drawing.Point(126, 20)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(119, 20)
        Me.RadioButton10.TabIndex = 1
        Me.RadioButton10.Text = "RadioButton10"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButton11)
        Me.GroupBox8.Controls.Add(Me.RadioButton12)
        Me.GroupBox8.Location = New System.Drawing.Point(531, 286)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(266, 48)
        Me.GroupBox8.TabIndex = 16
        Me.GroupBox8.Text = ""
        Me.GroupBox8.TabStop = False
        '
        'RadioButton11
        '
        Me.RadioButton11.Location = New System.Drawing.Point(8, 20)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(119, 20)
        Me.RadioButton11.TabIndex = 0
        Me.RadioButton11.Text = "RadioButton11"
        '
        'RadioButton12
        '
        Me.RadioButton12.Location = New System.Drawing.Point(133, 20)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(119, 20)
        Me.RadioButton12.TabIndex = 1
        Me.RadioButton12.Text = "RadioButton12"
        '
        'Textbox8
        '
        Me.Textbox8.Location = New System.Drawing.Point(164, 155)
        Me.Textbox8.Name = "Textbox8"
        Me.Textbox8.Size = New System.Drawing.Size(100, 21)
        Me.Textbox8.TabIndex = 17
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 260)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 20)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = ""
        '
        'btnApply
        '
        Me.btnApply.Location = New System.Drawing.Point(89, 20)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 25)
        Me.btnApply.TabIndex = 0
        Me.btnApply.Text = "Apply"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(170, 20)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(8, 20)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 25)
        Me.btnUpdate.TabIndex = 2
        Me.btnUpdate.Text = "Update"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnUpdate)
        Me.GroupBox3.Controls.Add(Me.btnApply)
        Me.GroupBox3.Controls.Add(Me.btnClose)
        Me.GroupBox3.Controls.Add(Me.Prg1)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 738)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(322, 77)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.Text = ""
        Me.GroupBox3.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TabControlEX1)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(765, 724)
        Me.Panel1.TabIndex = 1
        '
        'TabControlEX1
        '
        Me.TabControlEX1.Controls.Add(Me.TabPage1)
        Me.TabControlEX1.Controls.Add(Me.TabPage2)
        Me.TabControlEX1.Controls.Add(Me.TabPage3)
        Me.TabControlEX1.Controls.Add(Me.TabPage4)
        Me.TabControlEX1.Controls.Add(Me.TabPage5)
        Me.TabControlEX1.Location = New System.Drawing.Point(8, 6)
        Me.TabControlEX1.Name = "TabControlEX1"
        Me.TabControlEX1.Size = New System.Drawing.Size(743, 710)
        Me.TabControlEX1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.T54)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox27)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox32)
        Me.TabPage1.Controls.Add(Me.GroupBox33)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.R2_4_0)
        Me.GroupBox27.Controls.Add(Me.R2_4_1)
        Me.GroupBox27.Location = New System.Drawing.Point(8, 114)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox27.TabIndex = 1
        Me.GroupBox27.Text = "Configuration Bit 4"
        Me.GroupBox27.TabStop = False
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
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.R3_7_0)
        Me.GroupBox32.Controls.Add(Me.R3_7_1)
        Me.GroupBox32.Controls.Add(Me.Label17)
        Me.GroupBox32.Controls.Add(Me.T59)
        Me.GroupBox32.Controls.Add(Me.btnTLP4)
        Me.GroupBox32.Controls.Add(Me.Label78)
        Me.GroupBox32.Controls.Add(Me.Label79)
        Me.GroupBox32.Controls.Add(Me.Label80)
        Me.GroupBox32.Controls.Add(Me.Label81)
        Me.GroupBox32.Controls.Add(Me.Label82)
        Me.GroupBox32.Controls.Add(Me.Label83)
        Me.GroupBox32.Controls.Add(Me.Label84)
        Me.GroupBox32.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox32.Controls.Add(Me.Label92)
        Me.GroupBox32.Controls.Add(Me.T60)
        Me.GroupBox32.Location = New System.Drawing.Point(182, 114)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(310, 562)
        Me.GroupBox32.TabIndex = 2
        Me.GroupBox32.Text = "K Factor"
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Visible = False
        '
        'T60
        '
        Me.T60.Location = New System.Drawing.Point(164, 533)
        Me.T60.Name = "T60"
        Me.T60.Size = New System.Drawing.Size(100, 21)
        Me.T60.TabIndex = 0
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(8, 533)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(150, 20)
        Me.Label92.TabIndex = 1
        Me.Label92.Text = "Parameter 60"
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(8, 229)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(150, 20)
        Me.Label84.TabIndex = 2
        Me.Label84.Text = "5"
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(8, 203)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(150, 20)
        Me.Label83.TabIndex = 3
        Me.Label83.Text = "4"
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(8, 177)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(150, 20)
        Me.Label82.TabIndex = 4
        Me.Label82.Text = "3"
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(8, 151)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(150, 20)
        Me.Label81.TabIndex = 5
        Me.Label81.Text = "2"
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(8, 125)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(150, 20)
        Me.Label80.TabIndex = 6
        Me.Label80.Text = "1"
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(8, 99)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(150, 20)
        Me.Label79.TabIndex = 7
        Me.Label79.Text = "EU Value"
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(8, 73)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(150, 20)
        Me.Label78.TabIndex = 8
        Me.Label78.Text = "K Factor"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Controls.Add(Me.T61, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.T66, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.T62, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.T67, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.T63, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.T68, 1, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.T64, 1, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.T69, 1, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.T65, 1, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.T70, 1, 9)
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel3.RowCount = 10
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(8, 255)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(270, 272)
        Me.TableLayoutPanel3.TabIndex = 9
        '
        'T61
        '
        Me.T61.Name = "T61"
        Me.T61.Size = New System.Drawing.Size(100, 21)
        Me.T61.TabIndex = 0
        '
        'T66
        '
        Me.T66.Name = "T66"
        Me.T66.Size = New System.Drawing.Size(100, 21)
        Me.T66.TabIndex = 1
        '
        'T62
        '
        Me.T62.Name = "T62"
        Me.T62.Size = New System.Drawing.Size(100, 21)
        Me.T62.TabIndex = 2
        '
        'T67
        '
        Me.T67.Name = "T67"
        Me.T67.Size = New System.Drawing.Size(100, 21)
        Me.T67.TabIndex = 3
        '
        'T63
        '
        Me.T63.Name = "T63"
        Me.T63.Size = New System.Drawing.Size(100, 21)
        Me.T63.TabIndex = 4
        '
        'T68
        '
        Me.T68.Name = "T68"
        Me.T68.Size = New System.Drawing.Size(100, 21)
        Me.T68.TabIndex = 5
        '
        'T64
        '
        Me.T64.Name = "T64"
        Me.T64.Size = New System.Drawing.Size(100, 21)
        Me.T64.TabIndex = 6
        '
        'T69
        '
        Me.T69.Name = "T69"
        Me.T69.Size = New System.Drawing.Size(100, 21)
        Me.T69.TabIndex = 7
        '
        'T65
        '
        Me.T65.Name = "T65"
        Me.T65.Size = New System.Drawing.Size(100, 21)
        Me.T65.TabIndex = 8
        '
        'T70
        '
        Me.T70.Name = "T70"
        Me.T70.Size = New System.Drawing.Size(100, 21)
        Me.T70.TabIndex = 9
        '
        'btnTLP4
        '
        Me.btnTLP4.Location = New System.Drawing.Point(270, 46)
        Me.btnTLP4.Name = "btnTLP4"
        Me.btnTLP4.Size = New System.Drawing.Size(26, 21)
        Me.btnTLP4.TabIndex = 10
        Me.btnTLP4.Text = "..."
        '
        'T59
        '
        Me.T59.Location = New System.Drawing.Point(164, 46)
        Me.T59.Name = "T59"
        Me.T59.Size = New System.Drawing.Size(100, 21)
        Me.T59.TabIndex = 11
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(8, 46)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(150, 20)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "Input"
        '
        'R3_7_0
        '
        Me.R3_7_0.Location = New System.Drawing.Point(8, 20)
        Me.R3_7_0.Name = "R3_7_0"
        Me.R3_7_0.Size = New System.Drawing.Size(84, 20)
        Me.R3_7_0.TabIndex = 13
        Me.R3_7_0.Text = "Disabled"
        '
        'R3_7_1
        '
        Me.R3_7_1.Location = New System.Drawing.Point(98, 20)
        Me.R3_7_1.Name = "R3_7_1"
        Me.R3_7_1.Size = New System.Drawing.Size(77, 20)
        Me.R3_7_1.TabIndex = 14
        Me.R3_7_1.Text = "Enabled"
        '
        'T54
        '
        Me.T54.Location = New System.Drawing.Point(164, 6)
        Me.T54.Name = "T54"
        Me.T54.Size = New System.Drawing.Size(100, 21)
        Me.T54.TabIndex = 3
        Me.T54.ReadOnly = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Alarm Status (54)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.R2_1_0_)
        Me.GroupBox2.Controls.Add(Me.R2_1_1_)
        Me.GroupBox2.Location = New System.Drawing.Point(350, 33)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(336, 48)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.Text = "Meter Type"
        Me.GroupBox2.TabStop = False
        '
        'R2_1_1_
        '
        Me.R2_1_1_.Location = New System.Drawing.Point(196, 20)
        Me.R2_1_1_.Name = "R2_1_1_"
        Me.R2_1_1_.Size = New System.Drawing.Size(126, 20)
        Me.R2_1_1_.TabIndex = 0
        Me.R2_1_1_.Text = "Linear (Pulse)"
        '
        'R2_1_0_
        '
        Me.R2_1_0_.Location = New System.Drawing.Point(8, 20)
        Me.R2_1_0_.Name = "R2_1_0_"
        Me.R2_1_0_.Size = New System.Drawing.Size(182, 20)
        Me.R2_1_0_.TabIndex = 1
        Me.R2_1_0_.Text = "Differential (Orifice)"
        '
        'R3_5_0
        '
        Me.R3_5_0.Location = New System.Drawing.Point(8, 20)
        Me.R3_5_0.Name = "R3_5_0"
        Me.R3_5_0.Size = New System.Drawing.Size(70, 20)
        Me.R3_5_0.TabIndex = 0
        Me.R3_5_0.Text = "Off"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.R4_1_0)
        Me.GroupBox20.Controls.Add(Me.R4_1_1)
        Me.GroupBox20.Controls.Add(Me.T16)
        Me.GroupBox20.Location = New System.Drawing.Point(8, 406)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(274, 49)
        Me.GroupBox20.TabIndex = 0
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
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.R4_7_0)
        Me.GroupBox22.Controls.Add(Me.R4_7_1)
        Me.GroupBox22.Location = New System.Drawing.Point(462, 406)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox22.TabIndex = 1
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
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.R3_3_0)
        Me.GroupBox19.Controls.Add(Me.R3_3_1)
        Me.GroupBox19.Controls.Add(Me.R3_4_1)
        Me.GroupBox19.Location = New System.Drawing.Point(288, 311)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(293, 48)
        Me.GroupBox19.TabIndex = 2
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
        Me.GroupBox18.Controls.Add(Me.T17)
        Me.GroupBox18.Controls.Add(Me.Panel2)
        Me.GroupBox18.Location = New System.Drawing.Point(8, 311)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(274, 89)
        Me.GroupBox18.TabIndex = 3
        Me.GroupBox18.Text = "Heating Value"
        Me.GroupBox18.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.R4_6_0)
        Me.Panel2.Controls.Add(Me.R4_6_1)
        Me.Panel2.Location = New System.Drawing.Point(8, 47)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(168, 34)
        Me.Panel2.TabIndex = 0
        '
        'R4_6_1
        '
        Me.R4_6_1.Location = New System.Drawing.Point(84, 6)
        Me.R4_6_1.Name = "R4_6_1"
        Me.R4_6_1.Size = New System.Drawing.Size(70, 20)
        Me.R4_6_1.TabIndex = 0
        Me.R4_6_1.Text = "BTU/CF"
        '
        'R4_6_0
        '
        Me.R4_6_0.Location = New System.Drawing.Point(8, 6)
        Me.R4_6_0.Name = "R4_6_0"
        Me.R4_6_0.Size = New System.Drawing.Size(70, 20)
        Me.R4_6_0.TabIndex = 1
        Me.R4_6_0.Text = "BTU/LB"
        '
        'T17
        '
        Me.T17.Location = New System.Drawing.Point(160, 20)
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
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(8, 284)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(150, 20)
        Me.Label59.TabIndex = 4
        Me.Label59.Text = "Total"
        '
        'txtTotal
        '
        Me.txtTotal.Location = New System.Drawing.Point(164, 284)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(100, 21)
        Me.txtTotal.TabIndex = 5
        Me.txtTotal.ReadOnly = True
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
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel2.RowCount = 10
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(284, 6)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(270, 272)
        Me.TableLayoutPanel2.TabIndex = 6
        '
        'T42
        '
        Me.T42.Name = "T42"
        Me.T42.Size = New System.Drawing.Size(100, 21)
        Me.T42.TabIndex = 0
        '
        'T41
        '
        Me.T41.Name = "T41"
        Me.T41.Size = New System.Drawing.Size(100, 21)
        Me.T41.TabIndex = 1
        '
        'T40
        '
        Me.T40.Name = "T40"
        Me.T40.Size = New System.Drawing.Size(100, 21)
        Me.T40.TabIndex = 2
        '
        'T27
        '
        Me.T27.Name = "T27"
        Me.T27.Size = New System.Drawing.Size(100, 21)
        Me.T27.TabIndex = 3
        '
        'T26
        '
        Me.T26.Name = "T26"
        Me.T26.Size = New System.Drawing.Size(100, 21)
        Me.T26.TabIndex = 4
        '
        'T25
        '
        Me.T25.Name = "T25"
        Me.T25.Size = New System.Drawing.Size(100, 21)
        Me.T25.TabIndex = 5
        '
        'T39
        '
        Me.T39.Name = "T39"
        Me.T39.Size = New System.Drawing.Size(100, 21)
        Me.T39.TabIndex = 6
        '
        'T38
        '
        Me.T38.Name = "T38"
        Me.T38.Size = New System.Drawing.Size(100, 21)
        Me.T38.TabIndex = 7
        '
        'T37
        '
        Me.T37.Name = "T37"
        Me.T37.Size = New System.Drawing.Size(100, 21)
        Me.T37.TabIndex = 8
        '
        'Label48
        '
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(150, 20)
        Me.Label48.TabIndex = 9
        Me.Label48.Text = "H2S"
        Me.Label48.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label49
        '
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(150, 20)
        Me.Label49.TabIndex = 10
        Me.Label49.Text = "Water"
        Me.Label49.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label50
        '
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(150, 20)
        Me.Label50.TabIndex = 11
        Me.Label50.Text = "Helium"
        Me.Label50.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label51
        '
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(150, 20)
        Me.Label51.TabIndex = 12
        Me.Label51.Text = "Heptane"
        Me.Label51.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label52
        '
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(150, 20)
        Me.Label52.TabIndex = 13
        Me.Label52.Text = "Octane"
        Me.Label52.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label53
        '
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(150, 20)
        Me.Label53.TabIndex = 14
        Me.Label53.Text = "Nonane"
        Me.Label53.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label54
        '
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(150, 20)
        Me.Label54.TabIndex = 15
        Me.Label54.Text = "Decane"
        Me.Label54.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label55
        '
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(150, 20)
        Me.Label55.TabIndex = 16
        Me.Label55.Text = "Oxygen"
        Me.Label55.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label56
        '
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(150, 20)
        Me.Label56.TabIndex = 17
        Me.Label56.Text = "Carbon Monoxide"
        Me.Label56.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label57
        '
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(150, 20)
        Me.Label57.TabIndex = 18
        Me.Label57.Text = "Hydrogen"
        Me.Label57.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'T36
        '
        Me.T36.Name = "T36"
        Me.T36.Size = New System.Drawing.Size(100, 21)
        Me.T36.TabIndex = 19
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
        Me.TableLayoutPanel1.TabIndex = 7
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.R2_1_0)
        Me.GroupBox1.Controls.Add(Me.R2_1_1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.T0)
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
        'T0
        '
        Me.T0.Location = New System.Drawing.Point(164, 46)
        Me.T0.Name = "T0"
        Me.T0.Size = New System.Drawing.Size(100, 21)
        Me.T0.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Point Tag (0)"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label2)
        Me.GroupBox7.Controls.Add(Me.T6)
        Me.GroupBox7.Controls.Add(Me.Label3)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Controls.Add(Me.T7)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Controls.Add(Me.T10)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.Label20)
        Me.GroupBox7.Controls.Add(Me.T43)
        Me.GroupBox7.Controls.Add(Me.lblFlowCutoff)
        Me.GroupBox7.Location = New System.Drawing.Point(182, 114)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(344, 130)
        Me.GroupBox7.TabIndex = 7
        Me.GroupBox7.Text = "Orifice"
        Me.GroupBox7.TabStop = False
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
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(270, 47)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 20)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Inches"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(270, 74)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 20)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Inches"
        '
        'lblFlowCutoff
        '
        Me.lblFlowCutoff.Location = New System.Drawing.Point(270, 101)
        Me.lblFlowCutoff.Name = "lblFlowCutoff"
        Me.lblFlowCutoff.Size = New System.Drawing.Size(60, 20)
        Me.lblFlowCutoff.TabIndex = 5
        Me.lblFlowCutoff.Text = "In H2O"
        '
        'T43
        '
        Me.T43.Location = New System.Drawing.Point(164, 101)
        Me.T43.Name = "T43"
        Me.T43.Size = New System.Drawing.Size(100, 21)
        Me.T43.TabIndex = 6
        '
        'T10
        '
        Me.T10.Location = New System.Drawing.Point(164, 74)
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(100, 21)
        Me.T10.TabIndex = 7
        '
        'T7
        '
        Me.T7.Location = New System.Drawing.Point(164, 47)
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(100, 21)
        Me.T7.TabIndex = 8
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 47)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 20)
        Me.Label18.TabIndex = 9
        Me.Label18.Text = "Parameter 7"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 74)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 20)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "Parameter 10"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 101)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 20)
        Me.Label20.TabIndex = 11
        Me.Label20.Text = "Parameter 43"
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.Label93)
        Me.GroupBox33.Controls.Add(Me.T6_1)
        Me.GroupBox33.Controls.Add(Me.Label94)
        Me.GroupBox33.Controls.Add(Me.Label95)
        Me.GroupBox33.Controls.Add(Me.T43_1)
        Me.GroupBox33.Controls.Add(Me.Label96)
        Me.GroupBox33.Location = New System.Drawing.Point(8, 114)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(344, 76)
        Me.GroupBox33.TabIndex = 8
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
        Me.Label93.Text = "Parameter 6"
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(270, 20)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(60, 20)
        Me.Label94.TabIndex = 1
        Me.Label94.Text = ""
        '
        'T43_1
        '
        Me.T43_1.Location = New System.Drawing.Point(164, 47)
        Me.T43_1.Name = "T43_1"
        Me.T43_1.Size = New System.Drawing.Size(100, 21)
        Me.T43_1.TabIndex = 2
        '
        'T6_1
        '
        Me.T6_1.Location = New System.Drawing.Point(164, 20)
        Me.T6_1.Name = "T6_1"
        Me.T6_1.Size = New System.Drawing.Size(100, 21)
        Me.T6_1.TabIndex = 3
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
        Me.Label96.Location = New System.Drawing.Point(270, 47)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(60, 20)
        Me.Label96.TabIndex = 5
        Me.Label96.Text = ""
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox11)
        Me.TabPage2.Controls.Add(Me.GroupBox12)
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Inputs"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.R57_1)
        Me.GroupBox12.Controls.Add(Me.R57_3)
        Me.GroupBox12.Location = New System.Drawing.Point(358, 6)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox12.TabIndex = 0
        Me.GroupBox12.Text = "Parameter 57"
        Me.GroupBox12.TabStop = False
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
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label21)
        Me.GroupBox9.Controls.Add(Me.T44)
        Me.GroupBox9.Controls.Add(Me.btnTLP3)
        Me.GroupBox9.Controls.Add(Me.Label24)
        Me.GroupBox9.Controls.Add(Me.T45)
        Me.GroupBox9.Controls.Add(Me.Label22)
        Me.GroupBox9.Controls.Add(Me.Label25)
        Me.GroupBox9.Controls.Add(Me.T47)
        Me.GroupBox9.Controls.Add(Me.Label23)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 196)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(344, 103)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.Text = "Stacked DP"
        Me.GroupBox9.TabStop = False
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(270, 74)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(60, 20)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "In H2O"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(270, 47)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 20)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "In H2O"
        '
        'btnTLP3
        '
        Me.btnTLP3.Location = New System.Drawing.Point(270, 20)
        Me.btnTLP3.Name = "btnTLP3"
        Me.btnTLP3.Size = New System.Drawing.Size(26, 21)
        Me.btnTLP3.TabIndex = 2
        Me.btnTLP3.Text = "..."
        '
        'T44
        '
        Me.T44.Location = New System.Drawing.Point(164, 20)
        Me.T44.Name = "T44"
        Me.T44.Size = New System.Drawing.Size(100, 21)
        Me.T44.TabIndex = 3
        '
        'T45
        '
        Me.T45.Location = New System.Drawing.Point(164, 47)
        Me.T45.Name = "T45"
        Me.T45.Size = New System.Drawing.Size(100, 21)
        Me.T45.TabIndex = 4
        '
        'T47
        '
        Me.T47.Location = New System.Drawing.Point(164, 74)
        Me.T47.Name = "T47"
        Me.T47.Size = New System.Drawing.Size(100, 21)
        Me.T47.TabIndex = 5
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 20)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "Parameter 44"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 47)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 20)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "Parameter 45"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(8, 74)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(150, 20)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "Parameter 47"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.R46_0)
        Me.GroupBox10.Controls.Add(Me.R46_1)
        Me.GroupBox10.Location = New System.Drawing.Point(532, 6)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(189, 48)
        Me.GroupBox10.TabIndex = 2
        Me.GroupBox10.Text = "Stacked DP"
        Me.GroupBox10.TabStop = False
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
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.lblDP)
        Me.GroupBox11.Controls.Add(Me.T51)
        Me.GroupBox11.Controls.Add(Me.lblUnit)
        Me.GroupBox11.Controls.Add(Me.Label28)
        Me.GroupBox11.Controls.Add(Me.T52)
        Me.GroupBox11.Controls.Add(Me.Label27)
        Me.GroupBox11.Controls.Add(Me.Label29)
        Me.GroupBox11.Controls.Add(Me.T53)
        Me.GroupBox11.Controls.Add(Me.Label26)
        Me.GroupBox11.Controls.Add(Me.Label30)
        Me.GroupBox11.Controls.Add(Me.T48)
        Me.GroupBox11.Controls.Add(Me.btnTLP)
        Me.GroupBox11.Controls.Add(Me.Label31)
        Me.GroupBox11.Controls.Add(Me.T49)
        Me.GroupBox11.Controls.Add(Me.btnTLP1)
        Me.GroupBox11.Controls.Add(Me.T50)
        Me.GroupBox11.Controls.Add(Me.btnTLP2)
        Me.GroupBox11.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(344, 184)
        Me.GroupBox11.TabIndex = 3
        Me.GroupBox11.Text = "Inputs"
        Me.GroupBox11.TabStop = False
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(270, 74)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 20)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Deg F"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(270, 47)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(60, 20)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "PSIA"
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
        Me.btnTLP2.Location = New System.Drawing.Point(114, 155)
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
        Me.T50.Location = New System.Drawing.Point(8, 155)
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
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(8, 47)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(150, 20)
        Me.Label28.TabIndex = 12
        Me.Label28.Text = "Static Pressure"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(8, 74)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(150, 20)
        Me.Label29.TabIndex = 13
        Me.Label29.Text = "Temperature"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 101)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(150, 20)
        Me.Label30.TabIndex = 14
        Me.Label30.Text = "Input Point (48)"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 128)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(150, 20)
        Me.Label31.TabIndex = 15
        Me.Label31.Text = "Input Point (49)"
        '
        'lblDP
        '
        Me.lblDP.Location = New System.Drawing.Point(8, 20)
        Me.lblDP.Name = "lblDP"
        Me.lblDP.Size = New System.Drawing.Size(150, 20)
        Me.lblDP.TabIndex = 16
        Me.lblDP.Text = "Differential Pressure"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage3.Controls.Add(Me.Label59)
        Me.TabPage3.Controls.Add(Me.txtTotal)
        Me.TabPage3.Controls.Add(Me.GroupBox18)
        Me.TabPage3.Controls.Add(Me.GroupBox19)
        Me.TabPage3.Controls.Add(Me.GroupBox20)
        Me.TabPage3.Controls.Add(Me.GroupBox21)
        Me.TabPage3.Controls.Add(Me.GroupBox22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Gas Quality"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.R3_5_0)
        Me.GroupBox21.Controls.Add(Me.R3_5_1)
        Me.GroupBox21.Location = New System.Drawing.Point(288, 406)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox21.TabIndex = 8
        Me.GroupBox21.Text = "Mode Bit 5"
        Me.GroupBox21.TabStop = False
        '
        'R3_5_1
        '
        Me.R3_5_1.Location = New System.Drawing.Point(84, 20)
        Me.R3_5_1.Name = "R3_5_1"
        Me.R3_5_1.Size = New System.Drawing.Size(70, 20)
        Me.R3_5_1.TabIndex = 1
        Me.R3_5_1.Text = "On"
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
        'TabPage4
        '
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lblCp
        '
        Me.lblCp.Location = New System.Drawing.Point(208, 209)
        Me.lblCp.Name = "lblCp"
        Me.lblCp.Size = New System.Drawing.Size(21, 13)
        Me.lblCp.TabIndex = 0
        Me.lblCp.Text = ""
        '
        'T19
        '
        Me.T19.Location = New System.Drawing.Point(121, 233)
        Me.T19.Name = "T19"
        Me.T19.Size = New System.Drawing.Size(79, 21)
        Me.T19.TabIndex = 1
        '
        'T18
        '
        Me.T18.Location = New System.Drawing.Point(121, 206)
        Me.T18.Name = "T18"
        Me.T18.Size = New System.Drawing.Size(79, 21)
        Me.T18.TabIndex = 2
        '
        'lblHeat
        '
        Me.lblHeat.Location = New System.Drawing.Point(7, 233)
        Me.lblHeat.Name = "lblHeat"
        Me.lblHeat.Size = New System.Drawing.Size(113, 13)
        Me.lblHeat.TabIndex = 3
        Me.lblHeat.Text = "Parameter 19"
        '
        'lblViscosity
        '
        Me.lblViscosity.Location = New System.Drawing.Point(7, 209)
        Me.lblViscosity.Name = "lblViscosity"
        Me.lblViscosity.Size = New System.Drawing.Size(57, 13)
        Me.lblViscosity.TabIndex = 4
        Me.lblViscosity.Text = "Parameter 18"
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(208, 156)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(32, 13)
        Me.Label58.TabIndex = 5
        Me.Label58.Text = ""
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(208, 183)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(29, 13)
        Me.Label60.TabIndex = 6
        Me.Label60.Text = ""
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(206, 129)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(38, 13)
        Me.Label61.TabIndex = 7
        Me.Label61.Text = ""
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(208, 102)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(34, 13)
        Me.Label62.TabIndex = 8
        Me.Label62.Text = ""
        '
        'T21
        '
        Me.T21.Location = New System.Drawing.Point(121, 181)
        Me.T21.Name = "T21"
        Me.T21.Size = New System.Drawing.Size(79, 21)
        Me.T21.TabIndex = 9
        '
        'T20
        '
        Me.T20.Location = New System.Drawing.Point(121, 154)
        Me.T20.Name = "T20"
        Me.T20.Size = New System.Drawing.Size(79, 21)
        Me.T20.TabIndex = 10
        '
        'T14
        '
        Me.T14.Location = New System.Drawing.Point(121, 127)
        Me.T14.Name = "T14"
        Me.T14.Size = New System.Drawing.Size(79, 21)
        Me.T14.TabIndex = 11
        '
        'T13
        '
        Me.T13.Location = New System.Drawing.Point(121, 100)
        Me.T13.Name = "T13"
        Me.T13.Size = New System.Drawing.Size(79, 21)
        Me.T13.TabIndex = 12
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(7, 183)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(54, 13)
        Me.Label63.TabIndex = 13
        Me.Label63.Text = "Parameter 13"
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(7, 154)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(59, 13)
        Me.Label64.TabIndex = 14
        Me.Label64.Text = "Parameter 14"
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(7, 129)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(112, 13)
        Me.Label65.TabIndex = 15
        Me.Label65.Text = "Parameter 20"
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(7, 102)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(87, 13)
        Me.Label66.TabIndex = 16
        Me.Label66.Text = "Parameter 21"
        '
        'GroupBox16
        '
        Me.GroupBox16.Location = New System.Drawing.Point(301, 260)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(214, 65)
        Me.GroupBox16.TabIndex = 17
        Me.GroupBox16.Text = ""
        Me.GroupBox16.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(94, 10)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(110, 49)
        Me.Panel3.TabIndex = 0
        '
        'R4_2_0
        '
        Me.R4_2_0.Location = New System.Drawing.Point(13, 29)
        Me.R4_2_0.Name = "R4_2_0"
        Me.R4_2_0.Size = New System.Drawing.Size(98, 17)
        Me.R4_2_0.TabIndex = 0
        Me.R4_2_0.Text = "Disabled"
        '
        'R4_2_1
        '
        Me.R4_2_1.Location = New System.Drawing.Point(13, 8)
        Me.R4_2_1.Name = "R4_2_1"
        Me.R4_2_1.Size = New System.Drawing.Size(82, 17)
        Me.R4_2_1.TabIndex = 1
        Me.R4_2_1.Text = "Enabled"
        '
        'R4_3_1
        '
        Me.R4_3_1.Location = New System.Drawing.Point(11, 43)
        Me.R4_3_1.Name = "R4_3_1"
        Me.R4_3_1.Size = New System.Drawing.Size(75, 17)
        Me.R4_3_1.TabIndex = 1
        Me.R4_3_1.Text = "Enabled"
        '
        'R4_3_0
        '
        Me.R4_3_0.Location = New System.Drawing.Point(11, 20)
        Me.R4_3_0.Name = "R4_3_0"
        Me.R4_3_0.Size = New System.Drawing.Size(61, 17)
        Me.R4_3_0.TabIndex = 2
        Me.R4_3_0.Text = "Disabled"
        '
        'GroupBox15
        '
        Me.GroupBox15.Location = New System.Drawing.Point(157, 260)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(138, 65)
        Me.GroupBox15.TabIndex = 18
        Me.GroupBox15.Text = ""
        Me.GroupBox15.TabStop = False
        '
        'R2_2_0
        '
        Me.R2_2_0.Location = New System.Drawing.Point(11, 43)
        Me.R2_2_0.Name = "R2_2_0"
        Me.R2_2_0.Size = New System.Drawing.Size(73, 17)
        Me.R2_2_0.TabIndex = 0
        Me.R2_2_0.Text = "Disabled"
        '
        'R2_2_1
        '
        Me.R2_2_1.Location = New System.Drawing.Point(11, 20)
        Me.R2_2_1.Name = "R2_2_1"
        Me.R2_2_1.Size = New System.Drawing.Size(69, 17)
        Me.R2_2_1.TabIndex = 1
        Me.R2_2_1.Text = "Enabled"
        '
        'GroupBox14
        '
        Me.GroupBox14.Location = New System.Drawing.Point(13, 260)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(138, 65)
        Me.GroupBox14.TabIndex = 19
        Me.GroupBox14.Text = ""
        Me.GroupBox14.TabStop = False
        '
        'R58_0
        '
        Me.R58_0.Location = New System.Drawing.Point(11, 43)
        Me.R58_0.Name = "R58_0"
        Me.R58_0.Size = New System.Drawing.Size(54, 17)
        Me.R58_0.TabIndex = 0
        Me.R58_0.Text = "Disabled"
        '
        'R58_1
        '
        Me.R58_1.Location = New System.Drawing.Point(11, 20)
        Me.R58_1.Name = "R58_1"
        Me.R58_1.Size = New System.Drawing.Size(44, 17)
        Me.R58_1.TabIndex = 1
        Me.R58_1.Text = "Enabled"
        '
        'GroupBox23
        '
        Me.GroupBox23.Location = New System.Drawing.Point(429, 94)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(138, 140)
        Me.GroupBox23.TabIndex = 20
        Me.GroupBox23.Text = ""
        Me.GroupBox23.TabStop = False
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(8, 97)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(104, 13)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Parameter 8"
        '
        'R9_2
        '
        Me.R9_2.Location = New System.Drawing.Point(11, 66)
        Me.R9_2.Name = "R9_2"
        Me.R9_2.Size = New System.Drawing.Size(65, 17)
        Me.R9_2.TabIndex = 1
        Me.R9_2.Text = "R9_2"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(96, 115)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(38, 13)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = ""
        '
        'T8
        '
        Me.T8.Location = New System.Drawing.Point(11, 113)
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(79, 21)
        Me.T8.TabIndex = 3
        '
        'R9_1
        '
        Me.R9_1.Location = New System.Drawing.Point(11, 43)
        Me.R9_1.Name = "R9_1"
        Me.R9_1.Size = New System.Drawing.Size(59, 17)
        Me.R9_1.TabIndex = 4
        Me.R9_1.Text = "Enabled"
        '
        'R9_0
        '
        Me.R9_0.Location = New System.Drawing.Point(11, 20)
        Me.R9_0.Name = "R9_0"
        Me.R9_0.Size = New System.Drawing.Size(108, 17)
        Me.R9_0.TabIndex = 5
        Me.R9_0.Text = "Disabled"
        '
        'GroupBox24
        '
        Me.GroupBox24.Location = New System.Drawing.Point(285, 94)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(138, 140)
        Me.GroupBox24.TabIndex = 21
        Me.GroupBox24.Text = ""
        Me.GroupBox24.TabStop = False
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(8, 97)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(104, 13)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "Parameter 11"
        '
        'R12_2
        '
        Me.R12_2.Location = New System.Drawing.Point(11, 66)
        Me.R12_2.Name = "R12_2"
        Me.R12_2.Size = New System.Drawing.Size(70, 20)
        Me.R12_2.TabIndex = 1
        Me.R12_2.Text = "Carbon"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(8, 143)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(60, 20)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = ""
        '
        'T11
        '
        Me.T11.Location = New System.Drawing.Point(223, 116)
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(100, 21)
        Me.T11.TabIndex = 3
        '
        'R12_1
        '
        Me.R12_1.Location = New System.Drawing.Point(147, 116)
        Me.R12_1.Name = "R12_1"
        Me.R12_1.Size = New System.Drawing.Size(70, 20)
        Me.R12_1.TabIndex = 4
        Me.R12_1.Text = "Monel"
        '
        'R12_0
        '
        Me.R12_0.Location = New System.Drawing.Point(8, 116)
        Me.R12_0.Name = "R12_0"
        Me.R12_0.Size = New System.Drawing.Size(133, 20)
        Me.R12_0.TabIndex = 5
        Me.R12_0.Text = "Stainless Steel"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.R4_5_0)
        Me.GroupBox25.Controls.Add(Me.R4_5_1)
        Me.GroupBox25.Controls.Add(Me.Label36)
        Me.GroupBox25.Controls.Add(Me.T22)
        Me.GroupBox25.Location = New System.Drawing.Point(8, 331)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(278, 75)
        Me.GroupBox25.TabIndex = 22
        Me.GroupBox25.Text = "Option Bit 5"
        Me.GroupBox25.TabStop = False
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(8, 46)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(150, 20)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "Ft/Sec2"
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
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.R3_2_0)
        Me.GroupBox26.Controls.Add(Me.R3_2_1)
        Me.GroupBox26.Controls.Add(Me.Label37)
        Me.GroupBox26.Controls.Add(Me.T15)
        Me.GroupBox26.Location = New System.Drawing.Point(292, 331)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(278, 75)
        Me.GroupBox26.TabIndex = 23
        Me.GroupBox26.Text = "Mode Bit 2"
        Me.GroupBox26.TabStop = False
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(8, 46)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(150, 20)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "PSIA"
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
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.R3_0_0)
        Me.GroupBox17.Controls.Add(Me.R3_1_0)
        Me.GroupBox17.Controls.Add(Me.R3_1_1)
        Me.GroupBox17.Location = New System.Drawing.Point(8, 412)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(300, 48)
        Me.GroupBox17.TabIndex = 24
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
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox13)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Flow Limits"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.GroupBox31)
        Me.GroupBox13.Controls.Add(Me.Label76)
        Me.GroupBox13.Controls.Add(Me.T55)
        Me.GroupBox13.Controls.Add(Me.Label73)
        Me.GroupBox13.Controls.Add(Me.Label77)
        Me.GroupBox13.Controls.Add(Me.T56)
        Me.GroupBox13.Controls.Add(Me.Label74)
        Me.GroupBox13.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(344, 130)
        Me.GroupBox13.TabIndex = 0
        Me.GroupBox13.Text = "Flow Limits"
        Me.GroupBox13.TabStop = False
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(8, 101)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(150, 20)
        Me.Label77.TabIndex = 0
        Me.Label77.Text = "Parameter 56"
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.R2_6)
        Me.GroupBox31.Controls.Add(Me.R2_6_2)
        Me.GroupBox31.Controls.Add(Me.R2_6_1)
        Me.GroupBox31.Controls.Add(Me.R2_6_3)
        Me.GroupBox31.Location = New System.Drawing.Point(8, 20)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(320, 48)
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
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(8, 74)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(150, 20)
        Me.Label76.TabIndex = 2
        Me.Label76.Text = "Parameter 55"
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(270, 74)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(60, 20)
        Me.Label73.TabIndex = 3
        Me.Label73.Text = "MCF/Day"
        '
        'T55
        '
        Me.T55.Location = New System.Drawing.Point(164, 74)
        Me.T55.Name = "T55"
        Me.T55.Size = New System.Drawing.Size(100, 21)
        Me.T55.TabIndex = 4
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(270, 101)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(60, 20)
        Me.Label74.TabIndex = 5
        Me.Label74.Text = "MCF/Day"
        '
        'T56
        '
        Me.T56.Location = New System.Drawing.Point(164, 101)
        Me.T56.Name = "T56"
        Me.T56.Size = New System.Drawing.Size(100, 21)
        Me.T56.TabIndex = 6
        '
        'Prg1
        '
        Me.Prg1.Location = New System.Drawing.Point(8, 51)
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(300, 18)
        Me.Prg1.TabIndex = 3
        Me.Prg1.Visible = False
        '
        'frmMeterValue103
        '
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox3)
        Me.ClientSize = New System.Drawing.Size(787, 823)
        Me.Name = "frmMeterValue103"
        Me.Text = "Meter Setup"
        InitializeComponentPart5()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControlEX1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        T24.CheckField1 = Nothing
        T24.DisableSpecialCharacter = False
        T24.ErrorMessage = Nothing
        T24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T24.Location = New System.Drawing.Point(77, 31)
        T24.Name = "T24"
        T24.ProperValue = True
        T24.Required = False
        T24.Size = New System.Drawing.Size(60, 21)
        T24.StatBar = Nothing
        T24.StatText = Nothing
        T24.TabIndex = 11
        T24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T24.ValidationExpression = ""
        '
        'Label38
        '
        Label38.AutoSize = True
        Label38.BackColor = System.Drawing.Color.Transparent
        Label38.Dock = System.Windows.Forms.DockStyle.Fill
        Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label38.ForeColor = System.Drawing.Color.Black
        Label38.Location = New System.Drawing.Point(3, 0)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(68, 28)
        Label38.StatBar = Nothing
        Label38.StatText = Nothing
        Label38.TabIndex = 0
        Label38.Text = "Nitrogen"
        Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Label39.AutoSize = True
        Label39.BackColor = System.Drawing.Color.Transparent
        Label39.Dock = System.Windows.Forms.DockStyle.Fill
        Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label39.ForeColor = System.Drawing.Color.Black
        Label39.Location = New System.Drawing.Point(3, 28)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(68, 26)
        Label39.StatBar = Nothing
        Label39.StatText = Nothing
        Label39.TabIndex = 1
        Label39.Text = "Co2"
        Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Label40.AutoSize = True
        Label40.BackColor = System.Drawing.Color.Transparent
        Label40.Dock = System.Windows.Forms.DockStyle.Fill
        Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label40.ForeColor = System.Drawing.Color.Black
        Label40.Location = New System.Drawing.Point(3, 54)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(68, 26)
        Label40.StatBar = Nothing
        Label40.StatText = Nothing
        Label40.TabIndex = 2
        Label40.Text = "Methane"
        Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Label41.AutoSize = True
        Label41.BackColor = System.Drawing.Color.Transparent
        Label41.Dock = System.Windows.Forms.DockStyle.Fill
        Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label41.ForeColor = System.Drawing.Color.Black
        Label41.Location = New System.Drawing.Point(3, 80)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(68, 26)
        Label41.StatBar = Nothing
        Label41.StatText = Nothing
        Label41.TabIndex = 3
        Label41.Text = "Ethane"
        Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Label42.AutoSize = True
        Label42.BackColor = System.Drawing.Color.Transparent
        Label42.Dock = System.Windows.Forms.DockStyle.Fill
        Label42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label42.ForeColor = System.Drawing.Color.Black
        Label42.Location = New System.Drawing.Point(3, 106)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(68, 26)
        Label42.StatBar = Nothing
        Label42.StatText = Nothing
        Label42.TabIndex = 4
        Label42.Text = "Propane"
        Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Label43.AutoSize = True
        Label43.BackColor = System.Drawing.Color.Transparent
        Label43.Dock = System.Windows.Forms.DockStyle.Fill
        Label43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label43.ForeColor = System.Drawing.Color.Black
        Label43.Location = New System.Drawing.Point(3, 132)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(68, 25)
        Label43.StatBar = Nothing
        Label43.StatText = Nothing
        Label43.TabIndex = 5
        Label43.Text = "n-Butane"
        Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Label44.AutoSize = True
        Label44.BackColor = System.Drawing.Color.Transparent
        Label44.Dock = System.Windows.Forms.DockStyle.Fill
        Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label44.ForeColor = System.Drawing.Color.Black
        Label44.Location = New System.Drawing.Point(3, 157)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(68, 26)
        Label44.StatBar = Nothing
        Label44.StatText = Nothing
        Label44.TabIndex = 6
        Label44.Text = "i-Butane"
        Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Label45.AutoSize = True
        Label45.BackColor = System.Drawing.Color.Transparent
        Label45.Dock = System.Windows.Forms.DockStyle.Fill
        Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label45.ForeColor = System.Drawing.Color.Black
        Label45.Location = New System.Drawing.Point(3, 183)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(68, 26)
        Label45.StatBar = Nothing
        Label45.StatText = Nothing
        Label45.TabIndex = 7
        Label45.Text = "n-Pentane"
        Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Label46.AutoSize = True
        Label46.BackColor = System.Drawing.Color.Transparent
        Label46.Dock = System.Windows.Forms.DockStyle.Fill
        Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label46.ForeColor = System.Drawing.Color.Black
        Label46.Location = New System.Drawing.Point(3, 209)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(68, 26)
        Label46.StatBar = Nothing
        Label46.StatText = Nothing
        Label46.TabIndex = 8
        Label46.Text = "i-Pentane"
        Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Label47.AutoSize = True
        Label47.BackColor = System.Drawing.Color.Transparent
        Label47.Dock = System.Windows.Forms.DockStyle.Fill
        Label47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label47.ForeColor = System.Drawing.Color.Black
        Label47.Location = New System.Drawing.Point(3, 235)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(68, 36)
        Label47.StatBar = Nothing
        Label47.StatText = Nothing
        Label47.TabIndex = 9
        Label47.Text = "Hexane"
        Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T23
        '
        T23.Alpha = False
        T23.BackColor = System.Drawing.Color.White
        T23.BillingUse = True
        T23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T23.CheckField = Nothing
        T23.CheckField1 = Nothing
        T23.DisableSpecialCharacter = False
        T23.ErrorMessage = Nothing
        T23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T23.Location = New System.Drawing.Point(77, 3)
        T23.Name = "T23"
        T23.ProperValue = True
        T23.Required = False
        T23.Size = New System.Drawing.Size(60, 21)
        T23.StatBar = Nothing
        T23.StatText = Nothing
        T23.TabIndex = 10
        T23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T23.ValidationExpression = ""
        '
        'TabPage4
        '
        TabPage4.BackColor = System.Drawing.Color.White
        TabPage4.Controls.Add(lblCp)
        TabPage4.Controls.Add(T19)
        TabPage4.Controls.Add(T18)
        TabPage4.Controls.Add(lblHeat)
        TabPage4.Controls.Add(lblViscosity)
        TabPage4.Controls.Add(Label58)
        TabPage4.Controls.Add(Label60)
        TabPage4.Controls.Add(Label61)
        TabPage4.Controls.Add(Label62)
        TabPage4.Controls.Add(T21)
        TabPage4.Controls.Add(T20)
        TabPage4.Controls.Add(T14)
        TabPage4.Controls.Add(T13)
        TabPage4.Controls.Add(Label63)
        TabPage4.Controls.Add(Label64)
        TabPage4.Controls.Add(Label65)
        TabPage4.Controls.Add(Label66)
        TabPage4.Controls.Add(GroupBox16)
        TabPage4.Controls.Add(GroupBox15)
        TabPage4.Controls.Add(GroupBox14)
        TabPage4.Controls.Add(GroupBox23)
        TabPage4.Controls.Add(GroupBox24)
        TabPage4.Controls.Add(GroupBox25)
        TabPage4.Controls.Add(GroupBox26)
        TabPage4.Controls.Add(GroupBox17)
        TabPage4.Location = New System.Drawing.Point(4, 22)
        TabPage4.Name = "TabPage4"
        TabPage4.Size = New System.Drawing.Size(648, 335)
        TabPage4.TabIndex = 3
        TabPage4.Text = "Advanced"
        '
        'lblCp
        '
        lblCp.AutoSize = True
        lblCp.BackColor = System.Drawing.Color.Transparent
        lblCp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblCp.ForeColor = System.Drawing.Color.Black
        lblCp.Location = New System.Drawing.Point(208, 209)
        lblCp.Name = "lblCp"
        lblCp.Size = New System.Drawing.Size(21, 13)
        lblCp.StatBar = Nothing
        lblCp.StatText = Nothing
        lblCp.TabIndex = 38
        lblCp.Text = "Cp"
        '
        'T19
        '
        T19.Alpha = False
        T19.BackColor = System.Drawing.Color.White
        T19.BillingUse = True
        T19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T19.CheckField = Nothing
        T19.CheckField1 = Nothing
        T19.DisableSpecialCharacter = False
        T19.ErrorMessage = Nothing
        T19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T19.Location = New System.Drawing.Point(121, 233)
        T19.Name = "T19"
        T19.ProperValue = True
        T19.Required = False
        T19.Size = New System.Drawing.Size(79, 21)
        T19.StatBar = Nothing
        T19.StatText = Nothing
        T19.TabIndex = 37
        T19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T19.ValidationExpression = ""
        '
        'T18
        '
        T18.Alpha = False
        T18.BackColor = System.Drawing.Color.White
        T18.BillingUse = True
        T18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T18.CheckField = Nothing
        T18.CheckField1 = Nothing
        T18.DisableSpecialCharacter = False
        T18.ErrorMessage = Nothing
        T18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T18.Location = New System.Drawing.Point(121, 206)
        T18.Name = "T18"
        T18.ProperValue = True
        T18.Required = False
        T18.Size = New System.Drawing.Size(79, 21)
        T18.StatBar = Nothing
        T18.StatText = Nothing
        T18.TabIndex = 36
        T18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T18.ValidationExpression = ""
        '
        'lblHeat
        '
        lblHeat.AutoSize = True
        lblHeat.BackColor = System.Drawing.Color.Transparent
        lblHeat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblHeat.ForeColor = System.Drawing.Color.Black
        lblHeat.Location = New System.Drawing.Point(7, 233)
        lblHeat.Name = "lblHeat"
        lblHeat.Size = New System.Drawing.Size(113, 13)
        lblHeat.StatBar = Nothing
        lblHeat.StatText = Nothing
        lblHeat.TabIndex = 35
        lblHeat.Text = "Specific Heat Ratio"
        '
        'lblViscosity
        '
        lblViscosity.AutoSize = True
        lblViscosity.BackColor = System.Drawing.Color.Transparent
        lblViscosity.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblViscosity.ForeColor = System.Drawing.Color.Black
        lblViscosity.Location = New System.Drawing.Point(7, 209)
        lblViscosity.Name = "lblViscosity"
        lblViscosity.Size = New System.Drawing.Size(57, 13)
        lblViscosity.StatBar = Nothing
        lblViscosity.StatText = Nothing
        lblViscosity.TabIndex = 34
        lblViscosity.Text = "Viscosity"
        '
        'Label58
        '
        Label58.AutoSize = True
        Label58.BackColor = System.Drawing.Color.Transparent
        Label58.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label58.ForeColor = System.Drawing.Color.Black
        Label58.Location = New System.Drawing.Point(208, 156)
        Label58.Name = "Label58"
        Label58.Size = New System.Drawing.Size(32, 13)
        Label58.StatBar = Nothing
        Label58.StatText = Nothing
        Label58.TabIndex = 33
        Label58.Text = "Feet"
        '
        'Label60
        '
        Label60.AutoSize = True
        Label60.BackColor = System.Drawing.Color.Transparent
        Label60.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label60.ForeColor = System.Drawing.Color.Black
        Label60.Location = New System.Drawing.Point(208, 183)
        Label60.Name = "Label60"
        Label60.Size = New System.Drawing.Size(29, 13)
        Label60.StatBar = Nothing
        Label60.StatText = Nothing
        Label60.TabIndex = 32
        Label60.Text = "Deg"
        '
        'Label61
        '
        Label61.AutoSize = True
        Label61.BackColor = System.Drawing.Color.Transparent
        Label61.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label61.ForeColor = System.Drawing.Color.Black
        Label61.Location = New System.Drawing.Point(206, 129)
        Label61.Name = "Label61"
        Label61.Size = New System.Drawing.Size(38, 13)
        Label61.StatBar = Nothing
        Label61.StatText = Nothing
        Label61.TabIndex = 31
        Label61.Text = "Deg F"
        '
        'Label62
        '
        Label62.AutoSize = True
        Label62.BackColor = System.Drawing.Color.Transparent
        Label62.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label62.ForeColor = System.Drawing.Color.Black
        Label62.Location = New System.Drawing.Point(208, 102)
        Label62.Name = "Label62"
        Label62.Size = New System.Drawing.Size(34, 13)
        Label62.StatBar = Nothing
        Label62.StatText = Nothing
        Label62.TabIndex = 30
        Label62.Text = "PSIA"
        '
        'T21
        '
        T21.Alpha = False
        T21.BackColor = System.Drawing.Color.White
        T21.BillingUse = True
        T21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T21.CheckField = Nothing
        T21.CheckField1 = Nothing
        T21.DisableSpecialCharacter = False
        T21.ErrorMessage = Nothing
        T21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T21.Location = New System.Drawing.Point(121, 181)
        T21.Name = "T21"
        T21.ProperValue = True
        T21.Required = False
        T21.Size = New System.Drawing.Size(79, 21)
        T21.StatBar = Nothing
        T21.StatText = Nothing
        T21.TabIndex = 29
        T21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T21.ValidationExpression = ""
        '
        'T20
        '
        T20.Alpha = False
        T20.BackColor = System.Drawing.Color.White
        T20.BillingUse = True
        T20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T20.CheckField = Nothing
        T20.CheckField1 = Nothing
        T20.DisableSpecialCharacter = False
        T20.ErrorMessage = Nothing
        T20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T20.Location = New System.Drawing.Point(121, 154)
        T20.Name = "T20"
        T20.ProperValue = True
        T20.Required = False
        T20.Size = New System.Drawing.Size(79, 21)
        T20.StatBar = Nothing
        T20.StatText = Nothing
        T20.TabIndex = 28
        T20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T20.ValidationExpression = ""
        '
        'T14
        '
        T14.Alpha = False
        T14.BackColor = System.Drawing.Color.White
        T14.BillingUse = True
        T14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T14.CheckField = Nothing
        T14.CheckField1 = Nothing
        T14.DisableSpecialCharacter = False
        T14.ErrorMessage = Nothing
        T14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T14.Location = New System.Drawing.Point(121, 127)
        T14.Name = "T14"
        T14.ProperValue = True
        T14.Required = False
        T14.Size = New System.Drawing.Size(79, 21)
        T14.StatBar = Nothing
        T14.StatText = Nothing
        T14.TabIndex = 27
        T14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T14.ValidationExpression = ""
        '
        'T13
        '
        T13.Alpha = False
        T13.BackColor = System.Drawing.Color.White
        T13.BillingUse = True
        T13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T13.CheckField = Nothing
        T13.CheckField1 = Nothing
        T13.DisableSpecialCharacter = False
        T13.ErrorMessage = Nothing
        T13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T13.Location = New System.Drawing.Point(121, 100)
        T13.Name = "T13"
        T13.ProperValue = True
        T13.Required = False
        T13.Size = New System.Drawing.Size(79, 21)
        T13.StatBar = Nothing
        T13.StatText = Nothing
        T13.TabIndex = 26
        T13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T13.ValidationExpression = ""
        '
        'Label63
        '
        Label63.AutoSize = True
        Label63.BackColor = System.Drawing.Color.Transparent
        Label63.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label63.ForeColor = System.Drawing.Color.Black
        Label63.Location = New System.Drawing.Point(7, 183)
        Label63.Name = "Label63"
        Label63.Size = New System.Drawing.Size(54, 13)
        Label63.StatBar = Nothing
        Label63.StatText = Nothing
        Label63.TabIndex = 25
        Label63.Text = "Latitude"
        '
        'Label64
        '
        Label64.AutoSize = True
        Label64.BackColor = System.Drawing.Color.Transparent
        Label64.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label64.ForeColor = System.Drawing.Color.Black
        Label64.Location = New System.Drawing.Point(7, 154)
        Label64.Name = "Label64"
        Label64.Size = New System.Drawing.Size(59, 13)
        Label64.StatBar = Nothing
        Label64.StatText = Nothing
        Label64.TabIndex = 24
        Label64.Text = "Elevation"
        '
        'Label65
        '
        Label65.AutoSize = True
        Label65.BackColor = System.Drawing.Color.Transparent
        Label65.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label65.ForeColor = System.Drawing.Color.Black
        Label65.Location = New System.Drawing.Point(7, 129)
        Label65.Name = "Label65"
        Label65.Size = New System.Drawing.Size(112, 13)
        Label65.StatBar = Nothing
        Label65.StatText = Nothing
        Label65.TabIndex = 23
        Label65.Text = "Base Temperature"
        '
        'Label66
        '
        Label66.AutoSize = True
        Label66.BackColor = System.Drawing.Color.Transparent
        Label66.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label66.ForeColor = System.Drawing.Color.Black
        Label66.Location = New System.Drawing.Point(7, 102)
        Label66.Name = "Label66"
        Label66.Size = New System.Drawing.Size(87, 13)
        Label66.StatBar = Nothing
        Label66.StatText = Nothing
        Label66.TabIndex = 22
        Label66.Text = "Base Pressure"
        '
        'GroupBox16
        '
        GroupBox16.BackColor = System.Drawing.Color.Transparent
        GroupBox16.Controls.Add(Panel3)
        GroupBox16.Controls.Add(R4_3_1)
        GroupBox16.Controls.Add(R4_3_0)
        GroupBox16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox16.ForeColor = System.Drawing.Color.Navy
        GroupBox16.Location = New System.Drawing.Point(301, 260)
        GroupBox16.Name = "GroupBox16"
        GroupBox16.Size = New System.Drawing.Size(214, 65)
        GroupBox16.StatBar = Nothing
        GroupBox16.StatText = Nothing
        GroupBox16.TabIndex = 16
        GroupBox16.TabStop = False
        GroupBox16.Text = "Pressure Tap"
        '
        'Panel3
        '
        Panel3.Controls.Add(R4_2_0)
        Panel3.Controls.Add(R4_2_1)
        Panel3.Location = New System.Drawing.Point(94, 10)
        Panel3.Name = "Panel3"
        Panel3.Size = New System.Drawing.Size(110, 49)
        Panel3.TabIndex = 39
        '
        'R4_2_0
        '
        R4_2_0.AutoSize = True
        R4_2_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        R4_2_0.ForeColor = System.Drawing.Color.Black
        R4_2_0.Location = New System.Drawing.Point(13, 29)
        R4_2_0.Name = "R4_2_0"
        R4_2_0.Size = New System.Drawing.Size(98, 17)
        R4_2_0.StatBar = Nothing
        R4_2_0.StatText = Nothing
        R4_2_0.TabIndex = 5
        R4_2_0.TabStop = True
        R4_2_0.Text = "DownStream"
        R4_2_0.UseVisualStyleBackColor = True
        '
        'R4_2_1
        '
        R4_2_1.AutoSize = True
        R4_2_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        R4_2_1.ForeColor = System.Drawing.Color.Black
        R4_2_1.Location = New System.Drawing.Point(13, 8)
        R4_2_1.Name = "R4_2_1"
        R4_2_1.Size = New System.Drawing.Size(82, 17)
        R4_2_1.StatBar = Nothing
        R4_2_1.StatText = Nothing
        R4_2_1.TabIndex = 4
        R4_2_1.TabStop = True
        R4_2_1.Text = "UpStream"
        R4_2_1.UseVisualStyleBackColor = True
        '
        'R4_3_1
        '
        R4_3_1.AutoSize = True
        R4_3_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        R4_3_1.ForeColor = System.Drawing.Color.Black
        R4_3_1.Location = New System.Drawing.Point(11, 43)
        R4_3_1.Name = "R4_3_1"
        R4_3_1.Size = New System.Drawing.Size(75, 17)
        R4_3_1.StatBar = Nothing
        R4_3_1.StatText = Nothing
        R4_3_1.TabIndex = 1
        R4_3_1.TabStop = True
        R4_3_1.Text = "Absolute"
        R4_3_1.UseVisualStyleBackColor = True
        '
        'R4_3_0
        '
        R4_3_0.AutoSize = True
        R4_3_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        R4_3_0.ForeColor = System.Drawing.Color.Black
        R4_3_0.Location = New System.Drawing.Point(11, 20)
        R4_3_0.Name = "R4_3_0"
        R4_3_0.Size = New System.Drawing.Size(61, 17)
        R4_3_0.StatBar = Nothing
        R4_3_0.StatText = Nothing
        R4_3_0.TabIndex = 0
        R4_3_0.TabStop = True
        R4_3_0.Text = "Gauge"
        R4_3_0.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        GroupBox15.BackColor = System.Drawing.Color.Transparent
        GroupBox15.Controls.Add(R2_2_0)
        GroupBox15.Controls.Add(R2_2_1)
        GroupBox15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox15.ForeColor = System.Drawing.Color.Navy
        GroupBox15.Location = New System.Drawing.Point(157, 260)
        GroupBox15.Name = "GroupBox15"
        GroupBox15.Size = New System.Drawing.Size(138, 65)
        GroupBox15.StatBar = Nothing
        GroupBox15.StatText = Nothing
        GroupBox15.TabIndex = 15
        GroupBox15.TabStop = False
        GroupBox15.Text = "Limit Meter Events"
        '
        'R2_2_0
        '
        R2_2_0.AutoSize = True
        R2_2_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        R2_2_0.ForeColor = System.Drawing.Color.Black
        R2_2_0.Location = New System.Drawing.Point(11, 43)
        R2_2_0.Name = "R2_2_0"
        R2_2_0.Size = New System.Drawing.Size(73, 17)
        R2_2_0.StatBar = Nothing
        R2_2_0.StatText = Nothing
        R2_2_0.TabIndex = 1
        R2_2_0.TabStop = True
        R2_2_0.Text = "Disabled"
        R2_2_0.UseVisualStyleBackColor = True
        '
        'R2_2_1
        '
        R2_2_1.AutoSize = True
        R2_2_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        R2_2_1.ForeColor = System.Drawing.Color.Black
        R2_2_1.Location = New System.Drawing.Point(11, 20)
        R2_2_1.Name = "R2_2_1"
        R2_2_1.Size = New System.Drawing.Size(69, 17)
        R2_2_1.StatBar = Nothing
        R2_2_1.StatText = Nothing
        R2_2_1.TabIndex = 0
        R2_2_1.TabStop = True
        R2_2_1.Text = "Enabled"
        R2_2_1.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        GroupBox14.BackColor = System.Drawing.Color.Transparent
        GroupBox14.Controls.Add(R58_0)
        GroupBox14.Controls.Add(R58_1)
        GroupBox14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox14.ForeColor = System.Drawing.Color.Navy
        GroupBox14.Location = New System.Drawing.Point(13, 260)
        GroupBox14.Name = "GroupBox14"
        GroupBox14.Size = New System.Drawing.Size(138, 65)
        GroupBox14.StatBar = Nothing
        GroupBox14.StatText = Nothing
        GroupBox14.TabIndex = 14
        GroupBox14.TabStop = False
        GroupBox14.Text = "Force Recalculation"
        '
        'R58_0
        '
        R58_0.AutoSize = True
        R58_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        R58_0.ForeColor = System.Drawing.Color.Black
        R58_0.Location = New System.Drawing.Point(11, 43)
        R58_0.Name = "R58_0"
        R58_0.Size = New System.Drawing.Size(54, 17)
        R58_0.StatBar = Nothing
        R58_0.StatText = Nothing
        R58_0.TabIndex = 1
        R58_0.TabStop = True
        R58_0.Text = "Clear"
        R58_0.UseVisualStyleBackColor = True
        '
        'R58_1
        '
        R58_1.AutoSize = True
        R58_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        R58_1.ForeColor = System.Drawing.Color.Black
        R58_1.Location = New System.Drawing.Point(11, 20)
        R58_1.Name = "R58_1"
        R58_1.Size = New System.Drawing.Size(44, 17)
        R58_1.StatBar = Nothing
        R58_1.StatText = Nothing
        R58_1.TabIndex = 0
        R58_1.TabStop = True
        R58_1.Text = "Set"
        R58_1.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        GroupBox23.BackColor = System.Drawing.Color.Transparent
        GroupBox23.Controls.Add(Label32)
        GroupBox23.Controls.Add(R9_2)
        GroupBox23.Controls.Add(Label33)
        GroupBox23.Controls.Add(T8)
        GroupBox23.Controls.Add(R9_1)
        GroupBox23.Controls.Add(R9_0)
        GroupBox23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox23.ForeColor = System.Drawing.Color.Navy
        GroupBox23.Location = New System.Drawing.Point(429, 94)
        GroupBox23.Name = "GroupBox23"
        GroupBox23.Size = New System.Drawing.Size(138, 140)
        GroupBox23.StatBar = Nothing
        GroupBox23.StatText = Nothing
        GroupBox23.TabIndex = 13
        GroupBox23.TabStop = False
        GroupBox23.Text = "Pipe Material"
        '
        'Label32
        '
        Label32.AutoSize = True
        Label32.BackColor = System.Drawing.Color.Transparent
        Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label32.ForeColor = System.Drawing.Color.Black
        Label32.Location = New System.Drawing.Point(8, 97)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(104, 13)
        Label32.StatBar = Nothing
        Label32.StatText = Nothing
        Label32.TabIndex = 5
        Label32.Text = "Ref Temperature"
        '
        'R9_2
        '
        R9_2.AutoSize = True
        R9_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        R9_2.ForeColor = System.Drawing.Color.Black
        R9_2.Location = New System.Drawing.Point(11, 66)
        R9_2.Name = "R9_2"
        R9_2.Size = New System.Drawing.Size(65, 17)
        R9_2.StatBar = Nothing
        R9_2.StatText = Nothing
        R9_2.TabIndex = 4
        R9_2.TabStop = True
        R9_2.Text = "Carbon"
        R9_2.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Label33.AutoSize = True
        Label33.BackColor = System.Drawing.Color.Transparent
        Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label33.ForeColor = System.Drawing.Color.Black
        Label33.Location = New System.Drawing.Point(96, 115)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(38, 13)
        Label33.StatBar = Nothing
        Label33.StatText = Nothing
        Label33.TabIndex = 3
        Label33.Text = "Deg F"
        '
        'T8
        '
        T8.Alpha = False
        T8.BackColor = System.Drawing.Color.White
        T8.BillingUse = True
        T8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T8.CheckField = Nothing
        T8.CheckField1 = Nothing
        T8.DisableSpecialCharacter = False
        T8.ErrorMessage = Nothing
        T8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T8.Location = New System.Drawing.Point(11, 113)
        T8.Name = "T8"
        T8.ProperValue = True
        T8.Required = False
        T8.Size = New System.Drawing.Size(79, 21)
        T8.StatBar = Nothing
        T8.StatText = Nothing
        T8.TabIndex = 2
        T8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        T8.ValidationExpression = ""
        '
        'R9_1
        '
        R9_1.AutoSize = True
        R9_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        R9_1.ForeColor = System.Drawing.Color.Black
        R9_1.Location = New System.Drawing.Point(11, 43)
        R9_1.Name = "R9_1"
        R9_1.Size = New System.Drawing.Size(59, 17)
        R9_1.StatBar = Nothing
        R9_1.StatText = Nothing
        R9_1.TabIndex = 1
        R9_1.TabStop = True
        R9_1.Text = "Monel"
        R9_1.UseVisualStyleBackColor = True
        '
        'R9_0
        '
        R9_0.AutoSize = True
        R9_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        R9_0.ForeColor = System.Drawing.Color.Black
        R9_0.Location = New System.Drawing.Point(11, 20)
        R9_0.Name = "R9_0"
        R9_0.Size = New System.Drawing.Size(108, 17)
        R9_0.StatBar = Nothing
        R9_0.StatText = Nothing
        R9_0.TabIndex = 0
        R9_0.TabStop = True
        R9_0.Text = "Stainless Steel"
        R9_0.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        GroupBox24.BackColor = System.Drawing.Color.Transparent
        GroupBox24.Controls.Add(Label34)
        GroupBox24.Controls.Add(R12_2)
        GroupBox24.Controls.Add(Label35)
        GroupBox24.Controls.Add(T11)
        GroupBox24.Controls.Add(R12_1)
        GroupBox24.Controls.Add(R12_0)
        GroupBox24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox24.ForeColor = System.Drawing.Color.Navy
        GroupBox24.Location = New System.Drawing.Point(285, 94)
        GroupBox24.Name = "GroupBox24"
        GroupBox24.Size = New System.Drawing.Size(138, 140)
        GroupBox24.StatBar = Nothing
        GroupBox24.StatText = Nothing
        GroupBox24.TabIndex = 12
        GroupBox24.TabStop = False
        GroupBox24.Text = "Orifice Material"
        '
        'Label34
        '
        Label34.AutoSize = True
        Label34.BackColor = System.Drawing.Color.Transparent
        Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label34.ForeColor = System.Drawing.Color.Black
        Label34.Location = New System.Drawing.Point(8, 97)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(104, 13)
        Label34.StatBar = Nothing
        Label34.StatText = Nothing
        Label34.TabIndex = 5
        Label34.Text = "Ref Temperature"
        '
        'R12_2
        '
        R12_2.AutoSize = True
        R12_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        R12_2.ForeColor = System.Drawing.Color.Black
        R12_2.Location = New System.Drawing.Point(11, 66)
    End Sub


End Class
