Partial Class frmBSAPMeter
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'T52
        '
        Me.T52.BackColor = System.Drawing.Color.White
        Me.T52.BillingUse = True
        Me.T52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T52.CheckField = Nothing
        Me.T52.CheckField1 = Nothing
        Me.T52.DisableSpecialCharacter = False
        Me.T52.ErrorMessage = Nothing
        Me.T52.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T52.Location = New System.Drawing.Point(75, 47)
        Me.T52.Name = "T52"
        Me.T52.ProperValue = True
        Me.T52.Required = False
        Me.T52.Size = New System.Drawing.Size(68, 21)
        Me.T52.StatBar = Nothing
        Me.T52.StatText = Nothing
        Me.T52.TabIndex = 2
        Me.T52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T52.ValidationExpression = ""
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(9, 76)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(49, 13)
        Me.Label23.StatBar = Nothing
        Me.Label23.StatText = Nothing
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "Hi Limit"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(9, 49)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 13)
        Me.Label24.StatBar = Nothing
        Me.Label24.StatText = Nothing
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "HiHi Limit"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.B16)
        Me.GroupBox3.Controls.Add(Me.T51)
        Me.GroupBox3.Controls.Add(Me.T50)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.T49)
        Me.GroupBox3.Controls.Add(Me.T48)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.T46)
        Me.GroupBox3.Controls.Add(Me.T47)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(6, 164)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(201, 153)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Temperature Alarms"
        '
        'B16
        '
        Me.B16.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B16.ForeColor = System.Drawing.Color.Black
        Me.B16.Location = New System.Drawing.Point(10, 16)
        Me.B16.Name = "B16"
        Me.B16.Size = New System.Drawing.Size(76, 25)
        Me.B16.TabIndex = 19
        Me.B16.Text = "???"
        Me.B16.UseVisualStyleBackColor = True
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
        Me.T51.Location = New System.Drawing.Point(74, 181)
        Me.T51.Name = "T51"
        Me.T51.ProperValue = True
        Me.T51.Required = False
        Me.T51.Size = New System.Drawing.Size(68, 21)
        Me.T51.StatBar = Nothing
        Me.T51.StatText = Nothing
        Me.T51.TabIndex = 17
        Me.T51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T51.ValidationExpression = ""
        Me.T51.Visible = False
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
        Me.T50.Location = New System.Drawing.Point(74, 154)
        Me.T50.Name = "T50"
        Me.T50.ProperValue = True
        Me.T50.Required = False
        Me.T50.Size = New System.Drawing.Size(68, 21)
        Me.T50.StatBar = Nothing
        Me.T50.StatText = Nothing
        Me.T50.TabIndex = 16
        Me.T50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T50.ValidationExpression = ""
        Me.T50.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(6, 183)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 13)
        Me.Label9.StatBar = Nothing
        Me.Label9.StatText = Nothing
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Lo DB"
        Me.Label9.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(6, 156)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(36, 13)
        Me.Label10.StatBar = Nothing
        Me.Label10.StatText = Nothing
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Hi DB"
        Me.Label10.Visible = False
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
        Me.T49.Location = New System.Drawing.Point(75, 128)
        Me.T49.Name = "T49"
        Me.T49.ProperValue = True
        Me.T49.Required = False
        Me.T49.Size = New System.Drawing.Size(68, 21)
        Me.T49.StatBar = Nothing
        Me.T49.StatText = Nothing
        Me.T49.TabIndex = 7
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
        Me.T48.Location = New System.Drawing.Point(75, 101)
        Me.T48.Name = "T48"
        Me.T48.ProperValue = True
        Me.T48.Required = False
        Me.T48.Size = New System.Drawing.Size(68, 21)
        Me.T48.StatBar = Nothing
        Me.T48.StatText = Nothing
        Me.T48.TabIndex = 6
        Me.T48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T48.ValidationExpression = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(7, 130)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 13)
        Me.Label11.StatBar = Nothing
        Me.Label11.StatText = Nothing
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Lo Limit"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(7, 103)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 13)
        Me.Label12.StatBar = Nothing
        Me.Label12.StatText = Nothing
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "LoLo Limit"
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
        Me.T46.Location = New System.Drawing.Point(75, 46)
        Me.T46.Name = "T46"
        Me.T46.ProperValue = True
        Me.T46.Required = False
        Me.T46.Size = New System.Drawing.Size(68, 21)
        Me.T46.StatBar = Nothing
        Me.T46.StatText = Nothing
        Me.T46.TabIndex = 3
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
        Me.T47.Location = New System.Drawing.Point(74, 73)
        Me.T47.Name = "T47"
        Me.T47.ProperValue = True
        Me.T47.Required = False
        Me.T47.Size = New System.Drawing.Size(68, 21)
        Me.T47.StatBar = Nothing
        Me.T47.StatText = Nothing
        Me.T47.TabIndex = 2
        Me.T47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T47.ValidationExpression = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(9, 76)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 13)
        Me.Label13.StatBar = Nothing
        Me.Label13.StatText = Nothing
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Hi Limit"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(9, 49)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 13)
        Me.Label14.StatBar = Nothing
        Me.Label14.StatText = Nothing
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "HiHi Limit"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.B15)
        Me.GroupBox2.Controls.Add(Me.T45)
        Me.GroupBox2.Controls.Add(Me.T44)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.T43)
        Me.GroupBox2.Controls.Add(Me.T42)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.T41)
        Me.GroupBox2.Controls.Add(Me.T40)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(213, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(199, 155)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Pressure Alarms"
        '
        'B15
        '
        Me.B15.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B15.ForeColor = System.Drawing.Color.Black
        Me.B15.Location = New System.Drawing.Point(10, 16)
        Me.B15.Name = "B15"
        Me.B15.Size = New System.Drawing.Size(76, 25)
        Me.B15.TabIndex = 19
        Me.B15.Text = "???"
        Me.B15.UseVisualStyleBackColor = True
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
        Me.T45.Location = New System.Drawing.Point(74, 181)
        Me.T45.Name = "T45"
        Me.T45.ProperValue = True
        Me.T45.Required = False
        Me.T45.Size = New System.Drawing.Size(68, 21)
        Me.T45.StatBar = Nothing
        Me.T45.StatText = Nothing
        Me.T45.TabIndex = 17
        Me.T45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T45.ValidationExpression = ""
        Me.T45.Visible = False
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
        Me.T44.Location = New System.Drawing.Point(74, 154)
        Me.T44.Name = "T44"
        Me.T44.ProperValue = True
        Me.T44.Required = False
        Me.T44.Size = New System.Drawing.Size(68, 21)
        Me.T44.StatBar = Nothing
        Me.T44.StatText = Nothing
        Me.T44.TabIndex = 16
        Me.T44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T44.ValidationExpression = ""
        Me.T44.WordWrap = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(6, 183)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.StatBar = Nothing
        Me.Label3.StatText = Nothing
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Lo DB"
        Me.Label3.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(6, 156)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.StatBar = Nothing
        Me.Label4.StatText = Nothing
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Hi DB"
        Me.Label4.Visible = False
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
        Me.T43.Location = New System.Drawing.Point(75, 128)
        Me.T43.Name = "T43"
        Me.T43.ProperValue = True
        Me.T43.Required = False
        Me.T43.Size = New System.Drawing.Size(68, 21)
        Me.T43.StatBar = Nothing
        Me.T43.StatText = Nothing
        Me.T43.TabIndex = 7
        Me.T43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T43.ValidationExpression = ""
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
        Me.T42.Location = New System.Drawing.Point(75, 101)
        Me.T42.Name = "T42"
        Me.T42.ProperValue = True
        Me.T42.Required = False
        Me.T42.Size = New System.Drawing.Size(68, 21)
        Me.T42.StatBar = Nothing
        Me.T42.StatText = Nothing
        Me.T42.TabIndex = 6
        Me.T42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T42.ValidationExpression = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(7, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.StatBar = Nothing
        Me.Label5.StatText = Nothing
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Lo Limit"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(7, 103)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.StatBar = Nothing
        Me.Label6.StatText = Nothing
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "LoLo Limit"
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
        Me.T41.Location = New System.Drawing.Point(75, 74)
        Me.T41.Name = "T41"
        Me.T41.ProperValue = True
        Me.T41.Required = False
        Me.T41.Size = New System.Drawing.Size(68, 21)
        Me.T41.StatBar = Nothing
        Me.T41.StatText = Nothing
        Me.T41.TabIndex = 3
        Me.T41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T41.ValidationExpression = ""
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
        Me.T40.Location = New System.Drawing.Point(75, 47)
        Me.T40.Name = "T40"
        Me.T40.ProperValue = True
        Me.T40.Required = False
        Me.T40.Size = New System.Drawing.Size(68, 21)
        Me.T40.StatBar = Nothing
        Me.T40.StatText = Nothing
        Me.T40.TabIndex = 2
        Me.T40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T40.ValidationExpression = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(9, 76)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.StatBar = Nothing
        Me.Label7.StatText = Nothing
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Hi Limit"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(9, 49)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.StatBar = Nothing
        Me.Label8.StatText = Nothing
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "HiHi Limit"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.B14)
        Me.GroupBox9.Controls.Add(Me.T39)
        Me.GroupBox9.Controls.Add(Me.T38)
        Me.GroupBox9.Controls.Add(Me.Label1)
        Me.GroupBox9.Controls.Add(Me.Label2)
        Me.GroupBox9.Controls.Add(Me.T37)
        Me.GroupBox9.Controls.Add(Me.T36)
        Me.GroupBox9.Controls.Add(Me.Label19)
        Me.GroupBox9.Controls.Add(Me.Label20)
        Me.GroupBox9.Controls.Add(Me.T35)
        Me.GroupBox9.Controls.Add(Me.T34)
        Me.GroupBox9.Controls.Add(Me.Label21)
        Me.GroupBox9.Controls.Add(Me.Label22)
        Me.GroupBox9.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox9.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(201, 154)
        Me.GroupBox9.TabIndex = 3
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Diff Pressure Alarms"
        '
        'B14
        '
        Me.B14.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B14.ForeColor = System.Drawing.Color.Black
        Me.B14.Location = New System.Drawing.Point(10, 16)
        Me.B14.Name = "B14"
        Me.B14.Size = New System.Drawing.Size(76, 25)
        Me.B14.TabIndex = 18
        Me.B14.Text = "???"
        Me.B14.UseVisualStyleBackColor = True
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
        Me.T39.Location = New System.Drawing.Point(74, 181)
        Me.T39.Name = "T39"
        Me.T39.ProperValue = True
        Me.T39.Required = False
        Me.T39.Size = New System.Drawing.Size(68, 21)
        Me.T39.StatBar = Nothing
        Me.T39.StatText = Nothing
        Me.T39.TabIndex = 17
        Me.T39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T39.ValidationExpression = ""
        Me.T39.Visible = False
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
        Me.T38.Location = New System.Drawing.Point(74, 154)
        Me.T38.Name = "T38"
        Me.T38.ProperValue = True
        Me.T38.Required = False
        Me.T38.Size = New System.Drawing.Size(68, 21)
        Me.T38.StatBar = Nothing
        Me.T38.StatText = Nothing
        Me.T38.TabIndex = 16
        Me.T38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T38.ValidationExpression = ""
        Me.T38.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 183)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Lo DB"
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(6, 156)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.StatBar = Nothing
        Me.Label2.StatText = Nothing
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Hi DB"
        Me.Label2.Visible = False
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
        Me.T37.Location = New System.Drawing.Point(75, 128)
        Me.T37.Name = "T37"
        Me.T37.ProperValue = True
        Me.T37.Required = False
        Me.T37.Size = New System.Drawing.Size(68, 21)
        Me.T37.StatBar = Nothing
        Me.T37.StatText = Nothing
        Me.T37.TabIndex = 7
        Me.T37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T37.ValidationExpression = ""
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
        Me.T36.Location = New System.Drawing.Point(75, 101)
        Me.T36.Name = "T36"
        Me.T36.ProperValue = True
        Me.T36.Required = False
        Me.T36.Size = New System.Drawing.Size(68, 21)
        Me.T36.StatBar = Nothing
        Me.T36.StatText = Nothing
        Me.T36.TabIndex = 6
        Me.T36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T36.ValidationExpression = ""
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(7, 130)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(51, 13)
        Me.Label19.StatBar = Nothing
        Me.Label19.StatText = Nothing
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "Lo Limit"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(7, 103)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 13)
        Me.Label20.StatBar = Nothing
        Me.Label20.StatText = Nothing
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "LoLo Limit"
        '
        'T35
        '
        Me.T35.Alpha = False
        Me.T35.BackColor = System.Drawing.Color.White
        Me.T35.BillingUse = True
        Me.T35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T35.CheckField = Nothing
        Me.T35.CheckField1 = Nothing
        Me.T35.DisableSpecialCharacter = False
        Me.T35.ErrorMessage = Nothing
        Me.T35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T35.Location = New System.Drawing.Point(75, 74)
        Me.T35.Name = "T35"
        Me.T35.ProperValue = True
        Me.T35.Required = False
        Me.T35.Size = New System.Drawing.Size(68, 21)
        Me.T35.StatBar = Nothing
        Me.T35.StatText = Nothing
        Me.T35.TabIndex = 3
        Me.T35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T35.ValidationExpression = ""
        '
        'T34
        '
        Me.T34.Alpha = False
        Me.T34.BackColor = System.Drawing.Color.White
        Me.T34.BillingUse = True
        Me.T34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T34.CheckField = Nothing
        Me.T34.CheckField1 = Nothing
        Me.T34.DisableSpecialCharacter = False
        Me.T34.ErrorMessage = Nothing
        Me.T34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T34.Location = New System.Drawing.Point(75, 47)
        Me.T34.Name = "T34"
        Me.T34.ProperValue = True
        Me.T34.Required = False
        Me.T34.Size = New System.Drawing.Size(68, 21)
        Me.T34.StatBar = Nothing
        Me.T34.StatText = Nothing
        Me.T34.TabIndex = 2
        Me.T34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T34.ValidationExpression = ""
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(9, 76)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(49, 13)
        Me.Label21.StatBar = Nothing
        Me.Label21.StatText = Nothing
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Hi Limit"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(9, 49)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 13)
        Me.Label22.StatBar = Nothing
        Me.Label22.StatText = Nothing
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "HiHi Limit"
        '
        'btnAuto
        '
        Me.btnAuto.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnAuto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAuto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAuto.ForeColor = System.Drawing.Color.Black
        Me.btnAuto.Location = New System.Drawing.Point(6, 19)
        Me.btnAuto.Name = "btnAuto"
        Me.btnAuto.Size = New System.Drawing.Size(87, 27)
        Me.btnAuto.TabIndex = 6
        Me.btnAuto.Text = "&Refresh"
        Me.btnAuto.UseVisualStyleBackColor = True
        '
        'btnApply
        '
        Me.btnApply.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnApply.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApply.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply.ForeColor = System.Drawing.Color.Black
        Me.btnApply.Location = New System.Drawing.Point(99, 20)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(105, 27)
        Me.btnApply.TabIndex = 5
        Me.btnApply.Text = "&Apply Changes"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(210, 19)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(87, 27)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        Me.btnClose.Visible = False
        '
        'Panel8
        '
        Me.Panel8.AutoScroll = True
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.btnCancel)
        Me.Panel8.Controls.Add(Me.btnOk)
        Me.Panel8.Controls.Add(Me.lblParameter)
        Me.Panel8.Controls.Add(Me.cmbValue)
        Me.Panel8.Controls.Add(Me.txtValue)
    End Sub

End Class
