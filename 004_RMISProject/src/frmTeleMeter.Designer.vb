Partial Class frmTeleMeter
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Label65
        '
        Label65.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label65.ForeColor = System.Drawing.Color.Black
        Label65.Location = New System.Drawing.Point(6, 92)
        Label65.Name = "Label65"
        Label65.Size = New System.Drawing.Size(82, 13)
        Label65.StatBar = Nothing
        Label65.StatText = Nothing
        Label65.TabIndex = 2
        Label65.Text = "Temperature"
        '
        'Label66
        '
        Label66.AutoSize = True
        Label66.BackColor = System.Drawing.Color.Transparent
        Label66.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label66.ForeColor = System.Drawing.Color.Black
        Label66.Location = New System.Drawing.Point(6, 65)
        Label66.Name = "Label66"
        Label66.Size = New System.Drawing.Size(93, 13)
        Label66.StatBar = Nothing
        Label66.StatText = Nothing
        Label66.TabIndex = 1
        Label66.Text = "Static Pressure"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox13)
        Me.TabPage3.Controls.Add(Me.G11)
        Me.TabPage3.Controls.Add(Me.G10)
        Me.TabPage3.Controls.Add(Me.G9)
        Me.TabPage3.Controls.Add(Me.G8)
        Me.TabPage3.Controls.Add(Me.G7)
        Me.TabPage3.Controls.Add(Me.G6)
        Me.TabPage3.Controls.Add(Me.Panel3)
        Me.TabPage3.Controls.Add(Me.Panel5)
        Me.TabPage3.Controls.Add(Me.Panel2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(648, 494)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Advanced"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox13.Controls.Add(Me.B12)
        Me.GroupBox13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox13.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox13.Location = New System.Drawing.Point(4, 312)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(192, 50)
        Me.GroupBox13.StatBar = Nothing
        Me.GroupBox13.StatText = Nothing
        Me.GroupBox13.TabIndex = 69
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Sensor Checksum Fail Alarm"
        '
        'B12
        '
        Me.B12.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B12.ForeColor = System.Drawing.Color.Black
        Me.B12.Location = New System.Drawing.Point(49, 19)
        Me.B12.Name = "B12"
        Me.B12.Size = New System.Drawing.Size(76, 25)
        Me.B12.TabIndex = 0
        Me.B12.Text = "???"
        Me.B12.UseVisualStyleBackColor = True
        '
        'G11
        '
        Me.G11.BackColor = System.Drawing.Color.Transparent
        Me.G11.Controls.Add(Me.B11)
        Me.G11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G11.ForeColor = System.Drawing.Color.Navy
        Me.G11.Location = New System.Drawing.Point(402, 256)
        Me.G11.Name = "G11"
        Me.G11.Size = New System.Drawing.Size(192, 50)
        Me.G11.StatBar = Nothing
        Me.G11.StatText = Nothing
        Me.G11.TabIndex = 68
        Me.G11.TabStop = False
        Me.G11.Text = "Transmitter Fail Alarm"
        '
        'B11
        '
        Me.B11.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B11.ForeColor = System.Drawing.Color.Black
        Me.B11.Location = New System.Drawing.Point(64, 19)
        Me.B11.Name = "B11"
        Me.B11.Size = New System.Drawing.Size(76, 25)
        Me.B11.TabIndex = 0
        Me.B11.Text = "???"
        Me.B11.UseVisualStyleBackColor = True
        '
        'G10
        '
        Me.G10.BackColor = System.Drawing.Color.Transparent
        Me.G10.Controls.Add(Me.B10)
        Me.G10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G10.ForeColor = System.Drawing.Color.Navy
        Me.G10.Location = New System.Drawing.Point(400, 195)
        Me.G10.Name = "G10"
        Me.G10.Size = New System.Drawing.Size(192, 50)
        Me.G10.StatBar = Nothing
        Me.G10.StatText = Nothing
        Me.G10.TabIndex = 67
        Me.G10.TabStop = False
        Me.G10.Text = "Self Check Fail Alarm"
        '
        'B10
        '
        Me.B10.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B10.ForeColor = System.Drawing.Color.Black
        Me.B10.Location = New System.Drawing.Point(66, 19)
        Me.B10.Name = "B10"
        Me.B10.Size = New System.Drawing.Size(76, 25)
        Me.B10.TabIndex = 0
        Me.B10.Text = "???"
        Me.B10.UseVisualStyleBackColor = True
        '
        'G9
        '
        Me.G9.BackColor = System.Drawing.Color.Transparent
        Me.G9.Controls.Add(Me.B9)
        Me.G9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G9.ForeColor = System.Drawing.Color.Navy
        Me.G9.Location = New System.Drawing.Point(202, 256)
        Me.G9.Name = "G9"
        Me.G9.Size = New System.Drawing.Size(192, 50)
        Me.G9.StatBar = Nothing
        Me.G9.StatText = Nothing
        Me.G9.TabIndex = 66
        Me.G9.TabStop = False
        Me.G9.Text = "FP Math Error Alarm"
        '
        'B9
        '
        Me.B9.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B9.ForeColor = System.Drawing.Color.Black
        Me.B9.Location = New System.Drawing.Point(61, 20)
        Me.B9.Name = "B9"
        Me.B9.Size = New System.Drawing.Size(76, 25)
        Me.B9.TabIndex = 0
        Me.B9.Text = "???"
        Me.B9.UseVisualStyleBackColor = True
        '
        'G8
        '
        Me.G8.BackColor = System.Drawing.Color.Transparent
        Me.G8.Controls.Add(Me.B8)
        Me.G8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G8.ForeColor = System.Drawing.Color.Navy
        Me.G8.Location = New System.Drawing.Point(4, 256)
        Me.G8.Name = "G8"
        Me.G8.Size = New System.Drawing.Size(192, 50)
        Me.G8.StatBar = Nothing
        Me.G8.StatText = Nothing
        Me.G8.TabIndex = 65
        Me.G8.TabStop = False
        Me.G8.Text = "AGA8 Calculation Error Alarm"
        '
        'B8
        '
        Me.B8.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B8.ForeColor = System.Drawing.Color.Black
        Me.B8.Location = New System.Drawing.Point(49, 20)
        Me.B8.Name = "B8"
        Me.B8.Size = New System.Drawing.Size(76, 25)
        Me.B8.TabIndex = 0
        Me.B8.Text = "???"
        Me.B8.UseVisualStyleBackColor = True
        '
        'G7
        '
        Me.G7.BackColor = System.Drawing.Color.Transparent
        Me.G7.Controls.Add(Me.B7)
        Me.G7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G7.ForeColor = System.Drawing.Color.Navy
        Me.G7.Location = New System.Drawing.Point(202, 200)
        Me.G7.Name = "G7"
        Me.G7.Size = New System.Drawing.Size(192, 50)
        Me.G7.StatBar = Nothing
        Me.G7.StatText = Nothing
        Me.G7.TabIndex = 64
        Me.G7.TabStop = False
        Me.G7.Text = "Battery Overcharge Alarm"
        '
        'B7
        '
        Me.B7.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B7.ForeColor = System.Drawing.Color.Black
        Me.B7.Location = New System.Drawing.Point(61, 20)
        Me.B7.Name = "B7"
        Me.B7.Size = New System.Drawing.Size(76, 25)
        Me.B7.TabIndex = 0
        Me.B7.Text = "???"
        Me.B7.UseVisualStyleBackColor = True
        '
        'G6
        '
        Me.G6.BackColor = System.Drawing.Color.Transparent
        Me.G6.Controls.Add(Me.B6)
        Me.G6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G6.ForeColor = System.Drawing.Color.Navy
        Me.G6.Location = New System.Drawing.Point(4, 200)
        Me.G6.Name = "G6"
        Me.G6.Size = New System.Drawing.Size(192, 50)
        Me.G6.StatBar = Nothing
        Me.G6.StatText = Nothing
        Me.G6.TabIndex = 63
        Me.G6.TabStop = False
        Me.G6.Text = "Low Battery Alarm"
        '
        'B6
        '
        Me.B6.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B6.ForeColor = System.Drawing.Color.Black
        Me.B6.Location = New System.Drawing.Point(49, 19)
        Me.B6.Name = "B6"
        Me.B6.Size = New System.Drawing.Size(76, 25)
        Me.B6.TabIndex = 0
        Me.B6.Text = "???"
        Me.B6.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.T6)
        Me.Panel3.Controls.Add(Me.L6)
        Me.Panel3.Controls.Add(Me.T5)
        Me.Panel3.Controls.Add(Me.Label68)
        Me.Panel3.Controls.Add(Me.Label75)
        Me.Panel3.Controls.Add(Me.L5)
        Me.Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.ForeColor = System.Drawing.Color.Navy
        Me.Panel3.Location = New System.Drawing.Point(4, 129)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(305, 65)
        Me.Panel3.StatBar = Nothing
        Me.Panel3.StatText = Nothing
        Me.Panel3.TabIndex = 54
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
        Me.T6.Location = New System.Drawing.Point(141, 36)
        Me.T6.Name = "T6"
        Me.T6.ProperValue = True
        Me.T6.Required = False
        Me.T6.Size = New System.Drawing.Size(81, 21)
        Me.T6.StatBar = Nothing
        Me.T6.StatText = Nothing
        Me.T6.TabIndex = 53
        Me.T6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T6.ValidationExpression = ""
        '
        'L6
        '
        Me.L6.AutoSize = True
        Me.L6.BackColor = System.Drawing.Color.Transparent
        Me.L6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L6.ForeColor = System.Drawing.Color.Black
        Me.L6.Location = New System.Drawing.Point(228, 38)
        Me.L6.Name = "L6"
        Me.L6.Size = New System.Drawing.Size(14, 13)
        Me.L6.StatBar = Nothing
        Me.L6.StatText = Nothing
        Me.L6.TabIndex = 52
        Me.L6.Text = "1"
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
        Me.T5.Location = New System.Drawing.Point(141, 7)
        Me.T5.Name = "T5"
        Me.T5.ProperValue = True
        Me.T5.Required = False
        Me.T5.Size = New System.Drawing.Size(81, 21)
        Me.T5.StatBar = Nothing
        Me.T5.StatText = Nothing
        Me.T5.TabIndex = 51
        Me.T5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T5.ValidationExpression = ""
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(3, 9)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(107, 13)
        Me.Label68.StatBar = Nothing
        Me.Label68.StatText = Nothing
        Me.Label68.TabIndex = 45
        Me.Label68.Text = "Flowrate per hour"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(3, 36)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(105, 13)
        Me.Label75.StatBar = Nothing
        Me.Label75.StatText = Nothing
        Me.Label75.TabIndex = 46
        Me.Label75.Text = "Flow rate per day"
        '
        'L5
        '
        Me.L5.AutoSize = True
        Me.L5.BackColor = System.Drawing.Color.Transparent
        Me.L5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L5.ForeColor = System.Drawing.Color.Black
        Me.L5.Location = New System.Drawing.Point(228, 9)
        Me.L5.Name = "L5"
        Me.L5.Size = New System.Drawing.Size(14, 13)
        Me.L5.StatBar = Nothing
        Me.L5.StatText = Nothing
        Me.L5.TabIndex = 49
        Me.L5.Text = "1"
        '
        'Panel5
        '
        Me.Panel5.AutoScroll = True
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.T43)
        Me.Panel5.Controls.Add(Me.L43)
        Me.Panel5.Controls.Add(Me.lbl4)
        Me.Panel5.Controls.Add(Me.T42)
        Me.Panel5.Controls.Add(Me.L42)
        Me.Panel5.Controls.Add(Me.Label78)
        Me.Panel5.Controls.Add(Me.T14)
        Me.Panel5.Controls.Add(Me.L14)
        Me.Panel5.Controls.Add(Me.Label64)
        Me.Panel5.Controls.Add(Me.T18)
        Me.Panel5.Controls.Add(Me.L18)
        Me.Panel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel5.ForeColor = System.Drawing.Color.Navy
        Me.Panel5.Location = New System.Drawing.Point(315, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(304, 121)
        Me.Panel5.StatBar = Nothing
        Me.Panel5.StatText = Nothing
        Me.Panel5.TabIndex = 53
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 92)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 13)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 68
        Me.Label1.Text = "Compressibility(Flowing)"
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
        Me.T43.Location = New System.Drawing.Point(152, 89)
        Me.T43.Name = "T43"
        Me.T43.ProperValue = True
        Me.T43.Required = False
        Me.T43.Size = New System.Drawing.Size(79, 21)
        Me.T43.StatBar = Nothing
        Me.T43.StatText = Nothing
        Me.T43.TabIndex = 66
        Me.T43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T43.ValidationExpression = ""
        '
        'L43
        '
        Me.L43.AutoSize = True
        Me.L43.BackColor = System.Drawing.Color.Transparent
        Me.L43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L43.ForeColor = System.Drawing.Color.Black
        Me.L43.Location = New System.Drawing.Point(237, 91)
        Me.L43.Name = "L43"
        Me.L43.Size = New System.Drawing.Size(14, 13)
        Me.L43.StatBar = Nothing
        Me.L43.StatText = Nothing
        Me.L43.TabIndex = 67
        Me.L43.Text = "1"
        '
        'lbl4
        '
        Me.lbl4.AutoSize = True
        Me.lbl4.BackColor = System.Drawing.Color.Transparent
        Me.lbl4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4.ForeColor = System.Drawing.Color.Black
        Me.lbl4.Location = New System.Drawing.Point(3, 62)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(131, 13)
        Me.lbl4.StatBar = Nothing
        Me.lbl4.StatText = Nothing
        Me.lbl4.TabIndex = 63
        Me.lbl4.Text = "Compressibility(Base)"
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
        Me.T42.Location = New System.Drawing.Point(150, 62)
        Me.T42.Name = "T42"
        Me.T42.ProperValue = True
        Me.T42.Required = False
        Me.T42.Size = New System.Drawing.Size(79, 21)
        Me.T42.StatBar = Nothing
        Me.T42.StatText = Nothing
        Me.T42.TabIndex = 64
        Me.T42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T42.ValidationExpression = ""
        '
        'L42
        '
        Me.L42.AutoSize = True
        Me.L42.BackColor = System.Drawing.Color.Transparent
        Me.L42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L42.ForeColor = System.Drawing.Color.Black
        Me.L42.Location = New System.Drawing.Point(237, 64)
        Me.L42.Name = "L42"
        Me.L42.Size = New System.Drawing.Size(14, 13)
        Me.L42.StatBar = Nothing
        Me.L42.StatText = Nothing
        Me.L42.TabIndex = 65
        Me.L42.Text = "1"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(3, 36)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(85, 13)
        Me.Label78.StatBar = Nothing
        Me.Label78.StatText = Nothing
        Me.Label78.TabIndex = 60
        Me.Label78.Text = "Heating Value"
        '
        'T14
        '
        Me.T14.Alpha = False
        Me.T14.BackColor = System.Drawing.Color.White
        Me.T14.BillingUse = True
        Me.T14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T14.CheckField = Nothing
        Me.T14.CheckField1 = Nothing
        Me.T14.DisableSpecialCharacter = False
        Me.T14.ErrorMessage = Nothing
        Me.T14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T14.Location = New System.Drawing.Point(150, 34)
        Me.T14.Name = "T14"
        Me.T14.ProperValue = True
        Me.T14.Required = False
        Me.T14.Size = New System.Drawing.Size(79, 21)
        Me.T14.StatBar = Nothing
        Me.T14.StatText = Nothing
        Me.T14.TabIndex = 61
        Me.T14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T14.ValidationExpression = ""
        '
        'L14
        '
        Me.L14.AutoSize = True
        Me.L14.BackColor = System.Drawing.Color.Transparent
        Me.L14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L14.ForeColor = System.Drawing.Color.Black
        Me.L14.Location = New System.Drawing.Point(237, 36)
        Me.L14.Name = "L14"
        Me.L14.Size = New System.Drawing.Size(14, 13)
        Me.L14.StatBar = Nothing
        Me.L14.StatText = Nothing
        Me.L14.TabIndex = 62
        Me.L14.Text = "1"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(3, 8)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(132, 13)
        Me.Label64.StatBar = Nothing
        Me.Label64.StatText = Nothing
        Me.Label64.TabIndex = 57
        Me.Label64.Text = "Atmospheric Pressure"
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
        Me.T18.Location = New System.Drawing.Point(150, 6)
        Me.T18.Name = "T18"
        Me.T18.ProperValue = True
        Me.T18.Required = False
        Me.T18.Size = New System.Drawing.Size(79, 21)
        Me.T18.StatBar = Nothing
        Me.T18.StatText = Nothing
        Me.T18.TabIndex = 58
        Me.T18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T18.ValidationExpression = ""
        '
        'L18
        '
        Me.L18.AutoSize = True
        Me.L18.BackColor = System.Drawing.Color.Transparent
        Me.L18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L18.ForeColor = System.Drawing.Color.Black
        Me.L18.Location = New System.Drawing.Point(237, 8)
        Me.L18.Name = "L18"
        Me.L18.Size = New System.Drawing.Size(14, 13)
        Me.L18.StatBar = Nothing
        Me.L18.StatText = Nothing
        Me.L18.TabIndex = 59
        Me.L18.Text = "1"
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.T41)
        Me.Panel2.Controls.Add(Me.Label63)
        Me.Panel2.Controls.Add(Me.L13)
        Me.Panel2.Controls.Add(Me.Label60)
        Me.Panel2.Controls.Add(Me.T13)
        Me.Panel2.Controls.Add(Me.T16)
        Me.Panel2.Controls.Add(Me.lblViscosity)
        Me.Panel2.Controls.Add(Me.T17)
        Me.Panel2.Controls.Add(Me.L17)
        Me.Panel2.Controls.Add(Me.L16)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.ForeColor = System.Drawing.Color.Navy
        Me.Panel2.Location = New System.Drawing.Point(4, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(305, 121)
        Me.Panel2.StatBar = Nothing
        Me.Panel2.StatText = Nothing
        Me.Panel2.TabIndex = 49
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.StatBar = Nothing
        Me.Label2.StatText = Nothing
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "FPV"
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
        Me.T41.Location = New System.Drawing.Point(141, 90)
        Me.T41.Name = "T41"
        Me.T41.ProperValue = True
        Me.T41.Required = False
        Me.T41.Size = New System.Drawing.Size(79, 21)
        Me.T41.StatBar = Nothing
        Me.T41.StatText = Nothing
        Me.T41.TabIndex = 48
        Me.T41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T41.ValidationExpression = ""
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(3, 10)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(87, 13)
        Me.Label63.StatBar = Nothing
        Me.Label63.StatText = Nothing
        Me.Label63.TabIndex = 39
        Me.Label63.Text = "Base Pressure"
        '
        'L13
        '
        Me.L13.AutoSize = True
        Me.L13.BackColor = System.Drawing.Color.Transparent
        Me.L13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L13.ForeColor = System.Drawing.Color.Black
        Me.L13.Location = New System.Drawing.Point(226, 65)
        Me.L13.Name = "L13"
        Me.L13.Size = New System.Drawing.Size(14, 13)
        Me.L13.StatBar = Nothing
        Me.L13.StatText = Nothing
        Me.L13.TabIndex = 47
        Me.L13.Text = "1"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(3, 37)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(112, 13)
        Me.Label60.StatBar = Nothing
        Me.Label60.StatText = Nothing
        Me.Label60.TabIndex = 40
        Me.Label60.Text = "Base Temperature"
        '
        'T13
        '
        Me.T13.Alpha = False
        Me.T13.BackColor = System.Drawing.Color.White
        Me.T13.BillingUse = True
        Me.T13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T13.CheckField = Nothing
        Me.T13.CheckField1 = Nothing
        Me.T13.DisableSpecialCharacter = False
        Me.T13.ErrorMessage = Nothing
        Me.T13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T13.Location = New System.Drawing.Point(141, 63)
        Me.T13.Name = "T13"
        Me.T13.ProperValue = True
        Me.T13.Required = False
        Me.T13.Size = New System.Drawing.Size(79, 21)
        Me.T13.StatBar = Nothing
        Me.T13.StatText = Nothing
        Me.T13.TabIndex = 46
        Me.T13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T13.ValidationExpression = ""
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
        Me.T16.Location = New System.Drawing.Point(141, 8)
        Me.T16.Name = "T16"
        Me.T16.ProperValue = True
        Me.T16.Required = False
        Me.T16.Size = New System.Drawing.Size(79, 21)
        Me.T16.StatBar = Nothing
        Me.T16.StatText = Nothing
        Me.T16.TabIndex = 41
        Me.T16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T16.ValidationExpression = ""
        '
        'lblViscosity
        '
        Me.lblViscosity.AutoSize = True
        Me.lblViscosity.BackColor = System.Drawing.Color.Transparent
        Me.lblViscosity.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblViscosity.ForeColor = System.Drawing.Color.Black
        Me.lblViscosity.Location = New System.Drawing.Point(3, 63)
        Me.lblViscosity.Name = "lblViscosity"
        Me.lblViscosity.Size = New System.Drawing.Size(57, 13)
        Me.lblViscosity.StatBar = Nothing
        Me.lblViscosity.StatText = Nothing
        Me.lblViscosity.TabIndex = 45
        Me.lblViscosity.Text = "Viscosity"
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
        Me.T17.Location = New System.Drawing.Point(141, 35)
        Me.T17.Name = "T17"
        Me.T17.ProperValue = True
        Me.T17.Required = False
        Me.T17.Size = New System.Drawing.Size(79, 21)
        Me.T17.StatBar = Nothing
        Me.T17.StatText = Nothing
        Me.T17.TabIndex = 42
        Me.T17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T17.ValidationExpression = ""
        '
        'L17
        '
        Me.L17.AutoSize = True
        Me.L17.BackColor = System.Drawing.Color.Transparent
        Me.L17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L17.ForeColor = System.Drawing.Color.Black
        Me.L17.Location = New System.Drawing.Point(226, 37)
        Me.L17.Name = "L17"
        Me.L17.Size = New System.Drawing.Size(14, 13)
        Me.L17.StatBar = Nothing
        Me.L17.StatText = Nothing
        Me.L17.TabIndex = 44
        Me.L17.Text = "1"
        '
        'L16
        '
        Me.L16.AutoSize = True
        Me.L16.BackColor = System.Drawing.Color.Transparent
        Me.L16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L16.ForeColor = System.Drawing.Color.Black
        Me.L16.Location = New System.Drawing.Point(228, 10)
        Me.L16.Name = "L16"
        Me.L16.Size = New System.Drawing.Size(14, 13)
        Me.L16.StatBar = Nothing
        Me.L16.StatText = Nothing
        Me.L16.TabIndex = 43
        Me.L16.Text = "1"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox11)
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        Me.TabPage4.Controls.Add(Me.G5)
        Me.TabPage4.Controls.Add(Me.G4)
        Me.TabPage4.Controls.Add(Me.G3)
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(648, 494)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Fluid Propeties"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox11.Controls.Add(Me.B15)
        Me.GroupBox11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox11.Location = New System.Drawing.Point(365, 227)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(138, 50)
        Me.GroupBox11.StatBar = Nothing
        Me.GroupBox11.StatText = Nothing
        Me.GroupBox11.TabIndex = 68
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "AGA8 Gross Method"
        '
        'B15
        '
        Me.B15.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B15.ForeColor = System.Drawing.Color.Black
        Me.B15.Location = New System.Drawing.Point(31, 19)
        Me.B15.Name = "B15"
        Me.B15.Size = New System.Drawing.Size(76, 25)
        Me.B15.TabIndex = 1
        Me.B15.Text = "???"
        Me.B15.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.B14)
        Me.GroupBox8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox8.Location = New System.Drawing.Point(365, 171)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(138, 50)
        Me.GroupBox8.StatBar = Nothing
        Me.GroupBox8.StatText = Nothing
        Me.GroupBox8.TabIndex = 67
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "AGA8 Method"
        '
        'B14
        '
        Me.B14.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B14.ForeColor = System.Drawing.Color.Black
        Me.B14.Location = New System.Drawing.Point(31, 20)
        Me.B14.Name = "B14"
        Me.B14.Size = New System.Drawing.Size(76, 25)
        Me.B14.TabIndex = 2
        Me.B14.Text = "???"
        Me.B14.UseVisualStyleBackColor = True
        '
        'G5
        '
        Me.G5.BackColor = System.Drawing.Color.Transparent
        Me.G5.Controls.Add(Me.B5)

    End Sub
End Class
