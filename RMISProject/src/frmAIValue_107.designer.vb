Partial Class frmAIValue_107
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnClose = New CommonControls.Button
        Me.T161 = New CommonControls.Textbox
        Me.Label20 = New CommonControls.Label
        Me.Label21 = New CommonControls.Label
        Me.T16 = New CommonControls.Textbox
        Me.Label7 = New CommonControls.Label
        Me.btnApply = New CommonControls.Button
        Me.btnUpdate = New CommonControls.Button
        Me.GroupBox7 = New CommonControls.GroupBox
        Me.Prg1 = New System.Windows.Forms.ProgressBar
        Me.GroupBox8 = New CommonControls.GroupBox
        Me.R1520 = New CommonControls.RadioButton
        Me.R1521 = New CommonControls.RadioButton
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New CommonControls.GroupBox
        Me.RadioButton1 = New CommonControls.RadioButton
        Me.RadioButton2 = New CommonControls.RadioButton
        Me.RadioButton3 = New CommonControls.RadioButton
        Me.RadioButton4 = New CommonControls.RadioButton
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.Textbox1 = New CommonControls.Textbox
        Me.Textbox2 = New CommonControls.Textbox
        Me.Textbox3 = New CommonControls.Textbox
        Me.Textbox4 = New CommonControls.Textbox
        Me.Textbox5 = New CommonControls.Textbox
        Me.Label22 = New CommonControls.Label
        Me.Label23 = New CommonControls.Label
        Me.Label24 = New CommonControls.Label
        Me.Label25 = New CommonControls.Label
        Me.Label26 = New CommonControls.Label
        Me.Label27 = New CommonControls.Label
        Me.Textbox6 = New CommonControls.Textbox
        Me.GroupBox10 = New CommonControls.GroupBox
        Me.RadioButton5 = New CommonControls.RadioButton
        Me.RadioButton6 = New CommonControls.RadioButton
        Me.RadioButton7 = New CommonControls.RadioButton
        Me.RadioButton8 = New CommonControls.RadioButton
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.Textbox7 = New CommonControls.Textbox
        Me.Textbox8 = New CommonControls.Textbox
        Me.Textbox9 = New CommonControls.Textbox
        Me.Textbox10 = New CommonControls.Textbox
        Me.Textbox11 = New CommonControls.Textbox
        Me.Label28 = New CommonControls.Label
        Me.Label29 = New CommonControls.Label
        Me.Label30 = New CommonControls.Label
        Me.Label31 = New CommonControls.Label
        Me.Label32 = New CommonControls.Label
        Me.Label33 = New CommonControls.Label
        Me.Textbox12 = New CommonControls.Textbox
        Me.btnFreeze = New CommonControls.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel3 = New CommonControls.Panel
        Me.btnDone = New CommonControls.Button
        Me.Label38 = New CommonControls.Label
        Me.btnCancel = New CommonControls.Button
        Me.btnCalib = New CommonControls.Button
        Me.T31 = New CommonControls.Textbox
        Me.L31_1 = New CommonControls.Label
        Me.L31 = New CommonControls.Label
        Me.Label39 = New CommonControls.Label
        Me.Label40 = New CommonControls.Label
        Me.Label41 = New CommonControls.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1 = New CommonControls.Panel
        Me.TabControlEX1 = New CommonControls.TabControlEX
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New CommonControls.GroupBox
        Me.R1541 = New CommonControls.RadioButton
        Me.R1540 = New CommonControls.RadioButton
        Me.GroupBox1 = New CommonControls.GroupBox
        Me.R1571 = New CommonControls.RadioButton
        Me.R1570 = New CommonControls.RadioButton
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.T7 = New CommonControls.Textbox
        Me.T6 = New CommonControls.Textbox
        Me.T2 = New CommonControls.Textbox
        Me.T1 = New CommonControls.Textbox
        Me.T14 = New CommonControls.Textbox
        Me.Label1 = New CommonControls.Label
        Me.Label2 = New CommonControls.Label
        Me.Label3 = New CommonControls.Label
        Me.Label4 = New CommonControls.Label
        Me.Label5 = New CommonControls.Label
        Me.Label6 = New CommonControls.Label
        Me.T0 = New CommonControls.Textbox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New CommonControls.GroupBox
        Me.T19 = New CommonControls.Textbox
        Me.Label13 = New CommonControls.Label
        Me.R1501 = New CommonControls.RadioButton
        Me.R1500 = New CommonControls.RadioButton
        Me.GroupBox4 = New CommonControls.GroupBox
        Me.R1511 = New CommonControls.RadioButton
        Me.R1510 = New CommonControls.RadioButton
        Me.GroupBox3 = New CommonControls.GroupBox
        Me.R1530 = New CommonControls.RadioButton
        Me.R1531 = New CommonControls.RadioButton
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.T18 = New CommonControls.Textbox
        Me.T17 = New CommonControls.Textbox
        Me.T5 = New CommonControls.Textbox
        Me.T4 = New CommonControls.Textbox
        Me.Label8 = New CommonControls.Label
        Me.Label9 = New CommonControls.Label
        Me.Label10 = New CommonControls.Label
        Me.Label11 = New CommonControls.Label
        Me.Label12 = New CommonControls.Label
        Me.T3 = New CommonControls.Textbox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New CommonControls.GroupBox
        Me.R1556 = New CommonControls.RadioButton
        Me.R156 = New CommonControls.RadioButton
        Me.R155 = New CommonControls.RadioButton
        Me.R1565 = New CommonControls.RadioButton
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.T13 = New CommonControls.Textbox
        Me.T12 = New CommonControls.Textbox
        Me.T11 = New CommonControls.Textbox
        Me.T10 = New CommonControls.Textbox
        Me.T9 = New CommonControls.Textbox
        Me.Label14 = New CommonControls.Label
        Me.Label15 = New CommonControls.Label
        Me.Label16 = New CommonControls.Label
        Me.Label17 = New CommonControls.Label
        Me.Label18 = New CommonControls.Label
        Me.Label19 = New CommonControls.Label
        Me.T8 = New CommonControls.Textbox
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel2 = New CommonControls.Panel
        Me.GroupBox14 = New CommonControls.GroupBox
        Me.btnDPZero = New CommonControls.Button
        Me.L8 = New CommonControls.Label
        Me.btnDPCalib = New CommonControls.Button
        Me.Label36 = New CommonControls.Label
        Me.L3 = New CommonControls.Label
        Me.Label37 = New CommonControls.Label
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControlEX1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(170, 20)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        '
        'T161
        '
        Me.T161.Location = New System.Drawing.Point(164, 203)
        Me.T161.Name = "T161"
        Me.T161.Size = New System.Drawing.Size(100, 21)
        Me.T161.TabIndex = 0
        Me.T161.ReadOnly = True
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 203)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 20)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Alarm Code"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 230)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 20)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = ""
        '
        'T16
        '
        Me.T16.Location = New System.Drawing.Point(164, 176)
        Me.T16.Name = "T16"
        Me.T16.Size = New System.Drawing.Size(100, 21)
        Me.T16.TabIndex = 3
        Me.T16.ReadOnly = True
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Alarm Status (16)"
        '
        'btnApply
        '
        Me.btnApply.Location = New System.Drawing.Point(89, 20)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 25)
        Me.btnApply.TabIndex = 1
        Me.btnApply.Text = "Apply"
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(8, 20)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 25)
        Me.btnUpdate.TabIndex = 2
        Me.btnUpdate.Text = "Update"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.btnUpdate)
        Me.GroupBox7.Controls.Add(Me.btnApply)
        Me.GroupBox7.Controls.Add(Me.btnClose)
        Me.GroupBox7.Controls.Add(Me.Prg1)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 312)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(322, 77)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.Text = ""
        Me.GroupBox7.TabStop = False
        '
        'Prg1
        '
        Me.Prg1.Location = New System.Drawing.Point(8, 51)
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(300, 18)
        Me.Prg1.TabIndex = 3
        Me.Prg1.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.R1520)
        Me.GroupBox8.Controls.Add(Me.R1521)
        Me.GroupBox8.Location = New System.Drawing.Point(548, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.Text = "Bit 6"
        Me.GroupBox8.TabStop = False
        '
        'R1520
        '
        Me.R1520.Location = New System.Drawing.Point(8, 20)
        Me.R1520.Name = "R1520"
        Me.R1520.Size = New System.Drawing.Size(70, 20)
        Me.R1520.TabIndex = 0
        Me.R1520.Text = "Off"
        '
        'R1521
        '
        Me.R1521.Location = New System.Drawing.Point(84, 20)
        Me.R1521.Name = "R1521"
        Me.R1521.Size = New System.Drawing.Size(70, 20)
        Me.R1521.TabIndex = 1
        Me.R1521.Text = "On"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel2)
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage3.Controls.Add(Me.GroupBox10)
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel5)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Calibration"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.RadioButton1)
        Me.GroupBox9.Controls.Add(Me.RadioButton2)
        Me.GroupBox9.Controls.Add(Me.RadioButton3)
        Me.GroupBox9.Controls.Add(Me.RadioButton4)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(252, 74)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.Text = ""
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Visible = False
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(8, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(112, 20)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "RadioButton1"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(126, 20)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(112, 20)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "RadioButton2"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(8, 46)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(112, 20)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "RadioButton3"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(126, 46)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(112, 20)
        Me.RadioButton4.TabIndex = 3
        Me.RadioButton4.Text = "RadioButton4"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Controls.Add(Me.Label22, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Textbox1, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label23, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Textbox2, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label24, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Textbox3, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label25, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Textbox4, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label26, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Textbox5, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Label27, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Textbox6, 1, 5)
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel4.RowCount = 6
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(8, 6)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(270, 164)
        Me.TableLayoutPanel4.TabIndex = 1
        Me.TableLayoutPanel4.Visible = False
        '
        'Textbox1
        '
        Me.Textbox1.Name = "Textbox1"
        Me.Textbox1.Size = New System.Drawing.Size(100, 21)
        Me.Textbox1.TabIndex = 0
        '
        'Textbox2
        '
        Me.Textbox2.Name = "Textbox2"
        Me.Textbox2.Size = New System.Drawing.Size(100, 21)
        Me.Textbox2.TabIndex = 1
        '
        'Textbox3
        '
        Me.Textbox3.Name = "Textbox3"
        Me.Textbox3.Size = New System.Drawing.Size(100, 21)
        Me.Textbox3.TabIndex = 2
        '
        'Textbox4
        '
        Me.Textbox4.Name = "Textbox4"
        Me.Textbox4.Size = New System.Drawing.Size(100, 21)
        Me.Textbox4.TabIndex = 3
        '
        'Textbox5
        '
        Me.Textbox5.Name = "Textbox5"
        Me.Textbox5.Size = New System.Drawing.Size(100, 21)
        Me.Textbox5.TabIndex = 4
        '
        'Label22
        '
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(150, 20)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = ""
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label23
        '
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 20)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = ""
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label24
        '
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 20)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = ""
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label25
        '
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(150, 20)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = ""
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label26
        '
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(150, 20)
        Me.Label26.TabIndex = 9
        Me.Label26.Text = ""
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label27
        '
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(150, 20)
        Me.Label27.TabIndex = 10
        Me.Label27.Text = ""
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Textbox6
        '
        Me.Textbox6.Name = "Textbox6"
        Me.Textbox6.Size = New System.Drawing.Size(100, 21)
        Me.Textbox6.TabIndex = 11
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.RadioButton5)
        Me.GroupBox10.Controls.Add(Me.RadioButton6)
        Me.GroupBox10.Controls.Add(Me.RadioButton7)
        Me.GroupBox10.Controls.Add(Me.RadioButton8)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(252, 74)
        Me.GroupBox10.TabIndex = 2
        Me.GroupBox10.Text = ""
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Visible = False
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(8, 20)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(112, 20)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.Text = "RadioButton5"
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(126, 20)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(112, 20)
        Me.RadioButton6.TabIndex = 1
        Me.RadioButton6.Text = "RadioButton6"
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(8, 46)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(112, 20)
        Me.RadioButton7.TabIndex = 2
        Me.RadioButton7.Text = "RadioButton7"
        '
        'RadioButton8
        '
        Me.RadioButton8.Location = New System.Drawing.Point(126, 46)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(112, 20)
        Me.RadioButton8.TabIndex = 3
        Me.RadioButton8.Text = "RadioButton8"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.Controls.Add(Me.Label28, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Textbox7, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label29, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Textbox8, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label30, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Textbox9, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Label31, 0, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.Textbox10, 1, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.Label33, 0, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.Textbox11, 1, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.Textbox12, 1, 5)
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel5.RowCount = 6
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(8, 6)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(270, 164)
        Me.TableLayoutPanel5.TabIndex = 3
        Me.TableLayoutPanel5.Visible = False
        '
        'Textbox7
        '
        Me.Textbox7.Name = "Textbox7"
        Me.Textbox7.Size = New System.Drawing.Size(100, 21)
        Me.Textbox7.TabIndex = 0
        '
        'Textbox8
        '
        Me.Textbox8.Name = "Textbox8"
        Me.Textbox8.Size = New System.Drawing.Size(100, 21)
        Me.Textbox8.TabIndex = 1
        '
        'Textbox9
        '
        Me.Textbox9.Name = "Textbox9"
        Me.Textbox9.Size = New System.Drawing.Size(100, 21)
        Me.Textbox9.TabIndex = 2
        '
        'Textbox10
        '
        Me.Textbox10.Name = "Textbox10"
        Me.Textbox10.Size = New System.Drawing.Size(100, 21)
        Me.Textbox10.TabIndex = 3
        '
        'Textbox11
        '
        Me.Textbox11.Name = "Textbox11"
        Me.Textbox11.Size = New System.Drawing.Size(100, 21)
        Me.Textbox11.TabIndex = 4
        '
        'Label28
        '
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(150, 20)
        Me.Label28.TabIndex = 5
        Me.Label28.Text = ""
        Me.Label28.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label29
        '
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(150, 20)
        Me.Label29.TabIndex = 6
        Me.Label29.Text = ""
        Me.Label29.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label30
        '
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(150, 20)
        Me.Label30.TabIndex = 7
        Me.Label30.Text = ""
        Me.Label30.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label31
        '
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(150, 20)
        Me.Label31.TabIndex = 8
        Me.Label31.Text = ""
        Me.Label31.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(8, 32)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(150, 20)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Set Value"
        '
        'Label33
        '
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(150, 20)
        Me.Label33.TabIndex = 9
        Me.Label33.Text = ""
        Me.Label33.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Textbox12
        '
        Me.Textbox12.Name = "Textbox12"
        Me.Textbox12.Size = New System.Drawing.Size(100, 21)
        Me.Textbox12.TabIndex = 10
        '
        'btnFreeze
        '
        Me.btnFreeze.Location = New System.Drawing.Point(8, 6)
        Me.btnFreeze.Name = "btnFreeze"
        Me.btnFreeze.Size = New System.Drawing.Size(75, 25)
        Me.btnFreeze.TabIndex = 0
        Me.btnFreeze.Text = "Freeze"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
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
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label38)
        Me.Panel3.Controls.Add(Me.Label32)
        Me.Panel3.Controls.Add(Me.T31)
        Me.Panel3.Controls.Add(Me.Label39)
        Me.Panel3.Controls.Add(Me.L31)
        Me.Panel3.Controls.Add(Me.Label40)
        Me.Panel3.Controls.Add(Me.L31_1)
        Me.Panel3.Controls.Add(Me.Label41)
        Me.Panel3.Controls.Add(Me.btnCalib)
        Me.Panel3.Controls.Add(Me.btnDone)
        Me.Panel3.Controls.Add(Me.btnCancel)
        Me.Panel3.Controls.Add(Me.DataGridView1)
        Me.Panel3.Location = New System.Drawing.Point(8, 395)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(582, 300)
        Me.Panel3.TabIndex = 1
        Me.Panel3.Visible = False
        '
        'btnDone
        '
        Me.btnDone.Location = New System.Drawing.Point(245, 111)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(75, 25)
        Me.btnDone.TabIndex = 1
        Me.btnDone.Text = "Done"
        Me.btnDone.Visible = False
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(8, 6)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(150, 20)
        Me.Label38.TabIndex = 2
        Me.Label38.Text = "Calibration"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(326, 111)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        '
        'btnCalib
        '
        Me.btnCalib.Location = New System.Drawing.Point(164, 111)
        Me.btnCalib.Name = "btnCalib"
        Me.btnCalib.Size = New System.Drawing.Size(75, 25)
        Me.btnCalib.TabIndex = 4
        Me.btnCalib.Text = "Set Zero"
        '
        'T31
        '
        Me.T31.Location = New System.Drawing.Point(164, 32)
        Me.T31.Name = "T31"
        Me.T31.Size = New System.Drawing.Size(100, 21)
        Me.T31.TabIndex = 5
        '
        'L31_1
        '
        Me.L31_1.Location = New System.Drawing.Point(164, 85)
        Me.L31_1.Name = "L31_1"
        Me.L31_1.Size = New System.Drawing.Size(60, 20)
        Me.L31_1.TabIndex = 6
        Me.L31_1.Text = ""
        '
        'L31
        '
        Me.L31.Location = New System.Drawing.Point(164, 59)
        Me.L31.Name = "L31"
        Me.L31.Size = New System.Drawing.Size(60, 20)
        Me.L31.TabIndex = 7
        Me.L31.Text = ""
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(8, 59)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(150, 20)
        Me.Label39.TabIndex = 8
        Me.Label39.Text = "Live Value"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(8, 85)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(150, 20)
        Me.Label40.TabIndex = 9
        Me.Label40.Text = "Deviation %"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(8, 111)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(150, 20)
        Me.Label41.TabIndex = 10
        Me.Label41.Text = ""
        '
        'DataGridView1
        '
        Me.DataGridView1.Location = New System.Drawing.Point(8, 142)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(560, 150)
        Me.DataGridView1.TabIndex = 11
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5})
        Me.DataGridView1.AllowUserToAddRows = False
        '
        'Column1
        '
        Me.Column1.HeaderText = "Action"
        Me.Column1.Name = "Column1"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TabControlEX1)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(801, 298)
        Me.Panel1.TabIndex = 2
        '
        'TabControlEX1
        '
        Me.TabControlEX1.Controls.Add(Me.TabPage1)
        Me.TabControlEX1.Controls.Add(Me.TabPage2)
        Me.TabControlEX1.Controls.Add(Me.TabPage4)
        Me.TabControlEX1.Controls.Add(Me.TabPage3)
        Me.TabControlEX1.Location = New System.Drawing.Point(8, 6)
        Me.TabControlEX1.Name = "TabControlEX1"
        Me.TabControlEX1.Size = New System.Drawing.Size(779, 284)
        Me.TabControlEX1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.R1541)
        Me.GroupBox2.Controls.Add(Me.R1540)
        Me.GroupBox2.Location = New System.Drawing.Point(465, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(189, 48)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.Text = "Alarming"
        Me.GroupBox2.TabStop = False
        '
        'R1541
        '
        Me.R1541.Location = New System.Drawing.Point(8, 20)
        Me.R1541.Name = "R1541"
        Me.R1541.Size = New System.Drawing.Size(84, 20)
        Me.R1541.TabIndex = 0
        Me.R1541.Text = "Disabled"
        '
        'R1540
        '
        Me.R1540.Location = New System.Drawing.Point(98, 20)
        Me.R1540.Name = "R1540"
        Me.R1540.Size = New System.Drawing.Size(77, 20)
        Me.R1540.TabIndex = 1
        Me.R1540.Text = "Enabled"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.R1570)
        Me.GroupBox1.Controls.Add(Me.R1571)
        Me.GroupBox1.Location = New System.Drawing.Point(284, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(175, 48)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.Text = "Scanning"
        Me.GroupBox1.TabStop = False
        '
        'R1571
        '
        Me.R1571.Location = New System.Drawing.Point(91, 20)
        Me.R1571.Name = "R1571"
        Me.R1571.Size = New System.Drawing.Size(70, 20)
        Me.R1571.TabIndex = 0
        Me.R1571.Text = "Manual"
        '
        'R1570
        '
        Me.R1570.Location = New System.Drawing.Point(8, 20)
        Me.R1570.Name = "R1570"
        Me.R1570.Size = New System.Drawing.Size(77, 20)
        Me.R1570.TabIndex = 1
        Me.R1570.Text = "Enabled"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.T0, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.T1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.T2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.T6, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.T7, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.T14, 1, 5)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 6)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(270, 164)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'T7
        '
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(100, 21)
        Me.T7.TabIndex = 0
        '
        'T6
        '
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(100, 21)
        Me.T6.TabIndex = 1
        '
        'T2
        '
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(100, 21)
        Me.T2.TabIndex = 2
        '
        'T1
        '
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(100, 21)
        Me.T1.TabIndex = 3
        '
        'T14
        '
        Me.T14.Name = "T14"
        Me.T14.Size = New System.Drawing.Size(100, 21)
        Me.T14.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Point Tag (0)"
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label2
        '
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Units (1)"
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label3
        '
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Scan Period (2)"
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label4
        '
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Low Reading EU (6)"
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label5
        '
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "High Reading EU (7)"
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label6
        '
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Filtered EU (14)"
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'T0
        '
        Me.T0.Name = "T0"
        Me.T0.Size = New System.Drawing.Size(100, 21)
        Me.T0.TabIndex = 11
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "Advanced"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.R1500)
        Me.GroupBox5.Controls.Add(Me.R1501)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.T19)
        Me.GroupBox5.Location = New System.Drawing.Point(284, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(278, 75)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.Text = "Fault Value"
        Me.GroupBox5.TabStop = False
        '
        'T19
        '
        Me.T19.Location = New System.Drawing.Point(164, 46)
        Me.T19.Name = "T19"
        Me.T19.Size = New System.Drawing.Size(100, 21)
        Me.T19.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 46)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Fault Value EU (19)"
        '
        'R1501
        '
        Me.R1501.Location = New System.Drawing.Point(98, 20)
        Me.R1501.Name = "R1501"
        Me.R1501.Size = New System.Drawing.Size(77, 20)
        Me.R1501.TabIndex = 2
        Me.R1501.Text = "Enabled"
        '
        'R1500
        '
        Me.R1500.Location = New System.Drawing.Point(8, 20)
        Me.R1500.Name = "R1500"
        Me.R1500.Size = New System.Drawing.Size(84, 20)
        Me.R1500.TabIndex = 3
        Me.R1500.Text = "Disabled"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.R1511)
        Me.GroupBox4.Controls.Add(Me.R1510)
        Me.GroupBox4.Location = New System.Drawing.Point(568, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(189, 48)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.Text = "Average Raw Values"
        Me.GroupBox4.TabStop = False
        '
        'R1511
        '
        Me.R1511.Location = New System.Drawing.Point(8, 20)
        Me.R1511.Name = "R1511"
        Me.R1511.Size = New System.Drawing.Size(84, 20)
        Me.R1511.TabIndex = 0
        Me.R1511.Text = "Disabled"
        '
        'R1510
        '
        Me.R1510.Location = New System.Drawing.Point(98, 20)
        Me.R1510.Name = "R1510"
        Me.R1510.Size = New System.Drawing.Size(77, 20)
        Me.R1510.TabIndex = 1
        Me.R1510.Text = "Enabled"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.R1530)
        Me.GroupBox3.Controls.Add(Me.R1531)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 149)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(189, 48)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.Text = "Temperature Compensation"
        Me.GroupBox3.TabStop = False
        '
        'R1530
        '
        Me.R1530.Location = New System.Drawing.Point(8, 20)
        Me.R1530.Name = "R1530"
        Me.R1530.Size = New System.Drawing.Size(84, 20)
        Me.R1530.TabIndex = 0
        Me.R1530.Text = "Disabled"
        '
        'R1531
        '
        Me.R1531.Location = New System.Drawing.Point(98, 20)
        Me.R1531.Name = "R1531"
        Me.R1531.Size = New System.Drawing.Size(77, 20)
        Me.R1531.TabIndex = 1
        Me.R1531.Text = "Enabled"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.T3, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.T4, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.T5, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.T17, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label12, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.T18, 1, 4)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(8, 6)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(270, 137)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'T18
        '
        Me.T18.Name = "T18"
        Me.T18.Size = New System.Drawing.Size(100, 21)
        Me.T18.TabIndex = 0
        '
        'T17
        '
        Me.T17.Name = "T17"
        Me.T17.Size = New System.Drawing.Size(100, 21)
        Me.T17.TabIndex = 1
        '
        'T5
        '
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(100, 21)
        Me.T5.TabIndex = 2
        '
        'T4
        '
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(100, 21)
        Me.T4.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Filter (3)"
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label9
        '
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Adjusted A/D 0% (4)"
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label10
        '
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Adjusted A/D 100% (5)"
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label11
        '
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Raw A/D Input (17)"
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label12
        '
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Actual Scan (18)"
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'T3
        '
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(100, 21)
        Me.T3.TabIndex = 9
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage4.Controls.Add(Me.GroupBox6)
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Controls.Add(Me.T16)
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.T161)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Alarms"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.R1565)
        Me.GroupBox6.Controls.Add(Me.R155)
        Me.GroupBox6.Controls.Add(Me.R156)
        Me.GroupBox6.Controls.Add(Me.R1556)
        Me.GroupBox6.Location = New System.Drawing.Point(284, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(258, 74)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.Text = "Alarm Reporting"
        Me.GroupBox6.TabStop = False
        '
        'R1556
        '
        Me.R1556.Location = New System.Drawing.Point(8, 46)
        Me.R1556.Name = "R1556"
        Me.R1556.Size = New System.Drawing.Size(140, 20)
        Me.R1556.TabIndex = 0
        Me.R1556.Text = "On Set and Clear"
        '
        'R156
        '
        Me.R156.Location = New System.Drawing.Point(174, 20)
        Me.R156.Name = "R156"
        Me.R156.Size = New System.Drawing.Size(70, 20)
        Me.R156.TabIndex = 1
        Me.R156.Text = "On Set"
        '
        'R155
        '
        Me.R155.Location = New System.Drawing.Point(84, 20)
        Me.R155.Name = "R155"
        Me.R155.Size = New System.Drawing.Size(84, 20)
        Me.R155.TabIndex = 2
        Me.R155.Text = "On Clear"
        '
        'R1565
        '
        Me.R1565.Location = New System.Drawing.Point(8, 20)
        Me.R1565.Name = "R1565"
        Me.R1565.Size = New System.Drawing.Size(70, 20)
        Me.R1565.TabIndex = 3
        Me.R1565.Text = "None"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Controls.Add(Me.Label14, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.T8, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label15, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.T9, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label16, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.T10, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label17, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.T11, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label18, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.T12, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label19, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.T13, 1, 5)
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel3.RowCount = 6
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(8, 6)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(270, 164)
        Me.TableLayoutPanel3.TabIndex = 7
        '
        'T13
        '
        Me.T13.Name = "T13"
        Me.T13.Size = New System.Drawing.Size(100, 21)
        Me.T13.TabIndex = 0
        '
        'T12
        '
        Me.T12.Name = "T12"
        Me.T12.Size = New System.Drawing.Size(100, 21)
        Me.T12.TabIndex = 1
        '
        'T11
        '
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(100, 21)
        Me.T11.TabIndex = 2
        '
        'T10
        '
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(100, 21)
        Me.T10.TabIndex = 3
        '
        'T9
        '
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(100, 21)
        Me.T9.TabIndex = 4
        '
        'Label14
        '
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 20)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Low Alarm EU (8)"
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label15
        '
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 20)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "High Alarm EU (9)"
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label16
        '
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 20)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Low Low Alarm EU (10)"
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label17
        '
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(150, 20)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "High High Alarm EU (11)"
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label18
        '
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 20)
        Me.Label18.TabIndex = 9
        Me.Label18.Text = "Rate Alarm EU (12)"
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label19
        '
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 20)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "Alarm Deadband (13)"
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'T8
        '
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(100, 21)
        Me.T8.TabIndex = 11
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
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnFreeze)
        Me.Panel2.Controls.Add(Me.GroupBox14)
        Me.Panel2.Location = New System.Drawing.Point(8, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(345, 155)
        Me.Panel2.TabIndex = 4
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label36)
        Me.GroupBox14.Controls.Add(Me.L3)
        Me.GroupBox14.Controls.Add(Me.Label37)
        Me.GroupBox14.Controls.Add(Me.L8)
        Me.GroupBox14.Controls.Add(Me.btnDPCalib)
        Me.GroupBox14.Controls.Add(Me.btnDPZero)
        Me.GroupBox14.Location = New System.Drawing.Point(8, 37)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(323, 110)
        Me.GroupBox14.TabIndex = 1
        Me.GroupBox14.Text = "Calibration"
        Me.GroupBox14.TabStop = False
        '
        'btnDPZero
        '
        Me.btnDPZero.Location = New System.Drawing.Point(8, 77)
        Me.btnDPZero.Name = "btnDPZero"
        Me.btnDPZero.Size = New System.Drawing.Size(86, 25)
        Me.btnDPZero.TabIndex = 0
        Me.btnDPZero.Text = "Zero Shift"
        '
        'L8
        '
        Me.L8.Location = New System.Drawing.Point(164, 46)
        Me.L8.Name = "L8"
        Me.L8.Size = New System.Drawing.Size(60, 20)
        Me.L8.TabIndex = 1
        Me.L8.Text = ""
        '
        'btnDPCalib
        '
        Me.btnDPCalib.Location = New System.Drawing.Point(230, 46)
        Me.btnDPCalib.Name = "btnDPCalib"
        Me.btnDPCalib.Size = New System.Drawing.Size(79, 25)
        Me.btnDPCalib.TabIndex = 2
        Me.btnDPCalib.Text = "Calibrate"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(8, 20)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(150, 20)
        Me.Label36.TabIndex = 3
        Me.Label36.Text = "Mode"
        '
        'L3
        '
        Me.L3.Location = New System.Drawing.Point(164, 20)
        Me.L3.Name = "L3"
        Me.L3.Size = New System.Drawing.Size(60, 20)
        Me.L3.TabIndex = 4
        Me.L3.Text = ""
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(8, 46)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(150, 20)
        Me.Label37.TabIndex = 5
        Me.Label37.Text = "Live Value"
        '
        'frmAIValue_107
        '
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.Panel3)
        Me.ClientSize = New System.Drawing.Size(823, 703)
        Me.Name = "frmAIValue_107"
        Me.Text = "AI Values"
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControlEX1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents TabControlEX1 As CommonControls.TabControlEX
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As CommonControls.GroupBox
    Friend WithEvents R1541 As CommonControls.RadioButton
    Friend WithEvents R1540 As CommonControls.RadioButton
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents R1571 As CommonControls.RadioButton
    Friend WithEvents R1570 As CommonControls.RadioButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents T7 As CommonControls.Textbox
    Friend WithEvents T6 As CommonControls.Textbox
    Friend WithEvents T2 As CommonControls.Textbox
    Friend WithEvents T1 As CommonControls.Textbox
    Friend WithEvents T14 As CommonControls.Textbox
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents T0 As CommonControls.Textbox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As CommonControls.GroupBox
    Friend WithEvents T19 As CommonControls.Textbox
    Friend WithEvents Label13 As CommonControls.Label
    Friend WithEvents R1501 As CommonControls.RadioButton
    Friend WithEvents R1500 As CommonControls.RadioButton
    Friend WithEvents GroupBox4 As CommonControls.GroupBox
    Friend WithEvents R1511 As CommonControls.RadioButton
    Friend WithEvents R1510 As CommonControls.RadioButton
    Friend WithEvents GroupBox3 As CommonControls.GroupBox
    Friend WithEvents R1530 As CommonControls.RadioButton
    Friend WithEvents R1531 As CommonControls.RadioButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents T18 As CommonControls.Textbox
    Friend WithEvents T17 As CommonControls.Textbox
    Friend WithEvents T5 As CommonControls.Textbox
    Friend WithEvents T4 As CommonControls.Textbox
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents Label9 As CommonControls.Label
    Friend WithEvents Label10 As CommonControls.Label
    Friend WithEvents Label11 As CommonControls.Label
    Friend WithEvents Label12 As CommonControls.Label
    Friend WithEvents T3 As CommonControls.Textbox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As CommonControls.GroupBox
    Friend WithEvents R1556 As CommonControls.RadioButton
    Friend WithEvents R156 As CommonControls.RadioButton
    Friend WithEvents R155 As CommonControls.RadioButton
    Friend WithEvents R1565 As CommonControls.RadioButton
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents T13 As CommonControls.Textbox
    Friend WithEvents T12 As CommonControls.Textbox
    Friend WithEvents T11 As CommonControls.Textbox
    Friend WithEvents T10 As CommonControls.Textbox
    Friend WithEvents T9 As CommonControls.Textbox
    Friend WithEvents Label14 As CommonControls.Label
    Friend WithEvents Label15 As CommonControls.Label
    Friend WithEvents Label16 As CommonControls.Label
    Friend WithEvents Label17 As CommonControls.Label
    Friend WithEvents Label18 As CommonControls.Label
    Friend WithEvents Label19 As CommonControls.Label
    Friend WithEvents T8 As CommonControls.Textbox
End Class
