Partial Class frmBSAPMeter
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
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
        Me.T18.Location = New System.Drawing.Point(141, 63)
        Me.T18.Name = "T18"
        Me.T18.ProperValue = True
        Me.T18.Required = False
        Me.T18.Size = New System.Drawing.Size(79, 21)
        Me.T18.StatBar = Nothing
        Me.T18.StatText = Nothing
        Me.T18.TabIndex = 46
        Me.T18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T18.ValidationExpression = ""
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
        Me.T10.Location = New System.Drawing.Point(141, 8)
        Me.T10.Name = "T10"
        Me.T10.ProperValue = True
        Me.T10.Required = False
        Me.T10.Size = New System.Drawing.Size(79, 21)
        Me.T10.StatBar = Nothing
        Me.T10.StatText = Nothing
        Me.T10.TabIndex = 41
        Me.T10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T10.ValidationExpression = ""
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
        'T11
        '
        Me.T11.Alpha = False
        Me.T11.BackColor = System.Drawing.Color.White
        Me.T11.BillingUse = True
        Me.T11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T11.CheckField = Nothing
        Me.T11.CheckField1 = Nothing
        Me.T11.DisableSpecialCharacter = False
        Me.T11.ErrorMessage = Nothing
        Me.T11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T11.Location = New System.Drawing.Point(141, 35)
        Me.T11.Name = "T11"
        Me.T11.ProperValue = True
        Me.T11.Required = False
        Me.T11.Size = New System.Drawing.Size(79, 21)
        Me.T11.StatBar = Nothing
        Me.T11.StatText = Nothing
        Me.T11.TabIndex = 42
        Me.T11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T11.ValidationExpression = ""
        '
        'L11
        '
        Me.L11.AutoSize = True
        Me.L11.BackColor = System.Drawing.Color.Transparent
        Me.L11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L11.ForeColor = System.Drawing.Color.Black
        Me.L11.Location = New System.Drawing.Point(226, 37)
        Me.L11.Name = "L11"
        Me.L11.Size = New System.Drawing.Size(14, 13)
        Me.L11.StatBar = Nothing
        Me.L11.StatText = Nothing
        Me.L11.TabIndex = 44
        Me.L11.Text = "1"
        '
        'L10
        '
        Me.L10.AutoSize = True
        Me.L10.BackColor = System.Drawing.Color.Transparent
        Me.L10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L10.ForeColor = System.Drawing.Color.Black
        Me.L10.Location = New System.Drawing.Point(228, 10)
        Me.L10.Name = "L10"
        Me.L10.Size = New System.Drawing.Size(14, 13)
        Me.L10.StatBar = Nothing
        Me.L10.StatText = Nothing
        Me.L10.TabIndex = 43
        Me.L10.Text = "1"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.T27)
        Me.GroupBox7.Controls.Add(Me.T26)
        Me.GroupBox7.Controls.Add(Me.T25)
        Me.GroupBox7.Controls.Add(Me.Label55)
        Me.GroupBox7.Controls.Add(Me.Label54)
        Me.GroupBox7.Controls.Add(Me.Label53)
        Me.GroupBox7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox7.Location = New System.Drawing.Point(337, 111)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(160, 106)
        Me.GroupBox7.StatBar = Nothing
        Me.GroupBox7.StatText = Nothing
        Me.GroupBox7.TabIndex = 55
        Me.GroupBox7.TabStop = False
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
        Me.T27.Location = New System.Drawing.Point(48, 78)
        Me.T27.Name = "T27"
        Me.T27.ProperValue = True
        Me.T27.Required = False
        Me.T27.Size = New System.Drawing.Size(53, 21)
        Me.T27.StatBar = Nothing
        Me.T27.StatText = Nothing
        Me.T27.TabIndex = 20
        Me.T27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T27.ValidationExpression = ""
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
        Me.T26.Location = New System.Drawing.Point(48, 50)
        Me.T26.Name = "T26"
        Me.T26.ProperValue = True
        Me.T26.Required = False
        Me.T26.Size = New System.Drawing.Size(53, 21)
        Me.T26.StatBar = Nothing
        Me.T26.StatText = Nothing
        Me.T26.TabIndex = 19
        Me.T26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T26.ValidationExpression = ""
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
        Me.T25.Location = New System.Drawing.Point(48, 21)
        Me.T25.Name = "T25"
        Me.T25.ProperValue = True
        Me.T25.Required = False
        Me.T25.Size = New System.Drawing.Size(53, 21)
        Me.T25.StatBar = Nothing
        Me.T25.StatText = Nothing
        Me.T25.TabIndex = 18
        Me.T25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T25.ValidationExpression = ""
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(7, 78)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(27, 13)
        Me.Label55.StatBar = Nothing
        Me.Label55.StatText = Nothing
        Me.Label55.TabIndex = 2
        Me.Label55.Text = "FPV"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(6, 49)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(21, 13)
        Me.Label54.StatBar = Nothing
        Me.Label54.StatText = Nothing
        Me.Label54.TabIndex = 1
        Me.Label54.Text = "ZB"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(6, 24)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(20, 13)
        Me.Label53.StatBar = Nothing
        Me.Label53.StatText = Nothing
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "ZF"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.G30)
        Me.TabPage3.Controls.Add(Me.G29)
        Me.TabPage3.Controls.Add(Me.G10)
        Me.TabPage3.Controls.Add(Me.G8)
        Me.TabPage3.Controls.Add(Me.G7)
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(641, 493)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "GC Properties"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'G30
        '
        Me.G30.BackColor = System.Drawing.Color.Transparent
        Me.G30.Controls.Add(Me.B30)
        Me.G30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G30.ForeColor = System.Drawing.Color.Navy
        Me.G30.Location = New System.Drawing.Point(388, 226)
        Me.G30.Name = "G30"
        Me.G30.Size = New System.Drawing.Size(138, 50)
        Me.G30.StatBar = Nothing
        Me.G30.StatText = Nothing
        Me.G30.TabIndex = 63
        Me.G30.TabStop = False
        Me.G30.Text = "CV Gross/Net"
        '
        'B30
        '
        Me.B30.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B30.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B30.ForeColor = System.Drawing.Color.Black
        Me.B30.Location = New System.Drawing.Point(29, 20)
        Me.B30.Name = "B30"
        Me.B30.Size = New System.Drawing.Size(76, 25)
        Me.B30.TabIndex = 0
        Me.B30.Text = "???"
        Me.B30.UseVisualStyleBackColor = True
        '
        'G29
        '
        Me.G29.BackColor = System.Drawing.Color.Transparent
        Me.G29.Controls.Add(Me.B29)
        Me.G29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G29.ForeColor = System.Drawing.Color.Navy
        Me.G29.Location = New System.Drawing.Point(388, 175)
        Me.G29.Name = "G29"
        Me.G29.Size = New System.Drawing.Size(138, 50)
        Me.G29.StatBar = Nothing
        Me.G29.StatText = Nothing
        Me.G29.TabIndex = 62
        Me.G29.TabStop = False
        Me.G29.Text = "Calorific Value "
        '
        'B29
        '
        Me.B29.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B29.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B29.ForeColor = System.Drawing.Color.Black
        Me.B29.Location = New System.Drawing.Point(29, 20)
        Me.B29.Name = "B29"
        Me.B29.Size = New System.Drawing.Size(76, 25)
        Me.B29.TabIndex = 0
        Me.B29.Text = "???"
        Me.B29.UseVisualStyleBackColor = True
        '
        'G10
        '
        Me.G10.BackColor = System.Drawing.Color.Transparent
        Me.G10.Controls.Add(Me.B10)
        Me.G10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G10.ForeColor = System.Drawing.Color.Navy
        Me.G10.Location = New System.Drawing.Point(388, 121)
        Me.G10.Name = "G10"
        Me.G10.Size = New System.Drawing.Size(138, 50)
        Me.G10.StatBar = Nothing
        Me.G10.StatText = Nothing
        Me.G10.TabIndex = 61
        Me.G10.TabStop = False
        Me.G10.Text = "Specific Gravity"
        '
        'B10
        '
        Me.B10.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B10.ForeColor = System.Drawing.Color.Black
        Me.B10.Location = New System.Drawing.Point(29, 20)
        Me.B10.Name = "B10"
        Me.B10.Size = New System.Drawing.Size(76, 25)
        Me.B10.TabIndex = 0
        Me.B10.Text = "???"
        Me.B10.UseVisualStyleBackColor = True
        '
        'G8
        '
        Me.G8.BackColor = System.Drawing.Color.Transparent
        Me.G8.Controls.Add(Me.B8)
        Me.G8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G8.ForeColor = System.Drawing.Color.Navy
        Me.G8.Location = New System.Drawing.Point(388, 65)
        Me.G8.Name = "G8"
        Me.G8.Size = New System.Drawing.Size(138, 50)
        Me.G8.StatBar = Nothing
        Me.G8.StatText = Nothing
        Me.G8.TabIndex = 60
        Me.G8.TabStop = False
        Me.G8.Text = "AGA8 Gross Method"
        '
        'B8
        '
        Me.B8.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B8.ForeColor = System.Drawing.Color.Black
        Me.B8.Location = New System.Drawing.Point(29, 20)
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
        Me.G7.Location = New System.Drawing.Point(388, 9)
        Me.G7.Name = "G7"
        Me.G7.Size = New System.Drawing.Size(138, 50)
        Me.G7.StatBar = Nothing
        Me.G7.StatText = Nothing
        Me.G7.TabIndex = 59
        Me.G7.TabStop = False
        Me.G7.Text = "AGA8 Method"
        '
        'B7
        '
        Me.B7.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B7.ForeColor = System.Drawing.Color.Black
        Me.B7.Location = New System.Drawing.Point(29, 20)
        Me.B7.Name = "B7"
        Me.B7.Size = New System.Drawing.Size(76, 25)
        Me.B7.TabIndex = 0
        Me.B7.Text = "???"
        Me.B7.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 101.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label42, 0, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.T86, 0, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.Label43, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.T85, 1, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label44, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.T84, 1, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label45, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.T83, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label46, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.T82, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label47, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.T81, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label48, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.T80, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label49, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.T79, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label50, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.T78, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label51, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.T77, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label52, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.T76, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(198, 9)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 11
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(184, 283)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(3, 256)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(95, 27)
        Me.Label42.StatBar = Nothing
        Me.Label42.StatText = Nothing
        Me.Label42.TabIndex = 20
        Me.Label42.Text = "Argon"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T86
        '
        Me.T86.Alpha = False
        Me.T86.BackColor = System.Drawing.Color.White
        Me.T86.BillingUse = True
        Me.T86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T86.CheckField = Nothing
        Me.T86.CheckField1 = Nothing
        Me.T86.DisableSpecialCharacter = False
        Me.T86.ErrorMessage = Nothing
        Me.T86.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T86.Location = New System.Drawing.Point(104, 259)
        Me.T86.Name = "T86"
        Me.T86.ProperValue = True
        Me.T86.Required = False
        Me.T86.Size = New System.Drawing.Size(77, 21)
        Me.T86.StatBar = Nothing
        Me.T86.StatText = Nothing
        Me.T86.TabIndex = 21
        Me.T86.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T86.ValidationExpression = ""
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(3, 230)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(95, 26)
        Me.Label43.StatBar = Nothing
        Me.Label43.StatText = Nothing
        Me.Label43.TabIndex = 18
        Me.Label43.Text = "Helium"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T85
        '
        Me.T85.Alpha = False
        Me.T85.BackColor = System.Drawing.Color.White
        Me.T85.BillingUse = True
        Me.T85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T85.CheckField = Nothing
        Me.T85.CheckField1 = Nothing
        Me.T85.DisableSpecialCharacter = False
        Me.T85.ErrorMessage = Nothing
        Me.T85.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T85.Location = New System.Drawing.Point(104, 233)
        Me.T85.Name = "T85"
        Me.T85.ProperValue = True
        Me.T85.Required = False
        Me.T85.Size = New System.Drawing.Size(77, 21)
        Me.T85.StatBar = Nothing
        Me.T85.StatText = Nothing
        Me.T85.TabIndex = 19
        Me.T85.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T85.ValidationExpression = ""
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(3, 205)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(95, 25)
        Me.Label44.StatBar = Nothing
        Me.Label44.StatText = Nothing
        Me.Label44.TabIndex = 16
        Me.Label44.Text = "Oxygen"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T84
        '
        Me.T84.Alpha = False
        Me.T84.BackColor = System.Drawing.Color.White
        Me.T84.BillingUse = True
        Me.T84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T84.CheckField = Nothing
        Me.T84.CheckField1 = Nothing
        Me.T84.DisableSpecialCharacter = False
        Me.T84.ErrorMessage = Nothing
        Me.T84.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T84.Location = New System.Drawing.Point(104, 208)
        Me.T84.Name = "T84"
        Me.T84.ProperValue = True
        Me.T84.Required = False
        Me.T84.Size = New System.Drawing.Size(77, 21)
        Me.T84.StatBar = Nothing
        Me.T84.StatText = Nothing
        Me.T84.TabIndex = 17
        Me.T84.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T84.ValidationExpression = ""
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(3, 180)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(95, 25)
        Me.Label45.StatBar = Nothing
        Me.Label45.StatText = Nothing
        Me.Label45.TabIndex = 14
        Me.Label45.Text = "CO"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T83
        '
        Me.T83.Alpha = False
        Me.T83.BackColor = System.Drawing.Color.White
        Me.T83.BillingUse = True
        Me.T83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T83.CheckField = Nothing
        Me.T83.CheckField1 = Nothing
        Me.T83.DisableSpecialCharacter = False
        Me.T83.ErrorMessage = Nothing
        Me.T83.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T83.Location = New System.Drawing.Point(104, 183)
        Me.T83.Name = "T83"
        Me.T83.ProperValue = True
        Me.T83.Required = False
        Me.T83.Size = New System.Drawing.Size(77, 21)
        Me.T83.StatBar = Nothing
        Me.T83.StatText = Nothing
        Me.T83.TabIndex = 15
        Me.T83.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T83.ValidationExpression = ""
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(3, 154)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(95, 26)
        Me.Label46.StatBar = Nothing
        Me.Label46.StatText = Nothing
        Me.Label46.TabIndex = 12
        Me.Label46.Text = "Hydrogen"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T82
        '
        Me.T82.Alpha = False
        Me.T82.BackColor = System.Drawing.Color.White
        Me.T82.BillingUse = True
        Me.T82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T82.CheckField = Nothing
        Me.T82.CheckField1 = Nothing
        Me.T82.DisableSpecialCharacter = False
        Me.T82.ErrorMessage = Nothing
        Me.T82.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T82.Location = New System.Drawing.Point(104, 157)
        Me.T82.Name = "T82"
        Me.T82.ProperValue = True
        Me.T82.Required = False
        Me.T82.Size = New System.Drawing.Size(77, 21)
        Me.T82.StatBar = Nothing
        Me.T82.StatText = Nothing
        Me.T82.TabIndex = 13
        Me.T82.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T82.ValidationExpression = ""
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(3, 128)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(95, 26)
        Me.Label47.StatBar = Nothing
        Me.Label47.StatText = Nothing
        Me.Label47.TabIndex = 10
        Me.Label47.Text = "H2S"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T81
        '
        Me.T81.Alpha = False
        Me.T81.BackColor = System.Drawing.Color.White
        Me.T81.BillingUse = True
        Me.T81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T81.CheckField = Nothing
        Me.T81.CheckField1 = Nothing
        Me.T81.DisableSpecialCharacter = False
        Me.T81.ErrorMessage = Nothing
        Me.T81.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T81.Location = New System.Drawing.Point(104, 131)
        Me.T81.Name = "T81"
        Me.T81.ProperValue = True
        Me.T81.Required = False
        Me.T81.Size = New System.Drawing.Size(77, 21)
        Me.T81.StatBar = Nothing
        Me.T81.StatText = Nothing
        Me.T81.TabIndex = 11
        Me.T81.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T81.ValidationExpression = ""
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(3, 103)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(95, 25)
        Me.Label48.StatBar = Nothing
        Me.Label48.StatText = Nothing
        Me.Label48.TabIndex = 8
        Me.Label48.Text = "Water"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T80
        '
        Me.T80.Alpha = False
        Me.T80.BackColor = System.Drawing.Color.White
        Me.T80.BillingUse = True
        Me.T80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T80.CheckField = Nothing
        Me.T80.CheckField1 = Nothing
        Me.T80.DisableSpecialCharacter = False
        Me.T80.ErrorMessage = Nothing
        Me.T80.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T80.Location = New System.Drawing.Point(104, 106)
        Me.T80.Name = "T80"
        Me.T80.ProperValue = True
        Me.T80.Required = False
        Me.T80.Size = New System.Drawing.Size(77, 21)
        Me.T80.StatBar = Nothing
        Me.T80.StatText = Nothing
        Me.T80.TabIndex = 9
        Me.T80.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T80.ValidationExpression = ""
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(3, 78)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(95, 25)
        Me.Label49.StatBar = Nothing
        Me.Label49.StatText = Nothing
        Me.Label49.TabIndex = 6
        Me.Label49.Text = "Decane"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T79
        '
        Me.T79.Alpha = False
        Me.T79.BackColor = System.Drawing.Color.White
        Me.T79.BillingUse = True
        Me.T79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T79.CheckField = Nothing
        Me.T79.CheckField1 = Nothing
        Me.T79.DisableSpecialCharacter = False
        Me.T79.ErrorMessage = Nothing
        Me.T79.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T79.Location = New System.Drawing.Point(104, 81)
        Me.T79.Name = "T79"
        Me.T79.ProperValue = True
        Me.T79.Required = False
        Me.T79.Size = New System.Drawing.Size(77, 21)
        Me.T79.StatBar = Nothing
        Me.T79.StatText = Nothing
        Me.T79.TabIndex = 7
        Me.T79.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T79.ValidationExpression = ""
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(3, 52)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(95, 26)
        Me.Label50.StatBar = Nothing
        Me.Label50.StatText = Nothing
        Me.Label50.TabIndex = 4
        Me.Label50.Text = "Nanane"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T78
        '
        Me.T78.Alpha = False
        Me.T78.BackColor = System.Drawing.Color.White
        Me.T78.BillingUse = True
        Me.T78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T78.CheckField = Nothing
        Me.T78.CheckField1 = Nothing
        Me.T78.DisableSpecialCharacter = False
        Me.T78.ErrorMessage = Nothing
        Me.T78.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T78.Location = New System.Drawing.Point(104, 55)
        Me.T78.Name = "T78"
        Me.T78.ProperValue = True
        Me.T78.Required = False
        Me.T78.Size = New System.Drawing.Size(77, 21)
        Me.T78.StatBar = Nothing
        Me.T78.StatText = Nothing
        Me.T78.TabIndex = 5
        Me.T78.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T78.ValidationExpression = ""
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(3, 26)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(95, 26)
        Me.Label51.StatBar = Nothing
        Me.Label51.StatText = Nothing
        Me.Label51.TabIndex = 2
        Me.Label51.Text = "Octane"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T77
        '
        Me.T77.Alpha = False
        Me.T77.BackColor = System.Drawing.Color.White
        Me.T77.BillingUse = True
        Me.T77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T77.CheckField = Nothing
        Me.T77.CheckField1 = Nothing
        Me.T77.DisableSpecialCharacter = False
        Me.T77.ErrorMessage = Nothing
        Me.T77.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T77.Location = New System.Drawing.Point(104, 29)
        Me.T77.Name = "T77"
        Me.T77.ProperValue = True
        Me.T77.Required = False
        Me.T77.Size = New System.Drawing.Size(77, 21)
        Me.T77.StatBar = Nothing
        Me.T77.StatText = Nothing
        Me.T77.TabIndex = 3
        Me.T77.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T77.ValidationExpression = ""
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(3, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(95, 26)
        Me.Label52.StatBar = Nothing
        Me.Label52.StatText = Nothing
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "Heptane"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T76
        '
        Me.T76.Alpha = False
        Me.T76.BackColor = System.Drawing.Color.White
        Me.T76.BillingUse = True
        Me.T76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T76.CheckField = Nothing
        Me.T76.CheckField1 = Nothing
        Me.T76.DisableSpecialCharacter = False
        Me.T76.ErrorMessage = Nothing
        Me.T76.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T76.Location = New System.Drawing.Point(104, 3)
        Me.T76.Name = "T76"
        Me.T76.ProperValue = True
        Me.T76.Required = False
        Me.T76.Size = New System.Drawing.Size(77, 21)
        Me.T76.StatBar = Nothing
        Me.T76.StatText = Nothing
        Me.T76.TabIndex = 1
        Me.T76.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T76.ValidationExpression = ""
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 101.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label41, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.T75, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label40, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.T74, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label39, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.T73, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label38, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.T72, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label37, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.T71, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label36, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.T70, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label35, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.T69, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label34, 0, 3)
    End Sub

End Class
