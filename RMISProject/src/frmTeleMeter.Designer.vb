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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.T34 = New CommonControls.Textbox()
        Me.Label40 = New CommonControls.Label()
        Me.T33 = New CommonControls.Textbox()
        Me.Label39 = New CommonControls.Label()
        Me.T32 = New CommonControls.Textbox()
        Me.Label38 = New CommonControls.Label()
        Me.T31 = New CommonControls.Textbox()
        Me.Label37 = New CommonControls.Label()
        Me.T30 = New CommonControls.Textbox()
        Me.Label36 = New CommonControls.Label()
        Me.T24 = New CommonControls.Textbox()
        Me.Label35 = New CommonControls.Label()
        Me.T23 = New CommonControls.Textbox()
        Me.Label34 = New CommonControls.Label()
        Me.T22 = New CommonControls.Textbox()
        Me.Label33 = New CommonControls.Label()
        Me.T21 = New CommonControls.Textbox()
        Me.Label32 = New CommonControls.Label()
        Me.T20 = New CommonControls.Textbox()
        Me.Label31 = New CommonControls.Label()
        Me.T12 = New CommonControls.Textbox()
        Me.G5 = New CommonControls.GroupBox()
        Me.B5 = New CommonControls.Button()
        Me.G4 = New CommonControls.GroupBox()
        Me.B4 = New CommonControls.Button()
        Me.G3 = New CommonControls.GroupBox()
        Me.B3 = New CommonControls.Button()
        Me.GroupBox5 = New CommonControls.GroupBox()
        Me.T19 = New CommonControls.Textbox()
        Me.Label61 = New CommonControls.Label()
        Me.L84 = New CommonControls.Label()
        Me.L85 = New CommonControls.Label()
        Me.T85 = New CommonControls.Textbox()
        Me.T84 = New CommonControls.Textbox()
        Me.lbl2 = New CommonControls.Label()
        Me.lbl1 = New CommonControls.Label()
        Me.T41 = New CommonControls.Textbox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New CommonControls.Label()
        Me.Panel3 = New CommonControls.Panel()
        Me.Label68 = New CommonControls.Label()
        Me.Label75 = New CommonControls.Label()
        Me.L5 = New CommonControls.Label()
        Me.L2 = New CommonControls.Label()
        Me.T1 = New CommonControls.Textbox()
        Me.T2 = New CommonControls.Textbox()
        Me.T6 = New CommonControls.Textbox()
        Me.L6 = New CommonControls.Label()
        Me.T5 = New CommonControls.Textbox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New CommonControls.Label()
        Me.Label4 = New CommonControls.Label()
        Me.T78 = New CommonControls.Textbox()
        Me.Label19 = New CommonControls.Label()
        Me.Label20 = New CommonControls.Label()
        Me.Label21 = New CommonControls.Label()
        Me.Label22 = New CommonControls.Label()
        Me.T83 = New CommonControls.Textbox()
        Me.T82 = New CommonControls.Textbox()
        Me.T81 = New CommonControls.Textbox()
        Me.T80 = New CommonControls.Textbox()
        Me.T79 = New CommonControls.Textbox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.T48 = New CommonControls.Textbox()
        Me.Label5 = New CommonControls.Label()
        Me.Label6 = New CommonControls.Label()
        Me.Label7 = New CommonControls.Label()
        Me.Label8 = New CommonControls.Label()
        Me.Label9 = New CommonControls.Label()
        Me.Label10 = New CommonControls.Label()
        Me.T53 = New CommonControls.Textbox()
        Me.T52 = New CommonControls.Textbox()
        Me.T51 = New CommonControls.Textbox()
        Me.T50 = New CommonControls.Textbox()
        Me.T49 = New CommonControls.Textbox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.T54 = New CommonControls.Textbox()
        Me.T57 = New CommonControls.Textbox()
        Me.T59 = New CommonControls.Textbox()
        Me.T58 = New CommonControls.Textbox()
        Me.T55 = New CommonControls.Textbox()
        Me.Label11 = New CommonControls.Label()
        Me.Label12 = New CommonControls.Label()
        Me.T56 = New CommonControls.Textbox()
        Me.Label13 = New CommonControls.Label()
        Me.Label14 = New CommonControls.Label()
        Me.Label15 = New CommonControls.Label()
        Me.Label16 = New CommonControls.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.T60 = New CommonControls.Textbox()
        Me.T63 = New CommonControls.Textbox()
        Me.T65 = New CommonControls.Textbox()
        Me.T64 = New CommonControls.Textbox()
        Me.T61 = New CommonControls.Textbox()
        Me.Label17 = New CommonControls.Label()
        Me.Label18 = New CommonControls.Label()
        Me.T62 = New CommonControls.Textbox()
        Me.Label23 = New CommonControls.Label()
        Me.Label24 = New CommonControls.Label()
        Me.Label25 = New CommonControls.Label()
        Me.Label26 = New CommonControls.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.T72 = New CommonControls.Textbox()
        Me.T75 = New CommonControls.Textbox()
        Me.T73 = New CommonControls.Textbox()
        Me.Label55 = New CommonControls.Label()
        Me.Label62 = New CommonControls.Label()
        Me.T74 = New CommonControls.Textbox()
        Me.Label67 = New CommonControls.Label()
        Me.Label69 = New CommonControls.Label()
        Me.Label70 = New CommonControls.Label()
        Me.Label71 = New CommonControls.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.T66 = New CommonControls.Textbox()
        Me.T69 = New CommonControls.Textbox()
        Me.T71 = New CommonControls.Textbox()
        Me.T70 = New CommonControls.Textbox()
        Me.T67 = New CommonControls.Textbox()
        Me.Label27 = New CommonControls.Label()
        Me.Label28 = New CommonControls.Label()
        Me.T68 = New CommonControls.Textbox()
        Me.Label29 = New CommonControls.Label()
        Me.Label30 = New CommonControls.Label()
        Me.Label53 = New CommonControls.Label()
        Me.Label54 = New CommonControls.Label()
        Me.T77 = New CommonControls.Textbox()
        Me.T76 = New CommonControls.Textbox()
        Me.G11 = New CommonControls.GroupBox()
        Me.B11 = New CommonControls.Button()
        Me.G10 = New CommonControls.GroupBox()
        Me.B10 = New CommonControls.Button()
        Me.G9 = New CommonControls.GroupBox()
        Me.B9 = New CommonControls.Button()
        Me.G8 = New CommonControls.GroupBox()
        Me.B8 = New CommonControls.Button()
        Me.G7 = New CommonControls.GroupBox()
        Me.B7 = New CommonControls.Button()
        Me.G6 = New CommonControls.GroupBox()
        Me.B6 = New CommonControls.Button()
        Me.Panel8 = New CommonControls.Panel()
        Me.btnCancel = New CommonControls.Button()
        Me.btnOk = New CommonControls.Button()
        Me.lblParameter = New CommonControls.Label()
        Me.cmbValue = New CommonControls.ComboBox()
        Me.txtValue = New CommonControls.Textbox()
        Me.Prg1 = New System.Windows.Forms.ProgressBar()
        Me.GroupBox12 = New CommonControls.GroupBox()
        Me.GroupBox11 = New CommonControls.GroupBox()
        Me.GroupBox8 = New CommonControls.GroupBox()
        Me.B13 = New CommonControls.Button()
        Me.B15 = New CommonControls.Button()
        Me.B14 = New CommonControls.Button()
        Me.GroupBox13 = New CommonControls.GroupBox()
        Me.B12 = New CommonControls.Button()
        Me.L88 = New CommonControls.Label()
        Me.L87 = New CommonControls.Label()
        Me.Label80 = New CommonControls.Label()
        Me.T88 = New CommonControls.Textbox()
        Me.T87 = New CommonControls.Textbox()
        Me.Label79 = New CommonControls.Label()
        Me.GroupBox6 = New CommonControls.GroupBox()
        Me.btnClose = New CommonControls.Button()
        Me.btnApply = New CommonControls.Button()
        Me.btnAuto = New CommonControls.Button()
        Me.Panel1 = New CommonControls.Panel()
        Me.TabControlEX1 = New CommonControls.TabControlEX()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.G2 = New CommonControls.GroupBox()
        Me.B2 = New CommonControls.Button()
        Me.G1 = New CommonControls.GroupBox()
        Me.B1 = New CommonControls.Button()
        Me.GroupBox10 = New CommonControls.GroupBox()
        Me.T3 = New CommonControls.Textbox()
        Me.L4 = New CommonControls.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.lblDP = New CommonControls.Label()
        Me.T4 = New CommonControls.Textbox()
        Me.Label59 = New CommonControls.Label()
        Me.Label58 = New CommonControls.Label()
        Me.Label65 = New CommonControls.Label()
        Me.Label66 = New CommonControls.Label()
        Me.GroupBox18 = New CommonControls.GroupBox()
        Me.L86 = New CommonControls.Label()
        Me.L46 = New CommonControls.Label()
        Me.T46 = New CommonControls.Textbox()
        Me.T86 = New CommonControls.Textbox()
        Me.Label56 = New CommonControls.Label()
        Me.Label57 = New CommonControls.Label()
        Me.Panel2 = New CommonControls.Panel()
        Me.Label63 = New CommonControls.Label()
        Me.L13 = New CommonControls.Label()
        Me.Label60 = New CommonControls.Label()
        Me.T13 = New CommonControls.Textbox()
        Me.T16 = New CommonControls.Textbox()
        Me.lblViscosity = New CommonControls.Label()
        Me.T17 = New CommonControls.Textbox()
        Me.L17 = New CommonControls.Label()
        Me.L16 = New CommonControls.Label()
        Me.Panel5 = New CommonControls.Panel()
        Me.Label1 = New CommonControls.Label()
        Me.T43 = New CommonControls.Textbox()
        Me.L43 = New CommonControls.Label()
        Me.lbl4 = New CommonControls.Label()
        Me.T42 = New CommonControls.Textbox()
        Me.L42 = New CommonControls.Label()
        Me.Label78 = New CommonControls.Label()
        Me.T14 = New CommonControls.Textbox()
        Me.L14 = New CommonControls.Label()
        Me.Label64 = New CommonControls.Label()
        Me.T18 = New CommonControls.Textbox()
        Me.L18 = New CommonControls.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label42 = New CommonControls.Label()
        Me.T40 = New CommonControls.Textbox()
        Me.Label43 = New CommonControls.Label()
        Me.T39 = New CommonControls.Textbox()
        Me.Label44 = New CommonControls.Label()
        Me.T29 = New CommonControls.Textbox()
        Me.Label45 = New CommonControls.Label()
        Me.T28 = New CommonControls.Textbox()
        Me.Label46 = New CommonControls.Label()
        Me.T27 = New CommonControls.Textbox()
        Me.Label47 = New CommonControls.Label()
        Me.T26 = New CommonControls.Textbox()
        Me.Label48 = New CommonControls.Label()
        Me.T25 = New CommonControls.Textbox()
        Me.Label49 = New CommonControls.Label()
        Me.T38 = New CommonControls.Textbox()
        Me.Label50 = New CommonControls.Label()
        Me.T37 = New CommonControls.Textbox()
        Me.Label51 = New CommonControls.Label()
        Me.T36 = New CommonControls.Textbox()
        Me.Label52 = New CommonControls.Label()
        Me.T35 = New CommonControls.Textbox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label41 = New CommonControls.Label()
        Me.SuspendLayout()
        Me.lbl1.Location = New System.Drawing.Point(6, 18)
        Me.T1.Location = New System.Drawing.Point(142, 18)
        Me.lbl2.Location = New System.Drawing.Point(6, 45)
        Me.T2.Location = New System.Drawing.Point(142, 45)
        Me.L2.Location = New System.Drawing.Point(248, 45)
        Me.Label61.Location = New System.Drawing.Point(6, 72)
        Me.T19.Location = New System.Drawing.Point(142, 72)
        Me.Label79.Location = New System.Drawing.Point(6, 99)
        Me.T87.Location = New System.Drawing.Point(142, 99)
        Me.L87.Location = New System.Drawing.Point(248, 99)
        Me.Label80.Location = New System.Drawing.Point(6, 126)
        Me.T88.Location = New System.Drawing.Point(142, 126)
        Me.L88.Location = New System.Drawing.Point(248, 126)
        Me.T84.Location = New System.Drawing.Point(26, 153)
        Me.L84.Location = New System.Drawing.Point(132, 153)
        Me.T85.Location = New System.Drawing.Point(26, 180)
        Me.L85.Location = New System.Drawing.Point(132, 180)
        Me.GroupBox5.Controls.Add(Me.lbl1)
        Me.GroupBox5.Controls.Add(Me.T1)
        Me.GroupBox5.Controls.Add(Me.lbl2)
        Me.GroupBox5.Controls.Add(Me.T2)
        Me.GroupBox5.Controls.Add(Me.L2)
        Me.GroupBox5.Controls.Add(Me.Label61)
        Me.GroupBox5.Controls.Add(Me.T19)
        Me.GroupBox5.Controls.Add(Me.Label79)
        Me.GroupBox5.Controls.Add(Me.T87)
        Me.GroupBox5.Controls.Add(Me.L87)
        Me.GroupBox5.Controls.Add(Me.Label80)
        Me.GroupBox5.Controls.Add(Me.T88)
        Me.GroupBox5.Controls.Add(Me.L88)
        Me.GroupBox5.Controls.Add(Me.T84)
        Me.GroupBox5.Controls.Add(Me.L84)
        Me.GroupBox5.Controls.Add(Me.T85)
        Me.GroupBox5.Controls.Add(Me.L85)
        Me.B1.Location = New System.Drawing.Point(6, 18)
        Me.G1.Controls.Add(Me.B1)
        Me.B2.Location = New System.Drawing.Point(6, 18)
        Me.G2.Controls.Add(Me.B2)
        Me.B13.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox12.Controls.Add(Me.B13)
        Me.lblDP.Location = New System.Drawing.Point(6, 18)
        Me.T3.Location = New System.Drawing.Point(142, 18)
        Me.Label58.Location = New System.Drawing.Point(6, 45)
        Me.T4.Location = New System.Drawing.Point(142, 45)
        Me.L4.Location = New System.Drawing.Point(248, 45)
        Me.Label59.Location = New System.Drawing.Point(6, 72)
        Me.Label65.Location = New System.Drawing.Point(6, 98)
        Me.Label66.Location = New System.Drawing.Point(6, 124)
        Me.GroupBox10.Controls.Add(Me.lblDP)
        Me.GroupBox10.Controls.Add(Me.T3)
        Me.GroupBox10.Controls.Add(Me.Label58)
        Me.GroupBox10.Controls.Add(Me.T4)
        Me.GroupBox10.Controls.Add(Me.L4)
        Me.GroupBox10.Controls.Add(Me.Label59)
        Me.GroupBox10.Controls.Add(Me.Label65)
        Me.GroupBox10.Controls.Add(Me.Label66)
        Me.Label56.Location = New System.Drawing.Point(6, 18)
        Me.T46.Location = New System.Drawing.Point(142, 18)
        Me.L46.Location = New System.Drawing.Point(248, 18)
        Me.Label57.Location = New System.Drawing.Point(6, 45)
        Me.T86.Location = New System.Drawing.Point(142, 45)
        Me.L86.Location = New System.Drawing.Point(248, 45)
        Me.GroupBox18.Controls.Add(Me.Label56)
        Me.GroupBox18.Controls.Add(Me.T46)
        Me.GroupBox18.Controls.Add(Me.L46)
        Me.GroupBox18.Controls.Add(Me.Label57)
        Me.GroupBox18.Controls.Add(Me.T86)
        Me.GroupBox18.Controls.Add(Me.L86)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.RowCount = 11
        Me.TableLayoutPanel1.Controls.Add(Me.Label31, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.T12, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label32, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.T20, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label33, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.T21, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label34, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.T22, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label35, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.T23, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label36, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.T24, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label37, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.T30, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label38, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.T31, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label39, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.T32, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label40, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.T33, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label41, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.T34, 1, 10)
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.RowCount = 11
        Me.TableLayoutPanel2.Controls.Add(Me.Label42, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.T40, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label43, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.T39, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label44, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.T29, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label45, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.T28, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label46, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.T27, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label47, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.T26, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label48, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.T25, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label49, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.T38, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label50, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.T37, 1, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label51, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.T36, 1, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label52, 0, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.T35, 1, 10)
        Me.TableLayoutPanel2.AutoSize = True
        Me.B3.Location = New System.Drawing.Point(6, 18)
        Me.G3.Controls.Add(Me.B3)
        Me.B4.Location = New System.Drawing.Point(6, 18)
        Me.G4.Controls.Add(Me.B4)
        Me.btnAuto.Location = New System.Drawing.Point(6, 18)
        Me.btnApply.Location = New System.Drawing.Point(122, 18)
        Me.btnClose.Location = New System.Drawing.Point(238, 18)
        Me.Prg1.Location = New System.Drawing.Point(354, 18)
        Me.GroupBox6.Controls.Add(Me.btnAuto)
        Me.GroupBox6.Controls.Add(Me.btnApply)
        Me.GroupBox6.Controls.Add(Me.btnClose)
        Me.GroupBox6.Controls.Add(Me.Prg1)
        Me.lblParameter.Location = New System.Drawing.Point(6, 6)
        Me.txtValue.Location = New System.Drawing.Point(6, 32)
        Me.cmbValue.Location = New System.Drawing.Point(6, 59)
        Me.btnOk.Location = New System.Drawing.Point(6, 86)
        Me.btnCancel.Location = New System.Drawing.Point(122, 86)
        Me.Panel8.Controls.Add(Me.lblParameter)
        Me.Panel8.Controls.Add(Me.txtValue)
        Me.Panel8.Controls.Add(Me.cmbValue)
        Me.Panel8.Controls.Add(Me.btnOk)
        Me.Panel8.Controls.Add(Me.btnCancel)
        Me.T34.Name = "T34"
        Me.T34.Size = New System.Drawing.Size(100, 21)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(130, 20)
        Me.Label40.Text = "n-Pentane"
        Me.T33.Name = "T33"
        Me.T33.Size = New System.Drawing.Size(100, 21)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(130, 20)
        Me.Label39.Text = "i-Pentane"
        Me.T32.Name = "T32"
        Me.T32.Size = New System.Drawing.Size(100, 21)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(130, 20)
        Me.Label38.Text = "n-Butane"
        Me.T31.Name = "T31"
        Me.T31.Size = New System.Drawing.Size(100, 21)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(130, 20)
        Me.Label37.Text = "i-Butane"
        Me.T30.Name = "T30"
        Me.T30.Size = New System.Drawing.Size(100, 21)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(130, 20)
        Me.Label36.Text = "Propane"
        Me.T24.Name = "T24"
        Me.T24.Size = New System.Drawing.Size(100, 21)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(130, 20)
        Me.Label35.Text = "Ethane"
        Me.T23.Name = "T23"
        Me.T23.Size = New System.Drawing.Size(100, 21)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(130, 20)
        Me.Label34.Text = "Carbon Dioxide"
        Me.G5.Name = "G5"
        Me.G5.Text = "Stacked DP"
        Me.B5.Name = "B5"
        Me.B5.Size = New System.Drawing.Size(110, 25)
        Me.B5.Text = "???"
        Me.G4.Name = "G4"
        Me.G4.Size = New System.Drawing.Size(122, 49)
        Me.G4.Text = "Pipe Material"
        Me.B4.Name = "B4"
        Me.B4.Size = New System.Drawing.Size(110, 25)
        Me.B4.Text = "???"
        Me.G3.Name = "G3"
        Me.G3.Size = New System.Drawing.Size(122, 49)
        Me.G3.Text = "Orifice Material"
        Me.B3.Name = "B3"
        Me.B3.Size = New System.Drawing.Size(110, 25)
        Me.B3.Text = "???"
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(324, 207)
        Me.GroupBox5.Text = "Meter Run"
        Me.T19.Name = "T19"
        Me.T19.Size = New System.Drawing.Size(100, 21)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(130, 20)
        Me.Label61.Text = "Parameter 19"
        Me.L84.Name = "L84"
        Me.L84.Size = New System.Drawing.Size(70, 20)
        Me.L84.Text = ""
        Me.L85.Name = "L85"
        Me.L85.Size = New System.Drawing.Size(70, 20)
        Me.L85.Text = ""
        Me.T85.Name = "T85"
        Me.T85.Size = New System.Drawing.Size(100, 21)
        Me.T84.Name = "T84"
        Me.T84.Size = New System.Drawing.Size(100, 21)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(130, 20)
        Me.lbl2.Text = "Orifice Diameter"
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(130, 20)
        Me.lbl1.Text = "Pipe Diameter"
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(70, 20)
        Me.L2.Text = ""
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(100, 21)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(100, 21)
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(300, 15)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(122, 49)
        Me.GroupBox12.Text = "Power Mode"
        Me.B13.Name = "B13"
        Me.B13.Size = New System.Drawing.Size(110, 25)
        Me.B13.Text = "???"
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(660, 49)
        Me.GroupBox6.Text = ""
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(110, 25)
        Me.btnClose.Text = "&Close"
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(110, 25)
        Me.btnApply.Text = "&Apply Changes"
        Me.btnAuto.Name = "btnAuto"
        Me.btnAuto.Size = New System.Drawing.Size(110, 25)
        Me.btnAuto.Text = "&Refresh"
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(668, 560)
        Me.TabControlEX1.Name = "TabControlEX1"
        Me.TabControlEX1.Size = New System.Drawing.Size(656, 520)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(648, 494)
        Me.TabPage1.Text = "General"
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(648, 494)
        Me.TabPage2.Text = "Inputs"
        Me.G2.Name = "G2"
        Me.G2.Size = New System.Drawing.Size(122, 49)
        Me.G2.Text = "Tap Type"
        Me.B2.Name = "B2"
        Me.B2.Size = New System.Drawing.Size(110, 25)
        Me.B2.Text = "???"
        Me.G1.Name = "G1"
        Me.G1.Size = New System.Drawing.Size(122, 49)
        Me.G1.Text = "Tap Location"
        Me.B1.Name = "B1"
        Me.B1.Size = New System.Drawing.Size(110, 25)
        Me.B1.Text = "???"
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(324, 150)
        Me.GroupBox10.Text = "Diff Pressure Flow"
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(100, 21)
        Me.L4.Name = "L4"
        Me.L4.Size = New System.Drawing.Size(70, 20)
        Me.L4.Text = ""
        Me.Panel7.Name = "Panel7"
        Me.lblDP.Name = "lblDP"
        Me.lblDP.Size = New System.Drawing.Size(130, 20)
        Me.lblDP.Text = "Diff Pressure"
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(100, 21)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(130, 20)
        Me.Label59.Text = ""
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(130, 20)
        Me.Label58.Text = "Parameter 4"
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(130, 20)
        Me.Label65.Text = ""
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(130, 20)
        Me.Label66.Text = ""
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(324, 72)
        Me.GroupBox18.Text = "UnCorr. Volume"
        Me.L86.Name = "L86"
        Me.L86.Size = New System.Drawing.Size(70, 20)
        Me.L86.Text = ""
        Me.L46.Name = "L46"
        Me.L46.Size = New System.Drawing.Size(70, 20)
        Me.L46.Text = ""
        Me.T46.Name = "T46"
        Me.T46.Size = New System.Drawing.Size(100, 21)
        Me.T86.Name = "T86"
        Me.T86.Size = New System.Drawing.Size(100, 21)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(130, 20)
        Me.Label56.Text = "Parameter 46"
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(130, 20)
        Me.Label57.Text = "Parameter 86"
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(130, 20)
        Me.Label42.Text = "Argon"
        Me.T40.Name = "T40"
        Me.T40.Size = New System.Drawing.Size(100, 21)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(130, 20)
        Me.Label43.Text = "Helium"
        Me.T39.Name = "T39"
        Me.T39.Size = New System.Drawing.Size(100, 21)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(130, 20)
        Me.Label44.Text = "Oxygen"
        Me.T29.Name = "T29"
        Me.T29.Size = New System.Drawing.Size(100, 21)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(130, 20)
        Me.Label45.Text = "CO"
        Me.T28.Name = "T28"
        Me.T28.Size = New System.Drawing.Size(100, 21)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(130, 20)
        Me.Label46.Text = "Hydrogen"
        Me.T27.Name = "T27"
        Me.T27.Size = New System.Drawing.Size(100, 21)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(130, 20)
        Me.Label47.Text = "H2S"
        Me.T26.Name = "T26"
        Me.T26.Size = New System.Drawing.Size(100, 21)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(130, 20)
        Me.Label48.Text = "Water"
        Me.T25.Name = "T25"
        Me.T25.Size = New System.Drawing.Size(100, 21)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(130, 20)
        Me.Label49.Text = "Decane"
        Me.T38.Name = "T38"
        Me.T38.Size = New System.Drawing.Size(100, 21)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(130, 20)
        Me.Label50.Text = "Nanane"
        Me.T37.Name = "T37"
        Me.T37.Size = New System.Drawing.Size(100, 21)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(130, 20)
        Me.Label51.Text = "Octane"
        Me.T36.Name = "T36"
        Me.T36.Size = New System.Drawing.Size(100, 21)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(130, 20)
        Me.Label52.Text = "Heptane"
        Me.T35.Name = "T35"
        Me.T35.Size = New System.Drawing.Size(100, 21)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(130, 20)
        Me.Label41.Text = "Hexane"
        Me.GroupBox6.Location = New System.Drawing.Point(0, 563)
        Me.GroupBox6.Size = New System.Drawing.Size(668, 55)
        Me.Panel8.Location = New System.Drawing.Point(250, 200)
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Controls.Add(Me.TabControlEX1)
        Me.TabControlEX1.Location = New System.Drawing.Point(6, 6)
        Me.TabControlEX1.Controls.Add(Me.TabPage1)
        Me.TabControlEX1.Controls.Add(Me.TabPage2)
        Me.TabControlEX1.Controls.Add(Me.TabPage3)
        Me.TabControlEX1.Controls.Add(Me.TabPage4)
        Me.TabControlEX1.Controls.Add(Me.TabPage5)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.G1)
        Me.TabPage1.Controls.Add(Me.G2)
        Me.TabPage1.Controls.Add(Me.GroupBox12)
        Me.GroupBox5.Location = New System.Drawing.Point(4, 6)
        Me.G1.Location = New System.Drawing.Point(340, 6)
        Me.G2.Location = New System.Drawing.Point(340, 62)
        Me.GroupBox12.Location = New System.Drawing.Point(340, 118)
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.GroupBox18)
        Me.TabPage2.Controls.Add(Me.Panel7)
        Me.GroupBox10.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox18.Location = New System.Drawing.Point(4, 162)
        Me.Panel7.Location = New System.Drawing.Point(4, 240)
        Me.Panel7.Size = New System.Drawing.Size(324, 30)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 101.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 101.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 6)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(183, 6)
        Me.G5.Size = New System.Drawing.Size(122, 49)
        Me.B5.Location = New System.Drawing.Point(6, 18)
        Me.G3.Location = New System.Drawing.Point(365, 3)
        Me.G4.Location = New System.Drawing.Point(365, 59)
        Me.G5.Location = New System.Drawing.Point(365, 115)
        InitializeComponentPart2()
        InitializeComponentPart4()
        InitializeComponentPart5()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
