Partial Class frmMeterValues
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMeterValues))
        Me.GroupBox1 = New CommonControls.GroupBox
        Me.lblDp = New System.Windows.Forms.Label
        Me.Label18 = New CommonControls.Label
        Me.lblPress = New CommonControls.Label
        Me.Label20 = New CommonControls.Label
        Me.TT53 = New CommonControls.Textbox
        Me.Label5 = New CommonControls.Label
        Me.TT52 = New CommonControls.Textbox
        Me.Label4 = New CommonControls.Label
        Me.TT51 = New CommonControls.Textbox
        Me.TT1 = New CommonControls.Textbox
        Me.Label2 = New CommonControls.Label
        Me.TT0 = New CommonControls.Textbox
        Me.Label1 = New CommonControls.Label
        Me.GroupBox2 = New CommonControls.GroupBox
        Me.Label11 = New CommonControls.Label
        Me.T1 = New CommonControls.Textbox
        Me.T3 = New CommonControls.Textbox
        Me.Label9 = New CommonControls.Label
        Me.Label6 = New CommonControls.Label
        Me.lblFlowD = New CommonControls.Label
        Me.lblFlowH = New CommonControls.Label
        Me.T0 = New CommonControls.Textbox
        Me.T2 = New CommonControls.Textbox
        Me.Label10 = New CommonControls.Label
        Me.GroupBox3 = New CommonControls.GroupBox
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel
        Me.T40 = New CommonControls.Textbox
        Me.T39 = New CommonControls.Textbox
        Me.T38 = New CommonControls.Textbox
        Me.T36 = New CommonControls.Textbox
        Me.T37 = New CommonControls.Textbox
        Me.lblUn = New CommonControls.Label
        Me.Label22 = New CommonControls.Label
        Me.Label21 = New CommonControls.Label
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.T55 = New CommonControls.Textbox
        Me.T54 = New CommonControls.Textbox
        Me.T53 = New CommonControls.Textbox
        Me.T51 = New CommonControls.Textbox
        Me.T52 = New CommonControls.Textbox
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.T45 = New CommonControls.Textbox
        Me.T44 = New CommonControls.Textbox
        Me.T43 = New CommonControls.Textbox
        Me.T41 = New CommonControls.Textbox
        Me.T42 = New CommonControls.Textbox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.T50 = New CommonControls.Textbox
        Me.T49 = New CommonControls.Textbox
        Me.T48 = New CommonControls.Textbox
        Me.T46 = New CommonControls.Textbox
        Me.T47 = New CommonControls.Textbox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.T67 = New CommonControls.Textbox
        Me.T66 = New CommonControls.Textbox
        Me.T65 = New CommonControls.Textbox
        Me.T63 = New CommonControls.Textbox
        Me.T64 = New CommonControls.Textbox
        Me.Label12 = New CommonControls.Label
        Me.Label13 = New CommonControls.Label
        Me.Label14 = New CommonControls.Label
        Me.Label15 = New CommonControls.Label
        Me.Label16 = New CommonControls.Label
        Me.lblMcfMlb = New CommonControls.Label
        Me.GroupBox4 = New CommonControls.GroupBox
        Me.Label44 = New CommonControls.Label
        Me.Label45 = New CommonControls.Label
        Me.lbl9 = New CommonControls.Label
        Me.Label41 = New CommonControls.Label
        Me.Label42 = New CommonControls.Label
        Me.Label39 = New CommonControls.Label
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.T19 = New CommonControls.Textbox
        Me.T18 = New CommonControls.Textbox
        Me.T17 = New CommonControls.Textbox
        Me.T25_1 = New CommonControls.Textbox
        Me.T27 = New CommonControls.Textbox
        Me.T24_1 = New CommonControls.Textbox
        Me.Label34 = New CommonControls.Label
        Me.Label35 = New CommonControls.Label
        Me.lbl8 = New CommonControls.Label
        Me.Label37 = New CommonControls.Label
        Me.Label38 = New CommonControls.Label
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.T32 = New CommonControls.Textbox
        Me.T9 = New CommonControls.Textbox
        Me.T8 = New CommonControls.Textbox
        Me.T16_1 = New CommonControls.Textbox
        Me.T26 = New CommonControls.Textbox
        Me.Label29 = New CommonControls.Label
        Me.Label30 = New CommonControls.Label
        Me.Label31 = New CommonControls.Label
        Me.Label32 = New CommonControls.Label
        Me.Label33 = New CommonControls.Label
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.T12 = New CommonControls.Textbox
        Me.T5 = New CommonControls.Textbox
        Me.T20 = New CommonControls.Textbox
        Me.T4 = New CommonControls.Textbox
        Me.T6 = New CommonControls.Textbox
        Me.Label24 = New CommonControls.Label
        Me.Label25 = New CommonControls.Label
        Me.Label26 = New CommonControls.Label
        Me.Label27 = New CommonControls.Label
        Me.Label28 = New CommonControls.Label
        Me.GroupBox5 = New CommonControls.GroupBox
        Me.lbl7 = New CommonControls.Label
        Me.lbl6 = New CommonControls.Label
        Me.lbl5 = New CommonControls.Label
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel
        Me.T25 = New CommonControls.Textbox
        Me.T24 = New CommonControls.Textbox
        Me.T16 = New CommonControls.Textbox
        Me.T71 = New CommonControls.Textbox
        Me.T69 = New CommonControls.Textbox
        Me.T70 = New CommonControls.Textbox
        Me.Label53 = New CommonControls.Label
        Me.lbl4 = New CommonControls.Label
        Me.lbl3 = New CommonControls.Label
        Me.lbl2 = New CommonControls.Label
        Me.lbl1 = New CommonControls.Label
        Me.btnClose = New CommonControls.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New CommonControls.Panel
        Me.prg1 = New System.Windows.Forms.ProgressBar
        Me.GroupBox6 = New CommonControls.GroupBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.lblDp)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.lblPress)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.TT53)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TT52)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TT51)
        Me.GroupBox1.Controls.Add(Me.TT1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TT0)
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
        'TT1
        '
        Me.TT1.Alpha = False
        Me.TT1.BackColor = System.Drawing.Color.White
        Me.TT1.BillingUse = True
        Me.TT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TT1.CheckField = Nothing
        Me.TT1.CheckField1 = Nothing
        Me.TT1.DisableSpecialCharacter = False
        Me.TT1.ErrorMessage = Nothing
        Me.TT1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TT1.ForeColor = System.Drawing.Color.Indigo
        Me.TT1.Location = New System.Drawing.Point(75, 59)
        Me.TT1.Name = "TT1"
        Me.TT1.ProperValue = True
        Me.TT1.Required = False
        Me.TT1.Size = New System.Drawing.Size(135, 21)
        Me.TT1.StatBar = Nothing
        Me.TT1.StatText = Nothing
        Me.TT1.TabIndex = 3
        Me.TT1.ValidationExpression = ""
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
        Me.TT0.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TT0.ForeColor = System.Drawing.Color.Indigo
        Me.TT0.Location = New System.Drawing.Point(75, 24)
        Me.TT0.Name = "TT0"
        Me.TT0.ProperValue = True
        Me.TT0.Required = False
        Me.TT0.Size = New System.Drawing.Size(135, 22)
        Me.TT0.StatBar = Nothing
        Me.TT0.StatText = Nothing
        Me.TT0.TabIndex = 1
        Me.TT0.ValidationExpression = ""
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
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.T1)
        Me.GroupBox2.Controls.Add(Me.T3)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.lblFlowD)
        Me.GroupBox2.Controls.Add(Me.lblFlowH)
        Me.GroupBox2.Controls.Add(Me.T0)
        Me.GroupBox2.Controls.Add(Me.T2)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(3, 115)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(312, 106)
        Me.GroupBox2.StatBar = Nothing
        Me.GroupBox2.StatText = Nothing
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Current Values"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(245, 81)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.StatBar = Nothing
        Me.Label11.StatText = Nothing
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "MMBTU/Day"
        '
        'T1
        '
        Me.T1.Alpha = False
        Me.T1.BackColor = System.Drawing.Color.White
        Me.T1.BillingUse = True
        Me.T1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T1.CheckField = Nothing
        Me.T1.CheckField1 = Nothing
        Me.T1.DisableSpecialCharacter = False
        Me.T1.ErrorMessage = Nothing
        Me.T1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1.ForeColor = System.Drawing.Color.Indigo
        Me.T1.Location = New System.Drawing.Point(157, 79)
        Me.T1.Name = "T1"
        Me.T1.ProperValue = True
        Me.T1.Required = False
        Me.T1.Size = New System.Drawing.Size(82, 21)
        Me.T1.StatBar = Nothing
        Me.T1.StatText = Nothing
        Me.T1.TabIndex = 12
        Me.T1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T1.ValidationExpression = ""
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
        Me.T3.Location = New System.Drawing.Point(157, 49)
        Me.T3.Name = "T3"
        Me.T3.ProperValue = True
        Me.T3.Required = False
        Me.T3.Size = New System.Drawing.Size(82, 21)
        Me.T3.StatBar = Nothing
        Me.T3.StatText = Nothing
        Me.T3.TabIndex = 11
        Me.T3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T3.ValidationExpression = ""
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
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(245, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 13)
        Me.Label6.StatBar = Nothing
        Me.Label6.StatText = Nothing
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "BTU/Hour"
        '
        'lblFlowD
        '
        Me.lblFlowD.AutoSize = True
        Me.lblFlowD.BackColor = System.Drawing.Color.Transparent
        Me.lblFlowD.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFlowD.ForeColor = System.Drawing.Color.Black
        Me.lblFlowD.Location = New System.Drawing.Point(94, 84)
        Me.lblFlowD.Name = "lblFlowD"
        Me.lblFlowD.Size = New System.Drawing.Size(17, 13)
        Me.lblFlowD.StatBar = Nothing
        Me.lblFlowD.StatText = Nothing
        Me.lblFlowD.TabIndex = 6
        Me.lblFlowD.Text = "lbl"
        '
        'lblFlowH
        '
        Me.lblFlowH.AutoSize = True
        Me.lblFlowH.BackColor = System.Drawing.Color.Transparent
        Me.lblFlowH.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFlowH.ForeColor = System.Drawing.Color.Black
        Me.lblFlowH.Location = New System.Drawing.Point(94, 51)
        Me.lblFlowH.Name = "lblFlowH"
        Me.lblFlowH.Size = New System.Drawing.Size(17, 13)
        Me.lblFlowH.StatBar = Nothing
        Me.lblFlowH.StatText = Nothing
        Me.lblFlowH.TabIndex = 4
        Me.lblFlowH.Text = "lbl"
        '
        'T0
        '
        Me.T0.Alpha = False
        Me.T0.BackColor = System.Drawing.Color.White
        Me.T0.BillingUse = True
        Me.T0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T0.CheckField = Nothing
        Me.T0.CheckField1 = Nothing
        Me.T0.DisableSpecialCharacter = False
        Me.T0.ErrorMessage = Nothing
        Me.T0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T0.ForeColor = System.Drawing.Color.Indigo
        Me.T0.Location = New System.Drawing.Point(6, 79)
        Me.T0.Name = "T0"
        Me.T0.ProperValue = True
        Me.T0.Required = False
        Me.T0.Size = New System.Drawing.Size(82, 21)
        Me.T0.StatBar = Nothing
        Me.T0.StatText = Nothing
        Me.T0.TabIndex = 3
        Me.T0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T0.ValidationExpression = ""
        '
        'T2
        '
        Me.T2.Alpha = False
        Me.T2.BackColor = System.Drawing.Color.White
        Me.T2.BillingUse = True
        Me.T2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T2.CheckField = Nothing
        Me.T2.CheckField1 = Nothing
        Me.T2.DisableSpecialCharacter = False
        Me.T2.ErrorMessage = Nothing
        Me.T2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2.ForeColor = System.Drawing.Color.Indigo
        Me.T2.Location = New System.Drawing.Point(6, 49)
        Me.T2.Name = "T2"
        Me.T2.ProperValue = True
        Me.T2.Required = False
        Me.T2.Size = New System.Drawing.Size(82, 21)
        Me.T2.StatBar = Nothing
        Me.T2.StatText = Nothing
        Me.T2.TabIndex = 1
        Me.T2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T2.ValidationExpression = ""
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
        Me.GroupBox3.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.lblMcfMlb)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(3, 227)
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
        Me.TableLayoutPanel9.Controls.Add(Me.T40, 0, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.T39, 0, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.T38, 0, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.T36, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.T37, 0, 1)
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(83, 48)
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
        'T40
        '
        Me.T40.Alpha = False
        Me.T40.BackColor = System.Drawing.Color.White
        Me.T40.BillingUse = True
        Me.T40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T40.CheckField = Nothing
        Me.T40.CheckField1 = Nothing
        Me.T40.DisableSpecialCharacter = False
        Me.T40.ErrorMessage = Nothing
        Me.T40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T40.ForeColor = System.Drawing.Color.Indigo
        Me.T40.Location = New System.Drawing.Point(3, 108)
        Me.T40.Name = "T40"
        Me.T40.ProperValue = True
        Me.T40.Required = False
        Me.T40.Size = New System.Drawing.Size(69, 21)
        Me.T40.StatBar = Nothing
        Me.T40.StatText = Nothing
        Me.T40.TabIndex = 6
        Me.T40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T40.ValidationExpression = ""
        '
        'T39
        '
        Me.T39.Alpha = False
        Me.T39.BackColor = System.Drawing.Color.White
        Me.T39.BillingUse = True
        Me.T39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T39.CheckField = Nothing
        Me.T39.CheckField1 = Nothing
        Me.T39.DisableSpecialCharacter = False
        Me.T39.ErrorMessage = Nothing
        Me.T39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T39.ForeColor = System.Drawing.Color.Indigo
        Me.T39.Location = New System.Drawing.Point(3, 82)
        Me.T39.Name = "T39"
        Me.T39.ProperValue = True
        Me.T39.Required = False
        Me.T39.Size = New System.Drawing.Size(69, 21)
        Me.T39.StatBar = Nothing
        Me.T39.StatText = Nothing
        Me.T39.TabIndex = 5
        Me.T39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T39.ValidationExpression = ""
        '
        'T38
        '
        Me.T38.Alpha = False
        Me.T38.BackColor = System.Drawing.Color.White
        Me.T38.BillingUse = True
        Me.T38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T38.CheckField = Nothing
        Me.T38.CheckField1 = Nothing
        Me.T38.DisableSpecialCharacter = False
        Me.T38.ErrorMessage = Nothing
        Me.T38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T38.ForeColor = System.Drawing.Color.Indigo
        Me.T38.Location = New System.Drawing.Point(3, 55)
        Me.T38.Name = "T38"
        Me.T38.ProperValue = True
        Me.T38.Required = False
        Me.T38.Size = New System.Drawing.Size(69, 21)
        Me.T38.StatBar = Nothing
        Me.T38.StatText = Nothing
        Me.T38.TabIndex = 4
        Me.T38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T38.ValidationExpression = ""
        '
        'T36
        '
        Me.T36.Alpha = False
        Me.T36.BackColor = System.Drawing.Color.White
        Me.T36.BillingUse = True
        Me.T36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T36.CheckField = Nothing
        Me.T36.CheckField1 = Nothing
        Me.T36.DisableSpecialCharacter = False
        Me.T36.ErrorMessage = Nothing
        Me.T36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T36.ForeColor = System.Drawing.Color.Indigo
        Me.T36.Location = New System.Drawing.Point(3, 3)
        Me.T36.Name = "T36"
        Me.T36.ProperValue = True
        Me.T36.Required = False
        Me.T36.Size = New System.Drawing.Size(69, 21)
        Me.T36.StatBar = Nothing
        Me.T36.StatText = Nothing
        Me.T36.TabIndex = 1
        Me.T36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T36.ValidationExpression = ""
        '
        'T37
        '
        Me.T37.Alpha = False
        Me.T37.BackColor = System.Drawing.Color.White
        Me.T37.BillingUse = True
        Me.T37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T37.CheckField = Nothing
        Me.T37.CheckField1 = Nothing
        Me.T37.DisableSpecialCharacter = False
        Me.T37.ErrorMessage = Nothing
        Me.T37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T37.ForeColor = System.Drawing.Color.Indigo
        Me.T37.Location = New System.Drawing.Point(3, 29)
        Me.T37.Name = "T37"
        Me.T37.ProperValue = True
        Me.T37.Required = False
        Me.T37.Size = New System.Drawing.Size(69, 21)
        Me.T37.StatBar = Nothing
        Me.T37.StatText = Nothing
        Me.T37.TabIndex = 3
        Me.T37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T37.ValidationExpression = ""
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
        Me.TableLayoutPanel4.Controls.Add(Me.T55, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.T54, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.T53, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.T51, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.T52, 0, 1)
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
        'T55
        '
        Me.T55.Alpha = False
        Me.T55.BackColor = System.Drawing.Color.White
        Me.T55.BillingUse = True
        Me.T55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T55.CheckField = Nothing
        Me.T55.CheckField1 = Nothing
        Me.T55.DisableSpecialCharacter = False
        Me.T55.ErrorMessage = Nothing
        Me.T55.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T55.ForeColor = System.Drawing.Color.Indigo
        Me.T55.Location = New System.Drawing.Point(3, 108)
        Me.T55.Name = "T55"
        Me.T55.ProperValue = True
        Me.T55.Required = False
        Me.T55.Size = New System.Drawing.Size(69, 21)
        Me.T55.StatBar = Nothing
        Me.T55.StatText = Nothing
        Me.T55.TabIndex = 6
        Me.T55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T55.ValidationExpression = ""
        '
        'T54
        '
        Me.T54.Alpha = False
        Me.T54.BackColor = System.Drawing.Color.White
        Me.T54.BillingUse = True
        Me.T54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T54.CheckField = Nothing
        Me.T54.CheckField1 = Nothing
        Me.T54.DisableSpecialCharacter = False
        Me.T54.ErrorMessage = Nothing
        Me.T54.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T54.ForeColor = System.Drawing.Color.Indigo
        Me.T54.Location = New System.Drawing.Point(3, 82)
        Me.T54.Name = "T54"
        Me.T54.ProperValue = True
        Me.T54.Required = False
        Me.T54.Size = New System.Drawing.Size(69, 21)
        Me.T54.StatBar = Nothing
        Me.T54.StatText = Nothing
        Me.T54.TabIndex = 5
        Me.T54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T54.ValidationExpression = ""
        '
        'T53
        '
        Me.T53.Alpha = False
        Me.T53.BackColor = System.Drawing.Color.White
        Me.T53.BillingUse = True
        Me.T53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T53.CheckField = Nothing
        Me.T53.CheckField1 = Nothing
        Me.T53.DisableSpecialCharacter = False
        Me.T53.ErrorMessage = Nothing
        Me.T53.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T53.ForeColor = System.Drawing.Color.Indigo
        Me.T53.Location = New System.Drawing.Point(3, 55)
        Me.T53.Name = "T53"
        Me.T53.ProperValue = True
        Me.T53.Required = False
        Me.T53.Size = New System.Drawing.Size(69, 21)
        Me.T53.StatBar = Nothing
        Me.T53.StatText = Nothing
        Me.T53.TabIndex = 4
        Me.T53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T53.ValidationExpression = ""
        '
        'T51
        '
        Me.T51.Alpha = False
        Me.T51.BackColor = System.Drawing.Color.White
        Me.T51.BillingUse = True
        Me.T51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T51.CheckField = Nothing
        Me.T51.CheckField1 = Nothing
        Me.T51.DisableSpecialCharacter = False
        Me.T51.ErrorMessage = Nothing
        Me.T51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T51.ForeColor = System.Drawing.Color.Indigo
        Me.T51.Location = New System.Drawing.Point(3, 3)
        Me.T51.Name = "T51"
        Me.T51.ProperValue = True
        Me.T51.Required = False
        Me.T51.Size = New System.Drawing.Size(69, 21)
        Me.T51.StatBar = Nothing
        Me.T51.StatText = Nothing
        Me.T51.TabIndex = 1
        Me.T51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T51.ValidationExpression = ""
        '
        'T52
        '
        Me.T52.Alpha = False
        Me.T52.BackColor = System.Drawing.Color.White
        Me.T52.BillingUse = True
        Me.T52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T52.CheckField = Nothing
        Me.T52.CheckField1 = Nothing
        Me.T52.DisableSpecialCharacter = False
        Me.T52.ErrorMessage = Nothing
        Me.T52.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T52.ForeColor = System.Drawing.Color.Indigo
        Me.T52.Location = New System.Drawing.Point(3, 29)
        Me.T52.Name = "T52"
        Me.T52.ProperValue = True
        Me.T52.Required = False
        Me.T52.Size = New System.Drawing.Size(69, 21)
        Me.T52.StatBar = Nothing
        Me.T52.StatText = Nothing
        Me.T52.TabIndex = 3
        Me.T52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T52.ValidationExpression = ""
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.T45, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.T44, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.T43, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.T41, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.T42, 0, 1)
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
        'T45
        '
        Me.T45.Alpha = False
        Me.T45.BackColor = System.Drawing.Color.White
        Me.T45.BillingUse = True
        Me.T45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T45.CheckField = Nothing
        Me.T45.CheckField1 = Nothing
        Me.T45.DisableSpecialCharacter = False
        Me.T45.ErrorMessage = Nothing
        Me.T45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T45.ForeColor = System.Drawing.Color.Indigo
        Me.T45.Location = New System.Drawing.Point(3, 108)
        Me.T45.Name = "T45"
        Me.T45.ProperValue = True
        Me.T45.Required = False
        Me.T45.Size = New System.Drawing.Size(69, 21)
        Me.T45.StatBar = Nothing
        Me.T45.StatText = Nothing
        Me.T45.TabIndex = 6
        Me.T45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T45.ValidationExpression = ""
        '
        'T44
        '
        Me.T44.Alpha = False
        Me.T44.BackColor = System.Drawing.Color.White
        Me.T44.BillingUse = True
        Me.T44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T44.CheckField = Nothing
        Me.T44.CheckField1 = Nothing
        Me.T44.DisableSpecialCharacter = False
        Me.T44.ErrorMessage = Nothing
        Me.T44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T44.ForeColor = System.Drawing.Color.Indigo
        Me.T44.Location = New System.Drawing.Point(3, 82)
        Me.T44.Name = "T44"
        Me.T44.ProperValue = True
        Me.T44.Required = False
        Me.T44.Size = New System.Drawing.Size(69, 21)
        Me.T44.StatBar = Nothing
        Me.T44.StatText = Nothing
        Me.T44.TabIndex = 5
        Me.T44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T44.ValidationExpression = ""
        '
        'T43
        '
        Me.T43.Alpha = False
        Me.T43.BackColor = System.Drawing.Color.White
        Me.T43.BillingUse = True
        Me.T43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T43.CheckField = Nothing
        Me.T43.CheckField1 = Nothing
        Me.T43.DisableSpecialCharacter = False
        Me.T43.ErrorMessage = Nothing
        Me.T43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T43.ForeColor = System.Drawing.Color.Indigo
        Me.T43.Location = New System.Drawing.Point(3, 55)
        Me.T43.Name = "T43"
        Me.T43.ProperValue = True
        Me.T43.Required = False
        Me.T43.Size = New System.Drawing.Size(69, 21)
        Me.T43.StatBar = Nothing
        Me.T43.StatText = Nothing
        Me.T43.TabIndex = 4
        Me.T43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T43.ValidationExpression = ""
        '
        'T41
        '
        Me.T41.Alpha = False
        Me.T41.BackColor = System.Drawing.Color.White
        Me.T41.BillingUse = True
        Me.T41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T41.CheckField = Nothing
        Me.T41.CheckField1 = Nothing
        Me.T41.DisableSpecialCharacter = False
        Me.T41.ErrorMessage = Nothing
        Me.T41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T41.ForeColor = System.Drawing.Color.Indigo
        Me.T41.Location = New System.Drawing.Point(3, 3)
        Me.T41.Name = "T41"
        Me.T41.ProperValue = True
        Me.T41.Required = False
        Me.T41.Size = New System.Drawing.Size(69, 21)
        Me.T41.StatBar = Nothing
        Me.T41.StatText = Nothing
        Me.T41.TabIndex = 1
        Me.T41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T41.ValidationExpression = ""
        '
        'T42
        '
        Me.T42.Alpha = False
        Me.T42.BackColor = System.Drawing.Color.White
        Me.T42.BillingUse = True
        Me.T42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T42.CheckField = Nothing
        Me.T42.CheckField1 = Nothing
        Me.T42.DisableSpecialCharacter = False
        Me.T42.ErrorMessage = Nothing
        Me.T42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T42.ForeColor = System.Drawing.Color.Indigo
        Me.T42.Location = New System.Drawing.Point(3, 29)
        Me.T42.Name = "T42"
        Me.T42.ProperValue = True
        Me.T42.Required = False
        Me.T42.Size = New System.Drawing.Size(69, 21)
        Me.T42.StatBar = Nothing
        Me.T42.StatText = Nothing
        Me.T42.TabIndex = 3
        Me.T42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T42.ValidationExpression = ""
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.T50, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.T49, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.T48, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.T46, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.T47, 0, 1)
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
        'T50
        '
        Me.T50.Alpha = False
        Me.T50.BackColor = System.Drawing.Color.White
        Me.T50.BillingUse = True
        Me.T50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T50.CheckField = Nothing
        Me.T50.CheckField1 = Nothing
        Me.T50.DisableSpecialCharacter = False
        Me.T50.ErrorMessage = Nothing
        Me.T50.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T50.ForeColor = System.Drawing.Color.Indigo
        Me.T50.Location = New System.Drawing.Point(3, 108)
        Me.T50.Name = "T50"
        Me.T50.ProperValue = True
        Me.T50.Required = False
        Me.T50.Size = New System.Drawing.Size(69, 21)
        Me.T50.StatBar = Nothing
        Me.T50.StatText = Nothing
        Me.T50.TabIndex = 6
        Me.T50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T50.ValidationExpression = ""
        '
        'T49
        '
        Me.T49.Alpha = False
        Me.T49.BackColor = System.Drawing.Color.White
        Me.T49.BillingUse = True
        Me.T49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T49.CheckField = Nothing
        Me.T49.CheckField1 = Nothing
        Me.T49.DisableSpecialCharacter = False
        Me.T49.ErrorMessage = Nothing
        Me.T49.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T49.ForeColor = System.Drawing.Color.Indigo
        Me.T49.Location = New System.Drawing.Point(3, 82)
        Me.T49.Name = "T49"
        Me.T49.ProperValue = True
        Me.T49.Required = False
        Me.T49.Size = New System.Drawing.Size(69, 21)
        Me.T49.StatBar = Nothing
        Me.T49.StatText = Nothing
        Me.T49.TabIndex = 5
        Me.T49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T49.ValidationExpression = ""
        '
        'T48
        '
        Me.T48.Alpha = False
        Me.T48.BackColor = System.Drawing.Color.White
        Me.T48.BillingUse = True
        Me.T48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T48.CheckField = Nothing
        Me.T48.CheckField1 = Nothing
        Me.T48.DisableSpecialCharacter = False
        Me.T48.ErrorMessage = Nothing
        Me.T48.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T48.ForeColor = System.Drawing.Color.Indigo
        Me.T48.Location = New System.Drawing.Point(3, 55)
        Me.T48.Name = "T48"
        Me.T48.ProperValue = True
        Me.T48.Required = False
        Me.T48.Size = New System.Drawing.Size(69, 21)
        Me.T48.StatBar = Nothing
        Me.T48.StatText = Nothing
        Me.T48.TabIndex = 4
        Me.T48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T48.ValidationExpression = ""
        '
        'T46
        '
        Me.T46.Alpha = False
        Me.T46.BackColor = System.Drawing.Color.White
        Me.T46.BillingUse = True
        Me.T46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T46.CheckField = Nothing
        Me.T46.CheckField1 = Nothing
        Me.T46.DisableSpecialCharacter = False
        Me.T46.ErrorMessage = Nothing
        Me.T46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T46.ForeColor = System.Drawing.Color.Indigo
        Me.T46.Location = New System.Drawing.Point(3, 3)
        Me.T46.Name = "T46"
        Me.T46.ProperValue = True
        Me.T46.Required = False
        Me.T46.Size = New System.Drawing.Size(69, 21)
        Me.T46.StatBar = Nothing
        Me.T46.StatText = Nothing
        Me.T46.TabIndex = 1
        Me.T46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T46.ValidationExpression = ""
        '
        'T47
        '
        Me.T47.Alpha = False
        Me.T47.BackColor = System.Drawing.Color.White
        Me.T47.BillingUse = True
        Me.T47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T47.CheckField = Nothing
        Me.T47.CheckField1 = Nothing
        Me.T47.DisableSpecialCharacter = False
        Me.T47.ErrorMessage = Nothing
        Me.T47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T47.ForeColor = System.Drawing.Color.Indigo
        Me.T47.Location = New System.Drawing.Point(3, 29)
        Me.T47.Name = "T47"
        Me.T47.ProperValue = True
        Me.T47.Required = False
        Me.T47.Size = New System.Drawing.Size(69, 21)
        Me.T47.StatBar = Nothing
        Me.T47.StatText = Nothing
        Me.T47.TabIndex = 3
        Me.T47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T47.ValidationExpression = ""
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.T67, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.T66, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.T65, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.T63, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.T64, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(83, 49)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(77, 134)
        Me.TableLayoutPanel1.TabIndex = 14
        '
        'T67
        '
        Me.T67.Alpha = False
        Me.T67.BackColor = System.Drawing.Color.White
        Me.T67.BillingUse = True
        Me.T67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T67.CheckField = Nothing
        Me.T67.CheckField1 = Nothing
        Me.T67.DisableSpecialCharacter = False
        Me.T67.Enabled = False
        Me.T67.ErrorMessage = Nothing
        Me.T67.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T67.Location = New System.Drawing.Point(3, 108)
        Me.T67.Name = "T67"
        Me.T67.ProperValue = True
        Me.T67.Required = False
        Me.T67.Size = New System.Drawing.Size(69, 21)
        Me.T67.StatBar = Nothing
        Me.T67.StatText = Nothing
        Me.T67.TabIndex = 6
        Me.T67.ValidationExpression = ""
        '
        'T66
        '
        Me.T66.Alpha = False
        Me.T66.BackColor = System.Drawing.Color.White
        Me.T66.BillingUse = True
        Me.T66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T66.CheckField = Nothing
        Me.T66.CheckField1 = Nothing
        Me.T66.DisableSpecialCharacter = False
        Me.T66.Enabled = False
        Me.T66.ErrorMessage = Nothing
        Me.T66.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T66.Location = New System.Drawing.Point(3, 82)
        Me.T66.Name = "T66"
        Me.T66.ProperValue = True
        Me.T66.Required = False
        Me.T66.Size = New System.Drawing.Size(69, 21)
        Me.T66.StatBar = Nothing
        Me.T66.StatText = Nothing
        Me.T66.TabIndex = 5
        Me.T66.ValidationExpression = ""
        '
        'T65
        '
        Me.T65.Alpha = False
        Me.T65.BackColor = System.Drawing.Color.White
        Me.T65.BillingUse = True
        Me.T65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T65.CheckField = Nothing
        Me.T65.CheckField1 = Nothing
        Me.T65.DisableSpecialCharacter = False
        Me.T65.Enabled = False
        Me.T65.ErrorMessage = Nothing
        Me.T65.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T65.Location = New System.Drawing.Point(3, 55)
        Me.T65.Name = "T65"
        Me.T65.ProperValue = True
        Me.T65.Required = False
        Me.T65.Size = New System.Drawing.Size(69, 21)
        Me.T65.StatBar = Nothing
        Me.T65.StatText = Nothing
        Me.T65.TabIndex = 4
        Me.T65.ValidationExpression = ""
        '
        'T63
        '
        Me.T63.Alpha = False
        Me.T63.BackColor = System.Drawing.Color.White
        Me.T63.BillingUse = True
        Me.T63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T63.CheckField = Nothing
        Me.T63.CheckField1 = Nothing
        Me.T63.DisableSpecialCharacter = False
        Me.T63.Enabled = False
        Me.T63.ErrorMessage = Nothing
        Me.T63.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T63.Location = New System.Drawing.Point(3, 3)
        Me.T63.Name = "T63"
        Me.T63.ProperValue = True
        Me.T63.Required = False
        Me.T63.Size = New System.Drawing.Size(69, 21)
        Me.T63.StatBar = Nothing
        Me.T63.StatText = Nothing
        Me.T63.TabIndex = 1
        Me.T63.ValidationExpression = ""
        '
        'T64
        '
        Me.T64.Alpha = False
        Me.T64.BackColor = System.Drawing.Color.White
        Me.T64.BillingUse = True
        Me.T64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T64.CheckField = Nothing
        Me.T64.CheckField1 = Nothing
        Me.T64.DisableSpecialCharacter = False
        Me.T64.Enabled = False
        Me.T64.ErrorMessage = Nothing
        Me.T64.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T64.Location = New System.Drawing.Point(3, 29)
        Me.T64.Name = "T64"
        Me.T64.ProperValue = True
        Me.T64.Required = False
        Me.T64.Size = New System.Drawing.Size(69, 21)
        Me.T64.StatBar = Nothing
        Me.T64.StatText = Nothing
        Me.T64.TabIndex = 3
        Me.T64.ValidationExpression = ""
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(9, 135)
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
        Me.Label13.Location = New System.Drawing.Point(9, 162)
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
        Me.Label14.Location = New System.Drawing.Point(9, 107)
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
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(9, 51)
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
        Me.lblMcfMlb.Location = New System.Drawing.Point(103, 33)
        Me.lblMcfMlb.Name = "lblMcfMlb"
        Me.lblMcfMlb.Size = New System.Drawing.Size(23, 13)
        Me.lblMcfMlb.StatBar = Nothing
        Me.lblMcfMlb.StatText = Nothing
        Me.lblMcfMlb.TabIndex = 0
        Me.lblMcfMlb.Text = "Mlb"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.Label44)
        Me.GroupBox4.Controls.Add(Me.Label45)
        Me.GroupBox4.Controls.Add(Me.lbl9)
        Me.GroupBox4.Controls.Add(Me.Label41)
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.TableLayoutPanel7)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.Label35)
        Me.GroupBox4.Controls.Add(Me.lbl8)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.TableLayoutPanel6)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.Label30)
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
        Me.GroupBox4.Size = New System.Drawing.Size(261, 354)
        Me.GroupBox4.StatBar = Nothing
        Me.GroupBox4.StatText = Nothing
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Factors"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(210, 268)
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
        Me.Label45.Location = New System.Drawing.Point(210, 296)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(39, 13)
        Me.Label45.StatBar = Nothing
        Me.Label45.StatText = Nothing
        Me.Label45.TabIndex = 37
        Me.Label45.Text = "Inches"
        '
        'lbl9
        '
        Me.lbl9.AutoSize = True
        Me.lbl9.BackColor = System.Drawing.Color.Transparent
        Me.lbl9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl9.ForeColor = System.Drawing.Color.Black
        Me.lbl9.Location = New System.Drawing.Point(210, 245)
        Me.lbl9.Name = "lbl9"
        Me.lbl9.Size = New System.Drawing.Size(33, 13)
        Me.lbl9.StatBar = Nothing
        Me.lbl9.StatText = Nothing
        Me.lbl9.TabIndex = 36
        Me.lbl9.Text = "Lb/Cf"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(210, 189)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(30, 13)
        Me.Label41.StatBar = Nothing
        Me.Label41.StatText = Nothing
        Me.Label41.TabIndex = 35
        Me.Label41.Text = "PSIA"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(210, 218)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(33, 13)
        Me.Label42.StatBar = Nothing
        Me.Label42.StatText = Nothing
        Me.Label42.TabIndex = 34
        Me.Label42.Text = "Lb/Cf"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(6, 322)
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
        Me.TableLayoutPanel7.Controls.Add(Me.T19, 0, 5)
        Me.TableLayoutPanel7.Controls.Add(Me.T18, 0, 4)
        Me.TableLayoutPanel7.Controls.Add(Me.T17, 0, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.T25_1, 0, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.T27, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.T24_1, 0, 1)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(131, 186)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 6
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(77, 162)
        Me.TableLayoutPanel7.TabIndex = 32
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
        Me.T19.Location = New System.Drawing.Point(3, 134)
        Me.T19.Name = "T19"
        Me.T19.ProperValue = True
        Me.T19.Required = False
        Me.T19.Size = New System.Drawing.Size(69, 21)
        Me.T19.StatBar = Nothing
        Me.T19.StatText = Nothing
        Me.T19.TabIndex = 7
        Me.T19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T19.ValidationExpression = ""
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
        Me.T18.Location = New System.Drawing.Point(3, 108)
        Me.T18.Name = "T18"
        Me.T18.ProperValue = True
        Me.T18.Required = False
        Me.T18.Size = New System.Drawing.Size(69, 21)
        Me.T18.StatBar = Nothing
        Me.T18.StatText = Nothing
        Me.T18.TabIndex = 6
        Me.T18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T18.ValidationExpression = ""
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
        Me.T17.Location = New System.Drawing.Point(3, 82)
        Me.T17.Name = "T17"
        Me.T17.ProperValue = True
        Me.T17.Required = False
        Me.T17.Size = New System.Drawing.Size(69, 21)
        Me.T17.StatBar = Nothing
        Me.T17.StatText = Nothing
        Me.T17.TabIndex = 5
        Me.T17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T17.ValidationExpression = ""
        '
        'T25_1
        '
        Me.T25_1.Alpha = False
        Me.T25_1.BackColor = System.Drawing.Color.White
        Me.T25_1.BillingUse = True
        Me.T25_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T25_1.CheckField = Nothing
        Me.T25_1.CheckField1 = Nothing
        Me.T25_1.DisableSpecialCharacter = False
        Me.T25_1.ErrorMessage = Nothing
        Me.T25_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T25_1.ForeColor = System.Drawing.Color.Indigo
        Me.T25_1.Location = New System.Drawing.Point(3, 55)
        Me.T25_1.Name = "T25_1"
        Me.T25_1.ProperValue = True
        Me.T25_1.Required = False
        Me.T25_1.Size = New System.Drawing.Size(69, 21)
        Me.T25_1.StatBar = Nothing
        Me.T25_1.StatText = Nothing
        Me.T25_1.TabIndex = 4
        Me.T25_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T25_1.ValidationExpression = ""
        '
        'T27
        '
        Me.T27.Alpha = False
        Me.T27.BackColor = System.Drawing.Color.White
        Me.T27.BillingUse = True
        Me.T27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T27.CheckField = Nothing
        Me.T27.CheckField1 = Nothing
        Me.T27.DisableSpecialCharacter = False
        Me.T27.ErrorMessage = Nothing
        Me.T27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T27.ForeColor = System.Drawing.Color.Indigo
        Me.T27.Location = New System.Drawing.Point(3, 3)
        Me.T27.Name = "T27"
        Me.T27.ProperValue = True
        Me.T27.Required = False
        Me.T27.Size = New System.Drawing.Size(69, 21)
        Me.T27.StatBar = Nothing
        Me.T27.StatText = Nothing
        Me.T27.TabIndex = 1
        Me.T27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T27.ValidationExpression = ""
        '
        'T24_1
        '
        Me.T24_1.Alpha = False
        Me.T24_1.BackColor = System.Drawing.Color.White
        Me.T24_1.BillingUse = True
        Me.T24_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T24_1.CheckField = Nothing
        Me.T24_1.CheckField1 = Nothing
        Me.T24_1.DisableSpecialCharacter = False
        Me.T24_1.ErrorMessage = Nothing
        Me.T24_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T24_1.ForeColor = System.Drawing.Color.Indigo
        Me.T24_1.Location = New System.Drawing.Point(3, 29)
        Me.T24_1.Name = "T24_1"
        Me.T24_1.ProperValue = True
        Me.T24_1.Required = False
        Me.T24_1.Size = New System.Drawing.Size(69, 21)
        Me.T24_1.StatBar = Nothing
        Me.T24_1.StatText = Nothing
        Me.T24_1.TabIndex = 3
        Me.T24_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T24_1.ValidationExpression = ""
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(6, 268)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(84, 13)
        Me.Label34.StatBar = Nothing
        Me.Label34.StatText = Nothing
        Me.Label34.TabIndex = 31
        Me.Label34.Text = "Orifice Diameter"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(6, 294)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(73, 13)
        Me.Label35.StatBar = Nothing
        Me.Label35.StatText = Nothing
        Me.Label35.TabIndex = 30
        Me.Label35.Text = "Pipe Diameter"
        '
        'lbl8
        '
        Me.lbl8.AutoSize = True
        Me.lbl8.BackColor = System.Drawing.Color.Transparent
        Me.lbl8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl8.ForeColor = System.Drawing.Color.Black
        Me.lbl8.Location = New System.Drawing.Point(6, 241)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.Size = New System.Drawing.Size(69, 13)
        Me.lbl8.StatBar = Nothing
        Me.lbl8.StatText = Nothing
        Me.lbl8.TabIndex = 29
        Me.lbl8.Text = "Base Density"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(6, 215)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(82, 13)
        Me.Label37.StatBar = Nothing
        Me.Label37.StatText = Nothing
        Me.Label37.TabIndex = 28
        Me.Label37.Text = "Flowing Density"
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
        Me.TableLayoutPanel6.Controls.Add(Me.T32, 0, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.T9, 0, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.T8, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.T16_1, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.T26, 0, 1)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(173, 28)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 5
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(77, 134)
        Me.TableLayoutPanel6.TabIndex = 26
        '
        'T32
        '
        Me.T32.Alpha = False
        Me.T32.BackColor = System.Drawing.Color.White
        Me.T32.BillingUse = True
        Me.T32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T32.CheckField = Nothing
        Me.T32.CheckField1 = Nothing
        Me.T32.DisableSpecialCharacter = False
        Me.T32.ErrorMessage = Nothing
        Me.T32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T32.ForeColor = System.Drawing.Color.Indigo
        Me.T32.Location = New System.Drawing.Point(3, 108)
        Me.T32.Name = "T32"
        Me.T32.ProperValue = True
        Me.T32.Required = False
        Me.T32.Size = New System.Drawing.Size(69, 21)
        Me.T32.StatBar = Nothing
        Me.T32.StatText = Nothing
        Me.T32.TabIndex = 6
        Me.T32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T32.ValidationExpression = ""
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
        Me.T9.Location = New System.Drawing.Point(3, 82)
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
        'T8
        '
        Me.T8.Alpha = False
        Me.T8.BackColor = System.Drawing.Color.White
        Me.T8.BillingUse = True
        Me.T8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T8.CheckField = Nothing
        Me.T8.CheckField1 = Nothing
        Me.T8.DisableSpecialCharacter = False
        Me.T8.ErrorMessage = Nothing
        Me.T8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T8.ForeColor = System.Drawing.Color.Indigo
        Me.T8.Location = New System.Drawing.Point(3, 55)
        Me.T8.Name = "T8"
        Me.T8.ProperValue = True
        Me.T8.Required = False
        Me.T8.Size = New System.Drawing.Size(69, 21)
        Me.T8.StatBar = Nothing
        Me.T8.StatText = Nothing
        Me.T8.TabIndex = 4
        Me.T8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T8.ValidationExpression = ""
        '
        'T16_1
        '
        Me.T16_1.Alpha = False
        Me.T16_1.BackColor = System.Drawing.Color.White
        Me.T16_1.BillingUse = True
        Me.T16_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T16_1.CheckField = Nothing
        Me.T16_1.CheckField1 = Nothing
        Me.T16_1.DisableSpecialCharacter = False
        Me.T16_1.ErrorMessage = Nothing
        Me.T16_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T16_1.ForeColor = System.Drawing.Color.Indigo
        Me.T16_1.Location = New System.Drawing.Point(3, 3)
        Me.T16_1.Name = "T16_1"
        Me.T16_1.ProperValue = True
        Me.T16_1.Required = False
        Me.T16_1.Size = New System.Drawing.Size(69, 21)
        Me.T16_1.StatBar = Nothing
        Me.T16_1.StatText = Nothing
        Me.T16_1.TabIndex = 1
        Me.T16_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T16_1.ValidationExpression = ""
        '
        'T26
        '
        Me.T26.Alpha = False
        Me.T26.BackColor = System.Drawing.Color.White
        Me.T26.BillingUse = True
        Me.T26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T26.CheckField = Nothing
        Me.T26.CheckField1 = Nothing
        Me.T26.DisableSpecialCharacter = False
        Me.T26.ErrorMessage = Nothing
        Me.T26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T26.ForeColor = System.Drawing.Color.Indigo
        Me.T26.Location = New System.Drawing.Point(3, 29)
        Me.T26.Name = "T26"
        Me.T26.ProperValue = True
        Me.T26.Required = False
        Me.T26.Size = New System.Drawing.Size(69, 21)
        Me.T26.StatBar = Nothing
        Me.T26.StatText = Nothing
        Me.T26.TabIndex = 3
        Me.T26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T26.ValidationExpression = ""
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(124, 112)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(23, 13)
        Me.Label29.StatBar = Nothing
        Me.Label29.StatText = Nothing
        Me.Label29.TabIndex = 25
        Me.Label29.Text = "Ftb"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(124, 138)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(29, 13)
        Me.Label30.StatBar = Nothing
        Me.Label30.StatText = Nothing
        Me.Label30.TabIndex = 24
        Me.Label30.Text = "Fpwl"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(124, 88)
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
        Me.Label32.Location = New System.Drawing.Point(124, 58)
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
        Me.Label33.Location = New System.Drawing.Point(124, 28)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(25, 13)
        Me.Label33.StatBar = Nothing
        Me.Label33.StatText = Nothing
        Me.Label33.TabIndex = 21
        Me.Label33.Text = "IMV"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.T12, 0, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.T5, 0, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.T20, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.T4, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.T6, 0, 1)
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
        Me.T12.Location = New System.Drawing.Point(3, 108)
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
        'T5
        '
        Me.T5.Alpha = False
        Me.T5.BackColor = System.Drawing.Color.White
        Me.T5.BillingUse = True
        Me.T5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T5.CheckField = Nothing
        Me.T5.CheckField1 = Nothing
        Me.T5.DisableSpecialCharacter = False
        Me.T5.ErrorMessage = Nothing
        Me.T5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T5.ForeColor = System.Drawing.Color.Indigo
        Me.T5.Location = New System.Drawing.Point(3, 82)
        Me.T5.Name = "T5"
        Me.T5.ProperValue = True
        Me.T5.Required = False
        Me.T5.Size = New System.Drawing.Size(69, 21)
        Me.T5.StatBar = Nothing
        Me.T5.StatText = Nothing
        Me.T5.TabIndex = 5
        Me.T5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T5.ValidationExpression = ""
        '
        'T20
        '
        Me.T20.Alpha = False
        Me.T20.BackColor = System.Drawing.Color.White
        Me.T20.BillingUse = True
        Me.T20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T20.CheckField = Nothing
        Me.T20.CheckField1 = Nothing
        Me.T20.DisableSpecialCharacter = False
        Me.T20.ErrorMessage = Nothing
        Me.T20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T20.ForeColor = System.Drawing.Color.Indigo
        Me.T20.Location = New System.Drawing.Point(3, 55)
        Me.T20.Name = "T20"
        Me.T20.ProperValue = True
        Me.T20.Required = False
        Me.T20.Size = New System.Drawing.Size(69, 21)
        Me.T20.StatBar = Nothing
        Me.T20.StatText = Nothing
        Me.T20.TabIndex = 4
        Me.T20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T20.ValidationExpression = ""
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
        Me.T4.Location = New System.Drawing.Point(3, 3)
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
        'T6
        '
        Me.T6.Alpha = False
        Me.T6.BackColor = System.Drawing.Color.White
        Me.T6.BillingUse = True
        Me.T6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T6.CheckField = Nothing
        Me.T6.CheckField1 = Nothing
        Me.T6.DisableSpecialCharacter = False
        Me.T6.ErrorMessage = Nothing
        Me.T6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T6.ForeColor = System.Drawing.Color.Indigo
        Me.T6.Location = New System.Drawing.Point(3, 29)
        Me.T6.Name = "T6"
        Me.T6.ProperValue = True
        Me.T6.Required = False
        Me.T6.Size = New System.Drawing.Size(69, 21)
        Me.T6.StatBar = Nothing
        Me.T6.StatText = Nothing
        Me.T6.TabIndex = 3
        Me.T6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T6.ValidationExpression = ""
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
        Me.GroupBox5.Controls.Add(Me.lbl7)
        Me.GroupBox5.Controls.Add(Me.lbl6)
        Me.GroupBox5.Controls.Add(Me.lbl5)
        Me.GroupBox5.Controls.Add(Me.TableLayoutPanel8)
        Me.GroupBox5.Controls.Add(Me.Label53)
        Me.GroupBox5.Controls.Add(Me.lbl4)
        Me.GroupBox5.Controls.Add(Me.lbl3)
        Me.GroupBox5.Controls.Add(Me.lbl2)
        Me.GroupBox5.Controls.Add(Me.lbl1)
        Me.GroupBox5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox5.Location = New System.Drawing.Point(411, 228)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(248, 187)
        Me.GroupBox5.StatBar = Nothing
        Me.GroupBox5.StatText = Nothing
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Factors"
        '
        'lbl7
        '
        Me.lbl7.AutoSize = True
        Me.lbl7.BackColor = System.Drawing.Color.Transparent
        Me.lbl7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl7.ForeColor = System.Drawing.Color.Black
        Me.lbl7.Location = New System.Drawing.Point(214, 153)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(33, 13)
        Me.lbl7.StatBar = Nothing
        Me.lbl7.StatText = Nothing
        Me.lbl7.TabIndex = 39
        Me.lbl7.Text = "Lb/Cf"
        '
        'lbl6
        '
        Me.lbl6.AutoSize = True
        Me.lbl6.BackColor = System.Drawing.Color.Transparent
        Me.lbl6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6.ForeColor = System.Drawing.Color.Black
        Me.lbl6.Location = New System.Drawing.Point(214, 127)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(33, 13)
        Me.lbl6.StatBar = Nothing
        Me.lbl6.StatText = Nothing
        Me.lbl6.TabIndex = 37
        Me.lbl6.Text = "Lb/Cf"
        '
        'lbl5
        '
        Me.lbl5.AutoSize = True
        Me.lbl5.BackColor = System.Drawing.Color.Transparent
        Me.lbl5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5.ForeColor = System.Drawing.Color.Black
        Me.lbl5.Location = New System.Drawing.Point(6, 153)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(69, 13)
        Me.lbl5.StatBar = Nothing
        Me.lbl5.StatText = Nothing
        Me.lbl5.TabIndex = 33
        Me.lbl5.Text = "Base Density"
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.T25, 0, 5)
        Me.TableLayoutPanel8.Controls.Add(Me.T24, 0, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.T16, 0, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.T71, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.T69, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.T70, 0, 1)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(132, 17)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 6
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(77, 162)
        Me.TableLayoutPanel8.TabIndex = 32
        '
        'T25
        '
        Me.T25.Alpha = False
        Me.T25.BackColor = System.Drawing.Color.White
        Me.T25.BillingUse = True
        Me.T25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T25.CheckField = Nothing
        Me.T25.CheckField1 = Nothing
        Me.T25.DisableSpecialCharacter = False
        Me.T25.ErrorMessage = Nothing
        Me.T25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T25.ForeColor = System.Drawing.Color.Indigo
        Me.T25.Location = New System.Drawing.Point(3, 134)
        Me.T25.Name = "T25"
        Me.T25.ProperValue = True
        Me.T25.Required = False
        Me.T25.Size = New System.Drawing.Size(69, 21)
        Me.T25.StatBar = Nothing
        Me.T25.StatText = Nothing
        Me.T25.TabIndex = 7
        Me.T25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T25.ValidationExpression = ""
        '
        'T24
        '
        Me.T24.Alpha = False
        Me.T24.BackColor = System.Drawing.Color.White
        Me.T24.BillingUse = True
        Me.T24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T24.CheckField = Nothing
        Me.T24.CheckField1 = Nothing
        Me.T24.DisableSpecialCharacter = False
        Me.T24.ErrorMessage = Nothing
        Me.T24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T24.ForeColor = System.Drawing.Color.Indigo
        Me.T24.Location = New System.Drawing.Point(3, 108)
        Me.T24.Name = "T24"
        Me.T24.ProperValue = True
        Me.T24.Required = False
        Me.T24.Size = New System.Drawing.Size(69, 21)
        Me.T24.StatBar = Nothing
        Me.T24.StatText = Nothing
        Me.T24.TabIndex = 6
        Me.T24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T24.ValidationExpression = ""
        '
        'T16
        '
        Me.T16.Alpha = False
        Me.T16.BackColor = System.Drawing.Color.White
        Me.T16.BillingUse = True
        Me.T16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T16.CheckField = Nothing
        Me.T16.CheckField1 = Nothing
        Me.T16.DisableSpecialCharacter = False
        Me.T16.ErrorMessage = Nothing
        Me.T16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T16.ForeColor = System.Drawing.Color.Indigo
        Me.T16.Location = New System.Drawing.Point(3, 82)
        Me.T16.Name = "T16"
        Me.T16.ProperValue = True
        Me.T16.Required = False
        Me.T16.Size = New System.Drawing.Size(69, 21)
        Me.T16.StatBar = Nothing
        Me.T16.StatText = Nothing
        Me.T16.TabIndex = 5
        Me.T16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T16.ValidationExpression = ""
        '
        'T71
        '
        Me.T71.Alpha = False
        Me.T71.BackColor = System.Drawing.Color.White
        Me.T71.BillingUse = True
        Me.T71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T71.CheckField = Nothing
        Me.T71.CheckField1 = Nothing
        Me.T71.DisableSpecialCharacter = False
        Me.T71.ErrorMessage = Nothing
        Me.T71.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T71.ForeColor = System.Drawing.Color.Indigo
        Me.T71.Location = New System.Drawing.Point(3, 55)
        Me.T71.Name = "T71"
        Me.T71.ProperValue = True
        Me.T71.Required = False
        Me.T71.Size = New System.Drawing.Size(69, 21)
        Me.T71.StatBar = Nothing
        Me.T71.StatText = Nothing
        Me.T71.TabIndex = 4
        Me.T71.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T71.ValidationExpression = ""
        '
        'T69
        '
        Me.T69.Alpha = False
        Me.T69.BackColor = System.Drawing.Color.White
        Me.T69.BillingUse = True
        Me.T69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T69.CheckField = Nothing
        Me.T69.CheckField1 = Nothing
        Me.T69.DisableSpecialCharacter = False
        Me.T69.ErrorMessage = Nothing
        Me.T69.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T69.ForeColor = System.Drawing.Color.Indigo
        Me.T69.Location = New System.Drawing.Point(3, 3)
        Me.T69.Name = "T69"
        Me.T69.ProperValue = True
        Me.T69.Required = False
        Me.T69.Size = New System.Drawing.Size(69, 21)
        Me.T69.StatBar = Nothing
        Me.T69.StatText = Nothing
        Me.T69.TabIndex = 1
        Me.T69.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T69.ValidationExpression = ""
        '
        'T70
        '
        Me.T70.Alpha = False
        Me.T70.BackColor = System.Drawing.Color.White
        Me.T70.BillingUse = True
        Me.T70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T70.CheckField = Nothing
        Me.T70.CheckField1 = Nothing
        Me.T70.DisableSpecialCharacter = False
        Me.T70.ErrorMessage = Nothing
        Me.T70.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T70.ForeColor = System.Drawing.Color.Indigo
        Me.T70.Location = New System.Drawing.Point(3, 29)
        Me.T70.Name = "T70"
        Me.T70.ProperValue = True
        Me.T70.Required = False
        Me.T70.Size = New System.Drawing.Size(69, 21)
        Me.T70.StatBar = Nothing
        Me.T70.StatText = Nothing
        Me.T70.TabIndex = 3
        Me.T70.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T70.ValidationExpression = ""
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(6, 99)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(104, 13)
        Me.Label53.StatBar = Nothing
        Me.Label53.StatText = Nothing
        Me.Label53.TabIndex = 31
        Me.Label53.Text = "Base Multiplier Value"
        '
        'lbl4
        '
        Me.lbl4.AutoSize = True
        Me.lbl4.BackColor = System.Drawing.Color.Transparent
        Me.lbl4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4.ForeColor = System.Drawing.Color.Black
        Me.lbl4.Location = New System.Drawing.Point(6, 125)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(82, 13)
        Me.lbl4.StatBar = Nothing
        Me.lbl4.StatText = Nothing
        Me.lbl4.TabIndex = 30
        Me.lbl4.Text = "Flowing Density"
        '
        'lbl3
        '
        Me.lbl3.AutoSize = True
        Me.lbl3.BackColor = System.Drawing.Color.Transparent
        Me.lbl3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.ForeColor = System.Drawing.Color.Black
        Me.lbl3.Location = New System.Drawing.Point(6, 72)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(123, 13)
        Me.lbl3.StatBar = Nothing
        Me.lbl3.StatText = Nothing
        Me.lbl3.TabIndex = 29
        Me.lbl3.Text = "Compressibility Multiplier"
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.BackColor = System.Drawing.Color.Transparent
        Me.lbl2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.ForeColor = System.Drawing.Color.Black
        Me.lbl2.Location = New System.Drawing.Point(6, 46)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(114, 13)
        Me.lbl2.StatBar = Nothing
        Me.lbl2.StatText = Nothing
        Me.lbl2.TabIndex = 28
        Me.lbl2.Text = "Temperature Multiplier"
        Me.lbl2.Visible = False
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.BackColor = System.Drawing.Color.Transparent
        Me.lbl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.ForeColor = System.Drawing.Color.Black
        Me.lbl1.Location = New System.Drawing.Point(6, 17)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(94, 13)
        Me.lbl1.StatBar = Nothing
        Me.lbl1.StatText = Nothing
        Me.lbl1.TabIndex = 27
        Me.lbl1.Text = "Pressure Multiplier"
        Me.lbl1.Visible = False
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
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 30000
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
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(677, 557)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 6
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
        Me.GroupBox6.Location = New System.Drawing.Point(0, 563)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(665, 55)
        Me.GroupBox6.StatBar = Nothing
        Me.GroupBox6.StatText = Nothing
        Me.GroupBox6.TabIndex = 13
        Me.GroupBox6.TabStop = False
        '
        'frmMeterValues
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(677, 624)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMeterValues"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Meter Values"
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
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
