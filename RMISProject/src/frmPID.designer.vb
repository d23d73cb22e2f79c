Partial Class frmPID
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnApply = New CommonControls.Button
        Me.btnClose = New CommonControls.Button
        Me.btnUpdate = New CommonControls.Button
        Me.GroupBox14 = New CommonControls.GroupBox
        Me.Panel1 = New CommonControls.Panel
        Me.TabControlEX1 = New CommonControls.TabControlEX
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.T0 = New CommonControls.Textbox
        Me.Label30 = New CommonControls.Label
        Me.GroupBox7 = New CommonControls.GroupBox
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.T21 = New CommonControls.Textbox
        Me.T18 = New CommonControls.Textbox
        Me.T20 = New CommonControls.Textbox
        Me.T19 = New CommonControls.Textbox
        Me.Label9 = New CommonControls.Label
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.T11 = New CommonControls.Textbox
        Me.T8 = New CommonControls.Textbox
        Me.T10 = New CommonControls.Textbox
        Me.T9 = New CommonControls.Textbox
        Me.Label10 = New CommonControls.Label
        Me.Label11 = New CommonControls.Label
        Me.Label12 = New CommonControls.Label
        Me.Label13 = New CommonControls.Label
        Me.Label14 = New CommonControls.Label
        Me.GroupBox5 = New CommonControls.GroupBox
        Me.T25 = New CommonControls.Textbox
        Me.lbl1 = New CommonControls.Label
        Me.GroupBox6 = New CommonControls.GroupBox
        Me.R1_3_0 = New CommonControls.RadioButton
        Me.R1_3_1 = New CommonControls.RadioButton
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.T16 = New CommonControls.Textbox
        Me.T24 = New CommonControls.Textbox
        Me.T23 = New CommonControls.Textbox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.T6 = New CommonControls.Textbox
        Me.T14 = New CommonControls.Textbox
        Me.T13 = New CommonControls.Textbox
        Me.Label5 = New CommonControls.Label
        Me.Label4 = New CommonControls.Label
        Me.Label3 = New CommonControls.Label
        Me.Label2 = New CommonControls.Label
        Me.Label1 = New CommonControls.Label
        Me.GroupBox4 = New CommonControls.GroupBox
        Me.R30_0 = New CommonControls.RadioButton
        Me.R30_2 = New CommonControls.RadioButton
        Me.R30_1 = New CommonControls.RadioButton
        Me.GroupBox3 = New CommonControls.GroupBox
        Me.R1_2_1 = New CommonControls.RadioButton
        Me.R1_2_0 = New CommonControls.RadioButton
        Me.GroupBox2 = New CommonControls.GroupBox
        Me.R1_0_1 = New CommonControls.RadioButton
        Me.R1_0_0 = New CommonControls.RadioButton
        Me.GroupBox1 = New CommonControls.GroupBox
        Me.R1_7_1 = New CommonControls.RadioButton
        Me.R1_7_0 = New CommonControls.RadioButton
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox10 = New CommonControls.GroupBox
        Me.T29 = New CommonControls.Textbox
        Me.T28 = New CommonControls.Textbox
        Me.lbl3 = New CommonControls.Label
        Me.lbl2 = New CommonControls.Label
        Me.T34 = New CommonControls.Textbox
        Me.btnTLP2 = New CommonControls.Button
        Me.T26 = New CommonControls.Textbox
        Me.Label18 = New CommonControls.Label
        Me.GroupBox9 = New CommonControls.GroupBox
        Me.T33 = New CommonControls.Textbox
        Me.btnTLP1 = New CommonControls.Button
        Me.T15 = New CommonControls.Textbox
        Me.Label17 = New CommonControls.Label
        Me.Label15 = New CommonControls.Label
        Me.Label8 = New CommonControls.Label
        Me.GroupBox8 = New CommonControls.GroupBox
        Me.T32 = New CommonControls.Textbox
        Me.btnTLP = New CommonControls.Button
        Me.T5 = New CommonControls.Textbox
        Me.Label16 = New CommonControls.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox11 = New CommonControls.GroupBox
        Me.T31 = New CommonControls.Textbox
        Me.lbl4 = New CommonControls.Label
        Me.GroupBox13 = New CommonControls.GroupBox
        Me.R1_6_0 = New CommonControls.RadioButton
        Me.R1_6_1 = New CommonControls.RadioButton
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.T22 = New CommonControls.Textbox
        Me.T17 = New CommonControls.Textbox
        Me.Label28 = New CommonControls.Label
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.T12 = New CommonControls.Textbox
        Me.T7 = New CommonControls.Textbox
        Me.Label27 = New CommonControls.Label
        Me.Label25 = New CommonControls.Label
        Me.Label26 = New CommonControls.Label
        Me.GroupBox12 = New CommonControls.GroupBox
        Me.R1_4_1 = New CommonControls.RadioButton
        Me.R1_4_0 = New CommonControls.RadioButton
        Me.Label24 = New CommonControls.Label
        Me.Label23 = New CommonControls.Label
        Me.T4 = New CommonControls.Textbox
        Me.T3 = New CommonControls.Textbox
        Me.Label22 = New CommonControls.Label
        Me.Label21 = New CommonControls.Label
        Me.Prg1 = New System.Windows.Forms.ProgressBar
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnTLP3 = New CommonControls.Button
        Me.T27 = New CommonControls.Textbox
        Me.Label6 = New CommonControls.Label
        Me.GroupBox14.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControlEX1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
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
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.btnUpdate)
        Me.GroupBox14.Controls.Add(Me.btnApply)
        Me.GroupBox14.Controls.Add(Me.btnClose)
        Me.GroupBox14.Controls.Add(Me.Prg1)
        Me.GroupBox14.Location = New System.Drawing.Point(8, 538)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(322, 77)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.Text = ""
        Me.GroupBox14.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TabControlEX1)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(812, 524)
        Me.Panel1.TabIndex = 1
        '
        'TabControlEX1
        '
        Me.TabControlEX1.Controls.Add(Me.TabPage1)
        Me.TabControlEX1.Controls.Add(Me.TabPage2)
        Me.TabControlEX1.Controls.Add(Me.TabPage3)
        Me.TabControlEX1.Location = New System.Drawing.Point(8, 6)
        Me.TabControlEX1.Name = "TabControlEX1"
        Me.TabControlEX1.Size = New System.Drawing.Size(790, 510)
        Me.TabControlEX1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.T0)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 0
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
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 6)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(150, 20)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Point Tag (0)"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TableLayoutPanel4)
        Me.GroupBox7.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 168)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(568, 165)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.Text = "Loops"
        Me.GroupBox7.TabStop = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Controls.Add(Me.Label9, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.T18, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.T19, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.T20, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.T21, 1, 3)
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(284, 20)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(270, 110)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'T21
        '
        Me.T21.Name = "T21"
        Me.T21.Size = New System.Drawing.Size(100, 21)
        Me.T21.TabIndex = 0
        '
        'T18
        '
        Me.T18.Name = "T18"
        Me.T18.Size = New System.Drawing.Size(100, 21)
        Me.T18.TabIndex = 1
        '
        'T20
        '
        Me.T20.Name = "T20"
        Me.T20.Size = New System.Drawing.Size(100, 21)
        Me.T20.TabIndex = 2
        '
        'T19
        '
        Me.T19.Name = "T19"
        Me.T19.Size = New System.Drawing.Size(100, 21)
        Me.T19.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Override"
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Controls.Add(Me.Label10, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label11, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.T8, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label12, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.T9, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label13, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.T10, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label14, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.T11, 1, 3)
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel4.RowCount = 5
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(8, 20)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(270, 137)
        Me.TableLayoutPanel4.TabIndex = 1
        '
        'T11
        '
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(100, 21)
        Me.T11.TabIndex = 0
        '
        'T8
        '
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(100, 21)
        Me.T8.TabIndex = 1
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
        'Label10
        '
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Primary"
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label11
        '
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Parameter 9"
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label12
        '
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Parameter 10"
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label13
        '
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Parameter 11"
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label14
        '
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 20)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = ""
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lbl1)
        Me.GroupBox5.Controls.Add(Me.T25)
        Me.GroupBox5.Location = New System.Drawing.Point(182, 113)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(278, 49)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.Text = ""
        Me.GroupBox5.TabStop = False
        '
        'T25
        '
        Me.T25.Location = New System.Drawing.Point(164, 20)
        Me.T25.Name = "T25"
        Me.T25.Size = New System.Drawing.Size(100, 21)
        Me.T25.TabIndex = 0
        '
        'lbl1
        '
        Me.lbl1.Location = New System.Drawing.Point(8, 20)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(150, 20)
        Me.lbl1.TabIndex = 1
        Me.lbl1.Text = "Parameter 25"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.R1_3_0)
        Me.GroupBox6.Controls.Add(Me.R1_3_1)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 113)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox6.TabIndex = 4
        Me.GroupBox6.Text = "Mode Bit 3"
        Me.GroupBox6.TabStop = False
        '
        'R1_3_0
        '
        Me.R1_3_0.Location = New System.Drawing.Point(8, 20)
        Me.R1_3_0.Name = "R1_3_0"
        Me.R1_3_0.Size = New System.Drawing.Size(70, 20)
        Me.R1_3_0.TabIndex = 0
        Me.R1_3_0.Text = "Off"
        '
        'R1_3_1
        '
        Me.R1_3_1.Location = New System.Drawing.Point(84, 20)
        Me.R1_3_1.Name = "R1_3_1"
        Me.R1_3_1.Size = New System.Drawing.Size(70, 20)
        Me.R1_3_1.TabIndex = 1
        Me.R1_3_1.Text = "On"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Controls.Add(Me.T16, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.T23, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.T24, 1, 2)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(284, 339)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(270, 83)
        Me.TableLayoutPanel2.TabIndex = 5
        '
        'T16
        '
        Me.T16.Name = "T16"
        Me.T16.Size = New System.Drawing.Size(100, 21)
        Me.T16.TabIndex = 0
        '
        'T24
        '
        Me.T24.Name = "T24"
        Me.T24.Size = New System.Drawing.Size(100, 21)
        Me.T24.TabIndex = 1
        '
        'T23
        '
        Me.T23.Name = "T23"
        Me.T23.Size = New System.Drawing.Size(100, 21)
        Me.T23.TabIndex = 2
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.T6, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.T13, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.T14, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 4)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 339)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(270, 137)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'T6
        '
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(100, 21)
        Me.T6.TabIndex = 0
        '
        'T14
        '
        Me.T14.Name = "T14"
        Me.T14.Size = New System.Drawing.Size(100, 21)
        Me.T14.TabIndex = 1
        '
        'T13
        '
        Me.T13.Name = "T13"
        Me.T13.Size = New System.Drawing.Size(100, 21)
        Me.T13.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = ""
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label4
        '
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = ""
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label3
        '
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Parameter 14"
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label2
        '
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Parameter 13"
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label1
        '
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Parameter 6"
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.R30_0)
        Me.GroupBox4.Controls.Add(Me.R30_1)
        Me.GroupBox4.Controls.Add(Me.R30_2)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 33)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(224, 74)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.Text = "Control Type (30)"
        Me.GroupBox4.TabStop = False
        '
        'R30_0
        '
        Me.R30_0.Location = New System.Drawing.Point(8, 20)
        Me.R30_0.Name = "R30_0"
        Me.R30_0.Size = New System.Drawing.Size(84, 20)
        Me.R30_0.TabIndex = 0
        Me.R30_0.Text = "Override"
        '
        'R30_2
        '
        Me.R30_2.Location = New System.Drawing.Point(8, 46)
        Me.R30_2.Name = "R30_2"
        Me.R30_2.Size = New System.Drawing.Size(119, 20)
        Me.R30_2.TabIndex = 1
        Me.R30_2.Text = "Override Only"
        '
        'R30_1
        '
        Me.R30_1.Location = New System.Drawing.Point(98, 20)
        Me.R30_1.Name = "R30_1"
        Me.R30_1.Size = New System.Drawing.Size(112, 20)
        Me.R30_1.TabIndex = 2
        Me.R30_1.Text = "Primary Only"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.R1_2_0)
        Me.GroupBox3.Controls.Add(Me.R1_2_1)
        Me.GroupBox3.Location = New System.Drawing.Point(586, 33)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(182, 48)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.Text = "Output Type (Bit 2)"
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
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.R1_0_0)
        Me.GroupBox2.Controls.Add(Me.R1_0_1)
        Me.GroupBox2.Location = New System.Drawing.Point(412, 33)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.Text = "Mode Bit 0"
        Me.GroupBox2.TabStop = False
        '
        'R1_0_1
        '
        Me.R1_0_1.Location = New System.Drawing.Point(84, 20)
        Me.R1_0_1.Name = "R1_0_1"
        Me.R1_0_1.Size = New System.Drawing.Size(70, 20)
        Me.R1_0_1.TabIndex = 0
        Me.R1_0_1.Text = "On"
        '
        'R1_0_0
        '
        Me.R1_0_0.Location = New System.Drawing.Point(8, 20)
        Me.R1_0_0.Name = "R1_0_0"
        Me.R1_0_0.Size = New System.Drawing.Size(70, 20)
        Me.R1_0_0.TabIndex = 1
        Me.R1_0_0.Text = "Off"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.R1_7_0)
        Me.GroupBox1.Controls.Add(Me.R1_7_1)
        Me.GroupBox1.Location = New System.Drawing.Point(238, 33)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.Text = "Mode Bit 7"
        Me.GroupBox1.TabStop = False
        '
        'R1_7_1
        '
        Me.R1_7_1.Location = New System.Drawing.Point(84, 20)
        Me.R1_7_1.Name = "R1_7_1"
        Me.R1_7_1.Size = New System.Drawing.Size(70, 20)
        Me.R1_7_1.TabIndex = 0
        Me.R1_7_1.Text = "On"
        '
        'R1_7_0
        '
        Me.R1_7_0.Location = New System.Drawing.Point(8, 20)
        Me.R1_7_0.Name = "R1_7_0"
        Me.R1_7_0.Size = New System.Drawing.Size(70, 20)
        Me.R1_7_0.TabIndex = 1
        Me.R1_7_0.Text = "Off"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Inputs / Output"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label18)
        Me.GroupBox10.Controls.Add(Me.T26)
        Me.GroupBox10.Controls.Add(Me.btnTLP2)
        Me.GroupBox10.Controls.Add(Me.Panel2)
        Me.GroupBox10.Controls.Add(Me.lbl2)
        Me.GroupBox10.Controls.Add(Me.T28)
        Me.GroupBox10.Controls.Add(Me.lbl3)
        Me.GroupBox10.Controls.Add(Me.T29)
        Me.GroupBox10.Controls.Add(Me.T34)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 114)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(384, 144)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.Text = "Output"
        Me.GroupBox10.TabStop = False
        '
        'T29
        '
        Me.T29.Location = New System.Drawing.Point(164, 115)
        Me.T29.Name = "T29"
        Me.T29.Size = New System.Drawing.Size(100, 21)
        Me.T29.TabIndex = 0
        '
        'T28
        '
        Me.T28.Location = New System.Drawing.Point(164, 88)
        Me.T28.Name = "T28"
        Me.T28.Size = New System.Drawing.Size(100, 21)
        Me.T28.TabIndex = 1
        '
        'lbl3
        '
        Me.lbl3.Location = New System.Drawing.Point(8, 115)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(150, 20)
        Me.lbl3.TabIndex = 2
        Me.lbl3.Text = "Parameter 29"
        '
        'lbl2
        '
        Me.lbl2.Location = New System.Drawing.Point(8, 88)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(150, 20)
        Me.lbl2.TabIndex = 3
        Me.lbl2.Text = "Parameter 28"
        '
        'T34
        '
        Me.T34.Location = New System.Drawing.Point(270, 115)
        Me.T34.Name = "T34"
        Me.T34.Size = New System.Drawing.Size(100, 21)
        Me.T34.TabIndex = 4
        '
        'btnTLP2
        '
        Me.btnTLP2.Location = New System.Drawing.Point(270, 20)
        Me.btnTLP2.Name = "btnTLP2"
        Me.btnTLP2.Size = New System.Drawing.Size(26, 21)
        Me.btnTLP2.TabIndex = 5
        Me.btnTLP2.Text = "..."
        '
        'T26
        '
        Me.T26.Location = New System.Drawing.Point(164, 20)
        Me.T26.Name = "T26"
        Me.T26.Size = New System.Drawing.Size(100, 21)
        Me.T26.TabIndex = 6
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 20)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 20)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "Output Point"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label8)
        Me.GroupBox9.Controls.Add(Me.T15)
        Me.GroupBox9.Controls.Add(Me.btnTLP1)
        Me.GroupBox9.Controls.Add(Me.Label15)
        Me.GroupBox9.Controls.Add(Me.T33)
        Me.GroupBox9.Controls.Add(Me.Label17)
        Me.GroupBox9.Location = New System.Drawing.Point(324, 6)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(310, 102)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.Text = "Override Input"
        Me.GroupBox9.TabStop = False
        '
        'T33
        '
        Me.T33.Location = New System.Drawing.Point(164, 47)
        Me.T33.Name = "T33"
        Me.T33.Size = New System.Drawing.Size(100, 21)
        Me.T33.TabIndex = 0
        '
        'btnTLP1
        '
        Me.btnTLP1.Location = New System.Drawing.Point(270, 20)
        Me.btnTLP1.Name = "btnTLP1"
        Me.btnTLP1.Size = New System.Drawing.Size(26, 21)
        Me.btnTLP1.TabIndex = 1
        Me.btnTLP1.Text = "..."
        '
        'T15
        '
        Me.T15.Location = New System.Drawing.Point(164, 20)
        Me.T15.Name = "T15"
        Me.T15.Size = New System.Drawing.Size(100, 21)
        Me.T15.TabIndex = 2
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(8, 74)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(150, 20)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = ""
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 47)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 20)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Override Input Point"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.T5)
        Me.GroupBox8.Controls.Add(Me.btnTLP)
        Me.GroupBox8.Controls.Add(Me.T32)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(310, 76)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.Text = "Primary Input"
        Me.GroupBox8.TabStop = False
        '
        'T32
        '
        Me.T32.Location = New System.Drawing.Point(8, 47)
        Me.T32.Name = "T32"
        Me.T32.Size = New System.Drawing.Size(100, 21)
        Me.T32.TabIndex = 0
        '
        'btnTLP
        '
        Me.btnTLP.Location = New System.Drawing.Point(270, 20)
        Me.btnTLP.Name = "btnTLP"
        Me.btnTLP.Size = New System.Drawing.Size(26, 21)
        Me.btnTLP.TabIndex = 1
        Me.btnTLP.Text = "..."
        '
        'T5
        '
        Me.T5.Location = New System.Drawing.Point(164, 20)
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(100, 21)
        Me.T5.TabIndex = 2
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 20)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 20)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Primary Input Point"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox13)
        Me.TabPage3.Controls.Add(Me.GroupBox12)
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel5)
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel6)
        Me.TabPage3.Controls.Add(Me.GroupBox11)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.T3)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.T4)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Advanced"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.lbl4)
        Me.GroupBox11.Controls.Add(Me.T31)
        Me.GroupBox11.Location = New System.Drawing.Point(284, 95)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(278, 49)
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.Text = ""
        Me.GroupBox11.TabStop = False
        '
        'T31
        '
        Me.T31.Location = New System.Drawing.Point(164, 20)
        Me.T31.Name = "T31"
        Me.T31.Size = New System.Drawing.Size(100, 21)
        Me.T31.TabIndex = 0
        '
        'lbl4
        '
        Me.lbl4.Location = New System.Drawing.Point(8, 20)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(150, 20)
        Me.lbl4.TabIndex = 1
        Me.lbl4.Text = "Parameter 31"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.R1_6_0)
        Me.GroupBox13.Controls.Add(Me.R1_6_1)
        Me.GroupBox13.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox13.TabIndex = 1
        Me.GroupBox13.Text = "Mode Bit 6"
        Me.GroupBox13.TabStop = False
        '
        'R1_6_0
        '
        Me.R1_6_0.Location = New System.Drawing.Point(8, 20)
        Me.R1_6_0.Name = "R1_6_0"
        Me.R1_6_0.Size = New System.Drawing.Size(70, 20)
        Me.R1_6_0.TabIndex = 0
        Me.R1_6_0.Text = "Off"
        '
        'R1_6_1
        '
        Me.R1_6_1.Location = New System.Drawing.Point(84, 20)
        Me.R1_6_1.Name = "R1_6_1"
        Me.R1_6_1.Size = New System.Drawing.Size(70, 20)
        Me.R1_6_1.TabIndex = 1
        Me.R1_6_1.Text = "On"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.Controls.Add(Me.Label28, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.T17, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.T22, 1, 1)
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(8, 95)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(270, 56)
        Me.TableLayoutPanel6.TabIndex = 2
        '
        'T22
        '
        Me.T22.Name = "T22"
        Me.T22.Size = New System.Drawing.Size(100, 21)
        Me.T22.TabIndex = 0
        '
        'T17
        '
        Me.T17.Name = "T17"
        Me.T17.Size = New System.Drawing.Size(100, 21)
        Me.T17.TabIndex = 1
        '
        'Label28
        '
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(150, 20)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "Parameter 17"
        Me.Label28.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.Controls.Add(Me.Label25, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.T7, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label26, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.T12, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label27, 0, 2)
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel5.RowCount = 3
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(356, 6)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(270, 83)
        Me.TableLayoutPanel5.TabIndex = 3
        '
        'T12
        '
        Me.T12.Name = "T12"
        Me.T12.Size = New System.Drawing.Size(100, 21)
        Me.T12.TabIndex = 0
        '
        'T7
        '
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(100, 21)
        Me.T7.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(150, 20)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = ""
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label25
        '
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(150, 20)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "Parameter 7"
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label26
        '
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(150, 20)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "Parameter 12"
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.R1_4_0)
        Me.GroupBox12.Controls.Add(Me.R1_4_1)
        Me.GroupBox12.Location = New System.Drawing.Point(182, 6)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox12.TabIndex = 4
        Me.GroupBox12.Text = "Mode Bit 4"
        Me.GroupBox12.TabStop = False
        '
        'R1_4_1
        '
        Me.R1_4_1.Location = New System.Drawing.Point(84, 20)
        Me.R1_4_1.Name = "R1_4_1"
        Me.R1_4_1.Size = New System.Drawing.Size(70, 20)
        Me.R1_4_1.TabIndex = 0
        Me.R1_4_1.Text = "Off"
        '
        'R1_4_0
        '
        Me.R1_4_0.Location = New System.Drawing.Point(8, 20)
        Me.R1_4_0.Name = "R1_4_0"
        Me.R1_4_0.Size = New System.Drawing.Size(70, 20)
        Me.R1_4_0.TabIndex = 1
        Me.R1_4_0.Text = "On"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 237)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 20)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = ""
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(8, 210)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 20)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "Parameter 4"
        '
        'T4
        '
        Me.T4.Location = New System.Drawing.Point(164, 210)
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(100, 21)
        Me.T4.TabIndex = 7
        '
        'T3
        '
        Me.T3.Location = New System.Drawing.Point(164, 157)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(100, 21)
        Me.T3.TabIndex = 8
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(8, 184)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(150, 20)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = ""
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 157)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 20)
        Me.Label21.TabIndex = 10
        Me.Label21.Text = "Parameter 3"
        '
        'Prg1
        '
        Me.Prg1.Location = New System.Drawing.Point(8, 51)
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(300, 18)
        Me.Prg1.TabIndex = 3
        Me.Prg1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.T27)
        Me.Panel2.Controls.Add(Me.btnTLP3)
        Me.Panel2.Location = New System.Drawing.Point(8, 47)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(310, 35)
        Me.Panel2.TabIndex = 8
        Me.Panel2.Visible = False
        '
        'btnTLP3
        '
        Me.btnTLP3.Location = New System.Drawing.Point(270, 6)
        Me.btnTLP3.Name = "btnTLP3"
        Me.btnTLP3.Size = New System.Drawing.Size(26, 21)
        Me.btnTLP3.TabIndex = 0
        Me.btnTLP3.Text = "..."
        '
        'T27
        '
        Me.T27.Location = New System.Drawing.Point(164, 6)
        Me.T27.Name = "T27"
        Me.T27.Size = New System.Drawing.Size(100, 21)
        Me.T27.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "DO Close Point"
        '
        'frmPID
        '
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox14)
        Me.ClientSize = New System.Drawing.Size(834, 623)
        Me.Name = "frmPID"
        Me.Text = "PID"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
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
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControlEX1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents btnUpdate As CommonControls.Button
    Friend WithEvents GroupBox14 As CommonControls.GroupBox
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents TabControlEX1 As CommonControls.TabControlEX
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents T0 As CommonControls.Textbox
    Friend WithEvents Label30 As CommonControls.Label
    Friend WithEvents GroupBox7 As CommonControls.GroupBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents T21 As CommonControls.Textbox
    Friend WithEvents T18 As CommonControls.Textbox
    Friend WithEvents T20 As CommonControls.Textbox
    Friend WithEvents T19 As CommonControls.Textbox
    Friend WithEvents Label9 As CommonControls.Label
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents T11 As CommonControls.Textbox
    Friend WithEvents T8 As CommonControls.Textbox
    Friend WithEvents T10 As CommonControls.Textbox
    Friend WithEvents T9 As CommonControls.Textbox
    Friend WithEvents Label10 As CommonControls.Label
    Friend WithEvents Label11 As CommonControls.Label
    Friend WithEvents Label12 As CommonControls.Label
    Friend WithEvents Label13 As CommonControls.Label
    Friend WithEvents Label14 As CommonControls.Label
    Friend WithEvents GroupBox5 As CommonControls.GroupBox
    Friend WithEvents T25 As CommonControls.Textbox
    Friend WithEvents lbl1 As CommonControls.Label
    Friend WithEvents GroupBox6 As CommonControls.GroupBox
    Friend WithEvents R1_3_0 As CommonControls.RadioButton
    Friend WithEvents R1_3_1 As CommonControls.RadioButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents T16 As CommonControls.Textbox
    Friend WithEvents T24 As CommonControls.Textbox
    Friend WithEvents T23 As CommonControls.Textbox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents T6 As CommonControls.Textbox
    Friend WithEvents T14 As CommonControls.Textbox
    Friend WithEvents T13 As CommonControls.Textbox
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents GroupBox4 As CommonControls.GroupBox
    Friend WithEvents R30_0 As CommonControls.RadioButton
    Friend WithEvents R30_2 As CommonControls.RadioButton
    Friend WithEvents R30_1 As CommonControls.RadioButton
    Friend WithEvents GroupBox3 As CommonControls.GroupBox
    Friend WithEvents R1_2_1 As CommonControls.RadioButton
    Friend WithEvents R1_2_0 As CommonControls.RadioButton
    Friend WithEvents GroupBox2 As CommonControls.GroupBox
    Friend WithEvents R1_0_1 As CommonControls.RadioButton
    Friend WithEvents R1_0_0 As CommonControls.RadioButton
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents R1_7_1 As CommonControls.RadioButton
End Class
