Partial Class frmMeterVal407
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMeterVal407))
        Me.T9 = New CommonControls.Textbox()
        Me.Label35 = New CommonControls.Label()
        Me.Label38 = New CommonControls.Label()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.T10 = New CommonControls.Textbox()
        Me.TTT26 = New CommonControls.Textbox()
        Me.T18 = New CommonControls.Textbox()
        Me.T19 = New CommonControls.Textbox()
        Me.Label31 = New CommonControls.Label()
        Me.Label32 = New CommonControls.Label()
        Me.Label33 = New CommonControls.Label()
        Me.Label29 = New CommonControls.Label()
        Me.Label34 = New CommonControls.Label()
        Me.Label44 = New CommonControls.Label()
        Me.Label45 = New CommonControls.Label()
        Me.Label16 = New CommonControls.Label()
        Me.lblMcfMlb = New CommonControls.Label()
        Me.TTT27 = New CommonControls.Textbox()
        Me.Label41 = New CommonControls.Label()
        Me.Label39 = New CommonControls.Label()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.TTT23 = New CommonControls.Textbox()
        Me.TTT22 = New CommonControls.Textbox()
        Me.TTT21 = New CommonControls.Textbox()
        Me.Label53 = New CommonControls.Label()
        Me.T10_1 = New CommonControls.Textbox()
        Me.T15_1 = New CommonControls.Textbox()
        Me.lbl3 = New CommonControls.Label()
        Me.prg1 = New System.Windows.Forms.ProgressBar()
        Me.GroupBox6 = New CommonControls.GroupBox()
        Me.btnClose = New CommonControls.Button()
        Me.Panel1 = New CommonControls.Panel()
        Me.GroupBox1 = New CommonControls.GroupBox()
        Me.TT13 = New CommonControls.Textbox()
        Me.lblDp = New System.Windows.Forms.Label()
        Me.Label18 = New CommonControls.Label()
        Me.lblPress = New CommonControls.Label()
        Me.Label20 = New CommonControls.Label()
        Me.TT53 = New CommonControls.Textbox()
        Me.Label5 = New CommonControls.Label()
        Me.TT52 = New CommonControls.Textbox()
        Me.Label4 = New CommonControls.Label()
        Me.TT51 = New CommonControls.Textbox()
        Me.TT0 = New CommonControls.Textbox()
        Me.Label2 = New CommonControls.Label()
        Me.Label1 = New CommonControls.Label()
        Me.GroupBox2 = New CommonControls.GroupBox()
        Me.T3 = New CommonControls.Textbox()
        Me.Label11 = New CommonControls.Label()
        Me.Label9 = New CommonControls.Label()
        Me.T4 = New CommonControls.Textbox()
        Me.lblFlowD = New CommonControls.Label()
        Me.Label10 = New CommonControls.Label()
        Me.GroupBox3 = New CommonControls.GroupBox()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.TTT5 = New CommonControls.Textbox()
        Me.TTT1 = New CommonControls.Textbox()
        Me.TTT2 = New CommonControls.Textbox()
        Me.TTT3 = New CommonControls.Textbox()
        Me.TTT4 = New CommonControls.Textbox()
        Me.lblUn = New CommonControls.Label()
        Me.Label22 = New CommonControls.Label()
        Me.Label21 = New CommonControls.Label()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TTT20 = New CommonControls.Textbox()
        Me.TTT16 = New CommonControls.Textbox()
        Me.TTT17 = New CommonControls.Textbox()
        Me.TTT18 = New CommonControls.Textbox()
        Me.TTT19 = New CommonControls.Textbox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TTT10 = New CommonControls.Textbox()
        Me.TTT6 = New CommonControls.Textbox()
        Me.TTT7 = New CommonControls.Textbox()
        Me.TTT8 = New CommonControls.Textbox()
        Me.TTT9 = New CommonControls.Textbox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TTT15 = New CommonControls.Textbox()
        Me.TTT11 = New CommonControls.Textbox()
        Me.TTT12 = New CommonControls.Textbox()
        Me.TTT13 = New CommonControls.Textbox()
        Me.TTT14 = New CommonControls.Textbox()
        Me.Label12 = New CommonControls.Label()
        Me.Label13 = New CommonControls.Label()
        Me.Label14 = New CommonControls.Label()
        Me.Label15 = New CommonControls.Label()
        Me.GroupBox4 = New CommonControls.GroupBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.T17 = New CommonControls.Textbox()
        Me.TTT24 = New CommonControls.Textbox()
        Me.T15 = New CommonControls.Textbox()
        Me.T12 = New CommonControls.Textbox()
        Me.Label24 = New CommonControls.Label()
        Me.Label25 = New CommonControls.Label()
        Me.Label26 = New CommonControls.Label()
        Me.Label27 = New CommonControls.Label()
        Me.Label28 = New CommonControls.Label()
        Me.GroupBox5 = New CommonControls.GroupBox()
        Me.Label3 = New CommonControls.Label()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.TT21 = New CommonControls.Textbox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'T9
        '
        Me.T9.Alpha = False
        Me.T9.BackColor = System.Drawing.Color.White
        Me.T9.BillingUse = True
        Me.T9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T9.CheckField = Nothing
        Me.T9.CheckField1 = Nothing
        Me.T9.DisableSpecialCharacter = False
        Me.T9.ErrorMessage = Nothing
        Me.T9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T9.ForeColor = System.Drawing.Color.Indigo
        Me.T9.Location = New System.Drawing.Point(3, 3)
        Me.T9.Name = "T9"
        Me.T9.ProperValue = True
        Me.T9.Required = False
        Me.T9.Size = New System.Drawing.Size(69, 21)
        Me.T9.StatBar = Nothing
        Me.T9.StatText = Nothing
        Me.T9.TabIndex = 5
        Me.T9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T9.ValidationExpression = ""
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(6, 238)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(73, 13)
        Me.Label35.StatBar = Nothing
        Me.Label35.StatText = Nothing
        Me.Label35.TabIndex = 30
        Me.Label35.Text = "Pipe Diameter"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(6, 186)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(128, 13)
        Me.Label38.StatBar = Nothing
        Me.Label38.StatText = Nothing
        Me.Label38.TabIndex = 27
        Me.Label38.Text = "Upstream Static Pressure"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.T10, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TTT26, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.T18, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.T19, 0, 3)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(173, 28)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 5
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(77, 134)
        Me.TableLayoutPanel6.TabIndex = 26
        '
        'T10
        '
        Me.T10.Alpha = False
        Me.T10.BackColor = System.Drawing.Color.White
        Me.T10.BillingUse = True
        Me.T10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T10.CheckField = Nothing
        Me.T10.CheckField1 = Nothing
        Me.T10.DisableSpecialCharacter = False
        Me.T10.ErrorMessage = Nothing
        Me.T10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T10.ForeColor = System.Drawing.Color.Indigo
        Me.T10.Location = New System.Drawing.Point(3, 3)
        Me.T10.Name = "T10"
        Me.T10.ProperValue = True
        Me.T10.Required = False
        Me.T10.Size = New System.Drawing.Size(69, 21)
        Me.T10.StatBar = Nothing
        Me.T10.StatText = Nothing
        Me.T10.TabIndex = 1
        Me.T10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T10.ValidationExpression = ""
        '
        'TTT26
        '
        Me.TTT26.Alpha = False
        Me.TTT26.BackColor = System.Drawing.Color.White
        Me.TTT26.BillingUse = True
        Me.TTT26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT26.CheckField = Nothing
        Me.TTT26.CheckField1 = Nothing
        Me.TTT26.DisableSpecialCharacter = False
        Me.TTT26.ErrorMessage = Nothing
        Me.TTT26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT26.ForeColor = System.Drawing.Color.Indigo
        Me.TTT26.Location = New System.Drawing.Point(3, 29)
        Me.TTT26.Name = "TTT26"
        Me.TTT26.ProperValue = True
        Me.TTT26.Required = False
        Me.TTT26.Size = New System.Drawing.Size(69, 21)
        Me.TTT26.StatBar = Nothing
        Me.TTT26.StatText = Nothing
        Me.TTT26.TabIndex = 3
        Me.TTT26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT26.ValidationExpression = ""
        '
        'T18
        '
        Me.T18.Alpha = False
        Me.T18.BackColor = System.Drawing.Color.White
        Me.T18.BillingUse = True
        Me.T18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T18.CheckField = Nothing
        Me.T18.CheckField1 = Nothing
        Me.T18.DisableSpecialCharacter = False
        Me.T18.ErrorMessage = Nothing
        Me.T18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T18.ForeColor = System.Drawing.Color.Indigo
        Me.T18.Location = New System.Drawing.Point(3, 55)
        Me.T18.Name = "T18"
        Me.T18.ProperValue = True
        Me.T18.Required = False
        Me.T18.Size = New System.Drawing.Size(69, 21)
        Me.T18.StatBar = Nothing
        Me.T18.StatText = Nothing
        Me.T18.TabIndex = 8
        Me.T18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T18.ValidationExpression = ""
        '
        'T19
        '
        Me.T19.Alpha = False
        Me.T19.BackColor = System.Drawing.Color.White
        Me.T19.BillingUse = True
        Me.T19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T19.CheckField = Nothing
        Me.T19.CheckField1 = Nothing
        Me.T19.DisableSpecialCharacter = False
        Me.T19.ErrorMessage = Nothing
        Me.T19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T19.ForeColor = System.Drawing.Color.Indigo
        Me.T19.Location = New System.Drawing.Point(3, 82)
        Me.T19.Name = "T19"
        Me.T19.ProperValue = True
        Me.T19.Required = False
        Me.T19.Size = New System.Drawing.Size(69, 21)
        Me.T19.StatBar = Nothing
        Me.T19.StatText = Nothing
        Me.T19.TabIndex = 9
        Me.T19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T19.ValidationExpression = ""
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(126, 88)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(25, 13)
        Me.Label31.StatBar = Nothing
        Me.Label31.StatText = Nothing
        Me.Label31.TabIndex = 23
        Me.Label31.Text = "Fpb"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(126, 58)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(51, 13)
        Me.Label32.StatBar = Nothing
        Me.Label32.StatText = Nothing
        Me.Label32.TabIndex = 22
        Me.Label32.Text = "Reynolds"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(126, 28)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(25, 13)
        Me.Label33.StatBar = Nothing
        Me.Label33.StatText = Nothing
        Me.Label33.TabIndex = 21
        Me.Label33.Text = "IMV"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(126, 112)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(23, 13)
        Me.Label29.StatBar = Nothing
        Me.Label29.StatText = Nothing
        Me.Label29.TabIndex = 25
        Me.Label29.Text = "Ftb"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(6, 212)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(84, 13)
        Me.Label34.StatBar = Nothing
        Me.Label34.StatText = Nothing
        Me.Label34.TabIndex = 31
        Me.Label34.Text = "Orifice Diameter"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(209, 218)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(39, 13)
        Me.Label44.StatBar = Nothing
        Me.Label44.StatText = Nothing
        Me.Label44.TabIndex = 38
        Me.Label44.Text = "Inches"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(208, 245)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(39, 13)
        Me.Label45.StatBar = Nothing
        Me.Label45.StatText = Nothing
        Me.Label45.TabIndex = 37
        Me.Label45.Text = "Inches"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(9, 49)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 13)
        Me.Label16.StatBar = Nothing
        Me.Label16.StatText = Nothing
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Today"
        '
        'lblMcfMlb
        '
        Me.lblMcfMlb.AutoSize = True
        Me.lblMcfMlb.BackColor = System.Drawing.Color.Transparent
        Me.lblMcfMlb.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMcfMlb.ForeColor = System.Drawing.Color.Black
        Me.lblMcfMlb.Location = New System.Drawing.Point(105, 33)
        Me.lblMcfMlb.Name = "lblMcfMlb"
        Me.lblMcfMlb.Size = New System.Drawing.Size(23, 13)
        Me.lblMcfMlb.StatBar = Nothing
        Me.lblMcfMlb.StatText = Nothing
        Me.lblMcfMlb.TabIndex = 0
        Me.lblMcfMlb.Text = "Mlb"
        '
        'TTT27
        '
        Me.TTT27.Alpha = False
        Me.TTT27.BackColor = System.Drawing.Color.White
        Me.TTT27.BillingUse = True
        Me.TTT27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT27.CheckField = Nothing
        Me.TTT27.CheckField1 = Nothing
        Me.TTT27.DisableSpecialCharacter = False
        Me.TTT27.ErrorMessage = Nothing
        Me.TTT27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT27.ForeColor = System.Drawing.Color.Indigo
        Me.TTT27.Location = New System.Drawing.Point(3, 3)
        Me.TTT27.Name = "TTT27"
        Me.TTT27.ProperValue = True
        Me.TTT27.Required = False
        Me.TTT27.Size = New System.Drawing.Size(69, 21)
        Me.TTT27.StatBar = Nothing
        Me.TTT27.StatText = Nothing
        Me.TTT27.TabIndex = 1
        Me.TTT27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT27.ValidationExpression = ""
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(209, 189)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(30, 13)
        Me.Label41.StatBar = Nothing
        Me.Label41.StatText = Nothing
        Me.Label41.TabIndex = 35
        Me.Label41.Text = "PSIA"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(6, 266)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(29, 13)
        Me.Label39.StatBar = Nothing
        Me.Label39.StatText = Nothing
        Me.Label39.TabIndex = 33
        Me.Label39.Text = "Beta"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.TTT23, 0, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.TTT22, 0, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.TTT21, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.TTT27, 0, 0)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(135, 186)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 4
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(77, 108)
        Me.TableLayoutPanel7.TabIndex = 32
        '
        'TTT23
        '
        Me.TTT23.Alpha = False
        Me.TTT23.BackColor = System.Drawing.Color.White
        Me.TTT23.BillingUse = True
        Me.TTT23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT23.CheckField = Nothing
        Me.TTT23.CheckField1 = Nothing
        Me.TTT23.DisableSpecialCharacter = False
        Me.TTT23.ErrorMessage = Nothing
        Me.TTT23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT23.ForeColor = System.Drawing.Color.Indigo
        Me.TTT23.Location = New System.Drawing.Point(3, 81)
        Me.TTT23.Name = "TTT23"
        Me.TTT23.ProperValue = True
        Me.TTT23.Required = False
        Me.TTT23.Size = New System.Drawing.Size(69, 21)
        Me.TTT23.StatBar = Nothing
        Me.TTT23.StatText = Nothing
        Me.TTT23.TabIndex = 5
        Me.TTT23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT23.ValidationExpression = ""
        '
        'TTT22
        '
        Me.TTT22.Alpha = False
        Me.TTT22.BackColor = System.Drawing.Color.White
        Me.TTT22.BillingUse = True
        Me.TTT22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT22.CheckField = Nothing
        Me.TTT22.CheckField1 = Nothing
        Me.TTT22.DisableSpecialCharacter = False
        Me.TTT22.ErrorMessage = Nothing
        Me.TTT22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT22.ForeColor = System.Drawing.Color.Indigo
        Me.TTT22.Location = New System.Drawing.Point(3, 55)
        Me.TTT22.Name = "TTT22"
        Me.TTT22.ProperValue = True
        Me.TTT22.Required = False
        Me.TTT22.Size = New System.Drawing.Size(69, 21)
        Me.TTT22.StatBar = Nothing
        Me.TTT22.StatText = Nothing
        Me.TTT22.TabIndex = 4
        Me.TTT22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT22.ValidationExpression = ""
        '
        'TTT21
        '
        Me.TTT21.Alpha = False
        Me.TTT21.BackColor = System.Drawing.Color.White
        Me.TTT21.BillingUse = True
        Me.TTT21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT21.CheckField = Nothing
        Me.TTT21.CheckField1 = Nothing
        Me.TTT21.DisableSpecialCharacter = False
        Me.TTT21.ErrorMessage = Nothing
        Me.TTT21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT21.ForeColor = System.Drawing.Color.Indigo
        Me.TTT21.Location = New System.Drawing.Point(3, 29)
        Me.TTT21.Name = "TTT21"
        Me.TTT21.ProperValue = True
        Me.TTT21.Required = False
        Me.TTT21.Size = New System.Drawing.Size(69, 21)
        Me.TTT21.StatBar = Nothing
        Me.TTT21.StatText = Nothing
        Me.TTT21.TabIndex = 3
        Me.TTT21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT21.ValidationExpression = ""
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(5, 49)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(104, 13)
        Me.Label53.StatBar = Nothing
        Me.Label53.StatText = Nothing
        Me.Label53.TabIndex = 31
        Me.Label53.Text = "Base Multiplier Value"
        '
        'T10_1
        '
        Me.T10_1.Alpha = False
        Me.T10_1.BackColor = System.Drawing.Color.White
        Me.T10_1.BillingUse = True
        Me.T10_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T10_1.CheckField = Nothing
        Me.T10_1.CheckField1 = Nothing
        Me.T10_1.DisableSpecialCharacter = False
        Me.T10_1.ErrorMessage = Nothing
        Me.T10_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T10_1.ForeColor = System.Drawing.Color.Indigo
        Me.T10_1.Location = New System.Drawing.Point(3, 30)
        Me.T10_1.Name = "T10_1"
        Me.T10_1.ProperValue = True
        Me.T10_1.Required = False
        Me.T10_1.Size = New System.Drawing.Size(69, 21)
        Me.T10_1.StatBar = Nothing
        Me.T10_1.StatText = Nothing
        Me.T10_1.TabIndex = 5
        Me.T10_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T10_1.ValidationExpression = ""
        '
        'T15_1
        '
        Me.T15_1.Alpha = False
        Me.T15_1.BackColor = System.Drawing.Color.White
        Me.T15_1.BillingUse = True
        Me.T15_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T15_1.CheckField = Nothing
        Me.T15_1.CheckField1 = Nothing
        Me.T15_1.DisableSpecialCharacter = False
        Me.T15_1.ErrorMessage = Nothing
        Me.T15_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T15_1.ForeColor = System.Drawing.Color.Indigo
        Me.T15_1.Location = New System.Drawing.Point(3, 3)
        Me.T15_1.Name = "T15_1"
        Me.T15_1.ProperValue = True
        Me.T15_1.Required = False
        Me.T15_1.Size = New System.Drawing.Size(69, 21)
        Me.T15_1.StatBar = Nothing
        Me.T15_1.StatText = Nothing
        Me.T15_1.TabIndex = 4
        Me.T15_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T15_1.ValidationExpression = ""
        '
        'lbl3
        '
        Me.lbl3.AutoSize = True
        Me.lbl3.BackColor = System.Drawing.Color.Transparent
        Me.lbl3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.ForeColor = System.Drawing.Color.Black
        Me.lbl3.Location = New System.Drawing.Point(6, 27)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(123, 13)
        Me.lbl3.StatBar = Nothing
        Me.lbl3.StatText = Nothing
        Me.lbl3.TabIndex = 29
        Me.lbl3.Text = "Compressibility Multiplier"
        '
        'prg1
        '
        Me.prg1.Location = New System.Drawing.Point(563, 536)
        Me.prg1.Name = "prg1"
        Me.prg1.Size = New System.Drawing.Size(97, 16)
        Me.prg1.TabIndex = 5
        Me.prg1.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.btnClose)
        Me.GroupBox6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox6.Location = New System.Drawing.Point(6, 566)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(662, 55)
        Me.GroupBox6.StatBar = Nothing
        Me.GroupBox6.StatText = Nothing
        Me.GroupBox6.TabIndex = 15
        Me.GroupBox6.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(6, 20)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(87, 27)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        Me.btnClose.Visible = False
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.prg1)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(6, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(662, 557)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 14
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TT13)
        Me.GroupBox1.Controls.Add(Me.lblDp)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.lblPress)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.TT53)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TT52)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TT51)
        Me.GroupBox1.Controls.Add(Me.TT0)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(559, 106)
        Me.GroupBox1.StatBar = Nothing
        Me.GroupBox1.StatText = Nothing
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Meter"
        '
        'TT13
        '
        Me.TT13.Alpha = False
        Me.TT13.BackColor = System.Drawing.Color.White
        Me.TT13.BillingUse = True
        Me.TT13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TT13.CheckField = Nothing
        Me.TT13.CheckField1 = Nothing
        Me.TT13.DisableSpecialCharacter = False
        Me.TT13.ErrorMessage = Nothing
        Me.TT13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TT13.ForeColor = System.Drawing.Color.Indigo
        Me.TT13.Location = New System.Drawing.Point(75, 61)
        Me.TT13.Name = "TT13"
        Me.TT13.ProperValue = True
        Me.TT13.Required = False
        Me.TT13.Size = New System.Drawing.Size(135, 21)
        Me.TT13.StatBar = Nothing
        Me.TT13.StatText = Nothing
        Me.TT13.TabIndex = 18
        Me.TT13.ValidationExpression = ""
        '
        'lblDp
        '
        Me.lblDp.ForeColor = System.Drawing.Color.Black
        Me.lblDp.Location = New System.Drawing.Point(216, 22)
        Me.lblDp.Name = "lblDp"
        Me.lblDp.Size = New System.Drawing.Size(146, 13)
        Me.lblDp.TabIndex = 17
        Me.lblDp.Text = "Label3"
        Me.lblDp.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(509, 78)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 13)
        Me.Label18.StatBar = Nothing
        Me.Label18.StatText = Nothing
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "Deg F"
        '
        'lblPress
        '
        Me.lblPress.AutoSize = True
        Me.lblPress.BackColor = System.Drawing.Color.Transparent
        Me.lblPress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPress.ForeColor = System.Drawing.Color.Black
        Me.lblPress.Location = New System.Drawing.Point(509, 22)
        Me.lblPress.Name = "lblPress"
        Me.lblPress.Size = New System.Drawing.Size(17, 13)
        Me.lblPress.StatBar = Nothing
        Me.lblPress.StatText = Nothing
        Me.lblPress.TabIndex = 15
        Me.lblPress.Text = "lbl"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(509, 51)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(23, 13)
        Me.Label20.StatBar = Nothing
        Me.Label20.StatText = Nothing
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "PSI"
        '
        'TT53
        '
        Me.TT53.Alpha = False
        Me.TT53.BackColor = System.Drawing.Color.White
        Me.TT53.BillingUse = True
        Me.TT53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TT53.CheckField = Nothing
        Me.TT53.CheckField1 = Nothing
        Me.TT53.DisableSpecialCharacter = False
        Me.TT53.ErrorMessage = Nothing
        Me.TT53.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TT53.ForeColor = System.Drawing.Color.Indigo
        Me.TT53.Location = New System.Drawing.Point(368, 76)
        Me.TT53.Name = "TT53"
        Me.TT53.ProperValue = True
        Me.TT53.Required = False
        Me.TT53.Size = New System.Drawing.Size(135, 21)
        Me.TT53.StatBar = Nothing
        Me.TT53.StatText = Nothing
        Me.TT53.TabIndex = 9
        Me.TT53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TT53.ValidationExpression = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(343, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 13)
        Me.Label5.StatBar = Nothing
        Me.Label5.StatText = Nothing
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "TP"
        '
        'TT52
        '
        Me.TT52.Alpha = False
        Me.TT52.BackColor = System.Drawing.Color.White
        Me.TT52.BillingUse = True
        Me.TT52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TT52.CheckField = Nothing
        Me.TT52.CheckField1 = Nothing
        Me.TT52.DisableSpecialCharacter = False
        Me.TT52.ErrorMessage = Nothing
        Me.TT52.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TT52.ForeColor = System.Drawing.Color.Indigo
        Me.TT52.Location = New System.Drawing.Point(368, 49)
        Me.TT52.Name = "TT52"
        Me.TT52.ProperValue = True
        Me.TT52.Required = False
        Me.TT52.Size = New System.Drawing.Size(135, 21)
        Me.TT52.StatBar = Nothing
        Me.TT52.StatText = Nothing
        Me.TT52.TabIndex = 7
        Me.TT52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TT52.ValidationExpression = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(343, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 13)
        Me.Label4.StatBar = Nothing
        Me.Label4.StatText = Nothing
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "SP"
        '
        'TT51
        '
        Me.TT51.Alpha = False
        Me.TT51.BackColor = System.Drawing.Color.White
        Me.TT51.BillingUse = True
        Me.TT51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TT51.CheckField = Nothing
        Me.TT51.CheckField1 = Nothing
        Me.TT51.DisableSpecialCharacter = False
        Me.TT51.ErrorMessage = Nothing
        Me.TT51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TT51.ForeColor = System.Drawing.Color.Indigo
        Me.TT51.Location = New System.Drawing.Point(368, 20)
        Me.TT51.Name = "TT51"
        Me.TT51.ProperValue = True
        Me.TT51.Required = False
        Me.TT51.Size = New System.Drawing.Size(135, 21)
        Me.TT51.StatBar = Nothing
        Me.TT51.StatText = Nothing
        Me.TT51.TabIndex = 5
        Me.TT51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TT51.ValidationExpression = ""
        '
        'TT0
        '
        Me.TT0.Alpha = False
        Me.TT0.BackColor = System.Drawing.Color.White
        Me.TT0.BillingUse = True
        Me.TT0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TT0.CheckField = Nothing
        Me.TT0.CheckField1 = Nothing
        Me.TT0.DisableSpecialCharacter = False
        Me.TT0.ErrorMessage = Nothing
        Me.TT0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TT0.ForeColor = System.Drawing.Color.Indigo
        Me.TT0.Location = New System.Drawing.Point(75, 24)
        Me.TT0.Name = "TT0"
        Me.TT0.ProperValue = True
        Me.TT0.Required = False
        Me.TT0.Size = New System.Drawing.Size(135, 21)
        Me.TT0.StatBar = Nothing
        Me.TT0.StatText = Nothing
        Me.TT0.TabIndex = 3
        Me.TT0.ValidationExpression = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(9, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.StatBar = Nothing
        Me.Label2.StatText = Nothing
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Description"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(44, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 13)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tag"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.T3)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.T4)
        Me.GroupBox2.Controls.Add(Me.lblFlowD)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(3, 115)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(312, 74)
        Me.GroupBox2.StatBar = Nothing
        Me.GroupBox2.StatText = Nothing
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Current Values"
        '
        'T3
        '
        Me.T3.Alpha = False
        Me.T3.BackColor = System.Drawing.Color.White
        Me.T3.BillingUse = True
        Me.T3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T3.CheckField = Nothing
        Me.T3.CheckField1 = Nothing
        Me.T3.DisableSpecialCharacter = False
        Me.T3.ErrorMessage = Nothing
        Me.T3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3.ForeColor = System.Drawing.Color.Indigo
        Me.T3.Location = New System.Drawing.Point(6, 47)
        Me.T3.Name = "T3"
        Me.T3.ProperValue = True
        Me.T3.Required = False
        Me.T3.Size = New System.Drawing.Size(82, 21)
        Me.T3.StatBar = Nothing
        Me.T3.StatText = Nothing
        Me.T3.TabIndex = 14
        Me.T3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T3.ValidationExpression = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(245, 49)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.StatBar = Nothing
        Me.Label11.StatText = Nothing
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "MMBTU/Day"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(163, 28)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 13)
        Me.Label9.StatBar = Nothing
        Me.Label9.StatText = Nothing
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Energy Rate"
        '
        'T4
        '
        Me.T4.Alpha = False
        Me.T4.BackColor = System.Drawing.Color.White
        Me.T4.BillingUse = True
        Me.T4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T4.CheckField = Nothing
        Me.T4.CheckField1 = Nothing
        Me.T4.DisableSpecialCharacter = False
        Me.T4.ErrorMessage = Nothing
        Me.T4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4.ForeColor = System.Drawing.Color.Indigo
        Me.T4.Location = New System.Drawing.Point(161, 44)
        Me.T4.Name = "T4"
        Me.T4.ProperValue = True
        Me.T4.Required = False
        Me.T4.Size = New System.Drawing.Size(69, 21)
        Me.T4.StatBar = Nothing
        Me.T4.StatText = Nothing
        Me.T4.TabIndex = 1
        Me.T4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T4.ValidationExpression = ""
        '
        'lblFlowD
        '
        Me.lblFlowD.AutoSize = True
        Me.lblFlowD.BackColor = System.Drawing.Color.Transparent
        Me.lblFlowD.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFlowD.ForeColor = System.Drawing.Color.Black
        Me.lblFlowD.Location = New System.Drawing.Point(94, 52)
        Me.lblFlowD.Name = "lblFlowD"
        Me.lblFlowD.Size = New System.Drawing.Size(17, 13)
        Me.lblFlowD.StatBar = Nothing
        Me.lblFlowD.StatText = Nothing
        Me.lblFlowD.TabIndex = 6
        Me.lblFlowD.Text = "lbl"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(14, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 13)
        Me.Label10.StatBar = Nothing
        Me.Label10.StatText = Nothing
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Flow Rate"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.TableLayoutPanel9)
        Me.GroupBox3.Controls.Add(Me.lblUn)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.TableLayoutPanel4)
        Me.GroupBox3.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox3.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.lblMcfMlb)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(3, 189)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(401, 188)
        Me.GroupBox3.StatBar = Nothing
        Me.GroupBox3.StatText = Nothing
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Accumulation"
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 1
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.TTT5, 0, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.TTT1, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.TTT2, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.TTT3, 0, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.TTT4, 0, 3)
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(82, 49)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 5
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(77, 134)
        Me.TableLayoutPanel9.TabIndex = 21
        '
        'TTT5
        '
        Me.TTT5.Alpha = False
        Me.TTT5.BackColor = System.Drawing.Color.White
        Me.TTT5.BillingUse = True
        Me.TTT5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT5.CheckField = Nothing
        Me.TTT5.CheckField1 = Nothing
        Me.TTT5.DisableSpecialCharacter = False
        Me.TTT5.ErrorMessage = Nothing
        Me.TTT5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT5.ForeColor = System.Drawing.Color.Indigo
        Me.TTT5.Location = New System.Drawing.Point(3, 108)
        Me.TTT5.Name = "TTT5"
        Me.TTT5.ProperValue = True
        Me.TTT5.Required = False
        Me.TTT5.Size = New System.Drawing.Size(69, 21)
        Me.TTT5.StatBar = Nothing
        Me.TTT5.StatText = Nothing
        Me.TTT5.TabIndex = 8
        Me.TTT5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT5.ValidationExpression = ""
        '
        'TTT1
        '
        Me.TTT1.Alpha = False
        Me.TTT1.BackColor = System.Drawing.Color.White
        Me.TTT1.BillingUse = True
        Me.TTT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT1.CheckField = Nothing
        Me.TTT1.CheckField1 = Nothing
        Me.TTT1.DisableSpecialCharacter = False
        Me.TTT1.ErrorMessage = Nothing
        Me.TTT1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT1.ForeColor = System.Drawing.Color.Indigo
        Me.TTT1.Location = New System.Drawing.Point(3, 3)
        Me.TTT1.Name = "TTT1"
        Me.TTT1.ProperValue = True
        Me.TTT1.Required = False
        Me.TTT1.Size = New System.Drawing.Size(69, 21)
        Me.TTT1.StatBar = Nothing
        Me.TTT1.StatText = Nothing
        Me.TTT1.TabIndex = 4
        Me.TTT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT1.ValidationExpression = ""
        '
        'TTT2
        '
        Me.TTT2.Alpha = False
        Me.TTT2.BackColor = System.Drawing.Color.White
        Me.TTT2.BillingUse = True
        Me.TTT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT2.CheckField = Nothing
        Me.TTT2.CheckField1 = Nothing
        Me.TTT2.DisableSpecialCharacter = False
        Me.TTT2.ErrorMessage = Nothing
        Me.TTT2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT2.ForeColor = System.Drawing.Color.Indigo
        Me.TTT2.Location = New System.Drawing.Point(3, 29)
        Me.TTT2.Name = "TTT2"
        Me.TTT2.ProperValue = True
        Me.TTT2.Required = False
        Me.TTT2.Size = New System.Drawing.Size(69, 21)
        Me.TTT2.StatBar = Nothing
        Me.TTT2.StatText = Nothing
        Me.TTT2.TabIndex = 5
        Me.TTT2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT2.ValidationExpression = ""
        '
        'TTT3
        '
        Me.TTT3.Alpha = False
        Me.TTT3.BackColor = System.Drawing.Color.White
        Me.TTT3.BillingUse = True
        Me.TTT3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT3.CheckField = Nothing
        Me.TTT3.CheckField1 = Nothing
        Me.TTT3.DisableSpecialCharacter = False
        Me.TTT3.ErrorMessage = Nothing
        Me.TTT3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT3.ForeColor = System.Drawing.Color.Indigo
        Me.TTT3.Location = New System.Drawing.Point(3, 55)
        Me.TTT3.Name = "TTT3"
        Me.TTT3.ProperValue = True
        Me.TTT3.Required = False
        Me.TTT3.Size = New System.Drawing.Size(69, 21)
        Me.TTT3.StatBar = Nothing
        Me.TTT3.StatText = Nothing
        Me.TTT3.TabIndex = 6
        Me.TTT3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT3.ValidationExpression = ""
        '
        'TTT4
        '
        Me.TTT4.Alpha = False
        Me.TTT4.BackColor = System.Drawing.Color.White
        Me.TTT4.BillingUse = True
        Me.TTT4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT4.CheckField = Nothing
        Me.TTT4.CheckField1 = Nothing
        Me.TTT4.DisableSpecialCharacter = False
        Me.TTT4.ErrorMessage = Nothing
        Me.TTT4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT4.ForeColor = System.Drawing.Color.Indigo
        Me.TTT4.Location = New System.Drawing.Point(3, 82)
        Me.TTT4.Name = "TTT4"
        Me.TTT4.ProperValue = True
        Me.TTT4.Required = False
        Me.TTT4.Size = New System.Drawing.Size(69, 21)
        Me.TTT4.StatBar = Nothing
        Me.TTT4.StatText = Nothing
        Me.TTT4.TabIndex = 7
        Me.TTT4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT4.ValidationExpression = ""
        '
        'lblUn
        '
        Me.lblUn.AutoSize = True
        Me.lblUn.BackColor = System.Drawing.Color.Transparent
        Me.lblUn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUn.ForeColor = System.Drawing.Color.Black
        Me.lblUn.Location = New System.Drawing.Point(322, 33)
        Me.lblUn.Name = "lblUn"
        Me.lblUn.Size = New System.Drawing.Size(68, 13)
        Me.lblUn.StatBar = Nothing
        Me.lblUn.StatText = Nothing
        Me.lblUn.TabIndex = 20
        Me.lblUn.Text = "UnCorrected"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(254, 33)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(44, 13)
        Me.Label22.StatBar = Nothing
        Me.Label22.StatText = Nothing
        Me.Label22.TabIndex = 19
        Me.Label22.Text = "Minutes"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(177, 33)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(42, 13)
        Me.Label21.StatBar = Nothing
        Me.Label21.StatText = Nothing
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "MMBTU"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.TTT20, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.TTT16, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TTT17, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TTT18, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.TTT19, 0, 3)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(318, 49)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 5
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(77, 134)
        Me.TableLayoutPanel4.TabIndex = 17
        '
        'TTT20
        '
        Me.TTT20.Alpha = False
        Me.TTT20.BackColor = System.Drawing.Color.White
        Me.TTT20.BillingUse = True
        Me.TTT20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT20.CheckField = Nothing
        Me.TTT20.CheckField1 = Nothing
        Me.TTT20.DisableSpecialCharacter = False
        Me.TTT20.ErrorMessage = Nothing
        Me.TTT20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT20.ForeColor = System.Drawing.Color.Indigo
        Me.TTT20.Location = New System.Drawing.Point(3, 108)
        Me.TTT20.Name = "TTT20"
        Me.TTT20.ProperValue = True
        Me.TTT20.Required = False
        Me.TTT20.Size = New System.Drawing.Size(69, 21)
        Me.TTT20.StatBar = Nothing
        Me.TTT20.StatText = Nothing
        Me.TTT20.TabIndex = 8
        Me.TTT20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT20.ValidationExpression = ""
        '
        'TTT16
        '
        Me.TTT16.Alpha = False
        Me.TTT16.BackColor = System.Drawing.Color.White
        Me.TTT16.BillingUse = True
        Me.TTT16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT16.CheckField = Nothing
        Me.TTT16.CheckField1 = Nothing
        Me.TTT16.DisableSpecialCharacter = False
        Me.TTT16.ErrorMessage = Nothing
        Me.TTT16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT16.ForeColor = System.Drawing.Color.Indigo
        Me.TTT16.Location = New System.Drawing.Point(3, 3)
        Me.TTT16.Name = "TTT16"
        Me.TTT16.ProperValue = True
        Me.TTT16.Required = False
        Me.TTT16.Size = New System.Drawing.Size(69, 21)
        Me.TTT16.StatBar = Nothing
        Me.TTT16.StatText = Nothing
        Me.TTT16.TabIndex = 4
        Me.TTT16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT16.ValidationExpression = ""
        '
        'TTT17
        '
        Me.TTT17.Alpha = False
        Me.TTT17.BackColor = System.Drawing.Color.White
        Me.TTT17.BillingUse = True
        Me.TTT17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT17.CheckField = Nothing
        Me.TTT17.CheckField1 = Nothing
        Me.TTT17.DisableSpecialCharacter = False
        Me.TTT17.ErrorMessage = Nothing
        Me.TTT17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT17.ForeColor = System.Drawing.Color.Indigo
        Me.TTT17.Location = New System.Drawing.Point(3, 29)
        Me.TTT17.Name = "TTT17"
        Me.TTT17.ProperValue = True
        Me.TTT17.Required = False
        Me.TTT17.Size = New System.Drawing.Size(69, 21)
        Me.TTT17.StatBar = Nothing
        Me.TTT17.StatText = Nothing
        Me.TTT17.TabIndex = 5
        Me.TTT17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT17.ValidationExpression = ""
        '
        'TTT18
        '
        Me.TTT18.Alpha = False
        Me.TTT18.BackColor = System.Drawing.Color.White
        Me.TTT18.BillingUse = True
        Me.TTT18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT18.CheckField = Nothing
        Me.TTT18.CheckField1 = Nothing
        Me.TTT18.DisableSpecialCharacter = False
        Me.TTT18.ErrorMessage = Nothing
        Me.TTT18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT18.ForeColor = System.Drawing.Color.Indigo
        Me.TTT18.Location = New System.Drawing.Point(3, 55)
        Me.TTT18.Name = "TTT18"
        Me.TTT18.ProperValue = True
        Me.TTT18.Required = False
        Me.TTT18.Size = New System.Drawing.Size(69, 21)
        Me.TTT18.StatBar = Nothing
        Me.TTT18.StatText = Nothing
        Me.TTT18.TabIndex = 6
        Me.TTT18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT18.ValidationExpression = ""
        '
        'TTT19
        '
        Me.TTT19.Alpha = False
        Me.TTT19.BackColor = System.Drawing.Color.White
        Me.TTT19.BillingUse = True
        Me.TTT19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT19.CheckField = Nothing
        Me.TTT19.CheckField1 = Nothing
        Me.TTT19.DisableSpecialCharacter = False
        Me.TTT19.ErrorMessage = Nothing
        Me.TTT19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT19.ForeColor = System.Drawing.Color.Indigo
        Me.TTT19.Location = New System.Drawing.Point(3, 82)
        Me.TTT19.Name = "TTT19"
        Me.TTT19.ProperValue = True
        Me.TTT19.Required = False
        Me.TTT19.Size = New System.Drawing.Size(69, 21)
        Me.TTT19.StatBar = Nothing
        Me.TTT19.StatText = Nothing
        Me.TTT19.TabIndex = 7
        Me.TTT19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT19.ValidationExpression = ""
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TTT10, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.TTT6, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TTT7, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TTT8, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TTT9, 0, 3)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(240, 49)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 5
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(77, 134)
        Me.TableLayoutPanel3.TabIndex = 16
        '
        'TTT10
        '
        Me.TTT10.Alpha = False
        Me.TTT10.BackColor = System.Drawing.Color.White
        Me.TTT10.BillingUse = True
        Me.TTT10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT10.CheckField = Nothing
        Me.TTT10.CheckField1 = Nothing
        Me.TTT10.DisableSpecialCharacter = False
        Me.TTT10.ErrorMessage = Nothing
        Me.TTT10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT10.ForeColor = System.Drawing.Color.Indigo
        Me.TTT10.Location = New System.Drawing.Point(3, 108)
        Me.TTT10.Name = "TTT10"
        Me.TTT10.ProperValue = True
        Me.TTT10.Required = False
        Me.TTT10.Size = New System.Drawing.Size(69, 21)
        Me.TTT10.StatBar = Nothing
        Me.TTT10.StatText = Nothing
        Me.TTT10.TabIndex = 6
        Me.TTT10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT10.ValidationExpression = ""
        '
        'TTT6
        '
        Me.TTT6.Alpha = False
        Me.TTT6.BackColor = System.Drawing.Color.White
        Me.TTT6.BillingUse = True
        Me.TTT6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT6.CheckField = Nothing
        Me.TTT6.CheckField1 = Nothing
        Me.TTT6.DisableSpecialCharacter = False
        Me.TTT6.ErrorMessage = Nothing
        Me.TTT6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT6.ForeColor = System.Drawing.Color.Indigo
        Me.TTT6.Location = New System.Drawing.Point(3, 3)
        Me.TTT6.Name = "TTT6"
        Me.TTT6.ProperValue = True
        Me.TTT6.Required = False
        Me.TTT6.Size = New System.Drawing.Size(69, 21)
        Me.TTT6.StatBar = Nothing
        Me.TTT6.StatText = Nothing
        Me.TTT6.TabIndex = 2
        Me.TTT6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT6.ValidationExpression = ""
        '
        'TTT7
        '
        Me.TTT7.Alpha = False
        Me.TTT7.BackColor = System.Drawing.Color.White
        Me.TTT7.BillingUse = True
        Me.TTT7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT7.CheckField = Nothing
        Me.TTT7.CheckField1 = Nothing
        Me.TTT7.DisableSpecialCharacter = False
        Me.TTT7.ErrorMessage = Nothing
        Me.TTT7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT7.ForeColor = System.Drawing.Color.Indigo
        Me.TTT7.Location = New System.Drawing.Point(3, 29)
        Me.TTT7.Name = "TTT7"
        Me.TTT7.ProperValue = True
        Me.TTT7.Required = False
        Me.TTT7.Size = New System.Drawing.Size(69, 21)
        Me.TTT7.StatBar = Nothing
        Me.TTT7.StatText = Nothing
        Me.TTT7.TabIndex = 3
        Me.TTT7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT7.ValidationExpression = ""
        '
        'TTT8
        '
        Me.TTT8.Alpha = False
        Me.TTT8.BackColor = System.Drawing.Color.White
        Me.TTT8.BillingUse = True
        Me.TTT8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT8.CheckField = Nothing
        Me.TTT8.CheckField1 = Nothing
        Me.TTT8.DisableSpecialCharacter = False
        Me.TTT8.ErrorMessage = Nothing
        Me.TTT8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT8.ForeColor = System.Drawing.Color.Indigo
        Me.TTT8.Location = New System.Drawing.Point(3, 55)
        Me.TTT8.Name = "TTT8"
        Me.TTT8.ProperValue = True
        Me.TTT8.Required = False
        Me.TTT8.Size = New System.Drawing.Size(69, 21)
        Me.TTT8.StatBar = Nothing
        Me.TTT8.StatText = Nothing
        Me.TTT8.TabIndex = 4
        Me.TTT8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT8.ValidationExpression = ""
        '
        'TTT9
        '
        Me.TTT9.Alpha = False
        Me.TTT9.BackColor = System.Drawing.Color.White
        Me.TTT9.BillingUse = True
        Me.TTT9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT9.CheckField = Nothing
        Me.TTT9.CheckField1 = Nothing
        Me.TTT9.DisableSpecialCharacter = False
        Me.TTT9.ErrorMessage = Nothing
        Me.TTT9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT9.ForeColor = System.Drawing.Color.Indigo
        Me.TTT9.Location = New System.Drawing.Point(3, 82)
        Me.TTT9.Name = "TTT9"
        Me.TTT9.ProperValue = True
        Me.TTT9.Required = False
        Me.TTT9.Size = New System.Drawing.Size(69, 21)
        Me.TTT9.StatBar = Nothing
        Me.TTT9.StatText = Nothing
        Me.TTT9.TabIndex = 5
        Me.TTT9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT9.ValidationExpression = ""
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TTT15, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TTT11, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TTT12, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TTT13, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TTT14, 0, 3)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(162, 49)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(77, 134)
        Me.TableLayoutPanel2.TabIndex = 15
        '
        'TTT15
        '
        Me.TTT15.Alpha = False
        Me.TTT15.BackColor = System.Drawing.Color.White
        Me.TTT15.BillingUse = True
        Me.TTT15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT15.CheckField = Nothing
        Me.TTT15.CheckField1 = Nothing
        Me.TTT15.DisableSpecialCharacter = False
        Me.TTT15.ErrorMessage = Nothing
        Me.TTT15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT15.ForeColor = System.Drawing.Color.Indigo
        Me.TTT15.Location = New System.Drawing.Point(3, 108)
        Me.TTT15.Name = "TTT15"
        Me.TTT15.ProperValue = True
        Me.TTT15.Required = False
        Me.TTT15.Size = New System.Drawing.Size(69, 21)
        Me.TTT15.StatBar = Nothing
        Me.TTT15.StatText = Nothing
        Me.TTT15.TabIndex = 7
        Me.TTT15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT15.ValidationExpression = ""
        '
        'TTT11
        '
        Me.TTT11.Alpha = False
        Me.TTT11.BackColor = System.Drawing.Color.White
        Me.TTT11.BillingUse = True
        Me.TTT11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT11.CheckField = Nothing
        Me.TTT11.CheckField1 = Nothing
        Me.TTT11.DisableSpecialCharacter = False
        Me.TTT11.ErrorMessage = Nothing
        Me.TTT11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT11.ForeColor = System.Drawing.Color.Indigo
        Me.TTT11.Location = New System.Drawing.Point(3, 3)
        Me.TTT11.Name = "TTT11"
        Me.TTT11.ProperValue = True
        Me.TTT11.Required = False
        Me.TTT11.Size = New System.Drawing.Size(69, 21)
        Me.TTT11.StatBar = Nothing
        Me.TTT11.StatText = Nothing
        Me.TTT11.TabIndex = 3
        Me.TTT11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT11.ValidationExpression = ""
        '
        'TTT12
        '
        Me.TTT12.Alpha = False
        Me.TTT12.BackColor = System.Drawing.Color.White
        Me.TTT12.BillingUse = True
        Me.TTT12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT12.CheckField = Nothing
        Me.TTT12.CheckField1 = Nothing
        Me.TTT12.DisableSpecialCharacter = False
        Me.TTT12.ErrorMessage = Nothing
        Me.TTT12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT12.ForeColor = System.Drawing.Color.Indigo
        Me.TTT12.Location = New System.Drawing.Point(3, 29)
        Me.TTT12.Name = "TTT12"
        Me.TTT12.ProperValue = True
        Me.TTT12.Required = False
        Me.TTT12.Size = New System.Drawing.Size(69, 21)
        Me.TTT12.StatBar = Nothing
        Me.TTT12.StatText = Nothing
        Me.TTT12.TabIndex = 4
        Me.TTT12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT12.ValidationExpression = ""
        '
        'TTT13
        '
        Me.TTT13.Alpha = False
        Me.TTT13.BackColor = System.Drawing.Color.White
        Me.TTT13.BillingUse = True
        Me.TTT13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT13.CheckField = Nothing
        Me.TTT13.CheckField1 = Nothing
        Me.TTT13.DisableSpecialCharacter = False
        Me.TTT13.ErrorMessage = Nothing
        Me.TTT13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT13.ForeColor = System.Drawing.Color.Indigo
        Me.TTT13.Location = New System.Drawing.Point(3, 55)
        Me.TTT13.Name = "TTT13"
        Me.TTT13.ProperValue = True
        Me.TTT13.Required = False
        Me.TTT13.Size = New System.Drawing.Size(69, 21)
        Me.TTT13.StatBar = Nothing
        Me.TTT13.StatText = Nothing
        Me.TTT13.TabIndex = 5
        Me.TTT13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT13.ValidationExpression = ""
        '
        'TTT14
        '
        Me.TTT14.Alpha = False
        Me.TTT14.BackColor = System.Drawing.Color.White
        Me.TTT14.BillingUse = True
        Me.TTT14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT14.CheckField = Nothing
        Me.TTT14.CheckField1 = Nothing
        Me.TTT14.DisableSpecialCharacter = False
        Me.TTT14.ErrorMessage = Nothing
        Me.TTT14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT14.ForeColor = System.Drawing.Color.Indigo
        Me.TTT14.Location = New System.Drawing.Point(3, 82)
        Me.TTT14.Name = "TTT14"
        Me.TTT14.ProperValue = True
        Me.TTT14.Required = False
        Me.TTT14.Size = New System.Drawing.Size(69, 21)
        Me.TTT14.StatBar = Nothing
        Me.TTT14.StatText = Nothing
        Me.TTT14.TabIndex = 6
        Me.TTT14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT14.ValidationExpression = ""
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(9, 134)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 13)
        Me.Label12.StatBar = Nothing
        Me.Label12.StatText = Nothing
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Prev Month"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(9, 166)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(68, 13)
        Me.Label13.StatBar = Nothing
        Me.Label13.StatText = Nothing
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "Accumulated"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(9, 109)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 13)
        Me.Label14.StatBar = Nothing
        Me.Label14.StatText = Nothing
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Month"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(9, 79)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 13)
        Me.Label15.StatBar = Nothing
        Me.Label15.StatText = Nothing
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Yesterday"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.Label44)
        Me.GroupBox4.Controls.Add(Me.Label45)
        Me.GroupBox4.Controls.Add(Me.Label41)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.TableLayoutPanel7)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.Label35)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.TableLayoutPanel6)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.TableLayoutPanel5)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox4.Location = New System.Drawing.Point(410, 115)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(249, 301)
        Me.GroupBox4.StatBar = Nothing
        Me.GroupBox4.StatText = Nothing
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Factors"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.T17, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.T9, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.TTT24, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.T15, 0, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.T12, 0, 3)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(43, 28)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 5
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(77, 134)
        Me.TableLayoutPanel5.TabIndex = 20
        '
        'T17
        '
        Me.T17.Alpha = False
        Me.T17.BackColor = System.Drawing.Color.White
        Me.T17.BillingUse = True
        Me.T17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T17.CheckField = Nothing
        Me.T17.CheckField1 = Nothing
        Me.T17.DisableSpecialCharacter = False
        Me.T17.ErrorMessage = Nothing
        Me.T17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T17.ForeColor = System.Drawing.Color.Indigo
        Me.T17.Location = New System.Drawing.Point(3, 29)
        Me.T17.Name = "T17"
        Me.T17.ProperValue = True
        Me.T17.Required = False
        Me.T17.Size = New System.Drawing.Size(69, 21)
        Me.T17.StatBar = Nothing
        Me.T17.StatText = Nothing
        Me.T17.TabIndex = 8
        Me.T17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T17.ValidationExpression = ""
        '
        'TTT24
        '
        Me.TTT24.Alpha = False
        Me.TTT24.BackColor = System.Drawing.Color.White
        Me.TTT24.BillingUse = True
        Me.TTT24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTT24.CheckField = Nothing
        Me.TTT24.CheckField1 = Nothing
        Me.TTT24.DisableSpecialCharacter = False
        Me.TTT24.ErrorMessage = Nothing
        Me.TTT24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTT24.ForeColor = System.Drawing.Color.Indigo
        Me.TTT24.Location = New System.Drawing.Point(3, 55)
        Me.TTT24.Name = "TTT24"
        Me.TTT24.ProperValue = True
        Me.TTT24.Required = False
        Me.TTT24.Size = New System.Drawing.Size(69, 21)
        Me.TTT24.StatBar = Nothing
        Me.TTT24.StatText = Nothing
        Me.TTT24.TabIndex = 4
        Me.TTT24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTT24.ValidationExpression = ""
        '
        'T15
        '
        Me.T15.Alpha = False
        Me.T15.BackColor = System.Drawing.Color.White
        Me.T15.BillingUse = True
        Me.T15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T15.CheckField = Nothing
        Me.T15.CheckField1 = Nothing
        Me.T15.DisableSpecialCharacter = False
        Me.T15.ErrorMessage = Nothing
        Me.T15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T15.ForeColor = System.Drawing.Color.Indigo
        Me.T15.Location = New System.Drawing.Point(3, 108)
        Me.T15.Name = "T15"
        Me.T15.ProperValue = True
        Me.T15.Required = False
        Me.T15.Size = New System.Drawing.Size(69, 21)
        Me.T15.StatBar = Nothing
        Me.T15.StatText = Nothing
        Me.T15.TabIndex = 7
        Me.T15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T15.ValidationExpression = ""
        '
        'T12
        '
        Me.T12.Alpha = False
        Me.T12.BackColor = System.Drawing.Color.White
        Me.T12.BillingUse = True
        Me.T12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T12.CheckField = Nothing
        Me.T12.CheckField1 = Nothing
        Me.T12.DisableSpecialCharacter = False
        Me.T12.ErrorMessage = Nothing
        Me.T12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T12.ForeColor = System.Drawing.Color.Indigo
        Me.T12.Location = New System.Drawing.Point(3, 82)
        Me.T12.Name = "T12"
        Me.T12.ProperValue = True
        Me.T12.Required = False
        Me.T12.Size = New System.Drawing.Size(69, 21)
        Me.T12.StatBar = Nothing
        Me.T12.StatText = Nothing
        Me.T12.TabIndex = 6
        Me.T12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T12.ValidationExpression = ""
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(6, 113)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(13, 13)
        Me.Label24.StatBar = Nothing
        Me.Label24.StatText = Nothing
        Me.Label24.TabIndex = 19
        Me.Label24.Text = "Y"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(6, 138)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(25, 13)
        Me.Label25.StatBar = Nothing
        Me.Label25.StatText = Nothing
        Me.Label25.TabIndex = 18
        Me.Label25.Text = "Fpv"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(6, 88)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(19, 13)
        Me.Label26.StatBar = Nothing
        Me.Label26.StatText = Nothing
        Me.Label26.TabIndex = 17
        Me.Label26.Text = "Ev"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(6, 58)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(30, 13)
        Me.Label27.StatBar = Nothing
        Me.Label27.StatText = Nothing
        Me.Label27.TabIndex = 16
        Me.Label27.Text = "CdFt"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(6, 28)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(31, 13)
        Me.Label28.StatBar = Nothing
        Me.Label28.StatText = Nothing
        Me.Label28.TabIndex = 15
        Me.Label28.Text = "hwPf"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.TableLayoutPanel8)
        Me.GroupBox5.Controls.Add(Me.Label53)
        Me.GroupBox5.Controls.Add(Me.lbl3)
        Me.GroupBox5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox5.Location = New System.Drawing.Point(411, 187)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(248, 108)
        Me.GroupBox5.StatBar = Nothing
        Me.GroupBox5.StatText = Nothing
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Factors"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(6, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 13)
        Me.Label3.StatBar = Nothing
        Me.Label3.StatText = Nothing
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "Meter Factor"
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.TT21, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.T10_1, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.T15_1, 0, 0)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(132, 17)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 3
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(77, 84)
        Me.TableLayoutPanel8.TabIndex = 32
        '
        'TT21
        '
        Me.TT21.Alpha = False
        Me.TT21.BackColor = System.Drawing.Color.White
        Me.TT21.BillingUse = True
        Me.TT21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TT21.CheckField = Nothing
        Me.TT21.CheckField1 = Nothing
        Me.TT21.DisableSpecialCharacter = False
        Me.TT21.ErrorMessage = Nothing
        Me.TT21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TT21.ForeColor = System.Drawing.Color.Indigo
        Me.TT21.Location = New System.Drawing.Point(3, 56)
        Me.TT21.Name = "TT21"
        Me.TT21.ProperValue = True
        Me.TT21.Required = False
        Me.TT21.Size = New System.Drawing.Size(69, 21)
        Me.TT21.StatBar = Nothing
        Me.TT21.StatText = Nothing
        Me.TT21.TabIndex = 6
        Me.TT21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TT21.ValidationExpression = ""
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 5000
        '
        'frmMeterVal407
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(677, 624)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMeterVal407"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmMeterVal407"
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
