Partial Class frmMeter407
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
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
        Me.Label59 = New CommonControls.Label
        Me.txtTotal = New CommonControls.Textbox
        Me.GroupBox22 = New CommonControls.GroupBox
        Me.R471 = New CommonControls.RadioButton
        Me.R470 = New CommonControls.RadioButton
        Me.GroupBox19 = New CommonControls.GroupBox
        Me.R241 = New CommonControls.RadioButton
        Me.R231 = New CommonControls.RadioButton
        Me.R230 = New CommonControls.RadioButton
        Me.GroupBox18 = New CommonControls.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.R461 = New CommonControls.RadioButton
        Me.R460 = New CommonControls.RadioButton
        Me.T6 = New CommonControls.Textbox
        Me.R441 = New CommonControls.RadioButton
        Me.R440 = New CommonControls.RadioButton
        Me.GroupBox20 = New CommonControls.GroupBox
        Me.T5 = New CommonControls.Textbox
        Me.R411 = New CommonControls.RadioButton
        Me.R410 = New CommonControls.RadioButton
        Me.GroupBox17 = New CommonControls.GroupBox
        Me.R2_1_0 = New CommonControls.RadioButton
        Me.R2_1_1 = New CommonControls.RadioButton
        Me.R2_0_0 = New CommonControls.RadioButton
        Me.GroupBox26 = New CommonControls.GroupBox
        Me.Label37 = New CommonControls.Label
        Me.T_1 = New CommonControls.Textbox
        Me.R2_2_1 = New CommonControls.RadioButton
        Me.R2_2_0 = New CommonControls.RadioButton
        Me.GroupBox24 = New CommonControls.GroupBox
        Me.Label34 = New CommonControls.Label
        Me.R12_2 = New CommonControls.RadioButton
        Me.Label35 = New CommonControls.Label
        Me.T11 = New CommonControls.Textbox
        Me.R12_1 = New CommonControls.RadioButton
        Me.R12_0 = New CommonControls.RadioButton
        Me.GroupBox23 = New CommonControls.GroupBox
        Me.Label32 = New CommonControls.Label
        Me.R5_2 = New CommonControls.RadioButton
        Me.Label33 = New CommonControls.Label
        Me.T4 = New CommonControls.Textbox
        Me.R5_1 = New CommonControls.RadioButton
        Me.R5_0 = New CommonControls.RadioButton
        Me.lblCp = New CommonControls.Label
        Me.T19 = New CommonControls.Textbox
        Me.T18 = New CommonControls.Textbox
        Me.lblHeat = New CommonControls.Label
        Me.lblViscosity = New CommonControls.Label
        Me.Label58 = New CommonControls.Label
        Me.Label60 = New CommonControls.Label
        Me.Label61 = New CommonControls.Label
        Me.Label62 = New CommonControls.Label
        Me.T1 = New CommonControls.Textbox
        Me.T20 = New CommonControls.Textbox
        Me.T2 = New CommonControls.Textbox
        Me.T17 = New CommonControls.Textbox
        Me.Label63 = New CommonControls.Label
        Me.Label64 = New CommonControls.Label
        Me.Label65 = New CommonControls.Label
        Me.Label66 = New CommonControls.Label
        Me.T22 = New CommonControls.Textbox
        Me.Label10 = New CommonControls.Label
        Me.GroupBox16 = New CommonControls.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.R4_2_0 = New CommonControls.RadioButton
        Me.R4_2_1 = New CommonControls.RadioButton
        Me.R4_3_1 = New CommonControls.RadioButton
        Me.R4_3_0 = New CommonControls.RadioButton
        Me.GroupBox13 = New CommonControls.GroupBox
        Me.Label77 = New CommonControls.Label
        Me.Label76 = New CommonControls.Label
        Me.Label73 = New CommonControls.Label
        Me.T15 = New CommonControls.Textbox
        Me.Label74 = New CommonControls.Label
        Me.T16 = New CommonControls.Textbox
        Me.GroupBox5 = New CommonControls.GroupBox
        Me.btnUpdate = New CommonControls.Button
        Me.btnClose = New CommonControls.Button
        Me.btnApply = New CommonControls.Button
        Me.Prg1 = New System.Windows.Forms.ProgressBar
        Me.Panel1 = New CommonControls.Panel
        Me.TabControlEX1 = New CommonControls.TabControlEX
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.T13 = New CommonControls.Textbox
        Me.Label1 = New CommonControls.Label
        Me.GroupBox1 = New CommonControls.GroupBox
        Me.R311 = New CommonControls.RadioButton
        Me.R310 = New CommonControls.RadioButton
        Me.GroupBox2 = New CommonControls.GroupBox
        Me.R321 = New CommonControls.RadioButton
        Me.GroupBox4 = New CommonControls.GroupBox
        Me.T21 = New CommonControls.Textbox
        Me.T10 = New CommonControls.Textbox
        Me.T9 = New CommonControls.Textbox
        Me.Label5 = New CommonControls.Label
        Me.Label4 = New CommonControls.Label
        Me.Label3 = New CommonControls.Label
        Me.GroupBox3 = New CommonControls.GroupBox
        Me.Label2 = New CommonControls.Label
        Me.T8 = New CommonControls.Textbox
        Me.GroupBox27 = New CommonControls.GroupBox
        Me.R340 = New CommonControls.RadioButton
        Me.R341 = New CommonControls.RadioButton
        Me.Label7 = New CommonControls.Label
        Me.Label6 = New CommonControls.Label
        Me.Label8 = New CommonControls.Label
        Me.T14 = New CommonControls.Textbox
        Me.Label9 = New CommonControls.Label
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
        Me.T48 = New CommonControls.Textbox
        Me.T47 = New CommonControls.Textbox
        Me.T46 = New CommonControls.Textbox
        Me.Label28 = New CommonControls.Label
        Me.Label29 = New CommonControls.Label
        Me.Label30 = New CommonControls.Label
        Me.Label31 = New CommonControls.Label
        Me.lblDP = New CommonControls.Label
        Me.GroupBox10 = New CommonControls.GroupBox
        Me.R44_1 = New CommonControls.RadioButton
        Me.R44_0 = New CommonControls.RadioButton
        Me.GroupBox9 = New CommonControls.GroupBox
        Me.Label23 = New CommonControls.Label
        Me.Label22 = New CommonControls.Label
        Me.btnTLP3 = New CommonControls.Button
        Me.T50 = New CommonControls.Textbox
        Me.T45 = New CommonControls.Textbox
        Me.Label21 = New CommonControls.Label
        Me.Label24 = New CommonControls.Label
        Me.Label25 = New CommonControls.Label
        Me.T49 = New CommonControls.Textbox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.T35 = New CommonControls.Textbox
        Me.GroupBox31 = New CommonControls.GroupBox
        Me.R3_6_3 = New CommonControls.RadioButton
        Me.R3_6_1 = New CommonControls.RadioButton
        Me.R3_6_2 = New CommonControls.RadioButton
        Me.R3_6 = New CommonControls.RadioButton
        Me.GroupBox6 = New CommonControls.GroupBox
        Me.R331 = New CommonControls.RadioButton
        Me.R330 = New CommonControls.RadioButton
        Me.T21_1 = New CommonControls.Textbox
        Me.Label11 = New CommonControls.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.GroupBox7 = New CommonControls.GroupBox
        Me.T10_15 = New CommonControls.Textbox
        Me.Label12 = New CommonControls.Label
        Me.T2_15 = New CommonControls.Textbox
        Me.Label13 = New CommonControls.Label
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControlEX1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'T34
        '
        Me.T34.Name = "T34"
        Me.T34.Size = New System.Drawing.Size(100, 21)
        Me.T34.TabIndex = 0
        '
        'T33
        '
        Me.T33.Name = "T33"
        Me.T33.Size = New System.Drawing.Size(100, 21)
        Me.T33.TabIndex = 1
        '
        'T32
        '
        Me.T32.Name = "T32"
        Me.T32.Size = New System.Drawing.Size(100, 21)
        Me.T32.TabIndex = 2
        '
        'T31
        '
        Me.T31.Name = "T31"
        Me.T31.Size = New System.Drawing.Size(100, 21)
        Me.T31.TabIndex = 3
        '
        'T30
        '
        Me.T30.Name = "T30"
        Me.T30.Size = New System.Drawing.Size(100, 21)
        Me.T30.TabIndex = 4
        '
        'T29
        '
        Me.T29.Name = "T29"
        Me.T29.Size = New System.Drawing.Size(100, 21)
        Me.T29.TabIndex = 5
        '
        'T28
        '
        Me.T28.Name = "T28"
        Me.T28.Size = New System.Drawing.Size(100, 21)
        Me.T28.TabIndex = 6
        '
        'T24
        '
        Me.T24.Name = "T24"
        Me.T24.Size = New System.Drawing.Size(100, 21)
        Me.T24.TabIndex = 7
        '
        'Label38
        '
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(150, 20)
        Me.Label38.TabIndex = 8
        Me.Label38.Text = "Parameter 23"
        Me.Label38.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label39
        '
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(150, 20)
        Me.Label39.TabIndex = 9
        Me.Label39.Text = "Parameter 24"
        Me.Label39.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label40
        '
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(150, 20)
        Me.Label40.TabIndex = 10
        Me.Label40.Text = "Parameter 28"
        Me.Label40.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label41
        '
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(150, 20)
        Me.Label41.TabIndex = 11
        Me.Label41.Text = "Parameter 29"
        Me.Label41.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label42
        '
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(150, 20)
        Me.Label42.TabIndex = 12
        Me.Label42.Text = "Parameter 30"
        Me.Label42.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label43
        '
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(150, 20)
        Me.Label43.TabIndex = 13
        Me.Label43.Text = "Parameter 31"
        Me.Label43.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label44
        '
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(150, 20)
        Me.Label44.TabIndex = 14
        Me.Label44.Text = "Parameter 32"
        Me.Label44.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label45
        '
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(150, 20)
        Me.Label45.TabIndex = 15
        Me.Label45.Text = "Parameter 33"
        Me.Label45.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label46
        '
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(150, 20)
        Me.Label46.TabIndex = 16
        Me.Label46.Text = "Parameter 34"
        Me.Label46.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label47
        '
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(150, 20)
        Me.Label47.TabIndex = 17
        Me.Label47.Text = "Parameter 35"
        Me.Label47.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'T23
        '
        Me.T23.Name = "T23"
        Me.T23.Size = New System.Drawing.Size(100, 21)
        Me.T23.TabIndex = 18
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
        Me.TableLayoutPanel2.TabIndex = 0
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
        Me.Label48.Text = "Parameter 25"
        Me.Label48.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label49
        '
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(150, 20)
        Me.Label49.TabIndex = 10
        Me.Label49.Text = "Parameter 26"
        Me.Label49.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label50
        '
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(150, 20)
        Me.Label50.TabIndex = 11
        Me.Label50.Text = "Parameter 27"
        Me.Label50.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label51
        '
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(150, 20)
        Me.Label51.TabIndex = 12
        Me.Label51.Text = "Parameter 36"
        Me.Label51.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label52
        '
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(150, 20)
        Me.Label52.TabIndex = 13
        Me.Label52.Text = "Parameter 37"
        Me.Label52.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label53
        '
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(150, 20)
        Me.Label53.TabIndex = 14
        Me.Label53.Text = "Parameter 38"
        Me.Label53.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label54
        '
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(150, 20)
        Me.Label54.TabIndex = 15
        Me.Label54.Text = "Parameter 39"
        Me.Label54.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label55
        '
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(150, 20)
        Me.Label55.TabIndex = 16
        Me.Label55.Text = "Parameter 40"
        Me.Label55.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label56
        '
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(150, 20)
        Me.Label56.TabIndex = 17
        Me.Label56.Text = "Parameter 41"
        Me.Label56.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label57
        '
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(150, 20)
        Me.Label57.TabIndex = 18
        Me.Label57.Text = "Parameter 42"
        Me.Label57.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'T36
        '
        Me.T36.Name = "T36"
        Me.T36.Size = New System.Drawing.Size(100, 21)
        Me.T36.TabIndex = 19
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(8, 284)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(150, 20)
        Me.Label59.TabIndex = 1
        Me.Label59.Text = "Total"
        '
        'txtTotal
        '
        Me.txtTotal.Location = New System.Drawing.Point(164, 284)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(100, 21)
        Me.txtTotal.TabIndex = 2
        Me.txtTotal.ReadOnly = True
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.R470)
        Me.GroupBox22.Controls.Add(Me.R471)
        Me.GroupBox22.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox22.TabIndex = 0
        Me.GroupBox22.Text = "Option Bit 7"
        Me.GroupBox22.TabStop = False
        '
        'R471
        '
        Me.R471.Location = New System.Drawing.Point(84, 20)
        Me.R471.Name = "R471"
        Me.R471.Size = New System.Drawing.Size(70, 20)
        Me.R471.TabIndex = 0
        Me.R471.Text = "On"
        '
        'R470
        '
        Me.R470.Location = New System.Drawing.Point(8, 20)
        Me.R470.Name = "R470"
        Me.R470.Size = New System.Drawing.Size(70, 20)
        Me.R470.TabIndex = 1
        Me.R470.Text = "Off"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.R230)
        Me.GroupBox19.Controls.Add(Me.R231)
        Me.GroupBox19.Controls.Add(Me.R241)
        Me.GroupBox19.Location = New System.Drawing.Point(8, 383)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(293, 48)
        Me.GroupBox19.TabIndex = 0
        Me.GroupBox19.Text = "Meter Configuration Bits 3-4"
        Me.GroupBox19.TabStop = False
        '
        'R241
        '
        Me.R241.Location = New System.Drawing.Point(195, 20)
        Me.R241.Name = "R241"
        Me.R241.Size = New System.Drawing.Size(84, 20)
        Me.R241.TabIndex = 0
        Me.R241.Text = "Bit 4 On"
        '
        'R231
        '
        Me.R231.Location = New System.Drawing.Point(105, 20)
        Me.R231.Name = "R231"
        Me.R231.Size = New System.Drawing.Size(84, 20)
        Me.R231.TabIndex = 1
        Me.R231.Text = "Bit 3 On"
        '
        'R230
        '
        Me.R230.Location = New System.Drawing.Point(8, 20)
        Me.R230.Name = "R230"
        Me.R230.Size = New System.Drawing.Size(91, 20)
        Me.R230.TabIndex = 2
        Me.R230.Text = "Bit 3 Off"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.T6)
        Me.GroupBox18.Controls.Add(Me.R440)
        Me.GroupBox18.Controls.Add(Me.R441)
        Me.GroupBox18.Controls.Add(Me.Panel2)
        Me.GroupBox18.Location = New System.Drawing.Point(182, 6)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(274, 89)
        Me.GroupBox18.TabIndex = 1
        Me.GroupBox18.Text = "Option Bit 4 / Heating Value"
        Me.GroupBox18.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.R460)
        Me.Panel2.Controls.Add(Me.R461)
        Me.Panel2.Location = New System.Drawing.Point(8, 47)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(168, 34)
        Me.Panel2.TabIndex = 0
        '
        'R461
        '
        Me.R461.Location = New System.Drawing.Point(84, 6)
        Me.R461.Name = "R461"
        Me.R461.Size = New System.Drawing.Size(70, 20)
        Me.R461.TabIndex = 0
        Me.R461.Text = "BTU/LB"
        '
        'R460
        '
        Me.R460.Location = New System.Drawing.Point(8, 6)
        Me.R460.Name = "R460"
        Me.R460.Size = New System.Drawing.Size(70, 20)
        Me.R460.TabIndex = 1
        Me.R460.Text = "BTU/CF"
        '
        'T6
        '
        Me.T6.Location = New System.Drawing.Point(8, 20)
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(100, 21)
        Me.T6.TabIndex = 1
        '
        'R441
        '
        Me.R441.Location = New System.Drawing.Point(190, 20)
        Me.R441.Name = "R441"
        Me.R441.Size = New System.Drawing.Size(70, 20)
        Me.R441.TabIndex = 2
        Me.R441.Text = "On"
        '
        'R440
        '
        Me.R440.Location = New System.Drawing.Point(114, 20)
        Me.R440.Name = "R440"
        Me.R440.Size = New System.Drawing.Size(70, 20)
        Me.R440.TabIndex = 3
        Me.R440.Text = "Off"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.T5)
        Me.GroupBox20.Controls.Add(Me.R410)
        Me.GroupBox20.Controls.Add(Me.R411)
        Me.GroupBox20.Location = New System.Drawing.Point(462, 6)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(274, 49)
        Me.GroupBox20.TabIndex = 2
        Me.GroupBox20.Text = "Option Bit 1"
        Me.GroupBox20.TabStop = False
        '
        'T5
        '
        Me.T5.Location = New System.Drawing.Point(8, 20)
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(100, 21)
        Me.T5.TabIndex = 0
        '
        'R411
        '
        Me.R411.Location = New System.Drawing.Point(190, 20)
        Me.R411.Name = "R411"
        Me.R411.Size = New System.Drawing.Size(70, 20)
        Me.R411.TabIndex = 1
        Me.R411.Text = "On"
        '
        'R410
        '
        Me.R410.Location = New System.Drawing.Point(114, 20)
        Me.R410.Name = "R410"
        Me.R410.Size = New System.Drawing.Size(70, 20)
        Me.R410.TabIndex = 2
        Me.R410.Text = "Off"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.R2_0_0)
        Me.GroupBox17.Controls.Add(Me.R2_1_0)
        Me.GroupBox17.Controls.Add(Me.R2_1_1)
        Me.GroupBox17.Location = New System.Drawing.Point(292, 302)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(300, 48)
        Me.GroupBox17.TabIndex = 1
        Me.GroupBox17.Text = "Meter Configuration Bits 0-1"
        Me.GroupBox17.TabStop = False
        '
        'R2_1_0
        '
        Me.R2_1_0.Location = New System.Drawing.Point(105, 20)
        Me.R2_1_0.Name = "R2_1_0"
        Me.R2_1_0.Size = New System.Drawing.Size(91, 20)
        Me.R2_1_0.TabIndex = 0
        Me.R2_1_0.Text = "Bit 1 Off"
        '
        'R2_1_1
        '
        Me.R2_1_1.Location = New System.Drawing.Point(202, 20)
        Me.R2_1_1.Name = "R2_1_1"
        Me.R2_1_1.Size = New System.Drawing.Size(84, 20)
        Me.R2_1_1.TabIndex = 1
        Me.R2_1_1.Text = "Bit 1 On"
        '
        'R2_0_0
        '
        Me.R2_0_0.Location = New System.Drawing.Point(8, 20)
        Me.R2_0_0.Name = "R2_0_0"
        Me.R2_0_0.Size = New System.Drawing.Size(91, 20)
        Me.R2_0_0.TabIndex = 2
        Me.R2_0_0.Text = "Bit 0 Off"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.R2_2_0)
        Me.GroupBox26.Controls.Add(Me.R2_2_1)
        Me.GroupBox26.Controls.Add(Me.Label37)
        Me.GroupBox26.Controls.Add(Me.T_1)
        Me.GroupBox26.Location = New System.Drawing.Point(8, 302)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(278, 75)
        Me.GroupBox26.TabIndex = 2
        Me.GroupBox26.Text = "Meter Configuration Bit 2"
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
        'T_1
        '
        Me.T_1.Location = New System.Drawing.Point(164, 46)
        Me.T_1.Name = "T_1"
        Me.T_1.Size = New System.Drawing.Size(100, 21)
        Me.T_1.TabIndex = 1
        '
        'R2_2_1
        '
        Me.R2_2_1.Location = New System.Drawing.Point(84, 20)
        Me.R2_2_1.Name = "R2_2_1"
        Me.R2_2_1.Size = New System.Drawing.Size(70, 20)
        Me.R2_2_1.TabIndex = 2
        Me.R2_2_1.Text = "On"
        '
        'R2_2_0
        '
        Me.R2_2_0.Location = New System.Drawing.Point(8, 20)
        Me.R2_2_0.Name = "R2_2_0"
        Me.R2_2_0.Size = New System.Drawing.Size(70, 20)
        Me.R2_2_0.TabIndex = 3
        Me.R2_2_0.Text = "Off"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.R12_0)
        Me.GroupBox24.Controls.Add(Me.R12_1)
        Me.GroupBox24.Controls.Add(Me.R12_2)
        Me.GroupBox24.Controls.Add(Me.Label34)
        Me.GroupBox24.Controls.Add(Me.T11)
        Me.GroupBox24.Controls.Add(Me.Label35)
        Me.GroupBox24.Location = New System.Drawing.Point(8, 221)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(344, 75)
        Me.GroupBox24.TabIndex = 3
        Me.GroupBox24.Text = "Orifice Material"
        Me.GroupBox24.TabStop = False
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(8, 46)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(150, 20)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "Parameter 11"
        '
        'R12_2
        '
        Me.R12_2.Location = New System.Drawing.Point(223, 20)
        Me.R12_2.Name = "R12_2"
        Me.R12_2.Size = New System.Drawing.Size(70, 20)
        Me.R12_2.TabIndex = 1
        Me.R12_2.Text = "Carbon"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(270, 46)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(60, 20)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "Deg F"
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
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.R5_0)
        Me.GroupBox23.Controls.Add(Me.R5_1)
        Me.GroupBox23.Controls.Add(Me.R5_2)
        Me.GroupBox23.Controls.Add(Me.Label32)
        Me.GroupBox23.Controls.Add(Me.T4)
        Me.GroupBox23.Controls.Add(Me.Label33)
        Me.GroupBox23.Location = New System.Drawing.Point(358, 221)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(344, 75)
        Me.GroupBox23.TabIndex = 4
        Me.GroupBox23.Text = "Meter Parameter 5"
        Me.GroupBox23.TabStop = False
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(8, 46)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(150, 20)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Meter Parameter 4"
        '
        'R5_2
        '
        Me.R5_2.Location = New System.Drawing.Point(160, 20)
        Me.R5_2.Name = "R5_2"
        Me.R5_2.Size = New System.Drawing.Size(70, 20)
        Me.R5_2.TabIndex = 1
        Me.R5_2.Text = "2"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(270, 46)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(60, 20)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "Deg F"
        '
        'T4
        '
        Me.T4.Location = New System.Drawing.Point(164, 46)
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(100, 21)
        Me.T4.TabIndex = 3
        '
        'R5_1
        '
        Me.R5_1.Location = New System.Drawing.Point(84, 20)
        Me.R5_1.Name = "R5_1"
        Me.R5_1.Size = New System.Drawing.Size(70, 20)
        Me.R5_1.TabIndex = 4
        Me.R5_1.Text = "1"
        '
        'R5_0
        '
        Me.R5_0.Location = New System.Drawing.Point(8, 20)
        Me.R5_0.Name = "R5_0"
        Me.R5_0.Size = New System.Drawing.Size(70, 20)
        Me.R5_0.TabIndex = 5
        Me.R5_0.Text = "0"
        '
        'lblCp
        '
        Me.lblCp.Location = New System.Drawing.Point(270, 60)
        Me.lblCp.Name = "lblCp"
        Me.lblCp.Size = New System.Drawing.Size(60, 20)
        Me.lblCp.TabIndex = 5
        Me.lblCp.Text = "Lbm/Ft-sec"
        '
        'T19
        '
        Me.T19.Location = New System.Drawing.Point(164, 114)
        Me.T19.Name = "T19"
        Me.T19.Size = New System.Drawing.Size(100, 21)
        Me.T19.TabIndex = 6
        '
        'T18
        '
        Me.T18.Location = New System.Drawing.Point(164, 87)
        Me.T18.Name = "T18"
        Me.T18.Size = New System.Drawing.Size(100, 21)
        Me.T18.TabIndex = 7
        '
        'lblHeat
        '
        Me.lblHeat.Location = New System.Drawing.Point(8, 87)
        Me.lblHeat.Name = "lblHeat"
        Me.lblHeat.Size = New System.Drawing.Size(150, 20)
        Me.lblHeat.TabIndex = 8
        Me.lblHeat.Text = "Specific Heat Ratio"
        '
        'lblViscosity
        '
        Me.lblViscosity.Location = New System.Drawing.Point(8, 60)
        Me.lblViscosity.Name = "lblViscosity"
        Me.lblViscosity.Size = New System.Drawing.Size(150, 20)
        Me.lblViscosity.TabIndex = 9
        Me.lblViscosity.Text = "Viscosity"
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(270, 6)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(60, 20)
        Me.Label58.TabIndex = 10
        Me.Label58.Text = "Feet"
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(8, 168)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(150, 20)
        Me.Label60.TabIndex = 11
        Me.Label60.Text = "Parameter 22"
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(270, 33)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(60, 20)
        Me.Label61.TabIndex = 12
        Me.Label61.Text = "Deg F"
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(270, 168)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(60, 20)
        Me.Label62.TabIndex = 13
        Me.Label62.Text = "PSIA"
        '
        'T1
        '
        Me.T1.Location = New System.Drawing.Point(164, 6)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(100, 21)
        Me.T1.TabIndex = 14
        '
        'T20
        '
        Me.T20.Location = New System.Drawing.Point(164, 141)
        Me.T20.Name = "T20"
        Me.T20.Size = New System.Drawing.Size(100, 21)
        Me.T20.TabIndex = 15
        '
        'T2
        '
        Me.T2.Location = New System.Drawing.Point(164, 33)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(100, 21)
        Me.T2.TabIndex = 16
        '
        'T17
        '
        Me.T17.Location = New System.Drawing.Point(164, 60)
        Me.T17.Name = "T17"
        Me.T17.Size = New System.Drawing.Size(100, 21)
        Me.T17.TabIndex = 17
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(8, 6)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(150, 20)
        Me.Label63.TabIndex = 18
        Me.Label63.Text = "Parameter 1"
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(8, 33)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(150, 20)
        Me.Label64.TabIndex = 19
        Me.Label64.Text = "Parameter 2"
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(8, 114)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(150, 20)
        Me.Label65.TabIndex = 20
        Me.Label65.Text = "Parameter 19"
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(8, 141)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(150, 20)
        Me.Label66.TabIndex = 21
        Me.Label66.Text = "Parameter 20"
        '
        'T22
        '
        Me.T22.Location = New System.Drawing.Point(164, 168)
        Me.T22.Name = "T22"
        Me.T22.Size = New System.Drawing.Size(100, 21)
        Me.T22.TabIndex = 22
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 195)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = ""
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.R4_3_0)
        Me.GroupBox16.Controls.Add(Me.R4_3_1)
        Me.GroupBox16.Controls.Add(Me.Panel3)
        Me.GroupBox16.Location = New System.Drawing.Point(307, 383)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(225, 88)
        Me.GroupBox16.TabIndex = 24
        Me.GroupBox16.Text = "Option Bits 2-3"
        Me.GroupBox16.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.R4_2_0)
        Me.Panel3.Controls.Add(Me.R4_2_1)
        Me.Panel3.Location = New System.Drawing.Point(8, 46)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(203, 34)
        Me.Panel3.TabIndex = 0
        '
        'R4_2_0
        '
        Me.R4_2_0.Location = New System.Drawing.Point(8, 6)
        Me.R4_2_0.Name = "R4_2_0"
        Me.R4_2_0.Size = New System.Drawing.Size(91, 20)
        Me.R4_2_0.TabIndex = 0
        Me.R4_2_0.Text = "Bit 2 Off"
        '
        'R4_2_1
        '
        Me.R4_2_1.Location = New System.Drawing.Point(105, 6)
        Me.R4_2_1.Name = "R4_2_1"
        Me.R4_2_1.Size = New System.Drawing.Size(84, 20)
        Me.R4_2_1.TabIndex = 1
        Me.R4_2_1.Text = "Bit 2 On"
        '
        'R4_3_1
        '
        Me.R4_3_1.Location = New System.Drawing.Point(105, 20)
        Me.R4_3_1.Name = "R4_3_1"
        Me.R4_3_1.Size = New System.Drawing.Size(84, 20)
        Me.R4_3_1.TabIndex = 1
        Me.R4_3_1.Text = "Bit 3 On"
        '
        'R4_3_0
        '
        Me.R4_3_0.Location = New System.Drawing.Point(8, 20)
        Me.R4_3_0.Name = "R4_3_0"
        Me.R4_3_0.Size = New System.Drawing.Size(91, 20)
        Me.R4_3_0.TabIndex = 2
        Me.R4_3_0.Text = "Bit 3 Off"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label76)
        Me.GroupBox13.Controls.Add(Me.T15)
        Me.GroupBox13.Controls.Add(Me.Label73)
        Me.GroupBox13.Controls.Add(Me.Label77)
        Me.GroupBox13.Controls.Add(Me.T16)
        Me.GroupBox13.Controls.Add(Me.Label74)
        Me.GroupBox13.Location = New System.Drawing.Point(8, 477)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(344, 76)
        Me.GroupBox13.TabIndex = 25
        Me.GroupBox13.Text = "Flow Limits"
        Me.GroupBox13.TabStop = False
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(8, 47)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(150, 20)
        Me.Label77.TabIndex = 0
        Me.Label77.Text = "Parameter 16"
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(8, 20)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(150, 20)
        Me.Label76.TabIndex = 1
        Me.Label76.Text = "Parameter 15"
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(270, 20)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(60, 20)
        Me.Label73.TabIndex = 2
        Me.Label73.Text = "MCF/Day"
        '
        'T15
        '
        Me.T15.Location = New System.Drawing.Point(164, 20)
        Me.T15.Name = "T15"
        Me.T15.Size = New System.Drawing.Size(100, 21)
        Me.T15.TabIndex = 3
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(270, 47)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(60, 20)
        Me.Label74.TabIndex = 4
        Me.Label74.Text = "MCF/Day"
        '
        'T16
        '
        Me.T16.Location = New System.Drawing.Point(164, 47)
        Me.T16.Name = "T16"
        Me.T16.Size = New System.Drawing.Size(100, 21)
        Me.T16.TabIndex = 5
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btnUpdate)
        Me.GroupBox5.Controls.Add(Me.btnApply)
        Me.GroupBox5.Controls.Add(Me.btnClose)
        Me.GroupBox5.Controls.Add(Me.Prg1)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 615)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(322, 77)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.Text = ""
        Me.GroupBox5.TabStop = False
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
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TabControlEX1)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(797, 601)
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
        Me.TabControlEX1.Size = New System.Drawing.Size(775, 587)
        Me.TabControlEX1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.T13)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox31)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox27)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.Panel4)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox11)
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Inputs"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage3.Controls.Add(Me.Label59)
        Me.TabPage3.Controls.Add(Me.txtTotal)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Gas Quality"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Controls.Add(Me.T1)
        Me.TabPage4.Controls.Add(Me.Label58)
        Me.TabPage4.Controls.Add(Me.Label64)
        Me.TabPage4.Controls.Add(Me.T2)
        Me.TabPage4.Controls.Add(Me.Label61)
        Me.TabPage4.Controls.Add(Me.lblViscosity)
        Me.TabPage4.Controls.Add(Me.T17)
        Me.TabPage4.Controls.Add(Me.lblCp)
        Me.TabPage4.Controls.Add(Me.lblHeat)
        Me.TabPage4.Controls.Add(Me.T18)
        Me.TabPage4.Controls.Add(Me.Label65)
        Me.TabPage4.Controls.Add(Me.T19)
        Me.TabPage4.Controls.Add(Me.Label66)
        Me.TabPage4.Controls.Add(Me.T20)
        Me.TabPage4.Controls.Add(Me.Label60)
        Me.TabPage4.Controls.Add(Me.T22)
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.GroupBox24)
        Me.TabPage4.Controls.Add(Me.GroupBox23)
        Me.TabPage4.Controls.Add(Me.GroupBox26)
        Me.TabPage4.Controls.Add(Me.GroupBox17)
        Me.TabPage4.Controls.Add(Me.GroupBox19)
        Me.TabPage4.Controls.Add(Me.GroupBox16)
        Me.TabPage4.Controls.Add(Me.GroupBox13)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Advanced"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox22)
        Me.TabPage5.Controls.Add(Me.GroupBox18)
        Me.TabPage5.Controls.Add(Me.GroupBox20)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Options"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'T13
        '
        Me.T13.Location = New System.Drawing.Point(164, 6)
        Me.T13.Name = "T13"
        Me.T13.Size = New System.Drawing.Size(100, 21)
        Me.T13.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Parameter 13"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.R310)
        Me.GroupBox1.Controls.Add(Me.R311)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 33)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(245, 48)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.Text = "Meter Type"
        Me.GroupBox1.TabStop = False
        '
        'R311
        '
        Me.R311.Location = New System.Drawing.Point(91, 20)
        Me.R311.Name = "R311"
        Me.R311.Size = New System.Drawing.Size(140, 20)
        Me.R311.TabIndex = 0
        Me.R311.Text = "Linear (Turbine)"
        '
        'R310
        '
        Me.R310.Location = New System.Drawing.Point(8, 20)
        Me.R310.Name = "R310"
        Me.R310.Size = New System.Drawing.Size(77, 20)
        Me.R310.TabIndex = 1
        Me.R310.Text = "Orifice"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.R321)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 87)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(120, 48)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.Text = "Mode Bit 2"
        Me.GroupBox2.TabStop = False
        '
        'R321
        '
        Me.R321.Location = New System.Drawing.Point(8, 20)
        Me.R321.Name = "R321"
        Me.R321.Size = New System.Drawing.Size(70, 20)
        Me.R321.TabIndex = 0
        Me.R321.Text = "On"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.T9)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.T10)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.T21)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 168)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(344, 103)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.Text = "Orifice"
        Me.GroupBox4.TabStop = False
        '
        'T21
        '
        Me.T21.Location = New System.Drawing.Point(164, 74)
        Me.T21.Name = "T21"
        Me.T21.Size = New System.Drawing.Size(100, 21)
        Me.T21.TabIndex = 0
        '
        'T10
        '
        Me.T10.Location = New System.Drawing.Point(164, 47)
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(100, 21)
        Me.T10.TabIndex = 1
        '
        'T9
        '
        Me.T9.Location = New System.Drawing.Point(164, 20)
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(100, 21)
        Me.T9.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Parameter 21"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Parameter 10"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Parameter 9"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.T8)
        Me.GroupBox3.Location = New System.Drawing.Point(418, 87)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(278, 49)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.Text = ""
        Me.GroupBox3.TabStop = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Parameter 8"
        '
        'T8
        '
        Me.T8.Location = New System.Drawing.Point(164, 20)
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(100, 21)
        Me.T8.TabIndex = 1
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.R340)
        Me.GroupBox27.Controls.Add(Me.R341)
        Me.GroupBox27.Controls.Add(Me.Label9)
        Me.GroupBox27.Controls.Add(Me.T14)
        Me.GroupBox27.Location = New System.Drawing.Point(134, 87)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(278, 75)
        Me.GroupBox27.TabIndex = 6
        Me.GroupBox27.Text = "Mode Bit 4 / Status"
        Me.GroupBox27.TabStop = False
        '
        'R340
        '
        Me.R340.Location = New System.Drawing.Point(8, 20)
        Me.R340.Name = "R340"
        Me.R340.Size = New System.Drawing.Size(70, 20)
        Me.R340.TabIndex = 0
        Me.R340.Text = "Off"
        '
        'R341
        '
        Me.R341.Location = New System.Drawing.Point(84, 20)
        Me.R341.Name = "R341"
        Me.R341.Size = New System.Drawing.Size(70, 20)
        Me.R341.TabIndex = 1
        Me.R341.Text = "On"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(270, 47)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 20)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Inches"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(270, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 20)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Inches"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(270, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 20)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "InH2O"
        '
        'T14
        '
        Me.T14.Location = New System.Drawing.Point(164, 46)
        Me.T14.Name = "T14"
        Me.T14.Size = New System.Drawing.Size(100, 21)
        Me.T14.TabIndex = 2
        Me.T14.ReadOnly = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 46)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Alarm Status (14)"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.lblDP)
        Me.GroupBox11.Controls.Add(Me.T46)
        Me.GroupBox11.Controls.Add(Me.btnTLP)
        Me.GroupBox11.Controls.Add(Me.Label28)
        Me.GroupBox11.Controls.Add(Me.T47)
        Me.GroupBox11.Controls.Add(Me.btnTLP1)
        Me.GroupBox11.Controls.Add(Me.Label29)
        Me.GroupBox11.Controls.Add(Me.T48)
        Me.GroupBox11.Controls.Add(Me.btnTLP2)
        Me.GroupBox11.Controls.Add(Me.Label30)
        Me.GroupBox11.Controls.Add(Me.T51)
        Me.GroupBox11.Controls.Add(Me.lblUnit)
        Me.GroupBox11.Controls.Add(Me.Label31)
        Me.GroupBox11.Controls.Add(Me.T52)
        Me.GroupBox11.Controls.Add(Me.Label27)
        Me.GroupBox11.Controls.Add(Me.Label25)
        Me.GroupBox11.Controls.Add(Me.T53)
        Me.GroupBox11.Controls.Add(Me.Label26)
        Me.GroupBox11.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(344, 184)
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.Text = "Inputs"
        Me.GroupBox11.TabStop = False
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(270, 155)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 20)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Deg F"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(270, 128)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(60, 20)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "PSI"
        '
        'lblUnit
        '
        Me.lblUnit.Location = New System.Drawing.Point(270, 101)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.Size = New System.Drawing.Size(60, 20)
        Me.lblUnit.TabIndex = 2
        Me.lblUnit.Text = "InH2O"
        '
        'btnTLP2
        '
        Me.btnTLP2.Location = New System.Drawing.Point(270, 74)
        Me.btnTLP2.Name = "btnTLP2"
        Me.btnTLP2.Size = New System.Drawing.Size(26, 21)
        Me.btnTLP2.TabIndex = 3
        Me.btnTLP2.Text = "..."
        '
        'btnTLP1
        '
        Me.btnTLP1.Location = New System.Drawing.Point(270, 47)
        Me.btnTLP1.Name = "btnTLP1"
        Me.btnTLP1.Size = New System.Drawing.Size(26, 21)
        Me.btnTLP1.TabIndex = 4
        Me.btnTLP1.Text = "..."
        '
        'btnTLP
        '
        Me.btnTLP.Location = New System.Drawing.Point(270, 20)
        Me.btnTLP.Name = "btnTLP"
        Me.btnTLP.Size = New System.Drawing.Size(26, 21)
        Me.btnTLP.TabIndex = 5
        Me.btnTLP.Text = "..."
        '
        'T53
        '
        Me.T53.Location = New System.Drawing.Point(164, 155)
        Me.T53.Name = "T53"
        Me.T53.Size = New System.Drawing.Size(100, 21)
        Me.T53.TabIndex = 6
        '
        'T52
        '
        Me.T52.Location = New System.Drawing.Point(164, 128)
        Me.T52.Name = "T52"
        Me.T52.Size = New System.Drawing.Size(100, 21)
        Me.T52.TabIndex = 7
        '
        'T51
        '
        Me.T51.Location = New System.Drawing.Point(164, 101)
        Me.T51.Name = "T51"
        Me.T51.Size = New System.Drawing.Size(100, 21)
        Me.T51.TabIndex = 8
        '
        'T48
        '
        Me.T48.Location = New System.Drawing.Point(164, 74)
        Me.T48.Name = "T48"
        Me.T48.Size = New System.Drawing.Size(100, 21)
        Me.T48.TabIndex = 9
        '
        'T47
        '
        Me.T47.Location = New System.Drawing.Point(164, 47)
        Me.T47.Name = "T47"
        Me.T47.Size = New System.Drawing.Size(100, 21)
        Me.T47.TabIndex = 10
        '
        'T46
        '
        Me.T46.Location = New System.Drawing.Point(164, 20)
        Me.T46.Name = "T46"
        Me.T46.Size = New System.Drawing.Size(100, 21)
        Me.T46.TabIndex = 11
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(8, 47)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(150, 20)
        Me.Label28.TabIndex = 12
        Me.Label28.Text = "Parameter 47"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(8, 74)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(150, 20)
        Me.Label29.TabIndex = 13
        Me.Label29.Text = "Parameter 48"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 101)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(150, 20)
        Me.Label30.TabIndex = 14
        Me.Label30.Text = "Parameter 51"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 128)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(150, 20)
        Me.Label31.TabIndex = 15
        Me.Label31.Text = "Parameter 52"
        '
        'lblDP
        '
        Me.lblDP.Location = New System.Drawing.Point(8, 20)
        Me.lblDP.Name = "lblDP"
        Me.lblDP.Size = New System.Drawing.Size(150, 20)
        Me.lblDP.TabIndex = 16
        Me.lblDP.Text = "Differential Pressure"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.R44_0)
        Me.GroupBox10.Controls.Add(Me.R44_1)
        Me.GroupBox10.Location = New System.Drawing.Point(358, 6)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(189, 48)
        Me.GroupBox10.TabIndex = 1
        Me.GroupBox10.Text = "Stacked DP"
        Me.GroupBox10.TabStop = False
        '
        'R44_1
        '
        Me.R44_1.Location = New System.Drawing.Point(98, 20)
        Me.R44_1.Name = "R44_1"
        Me.R44_1.Size = New System.Drawing.Size(77, 20)
        Me.R44_1.TabIndex = 0
        Me.R44_1.Text = "Enabled"
        '
        'R44_0
        '
        Me.R44_0.Location = New System.Drawing.Point(8, 20)
        Me.R44_0.Name = "R44_0"
        Me.R44_0.Size = New System.Drawing.Size(84, 20)
        Me.R44_0.TabIndex = 1
        Me.R44_0.Text = "Disabled"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label21)
        Me.GroupBox9.Controls.Add(Me.T45)
        Me.GroupBox9.Controls.Add(Me.btnTLP3)
        Me.GroupBox9.Controls.Add(Me.Label24)
        Me.GroupBox9.Controls.Add(Me.T49)
        Me.GroupBox9.Controls.Add(Me.Label22)
        Me.GroupBox9.Controls.Add(Me.T50)
        Me.GroupBox9.Controls.Add(Me.Label23)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 196)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(344, 103)
        Me.GroupBox9.TabIndex = 2
        Me.GroupBox9.Text = "Stacked DP"
        Me.GroupBox9.TabStop = False
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(114, 74)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(60, 20)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "InH2O"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(270, 47)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 20)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "InH2O"
        '
        'btnTLP3
        '
        Me.btnTLP3.Location = New System.Drawing.Point(270, 20)
        Me.btnTLP3.Name = "btnTLP3"
        Me.btnTLP3.Size = New System.Drawing.Size(26, 21)
        Me.btnTLP3.TabIndex = 2
        Me.btnTLP3.Text = "..."
        '
        'T50
        '
        Me.T50.Location = New System.Drawing.Point(8, 74)
        Me.T50.Name = "T50"
        Me.T50.Size = New System.Drawing.Size(100, 21)
        Me.T50.TabIndex = 3
        '
        'T45
        '
        Me.T45.Location = New System.Drawing.Point(164, 20)
        Me.T45.Name = "T45"
        Me.T45.Size = New System.Drawing.Size(100, 21)
        Me.T45.TabIndex = 4
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 20)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "Parameter 45"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 47)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 20)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "Parameter 49"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(8, 155)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(150, 20)
        Me.Label25.TabIndex = 17
        Me.Label25.Text = "Parameter 53"
        '
        'T49
        '
        Me.T49.Location = New System.Drawing.Point(164, 47)
        Me.T49.Name = "T49"
        Me.T49.Size = New System.Drawing.Size(100, 21)
        Me.T49.TabIndex = 7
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
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'T35
        '
        Me.T35.Name = "T35"
        Me.T35.Size = New System.Drawing.Size(100, 21)
        Me.T35.TabIndex = 19
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.R3_6)
        Me.GroupBox31.Controls.Add(Me.R3_6_2)
        Me.GroupBox31.Controls.Add(Me.R3_6_1)
        Me.GroupBox31.Controls.Add(Me.R3_6_3)
        Me.GroupBox31.Location = New System.Drawing.Point(433, 33)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(320, 48)
        Me.GroupBox31.TabIndex = 7
        Me.GroupBox31.Text = "Mode Bits 6-5"
        Me.GroupBox31.TabStop = False
        '
        'R3_6_3
        '
        Me.R3_6_3.Location = New System.Drawing.Point(236, 20)
        Me.R3_6_3.Name = "R3_6_3"
        Me.R3_6_3.Size = New System.Drawing.Size(70, 20)
        Me.R3_6_3.TabIndex = 0
        Me.R3_6_3.Text = "11"
        '
        'R3_6_1
        '
        Me.R3_6_1.Location = New System.Drawing.Point(160, 20)
        Me.R3_6_1.Name = "R3_6_1"
        Me.R3_6_1.Size = New System.Drawing.Size(70, 20)
        Me.R3_6_1.TabIndex = 1
        Me.R3_6_1.Text = "10"
        '
        'R3_6_2
        '
        Me.R3_6_2.Location = New System.Drawing.Point(84, 20)
        Me.R3_6_2.Name = "R3_6_2"
        Me.R3_6_2.Size = New System.Drawing.Size(70, 20)
        Me.R3_6_2.TabIndex = 2
        Me.R3_6_2.Text = "01"
        '
        'R3_6
        '
        Me.R3_6.Location = New System.Drawing.Point(8, 20)
        Me.R3_6.Name = "R3_6"
        Me.R3_6.Size = New System.Drawing.Size(70, 20)
        Me.R3_6.TabIndex = 3
        Me.R3_6.Text = "00"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.R330)
        Me.GroupBox6.Controls.Add(Me.R331)
        Me.GroupBox6.Location = New System.Drawing.Point(259, 33)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.Text = "Units"
        Me.GroupBox6.TabStop = False
        '
        'R331
        '
        Me.R331.Location = New System.Drawing.Point(84, 20)
        Me.R331.Name = "R331"
        Me.R331.Size = New System.Drawing.Size(70, 20)
        Me.R331.TabIndex = 0
        Me.R331.Text = "Metric"
        '
        'R330
        '
        Me.R330.Location = New System.Drawing.Point(8, 20)
        Me.R330.Name = "R330"
        Me.R330.Size = New System.Drawing.Size(70, 20)
        Me.R330.TabIndex = 1
        Me.R330.Text = "US"
        '
        'T21_1
        '
        Me.T21_1.Location = New System.Drawing.Point(164, 6)
        Me.T21_1.Name = "T21_1"
        Me.T21_1.Size = New System.Drawing.Size(100, 21)
        Me.T21_1.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Low Flow Cutoff (21)"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.T21_1)
        Me.Panel4.Location = New System.Drawing.Point(358, 168)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(278, 35)
        Me.Panel4.TabIndex = 9
        Me.Panel4.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.T10_15)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.T2_15)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 277)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(278, 76)
        Me.GroupBox7.TabIndex = 10
        Me.GroupBox7.Text = "System Values"
        Me.GroupBox7.TabStop = False
        '
        'T10_15
        '
        Me.T10_15.Location = New System.Drawing.Point(164, 20)
        Me.T10_15.Name = "T10_15"
        Me.T10_15.Size = New System.Drawing.Size(100, 21)
        Me.T10_15.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "System Value 10"
        '
        'T2_15
        '
        Me.T2_15.Location = New System.Drawing.Point(164, 47)
        Me.T2_15.Name = "T2_15"
        Me.T2_15.Size = New System.Drawing.Size(100, 21)
        Me.T2_15.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 47)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "System Value 2"
        '
        'frmMeter407
        '
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox5)
        Me.ClientSize = New System.Drawing.Size(819, 700)
        Me.Name = "frmMeter407"
        Me.Text = "Meter Run"
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControlEX1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents TabControlEX1 As CommonControls.TabControlEX
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents T13 As CommonControls.Textbox
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents R311 As CommonControls.RadioButton
    Friend WithEvents R310 As CommonControls.RadioButton
    Friend WithEvents GroupBox2 As CommonControls.GroupBox
    Friend WithEvents R321 As CommonControls.RadioButton
    Friend WithEvents GroupBox4 As CommonControls.GroupBox
    Friend WithEvents T21 As CommonControls.Textbox
    Friend WithEvents T10 As CommonControls.Textbox
    Friend WithEvents T9 As CommonControls.Textbox
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents GroupBox3 As CommonControls.GroupBox
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents T8 As CommonControls.Textbox
    Friend WithEvents GroupBox27 As CommonControls.GroupBox
    Friend WithEvents R340 As CommonControls.RadioButton
    Friend WithEvents R341 As CommonControls.RadioButton
    Friend WithEvents Label7 As CommonControls.Label
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents T14 As CommonControls.Textbox
    Friend WithEvents Label9 As CommonControls.Label
    Friend WithEvents GroupBox11 As CommonControls.GroupBox
    Friend WithEvents Label26 As CommonControls.Label
    Friend WithEvents Label27 As CommonControls.Label
    Friend WithEvents lblUnit As CommonControls.Label
    Friend WithEvents btnTLP2 As CommonControls.Button
    Friend WithEvents btnTLP1 As CommonControls.Button
    Friend WithEvents btnTLP As CommonControls.Button
    Friend WithEvents T53 As CommonControls.Textbox
    Friend WithEvents T52 As CommonControls.Textbox
    Friend WithEvents T51 As CommonControls.Textbox
    Friend WithEvents T48 As CommonControls.Textbox
    Friend WithEvents T47 As CommonControls.Textbox
    Friend WithEvents T46 As CommonControls.Textbox
    Friend WithEvents Label28 As CommonControls.Label
    Friend WithEvents Label29 As CommonControls.Label
    Friend WithEvents Label30 As CommonControls.Label
    Friend WithEvents Label31 As CommonControls.Label
    Friend WithEvents lblDP As CommonControls.Label
    Friend WithEvents GroupBox10 As CommonControls.GroupBox
    Friend WithEvents R44_1 As CommonControls.RadioButton
    Friend WithEvents R44_0 As CommonControls.RadioButton
    Friend WithEvents GroupBox9 As CommonControls.GroupBox
    Friend WithEvents Label23 As CommonControls.Label
    Friend WithEvents Label22 As CommonControls.Label
    Friend WithEvents btnTLP3 As CommonControls.Button
    Friend WithEvents T50 As CommonControls.Textbox
    Friend WithEvents T45 As CommonControls.Textbox
    Friend WithEvents Label21 As CommonControls.Label
    Friend WithEvents Label24 As CommonControls.Label
    Friend WithEvents Label25 As CommonControls.Label
    Friend WithEvents T49 As CommonControls.Textbox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents T35 As CommonControls.Textbox
End Class
