Partial Class frmMeterValue103
    Inherits System.Windows.Forms.Form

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
