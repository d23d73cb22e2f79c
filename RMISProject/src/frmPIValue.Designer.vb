Partial Class frmPIValue
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnClose = New CommonControls.Button
        Me.btnApply = New CommonControls.Button
        Me.GroupBox7 = New CommonControls.GroupBox
        Me.btnUpdate = New CommonControls.Button
        Me.Panel1 = New CommonControls.Panel
        Me.TabControlEX1 = New CommonControls.TabControlEX
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.T15 = New CommonControls.Textbox
        Me.Label10 = New CommonControls.Label
        Me.GroupBox2 = New CommonControls.GroupBox
        Me.R1440 = New CommonControls.RadioButton
        Me.R1441 = New CommonControls.RadioButton
        Me.GroupBox1 = New CommonControls.GroupBox
        Me.R1471 = New CommonControls.RadioButton
        Me.R1470 = New CommonControls.RadioButton
        Me.Label12 = New CommonControls.Label
        Me.Label11 = New CommonControls.Label
        Me.T151 = New CommonControls.Textbox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.T21 = New CommonControls.Textbox
        Me.T17 = New CommonControls.Textbox
        Me.T19 = New CommonControls.Textbox
        Me.T18 = New CommonControls.Textbox
        Me.T16 = New CommonControls.Textbox
        Me.T5 = New CommonControls.Textbox
        Me.T1 = New CommonControls.Textbox
        Me.T13 = New CommonControls.Textbox
        Me.Label1 = New CommonControls.Label
        Me.Label2 = New CommonControls.Label
        Me.Label4 = New CommonControls.Label
        Me.Label3 = New CommonControls.Label
        Me.Label5 = New CommonControls.Label
        Me.Label6 = New CommonControls.Label
        Me.Label7 = New CommonControls.Label
        Me.Label8 = New CommonControls.Label
        Me.Label9 = New CommonControls.Label
        Me.T0 = New CommonControls.Textbox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.T121 = New CommonControls.Textbox
        Me.Label21 = New CommonControls.Label
        Me.C4 = New CommonControls.ComboBox
        Me.Label20 = New CommonControls.Label
        Me.GroupBox5 = New CommonControls.GroupBox
        Me.R32 = New CommonControls.RadioButton
        Me.R31 = New CommonControls.RadioButton
        Me.R30 = New CommonControls.RadioButton
        Me.GroupBox4 = New CommonControls.GroupBox
        Me.T6 = New CommonControls.Textbox
        Me.Label13 = New CommonControls.Label
        Me.R1431 = New CommonControls.RadioButton
        Me.R1430 = New CommonControls.RadioButton
        Me.GroupBox3 = New CommonControls.GroupBox
        Me.R22 = New CommonControls.RadioButton
        Me.R21 = New CommonControls.RadioButton
        Me.R20 = New CommonControls.RadioButton
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New CommonControls.GroupBox
        Me.R143 = New CommonControls.RadioButton
        Me.R141 = New CommonControls.RadioButton
        Me.R142 = New CommonControls.RadioButton
        Me.R14 = New CommonControls.RadioButton
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.T12 = New CommonControls.Textbox
        Me.T11 = New CommonControls.Textbox
        Me.T10 = New CommonControls.Textbox
        Me.T9 = New CommonControls.Textbox
        Me.T8 = New CommonControls.Textbox
        Me.Label14 = New CommonControls.Label
        Me.Label15 = New CommonControls.Label
        Me.Label16 = New CommonControls.Label
        Me.Label17 = New CommonControls.Label
        Me.Label18 = New CommonControls.Label
        Me.Label19 = New CommonControls.Label
        Me.T7 = New CommonControls.Textbox
        Me.Prg1 = New System.Windows.Forms.ProgressBar
        Me.GroupBox8 = New CommonControls.GroupBox
        Me.R200 = New CommonControls.RadioButton
        Me.R203 = New CommonControls.RadioButton
        Me.R202 = New CommonControls.RadioButton
        Me.R201 = New CommonControls.RadioButton
        Me.GroupBox7.SuspendLayout()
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
        Me.TabPage3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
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
        'btnApply
        '
        Me.btnApply.Location = New System.Drawing.Point(89, 20)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 25)
        Me.btnApply.TabIndex = 1
        Me.btnApply.Text = "Apply"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.btnUpdate)
        Me.GroupBox7.Controls.Add(Me.btnApply)
        Me.GroupBox7.Controls.Add(Me.btnClose)
        Me.GroupBox7.Controls.Add(Me.Prg1)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 367)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(322, 77)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.Text = ""
        Me.GroupBox7.TabStop = False
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(8, 20)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 25)
        Me.btnUpdate.TabIndex = 2
        Me.btnUpdate.Text = "Update"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TabControlEX1)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(698, 353)
        Me.Panel1.TabIndex = 1
        '
        'TabControlEX1
        '
        Me.TabControlEX1.Controls.Add(Me.TabPage1)
        Me.TabControlEX1.Controls.Add(Me.TabPage2)
        Me.TabControlEX1.Controls.Add(Me.TabPage3)
        Me.TabControlEX1.Location = New System.Drawing.Point(8, 6)
        Me.TabControlEX1.Name = "TabControlEX1"
        Me.TabControlEX1.Size = New System.Drawing.Size(676, 339)
        Me.TabControlEX1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.T15)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.T151)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'T15
        '
        Me.T15.Location = New System.Drawing.Point(164, 257)
        Me.T15.Name = "T15"
        Me.T15.Size = New System.Drawing.Size(100, 21)
        Me.T15.TabIndex = 0
        Me.T15.ReadOnly = True
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 257)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Alarm Status (15)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.R1440)
        Me.GroupBox2.Controls.Add(Me.R1441)
        Me.GroupBox2.Location = New System.Drawing.Point(465, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(189, 48)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.Text = "Alarming"
        Me.GroupBox2.TabStop = False
        '
        'R1440
        '
        Me.R1440.Location = New System.Drawing.Point(8, 20)
        Me.R1440.Name = "R1440"
        Me.R1440.Size = New System.Drawing.Size(84, 20)
        Me.R1440.TabIndex = 0
        Me.R1440.Text = "Disabled"
        '
        'R1441
        '
        Me.R1441.Location = New System.Drawing.Point(98, 20)
        Me.R1441.Name = "R1441"
        Me.R1441.Size = New System.Drawing.Size(77, 20)
        Me.R1441.TabIndex = 1
        Me.R1441.Text = "Enabled"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.R1470)
        Me.GroupBox1.Controls.Add(Me.R1471)
        Me.GroupBox1.Location = New System.Drawing.Point(284, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(175, 48)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.Text = "Scanning"
        Me.GroupBox1.TabStop = False
        '
        'R1471
        '
        Me.R1471.Location = New System.Drawing.Point(91, 20)
        Me.R1471.Name = "R1471"
        Me.R1471.Size = New System.Drawing.Size(70, 20)
        Me.R1471.TabIndex = 0
        Me.R1471.Text = "Manual"
        '
        'R1470
        '
        Me.R1470.Location = New System.Drawing.Point(8, 20)
        Me.R1470.Name = "R1470"
        Me.R1470.Size = New System.Drawing.Size(77, 20)
        Me.R1470.TabIndex = 1
        Me.R1470.Text = "Enabled"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(282, 226)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 20)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Hz"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 284)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Alarm Code"
        '
        'T151
        '
        Me.T151.Location = New System.Drawing.Point(164, 284)
        Me.T151.Name = "T151"
        Me.T151.Size = New System.Drawing.Size(100, 21)
        Me.T151.TabIndex = 6
        Me.T151.ReadOnly = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.T0, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.T1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.T5, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.T13, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.T16, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.T17, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.T18, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.T19, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.T21, 1, 8)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.RowCount = 9
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 6)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(270, 245)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'T21
        '
        Me.T21.Name = "T21"
        Me.T21.Size = New System.Drawing.Size(100, 21)
        Me.T21.TabIndex = 0
        '
        'T17
        '
        Me.T17.Name = "T17"
        Me.T17.Size = New System.Drawing.Size(100, 21)
        Me.T17.TabIndex = 1
        '
        'T19
        '
        Me.T19.Name = "T19"
        Me.T19.Size = New System.Drawing.Size(100, 21)
        Me.T19.TabIndex = 2
        '
        'T18
        '
        Me.T18.Name = "T18"
        Me.T18.Size = New System.Drawing.Size(100, 21)
        Me.T18.TabIndex = 3
        '
        'T16
        '
        Me.T16.Name = "T16"
        Me.T16.Size = New System.Drawing.Size(100, 21)
        Me.T16.TabIndex = 4
        '
        'T5
        '
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(100, 21)
        Me.T5.TabIndex = 5
        '
        'T1
        '
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(100, 21)
        Me.T1.TabIndex = 6
        '
        'T13
        '
        Me.T13.Name = "T13"
        Me.T13.Size = New System.Drawing.Size(100, 21)
        Me.T13.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Point Tag (0)"
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label2
        '
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Units (1)"
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label4
        '
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "EU Value (13)"
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label3
        '
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Scan Period (5)"
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label5
        '
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Accumulated Value (16)"
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label6
        '
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Current Rate (17)"
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label7
        '
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Today's Total (18)"
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label8
        '
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Yesterday's Total (19)"
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label9
        '
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Frequency (21)"
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'T0
        '
        Me.T0.Name = "T0"
        Me.T0.Size = New System.Drawing.Size(100, 21)
        Me.T0.TabIndex = 17
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.T121)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.C4)
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Advanced"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'T121
        '
        Me.T121.Location = New System.Drawing.Point(258, 6)
        Me.T121.Name = "T121"
        Me.T121.Size = New System.Drawing.Size(100, 21)
        Me.T121.TabIndex = 0
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 60)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 20)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Alarm Deadband (12)"
        '
        'C4
        '
        Me.C4.Location = New System.Drawing.Point(164, 167)
        Me.C4.Name = "C4"
        Me.C4.Size = New System.Drawing.Size(100, 21)
        Me.C4.TabIndex = 2
        Me.C4.Items.AddRange(New Object() {"None", ".025", ".050", ".075", ".100", ".150", ".200", ".300", ".500", "1.000", "1.500", "2.000", "2.500", "3.000", "3.500", "4.000", "4.500", "5.000"})
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 167)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 20)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Filter (4)"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.R30)
        Me.GroupBox5.Controls.Add(Me.R31)
        Me.GroupBox5.Controls.Add(Me.R32)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 86)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(314, 48)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.Text = "Rate Period (3)"
        Me.GroupBox5.TabStop = False
        '
        'R32
        '
        Me.R32.Location = New System.Drawing.Point(216, 20)
        Me.R32.Name = "R32"
        Me.R32.Size = New System.Drawing.Size(84, 20)
        Me.R32.TabIndex = 0
        Me.R32.Text = "Per Hour"
        '
        'R31
        '
        Me.R31.Location = New System.Drawing.Point(112, 20)
        Me.R31.Name = "R31"
        Me.R31.Size = New System.Drawing.Size(98, 20)
        Me.R31.TabIndex = 1
        Me.R31.Text = "Per Minute"
        '
        'R30
        '
        Me.R30.Location = New System.Drawing.Point(8, 20)
        Me.R30.Name = "R30"
        Me.R30.Size = New System.Drawing.Size(98, 20)
        Me.R30.TabIndex = 2
        Me.R30.Text = "Per Second"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.R1430)
        Me.GroupBox4.Controls.Add(Me.R1431)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.T6)
        Me.GroupBox4.Location = New System.Drawing.Point(328, 86)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(278, 75)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.Text = "Conversion"
        Me.GroupBox4.TabStop = False
        '
        'T6
        '
        Me.T6.Location = New System.Drawing.Point(164, 46)
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(100, 21)
        Me.T6.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 46)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Conversion (6)"
        '
        'R1431
        '
        Me.R1431.Location = New System.Drawing.Point(84, 20)
        Me.R1431.Name = "R1431"
        Me.R1431.Size = New System.Drawing.Size(70, 20)
        Me.R1431.TabIndex = 2
        Me.R1431.Text = "On"
        '
        'R1430
        '
        Me.R1430.Location = New System.Drawing.Point(8, 20)
        Me.R1430.Name = "R1430"
        Me.R1430.Size = New System.Drawing.Size(70, 20)
        Me.R1430.TabIndex = 3
        Me.R1430.Text = "Off"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.R20)
        Me.GroupBox3.Controls.Add(Me.R21)
        Me.GroupBox3.Controls.Add(Me.R22)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(244, 48)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.Text = "Rate Flag (2)"
        Me.GroupBox3.TabStop = False
        '
        'R22
        '
        Me.R22.Location = New System.Drawing.Point(160, 20)
        Me.R22.Name = "R22"
        Me.R22.Size = New System.Drawing.Size(70, 20)
        Me.R22.TabIndex = 0
        Me.R22.Text = "2"
        '
        'R21
        '
        Me.R21.Location = New System.Drawing.Point(84, 20)
        Me.R21.Name = "R21"
        Me.R21.Size = New System.Drawing.Size(70, 20)
        Me.R21.TabIndex = 1
        Me.R21.Text = "1"
        '
        'R20
        '
        Me.R20.Location = New System.Drawing.Point(8, 20)
        Me.R20.Name = "R20"
        Me.R20.Size = New System.Drawing.Size(70, 20)
        Me.R20.TabIndex = 2
        Me.R20.Text = "0"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Alarms"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.R14)
        Me.GroupBox6.Controls.Add(Me.R142)
        Me.GroupBox6.Controls.Add(Me.R141)
        Me.GroupBox6.Controls.Add(Me.R143)
        Me.GroupBox6.Location = New System.Drawing.Point(284, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(258, 74)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.Text = "Alarm Reporting"
        Me.GroupBox6.TabStop = False
        '
        'R143
        '
        Me.R143.Location = New System.Drawing.Point(8, 46)
        Me.R143.Name = "R143"
        Me.R143.Size = New System.Drawing.Size(140, 20)
        Me.R143.TabIndex = 0
        Me.R143.Text = "On Set and Clear"
        '
        'R141
        '
        Me.R141.Location = New System.Drawing.Point(174, 20)
        Me.R141.Name = "R141"
        Me.R141.Size = New System.Drawing.Size(70, 20)
        Me.R141.TabIndex = 1
        Me.R141.Text = "On Set"
        '
        'R142
        '
        Me.R142.Location = New System.Drawing.Point(84, 20)
        Me.R142.Name = "R142"
        Me.R142.Size = New System.Drawing.Size(84, 20)
        Me.R142.TabIndex = 2
        Me.R142.Text = "On Clear"
        '
        'R14
        '
        Me.R14.Location = New System.Drawing.Point(8, 20)
        Me.R14.Name = "R14"
        Me.R14.Size = New System.Drawing.Size(70, 20)
        Me.R14.TabIndex = 3
        Me.R14.Text = "None"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Controls.Add(Me.Label14, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.T7, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label15, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.T8, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label16, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.T9, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label17, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.T10, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label18, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.T11, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label19, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.T12, 1, 5)
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel3.RowCount = 6
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(8, 6)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(270, 164)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'T12
        '
        Me.T12.Name = "T12"
        Me.T12.Size = New System.Drawing.Size(100, 21)
        Me.T12.TabIndex = 0
        '
        'T11
        '
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(100, 21)
        Me.T11.TabIndex = 1
        '
        'T10
        '
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(100, 21)
        Me.T10.TabIndex = 2
        '
        'T9
        '
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(100, 21)
        Me.T9.TabIndex = 3
        '
        'T8
        '
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(100, 21)
        Me.T8.TabIndex = 4
        '
        'Label14
        '
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 20)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Low Alarm (7)"
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label15
        '
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 20)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "High Alarm (8)"
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label16
        '
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 20)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Low Low Alarm (9)"
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label17
        '
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(150, 20)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "High High Alarm (10)"
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label18
        '
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 20)
        Me.Label18.TabIndex = 9
        Me.Label18.Text = "Rate Alarm (11)"
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label19
        '
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 20)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "Alarm Deadband (12)"
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'T7
        '
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(100, 21)
        Me.T7.TabIndex = 11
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
        Me.GroupBox8.Controls.Add(Me.R200)
        Me.GroupBox8.Controls.Add(Me.R201)
        Me.GroupBox8.Controls.Add(Me.R202)
        Me.GroupBox8.Controls.Add(Me.R203)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 194)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(320, 48)
        Me.GroupBox8.TabIndex = 7
        Me.GroupBox8.Text = "Parameter 20"
        Me.GroupBox8.TabStop = False
        '
        'R200
        '
        Me.R200.Location = New System.Drawing.Point(8, 20)
        Me.R200.Name = "R200"
        Me.R200.Size = New System.Drawing.Size(70, 20)
        Me.R200.TabIndex = 0
        Me.R200.Text = "0"
        '
        'R203
        '
        Me.R203.Location = New System.Drawing.Point(236, 20)
        Me.R203.Name = "R203"
        Me.R203.Size = New System.Drawing.Size(70, 20)
        Me.R203.TabIndex = 1
        Me.R203.Text = "3"
        '
        'R202
        '
        Me.R202.Location = New System.Drawing.Point(160, 20)
        Me.R202.Name = "R202"
        Me.R202.Size = New System.Drawing.Size(70, 20)
        Me.R202.TabIndex = 2
        Me.R202.Text = "2"
        '
        'R201
        '
        Me.R201.Location = New System.Drawing.Point(84, 20)
        Me.R201.Name = "R201"
        Me.R201.Size = New System.Drawing.Size(70, 20)
        Me.R201.TabIndex = 3
        Me.R201.Text = "1"
        '
        'frmPIValue
        '
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox7)
        Me.ClientSize = New System.Drawing.Size(720, 452)
        Me.Name = "frmPIValue"
        Me.Text = "PI Values"
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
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
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents GroupBox7 As CommonControls.GroupBox
    Friend WithEvents btnUpdate As CommonControls.Button
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents TabControlEX1 As CommonControls.TabControlEX
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents T15 As CommonControls.Textbox
    Friend WithEvents Label10 As CommonControls.Label
    Friend WithEvents GroupBox2 As CommonControls.GroupBox
    Friend WithEvents R1440 As CommonControls.RadioButton
    Friend WithEvents R1441 As CommonControls.RadioButton
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents R1471 As CommonControls.RadioButton
    Friend WithEvents R1470 As CommonControls.RadioButton
    Friend WithEvents Label12 As CommonControls.Label
    Friend WithEvents Label11 As CommonControls.Label
    Friend WithEvents T151 As CommonControls.Textbox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents T21 As CommonControls.Textbox
    Friend WithEvents T17 As CommonControls.Textbox
    Friend WithEvents T19 As CommonControls.Textbox
    Friend WithEvents T18 As CommonControls.Textbox
    Friend WithEvents T16 As CommonControls.Textbox
    Friend WithEvents T5 As CommonControls.Textbox
    Friend WithEvents T1 As CommonControls.Textbox
    Friend WithEvents T13 As CommonControls.Textbox
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents Label7 As CommonControls.Label
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents Label9 As CommonControls.Label
    Friend WithEvents T0 As CommonControls.Textbox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents T121 As CommonControls.Textbox
    Friend WithEvents Label21 As CommonControls.Label
    Friend WithEvents C4 As CommonControls.ComboBox
    Friend WithEvents Label20 As CommonControls.Label
    Friend WithEvents GroupBox5 As CommonControls.GroupBox
    Friend WithEvents R32 As CommonControls.RadioButton
    Friend WithEvents R31 As CommonControls.RadioButton
    Friend WithEvents R30 As CommonControls.RadioButton
    Friend WithEvents GroupBox4 As CommonControls.GroupBox
    Friend WithEvents T6 As CommonControls.Textbox
    Friend WithEvents Label13 As CommonControls.Label
    Friend WithEvents R1431 As CommonControls.RadioButton
    Friend WithEvents R1430 As CommonControls.RadioButton
    Friend WithEvents GroupBox3 As CommonControls.GroupBox
    Friend WithEvents R22 As CommonControls.RadioButton
    Friend WithEvents R21 As CommonControls.RadioButton
    Friend WithEvents R20 As CommonControls.RadioButton
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As CommonControls.GroupBox
    Friend WithEvents R143 As CommonControls.RadioButton
    Friend WithEvents R141 As CommonControls.RadioButton
    Friend WithEvents R142 As CommonControls.RadioButton
    Friend WithEvents R14 As CommonControls.RadioButton
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents T12 As CommonControls.Textbox
    Friend WithEvents T11 As CommonControls.Textbox
    Friend WithEvents T10 As CommonControls.Textbox
End Class
