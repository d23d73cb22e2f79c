Partial Public Class frmBSAPMeter
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Me.TableLayoutPanel1.Controls.Add(Me.T68, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label33, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.T67, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label32, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.T66, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label31, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.T65, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 9)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 11
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(184, 283)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(3, 256)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(95, 27)
        Me.Label41.StatBar = Nothing
        Me.Label41.StatText = Nothing
        Me.Label41.TabIndex = 20
        Me.Label41.Text = "Hexane"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T75
        '
        Me.T75.Alpha = False
        Me.T75.BackColor = System.Drawing.Color.White
        Me.T75.BillingUse = True
        Me.T75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T75.CheckField = Nothing
        Me.T75.CheckField1 = Nothing
        Me.T75.DisableSpecialCharacter = False
        Me.T75.ErrorMessage = Nothing
        Me.T75.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T75.Location = New System.Drawing.Point(104, 259)
        Me.T75.Name = "T75"
        Me.T75.ProperValue = True
        Me.T75.Required = False
        Me.T75.Size = New System.Drawing.Size(77, 21)
        Me.T75.StatBar = Nothing
        Me.T75.StatText = Nothing
        Me.T75.TabIndex = 21
        Me.T75.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T75.ValidationExpression = ""
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(3, 230)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(95, 26)
        Me.Label40.StatBar = Nothing
        Me.Label40.StatText = Nothing
        Me.Label40.TabIndex = 18
        Me.Label40.Text = "n-Pentane"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T74
        '
        Me.T74.Alpha = False
        Me.T74.BackColor = System.Drawing.Color.White
        Me.T74.BillingUse = True
        Me.T74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T74.CheckField = Nothing
        Me.T74.CheckField1 = Nothing
        Me.T74.DisableSpecialCharacter = False
        Me.T74.ErrorMessage = Nothing
        Me.T74.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T74.Location = New System.Drawing.Point(104, 233)
        Me.T74.Name = "T74"
        Me.T74.ProperValue = True
        Me.T74.Required = False
        Me.T74.Size = New System.Drawing.Size(77, 21)
        Me.T74.StatBar = Nothing
        Me.T74.StatText = Nothing
        Me.T74.TabIndex = 19
        Me.T74.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T74.ValidationExpression = ""
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(3, 205)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(95, 25)
        Me.Label39.StatBar = Nothing
        Me.Label39.StatText = Nothing
        Me.Label39.TabIndex = 16
        Me.Label39.Text = "i-Pentane"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T73
        '
        Me.T73.Alpha = False
        Me.T73.BackColor = System.Drawing.Color.White
        Me.T73.BillingUse = True
        Me.T73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T73.CheckField = Nothing
        Me.T73.CheckField1 = Nothing
        Me.T73.DisableSpecialCharacter = False
        Me.T73.ErrorMessage = Nothing
        Me.T73.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T73.Location = New System.Drawing.Point(104, 208)
        Me.T73.Name = "T73"
        Me.T73.ProperValue = True
        Me.T73.Required = False
        Me.T73.Size = New System.Drawing.Size(77, 21)
        Me.T73.StatBar = Nothing
        Me.T73.StatText = Nothing
        Me.T73.TabIndex = 17
        Me.T73.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T73.ValidationExpression = ""
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(3, 180)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(95, 25)
        Me.Label38.StatBar = Nothing
        Me.Label38.StatText = Nothing
        Me.Label38.TabIndex = 14
        Me.Label38.Text = "n-Butane"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T72
        '
        Me.T72.Alpha = False
        Me.T72.BackColor = System.Drawing.Color.White
        Me.T72.BillingUse = True
        Me.T72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T72.CheckField = Nothing
        Me.T72.CheckField1 = Nothing
        Me.T72.DisableSpecialCharacter = False
        Me.T72.ErrorMessage = Nothing
        Me.T72.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T72.Location = New System.Drawing.Point(104, 183)
        Me.T72.Name = "T72"
        Me.T72.ProperValue = True
        Me.T72.Required = False
        Me.T72.Size = New System.Drawing.Size(77, 21)
        Me.T72.StatBar = Nothing
        Me.T72.StatText = Nothing
        Me.T72.TabIndex = 15
        Me.T72.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T72.ValidationExpression = ""
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(3, 154)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(95, 26)
        Me.Label37.StatBar = Nothing
        Me.Label37.StatText = Nothing
        Me.Label37.TabIndex = 12
        Me.Label37.Text = "i-Butane"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T71.Location = New System.Drawing.Point(104, 157)
        Me.T71.Name = "T71"
        Me.T71.ProperValue = True
        Me.T71.Required = False
        Me.T71.Size = New System.Drawing.Size(77, 21)
        Me.T71.StatBar = Nothing
        Me.T71.StatText = Nothing
        Me.T71.TabIndex = 13
        Me.T71.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T71.ValidationExpression = ""
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(3, 128)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(95, 26)
        Me.Label36.StatBar = Nothing
        Me.Label36.StatText = Nothing
        Me.Label36.TabIndex = 10
        Me.Label36.Text = "Propane"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T70.Location = New System.Drawing.Point(104, 131)
        Me.T70.Name = "T70"
        Me.T70.ProperValue = True
        Me.T70.Required = False
        Me.T70.Size = New System.Drawing.Size(77, 21)
        Me.T70.StatBar = Nothing
        Me.T70.StatText = Nothing
        Me.T70.TabIndex = 11
        Me.T70.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T70.ValidationExpression = ""
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(3, 103)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(95, 25)
        Me.Label35.StatBar = Nothing
        Me.Label35.StatText = Nothing
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "Ethane"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T69.Location = New System.Drawing.Point(104, 106)
        Me.T69.Name = "T69"
        Me.T69.ProperValue = True
        Me.T69.Required = False
        Me.T69.Size = New System.Drawing.Size(77, 21)
        Me.T69.StatBar = Nothing
        Me.T69.StatText = Nothing
        Me.T69.TabIndex = 9
        Me.T69.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T69.ValidationExpression = ""
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(3, 78)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(95, 25)
        Me.Label34.StatBar = Nothing
        Me.Label34.StatText = Nothing
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "Carbon Dioxide"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T68
        '
        Me.T68.Alpha = False
        Me.T68.BackColor = System.Drawing.Color.White
        Me.T68.BillingUse = True
        Me.T68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T68.CheckField = Nothing
        Me.T68.CheckField1 = Nothing
        Me.T68.DisableSpecialCharacter = False
        Me.T68.ErrorMessage = Nothing
        Me.T68.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T68.Location = New System.Drawing.Point(104, 81)
        Me.T68.Name = "T68"
        Me.T68.ProperValue = True
        Me.T68.Required = False
        Me.T68.Size = New System.Drawing.Size(77, 21)
        Me.T68.StatBar = Nothing
        Me.T68.StatText = Nothing
        Me.T68.TabIndex = 7
        Me.T68.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T68.ValidationExpression = ""
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(3, 52)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(95, 26)
        Me.Label33.StatBar = Nothing
        Me.Label33.StatText = Nothing
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "Nitrogen"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T67.ErrorMessage = Nothing
        Me.T67.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T67.Location = New System.Drawing.Point(104, 55)
        Me.T67.Name = "T67"
        Me.T67.ProperValue = True
        Me.T67.Required = False
        Me.T67.Size = New System.Drawing.Size(77, 21)
        Me.T67.StatBar = Nothing
        Me.T67.StatText = Nothing
        Me.T67.TabIndex = 5
        Me.T67.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T67.ValidationExpression = ""
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(3, 26)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(95, 26)
        Me.Label32.StatBar = Nothing
        Me.Label32.StatText = Nothing
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "Methane"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T66.ErrorMessage = Nothing
        Me.T66.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T66.Location = New System.Drawing.Point(104, 29)
        Me.T66.Name = "T66"
        Me.T66.ProperValue = True
        Me.T66.Required = False
        Me.T66.Size = New System.Drawing.Size(77, 21)
        Me.T66.StatBar = Nothing
        Me.T66.StatText = Nothing
        Me.T66.TabIndex = 3
        Me.T66.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T66.ValidationExpression = ""
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(3, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(95, 26)
        Me.Label31.StatBar = Nothing
        Me.Label31.StatText = Nothing
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Specific Gravity"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T65.ErrorMessage = Nothing
        Me.T65.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T65.Location = New System.Drawing.Point(104, 3)
        Me.T65.Name = "T65"
        Me.T65.ProperValue = True
        Me.T65.Required = False
        Me.T65.Size = New System.Drawing.Size(77, 21)
        Me.T65.StatBar = Nothing
        Me.T65.StatText = Nothing
        Me.T65.TabIndex = 1
        Me.T65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T65.ValidationExpression = ""
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(641, 493)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Alarms"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.B18)
        Me.GroupBox5.Controls.Add(Me.T63)
        Me.GroupBox5.Controls.Add(Me.T62)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.T60)
        Me.GroupBox5.Controls.Add(Me.T61)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.T59)
        Me.GroupBox5.Controls.Add(Me.T58)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox5.Location = New System.Drawing.Point(418, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(196, 154)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Battery Alarms"
        '
        'B18
        '
        Me.B18.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B18.ForeColor = System.Drawing.Color.Black
        Me.B18.Location = New System.Drawing.Point(10, 16)
        Me.B18.Name = "B18"
        Me.B18.Size = New System.Drawing.Size(76, 25)
        Me.B18.TabIndex = 19
        Me.B18.Text = "???"
        Me.B18.UseVisualStyleBackColor = True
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
        Me.T63.ErrorMessage = Nothing
        Me.T63.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T63.Location = New System.Drawing.Point(74, 181)
        Me.T63.Name = "T63"
        Me.T63.ProperValue = True
        Me.T63.Required = False
        Me.T63.Size = New System.Drawing.Size(68, 21)
        Me.T63.StatBar = Nothing
        Me.T63.StatText = Nothing
        Me.T63.TabIndex = 17
        Me.T63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T63.ValidationExpression = ""
        Me.T63.Visible = False
        '
        'T62
        '
        Me.T62.Alpha = False
        Me.T62.BackColor = System.Drawing.Color.White
        Me.T62.BillingUse = True
        Me.T62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T62.CheckField = Nothing
        Me.T62.CheckField1 = Nothing
        Me.T62.DisableSpecialCharacter = False
        Me.T62.ErrorMessage = Nothing
        Me.T62.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T62.Location = New System.Drawing.Point(74, 154)
        Me.T62.Name = "T62"
        Me.T62.ProperValue = True
        Me.T62.Required = False
        Me.T62.Size = New System.Drawing.Size(68, 21)
        Me.T62.StatBar = Nothing
        Me.T62.StatText = Nothing
        Me.T62.TabIndex = 16
        Me.T62.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T62.ValidationExpression = ""
        Me.T62.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(6, 183)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(38, 13)
        Me.Label25.StatBar = Nothing
        Me.Label25.StatText = Nothing
        Me.Label25.TabIndex = 15
        Me.Label25.Text = "Lo DB"
        Me.Label25.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(6, 156)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(36, 13)
        Me.Label26.StatBar = Nothing
        Me.Label26.StatText = Nothing
        Me.Label26.TabIndex = 14
        Me.Label26.Text = "Hi DB"
        Me.Label26.Visible = False
        '
        'T60
        '
        Me.T60.Alpha = False
        Me.T60.BackColor = System.Drawing.Color.White
        Me.T60.BillingUse = True
        Me.T60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T60.CheckField = Nothing
        Me.T60.CheckField1 = Nothing
        Me.T60.DisableSpecialCharacter = False
        Me.T60.ErrorMessage = Nothing
        Me.T60.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T60.Location = New System.Drawing.Point(75, 128)
        Me.T60.Name = "T60"
        Me.T60.ProperValue = True
        Me.T60.Required = False
        Me.T60.Size = New System.Drawing.Size(68, 21)
        Me.T60.StatBar = Nothing
        Me.T60.StatText = Nothing
        Me.T60.TabIndex = 7
        Me.T60.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T60.ValidationExpression = ""
        '
        'T61
        '
        Me.T61.Alpha = False
        Me.T61.BackColor = System.Drawing.Color.White
        Me.T61.BillingUse = True
        Me.T61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T61.CheckField = Nothing
        Me.T61.CheckField1 = Nothing
        Me.T61.DisableSpecialCharacter = False
        Me.T61.ErrorMessage = Nothing
        Me.T61.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T61.Location = New System.Drawing.Point(75, 101)
        Me.T61.Name = "T61"
        Me.T61.ProperValue = True
        Me.T61.Required = False
        Me.T61.Size = New System.Drawing.Size(68, 21)
        Me.T61.StatBar = Nothing
        Me.T61.StatText = Nothing
        Me.T61.TabIndex = 6
        Me.T61.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T61.ValidationExpression = ""
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(7, 130)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(51, 13)
        Me.Label27.StatBar = Nothing
        Me.Label27.StatText = Nothing
        Me.Label27.TabIndex = 5
        Me.Label27.Text = "Lo Limit"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(7, 103)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(64, 13)
        Me.Label28.StatBar = Nothing
        Me.Label28.StatText = Nothing
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "LoLo Limit"
        '
        'T59
        '
        Me.T59.Alpha = False
        Me.T59.BackColor = System.Drawing.Color.White
        Me.T59.BillingUse = True
        Me.T59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T59.CheckField = Nothing
        Me.T59.CheckField1 = Nothing
        Me.T59.DisableSpecialCharacter = False
        Me.T59.ErrorMessage = Nothing
        Me.T59.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T59.Location = New System.Drawing.Point(75, 74)
        Me.T59.Name = "T59"
        Me.T59.ProperValue = True
        Me.T59.Required = False
        Me.T59.Size = New System.Drawing.Size(68, 21)
        Me.T59.StatBar = Nothing
        Me.T59.StatText = Nothing
        Me.T59.TabIndex = 3
        Me.T59.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T59.ValidationExpression = ""
        '
        'T58
        '
        Me.T58.Alpha = False
        Me.T58.BackColor = System.Drawing.Color.White
        Me.T58.BillingUse = True
        Me.T58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T58.CheckField = Nothing
        Me.T58.CheckField1 = Nothing
        Me.T58.DisableSpecialCharacter = False
        Me.T58.ErrorMessage = Nothing
        Me.T58.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T58.Location = New System.Drawing.Point(75, 47)
        Me.T58.Name = "T58"
        Me.T58.ProperValue = True
        Me.T58.Required = False
        Me.T58.Size = New System.Drawing.Size(68, 21)
        Me.T58.StatBar = Nothing
        Me.T58.StatText = Nothing
        Me.T58.TabIndex = 2
        Me.T58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T58.ValidationExpression = ""
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(9, 76)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(49, 13)
        Me.Label29.StatBar = Nothing
        Me.Label29.StatText = Nothing
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "Hi Limit"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(9, 49)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(60, 13)
        Me.Label30.StatBar = Nothing
        Me.Label30.StatText = Nothing
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "HiHi Limit"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.B17)
        Me.GroupBox4.Controls.Add(Me.T57)
        Me.GroupBox4.Controls.Add(Me.T56)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.T55)
        Me.GroupBox4.Controls.Add(Me.T54)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.T53)
        Me.GroupBox4.Controls.Add(Me.T52)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox4.Location = New System.Drawing.Point(213, 163)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(199, 154)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Flow Alarms"
        '
        'B17
        '
        Me.B17.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B17.ForeColor = System.Drawing.Color.Black
        Me.B17.Location = New System.Drawing.Point(9, 16)
        Me.B17.Name = "B17"
        Me.B17.Size = New System.Drawing.Size(76, 25)
        Me.B17.TabIndex = 19
        Me.B17.Text = "???"
        Me.B17.UseVisualStyleBackColor = True
        '
        'T57
        '
        Me.T57.Alpha = False
        Me.T57.BackColor = System.Drawing.Color.White
        Me.T57.BillingUse = True
        Me.T57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T57.CheckField = Nothing
        Me.T57.CheckField1 = Nothing
        Me.T57.DisableSpecialCharacter = False
        Me.T57.ErrorMessage = Nothing
        Me.T57.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T57.Location = New System.Drawing.Point(74, 181)
        Me.T57.Name = "T57"
        Me.T57.ProperValue = True
        Me.T57.Required = False
        Me.T57.Size = New System.Drawing.Size(68, 21)
        Me.T57.StatBar = Nothing
        Me.T57.StatText = Nothing
        Me.T57.TabIndex = 17
        Me.T57.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T57.ValidationExpression = ""
        Me.T57.Visible = False
        '
        'T56
        '
        Me.T56.Alpha = False
        Me.T56.BackColor = System.Drawing.Color.White
        Me.T56.BillingUse = True
        Me.T56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T56.CheckField = Nothing
        Me.T56.CheckField1 = Nothing
        Me.T56.DisableSpecialCharacter = False
        Me.T56.ErrorMessage = Nothing
        Me.T56.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T56.Location = New System.Drawing.Point(74, 154)
        Me.T56.Name = "T56"
        Me.T56.ProperValue = True
        Me.T56.Required = False
        Me.T56.Size = New System.Drawing.Size(68, 21)
        Me.T56.StatBar = Nothing
        Me.T56.StatText = Nothing
        Me.T56.TabIndex = 16
        Me.T56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T56.ValidationExpression = ""
        Me.T56.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(6, 183)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 13)
        Me.Label15.StatBar = Nothing
        Me.Label15.StatText = Nothing
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Lo DB"
        Me.Label15.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(6, 156)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(36, 13)
        Me.Label16.StatBar = Nothing
        Me.Label16.StatText = Nothing
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "Hi DB"
        Me.Label16.Visible = False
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
        Me.T55.Location = New System.Drawing.Point(75, 128)
        Me.T55.Name = "T55"
        Me.T55.ProperValue = True
        Me.T55.Required = False
        Me.T55.Size = New System.Drawing.Size(68, 21)
        Me.T55.StatBar = Nothing
        Me.T55.StatText = Nothing
        Me.T55.TabIndex = 7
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
        Me.T54.Location = New System.Drawing.Point(75, 101)
        Me.T54.Name = "T54"
        Me.T54.ProperValue = True
        Me.T54.Required = False
        Me.T54.Size = New System.Drawing.Size(68, 21)
        Me.T54.StatBar = Nothing
        Me.T54.StatText = Nothing
        Me.T54.TabIndex = 6
        Me.T54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T54.ValidationExpression = ""
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(7, 130)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(51, 13)
        Me.Label17.StatBar = Nothing
        Me.Label17.StatText = Nothing
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Lo Limit"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(7, 103)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 13)
        Me.Label18.StatBar = Nothing
        Me.Label18.StatText = Nothing
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "LoLo Limit"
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
        Me.T53.Location = New System.Drawing.Point(75, 74)
        Me.T53.Name = "T53"
        Me.T53.ProperValue = True
        Me.T53.Required = False
        Me.T53.Size = New System.Drawing.Size(68, 21)
        Me.T53.StatBar = Nothing
        Me.T53.StatText = Nothing
        Me.T53.TabIndex = 3
        Me.T53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T53.ValidationExpression = ""
        '
        'T52
        '
        Me.T52.Alpha = False
    End Sub


End Class
