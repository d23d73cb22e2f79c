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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.T63 = New CommonControls.Textbox()
        Me.T62 = New CommonControls.Textbox()
        Me.Label25 = New CommonControls.Label()
        Me.Label26 = New CommonControls.Label()
        Me.T60 = New CommonControls.Textbox()
        Me.T61 = New CommonControls.Textbox()
        Me.Label27 = New CommonControls.Label()
        Me.Label28 = New CommonControls.Label()
        Me.T59 = New CommonControls.Textbox()
        Me.T58 = New CommonControls.Textbox()
        Me.Label29 = New CommonControls.Label()
        Me.Label30 = New CommonControls.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label37 = New CommonControls.Label()
        Me.T71 = New CommonControls.Textbox()
        Me.Label36 = New CommonControls.Label()
        Me.T70 = New CommonControls.Textbox()
        Me.Label35 = New CommonControls.Label()
        Me.T69 = New CommonControls.Textbox()
        Me.Label34 = New CommonControls.Label()
        Me.T68 = New CommonControls.Textbox()
        Me.Label33 = New CommonControls.Label()
        Me.T67 = New CommonControls.Textbox()
        Me.Label32 = New CommonControls.Label()
        Me.T66 = New CommonControls.Textbox()
        Me.Label31 = New CommonControls.Label()
        Me.T65 = New CommonControls.Textbox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label42 = New CommonControls.Label()
        Me.T86 = New CommonControls.Textbox()
        Me.Label43 = New CommonControls.Label()
        Me.T85 = New CommonControls.Textbox()
        Me.Label44 = New CommonControls.Label()
        Me.T84 = New CommonControls.Textbox()
        Me.Label45 = New CommonControls.Label()
        Me.T83 = New CommonControls.Textbox()
        Me.Label46 = New CommonControls.Label()
        Me.T82 = New CommonControls.Textbox()
        Me.Label47 = New CommonControls.Label()
        Me.T81 = New CommonControls.Textbox()
        Me.Label48 = New CommonControls.Label()
        Me.T80 = New CommonControls.Textbox()
        Me.Label49 = New CommonControls.Label()
        Me.T79 = New CommonControls.Textbox()
        Me.Label50 = New CommonControls.Label()
        Me.T78 = New CommonControls.Textbox()
        Me.Label51 = New CommonControls.Label()
        Me.T77 = New CommonControls.Textbox()
        Me.Label52 = New CommonControls.Label()
        Me.T76 = New CommonControls.Textbox()
        Me.Label41 = New CommonControls.Label()
        Me.T75 = New CommonControls.Textbox()
        Me.Label40 = New CommonControls.Label()
        Me.T74 = New CommonControls.Textbox()
        Me.Label39 = New CommonControls.Label()
        Me.T73 = New CommonControls.Textbox()
        Me.Label38 = New CommonControls.Label()
        Me.T72 = New CommonControls.Textbox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New CommonControls.GroupBox()
        Me.Label58 = New CommonControls.Label()
        Me.Label59 = New CommonControls.Label()
        Me.L8 = New CommonControls.Label()
        Me.L6 = New CommonControls.Label()
        Me.L4 = New CommonControls.Label()
        Me.T7 = New CommonControls.Textbox()
        Me.T5 = New CommonControls.Textbox()
        Me.T3 = New CommonControls.Textbox()
        Me.Label65 = New CommonControls.Label()
        Me.Label66 = New CommonControls.Label()
        Me.lblDP = New CommonControls.Label()
        Me.T8 = New CommonControls.Textbox()
        Me.T6 = New CommonControls.Textbox()
        Me.T4 = New CommonControls.Textbox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New CommonControls.GroupBox()
        Me.L16 = New CommonControls.Label()
        Me.L13 = New CommonControls.Label()
        Me.T13 = New CommonControls.Textbox()
        Me.T16 = New CommonControls.Textbox()
        Me.T15 = New CommonControls.Textbox()
        Me.lbl3 = New CommonControls.Label()
        Me.lbl2 = New CommonControls.Label()
        Me.lbl1 = New CommonControls.Label()
        Me.T14 = New CommonControls.Textbox()
        Me.Panel3 = New CommonControls.Panel()
        Me.Label68 = New CommonControls.Label()
        Me.Label75 = New CommonControls.Label()
        Me.T1 = New CommonControls.Textbox()
        Me.T2 = New CommonControls.Textbox()
        Me.L2 = New CommonControls.Label()
        Me.L1 = New CommonControls.Label()
        Me.Panel2 = New CommonControls.Panel()
        Me.Label63 = New CommonControls.Label()
        Me.L18 = New CommonControls.Label()
        Me.Label60 = New CommonControls.Label()
        Me.T18 = New CommonControls.Textbox()
        Me.T10 = New CommonControls.Textbox()
        Me.lblViscosity = New CommonControls.Label()
        Me.T11 = New CommonControls.Textbox()
        Me.L11 = New CommonControls.Label()
        Me.L10 = New CommonControls.Label()
        Me.Panel5 = New CommonControls.Panel()
        Me.lbl4 = New CommonControls.Label()
        Me.T20 = New CommonControls.Textbox()
        Me.L20 = New CommonControls.Label()
        Me.Label78 = New CommonControls.Label()
        Me.T17 = New CommonControls.Textbox()
        Me.L17 = New CommonControls.Label()
        Me.Label64 = New CommonControls.Label()
        Me.T12 = New CommonControls.Textbox()
        Me.L12 = New CommonControls.Label()
        Me.btnClose = New CommonControls.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.GroupBox18 = New CommonControls.GroupBox()
        Me.A4 = New CommonControls.Textbox()
        Me.A3 = New CommonControls.Textbox()
        Me.Label56 = New CommonControls.Label()
        Me.Label57 = New CommonControls.Label()
        Me.P4 = New CommonControls.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label73 = New CommonControls.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label74 = New CommonControls.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label76 = New CommonControls.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.L15 = New CommonControls.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel6 = New CommonControls.Panel()
        Me.Label77 = New CommonControls.Label()
        Me.L15_9 = New CommonControls.Label()
        Me.T15_9 = New CommonControls.Textbox()
        Me.Panel1 = New CommonControls.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.T57 = New CommonControls.Textbox()
        Me.T56 = New CommonControls.Textbox()
        Me.Label15 = New CommonControls.Label()
        Me.Label16 = New CommonControls.Label()
        Me.T55 = New CommonControls.Textbox()
        Me.T54 = New CommonControls.Textbox()
        Me.Label17 = New CommonControls.Label()
        Me.Label18 = New CommonControls.Label()
        Me.T53 = New CommonControls.Textbox()
        Me.T52 = New CommonControls.Textbox()
        Me.Label23 = New CommonControls.Label()
        Me.Label24 = New CommonControls.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.T51 = New CommonControls.Textbox()
        Me.T50 = New CommonControls.Textbox()
        Me.Label9 = New CommonControls.Label()
        Me.Label10 = New CommonControls.Label()
        Me.T49 = New CommonControls.Textbox()
        Me.T48 = New CommonControls.Textbox()
        Me.Label11 = New CommonControls.Label()
        Me.Label12 = New CommonControls.Label()
        Me.T46 = New CommonControls.Textbox()
        Me.T47 = New CommonControls.Textbox()
        Me.Label13 = New CommonControls.Label()
        Me.Label14 = New CommonControls.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.T45 = New CommonControls.Textbox()
        Me.T44 = New CommonControls.Textbox()
        Me.Label3 = New CommonControls.Label()
        Me.Label4 = New CommonControls.Label()
        Me.T43 = New CommonControls.Textbox()
        Me.T42 = New CommonControls.Textbox()
        Me.Label5 = New CommonControls.Label()
        Me.Label6 = New CommonControls.Label()
        Me.T41 = New CommonControls.Textbox()
        Me.T40 = New CommonControls.Textbox()
        Me.Label7 = New CommonControls.Label()
        Me.Label8 = New CommonControls.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.T39 = New CommonControls.Textbox()
        Me.T38 = New CommonControls.Textbox()
        Me.Label1 = New CommonControls.Label()
        Me.Label2 = New CommonControls.Label()
        Me.T37 = New CommonControls.Textbox()
        Me.T36 = New CommonControls.Textbox()
        Me.Label19 = New CommonControls.Label()
        Me.Label20 = New CommonControls.Label()
        Me.T35 = New CommonControls.Textbox()
        Me.T34 = New CommonControls.Textbox()
        Me.Label21 = New CommonControls.Label()
        Me.Label22 = New CommonControls.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.P3 = New CommonControls.Label()
        Me.Panel8 = New CommonControls.Panel()
        Me.btnCancel = New CommonControls.Button()
        Me.btnOk = New CommonControls.Button()
        Me.lblParameter = New CommonControls.Label()
        Me.cmbValue = New CommonControls.ComboBox()
        Me.txtValue = New CommonControls.Textbox()
        Me.GroupBox7 = New CommonControls.GroupBox()
        Me.T27 = New CommonControls.Textbox()
        Me.T26 = New CommonControls.Textbox()
        Me.T25 = New CommonControls.Textbox()
        Me.Label55 = New CommonControls.Label()
        Me.Label54 = New CommonControls.Label()
        Me.Label53 = New CommonControls.Label()
        Me.G9 = New CommonControls.GroupBox()
        Me.B9 = New CommonControls.Button()
        Me.G1 = New CommonControls.GroupBox()
        Me.B1 = New CommonControls.Button()
        Me.G3 = New CommonControls.GroupBox()
        Me.B3 = New CommonControls.Button()
        Me.G5 = New CommonControls.GroupBox()
        Me.B5 = New CommonControls.Button()
        Me.G2 = New CommonControls.GroupBox()
        Me.B2 = New CommonControls.Button()
        Me.G4 = New CommonControls.GroupBox()
        Me.B4 = New CommonControls.Button()
        Me.G6 = New CommonControls.GroupBox()
        Me.B6 = New CommonControls.Button()
        Me.G8 = New CommonControls.GroupBox()
        Me.B8 = New CommonControls.Button()
        Me.G7 = New CommonControls.GroupBox()
        Me.B7 = New CommonControls.Button()
        Me.G10 = New CommonControls.GroupBox()
        Me.B10 = New CommonControls.Button()
        Me.B18 = New CommonControls.Button()
        Me.B15 = New CommonControls.Button()
        Me.B14 = New CommonControls.Button()
        Me.B17 = New CommonControls.Button()
        Me.B16 = New CommonControls.Button()
        Me.G30 = New CommonControls.GroupBox()
        Me.B30 = New CommonControls.Button()
        Me.G29 = New CommonControls.GroupBox()
        Me.B29 = New CommonControls.Button()
        Me.btnApply = New CommonControls.Button()
        Me.btnAuto = New CommonControls.Button()
        Me.GroupBox6 = New CommonControls.GroupBox()
        Me.Prg1 = New System.Windows.Forms.ProgressBar()
        Me.T9 = New CommonControls.Textbox()
        Me.Label61 = New CommonControls.Label()
        Me.pnlWait = New CommonControls.Panel()
        Me.Label62 = New CommonControls.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox8 = New CommonControls.GroupBox()
        Me.Label71 = New CommonControls.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label70 = New CommonControls.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label69 = New CommonControls.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label67 = New CommonControls.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox11 = New CommonControls.GroupBox()
        Me.Label72 = New CommonControls.Label()
        Me.SuspendLayout()
        Me.lbl1.Location = New System.Drawing.Point(6, 18)
        Me.T13.Location = New System.Drawing.Point(142, 18)
        Me.L13.Location = New System.Drawing.Point(248, 18)
        Me.lbl2.Location = New System.Drawing.Point(6, 45)
        Me.T14.Location = New System.Drawing.Point(142, 45)
        Me.lbl3.Location = New System.Drawing.Point(6, 72)
        Me.T15.Location = New System.Drawing.Point(142, 72)
        Me.L15.Location = New System.Drawing.Point(248, 72)
        Me.T16.Location = New System.Drawing.Point(26, 99)
        Me.L16.Location = New System.Drawing.Point(132, 99)
        Me.GroupBox1.Controls.Add(Me.lbl1)
        Me.GroupBox1.Controls.Add(Me.T13)
        Me.GroupBox1.Controls.Add(Me.L13)
        Me.GroupBox1.Controls.Add(Me.lbl2)
        Me.GroupBox1.Controls.Add(Me.T14)
        Me.GroupBox1.Controls.Add(Me.lbl3)
        Me.GroupBox1.Controls.Add(Me.T15)
        Me.GroupBox1.Controls.Add(Me.L15)
        Me.GroupBox1.Controls.Add(Me.T16)
        Me.GroupBox1.Controls.Add(Me.L16)
        Me.B6.Location = New System.Drawing.Point(6, 18)
        Me.G6.Controls.Add(Me.B6)
        Me.lblDP.Location = New System.Drawing.Point(6, 18)
        Me.T3.Location = New System.Drawing.Point(142, 18)
        Me.Label58.Location = New System.Drawing.Point(6, 45)
        Me.T4.Location = New System.Drawing.Point(142, 45)
        Me.L4.Location = New System.Drawing.Point(248, 45)
        Me.Label59.Location = New System.Drawing.Point(6, 72)
        Me.T5.Location = New System.Drawing.Point(142, 72)
        Me.Label65.Location = New System.Drawing.Point(6, 99)
        Me.T6.Location = New System.Drawing.Point(142, 99)
        Me.L6.Location = New System.Drawing.Point(248, 99)
        Me.Label66.Location = New System.Drawing.Point(6, 126)
        Me.T7.Location = New System.Drawing.Point(142, 126)
        Me.T8.Location = New System.Drawing.Point(26, 153)
        Me.L8.Location = New System.Drawing.Point(132, 153)
        Me.GroupBox10.Controls.Add(Me.lblDP)
        Me.GroupBox10.Controls.Add(Me.T3)
        Me.GroupBox10.Controls.Add(Me.Label58)
        Me.GroupBox10.Controls.Add(Me.T4)
        Me.GroupBox10.Controls.Add(Me.L4)
        Me.GroupBox10.Controls.Add(Me.Label59)
        Me.GroupBox10.Controls.Add(Me.T5)
        Me.GroupBox10.Controls.Add(Me.Label65)
        Me.GroupBox10.Controls.Add(Me.T6)
        Me.GroupBox10.Controls.Add(Me.L6)
        Me.GroupBox10.Controls.Add(Me.Label66)
        Me.GroupBox10.Controls.Add(Me.T7)
        Me.GroupBox10.Controls.Add(Me.T8)
        Me.GroupBox10.Controls.Add(Me.L8)
        Me.Label61.Location = New System.Drawing.Point(6, 6)
        Me.T9.Location = New System.Drawing.Point(142, 6)
        Me.Panel7.Controls.Add(Me.Label61)
        Me.Panel7.Controls.Add(Me.T9)
        Me.Label56.Location = New System.Drawing.Point(6, 18)
        Me.A3.Location = New System.Drawing.Point(142, 18)
        Me.P3.Location = New System.Drawing.Point(248, 18)
        Me.Label57.Location = New System.Drawing.Point(6, 45)
        Me.A4.Location = New System.Drawing.Point(142, 45)
        Me.P4.Location = New System.Drawing.Point(248, 45)
        Me.GroupBox18.Controls.Add(Me.Label56)
        Me.GroupBox18.Controls.Add(Me.A3)
        Me.GroupBox18.Controls.Add(Me.P3)
        Me.GroupBox18.Controls.Add(Me.Label57)
        Me.GroupBox18.Controls.Add(Me.A4)
        Me.GroupBox18.Controls.Add(Me.P4)
        Me.PictureBox5.Location = New System.Drawing.Point(6, 18)
        Me.Label73.Location = New System.Drawing.Point(28, 18)
        Me.PictureBox6.Location = New System.Drawing.Point(6, 44)
        Me.Label74.Location = New System.Drawing.Point(28, 44)
        Me.PictureBox7.Location = New System.Drawing.Point(6, 70)
        Me.Label76.Location = New System.Drawing.Point(28, 70)
        Me.PictureBox8.Location = New System.Drawing.Point(6, 96)
        Me.Label72.Location = New System.Drawing.Point(28, 96)
        Me.GroupBox11.Controls.Add(Me.PictureBox5)
        Me.GroupBox11.Controls.Add(Me.Label73)
        Me.GroupBox11.Controls.Add(Me.PictureBox6)
        Me.GroupBox11.Controls.Add(Me.Label74)
        Me.GroupBox11.Controls.Add(Me.PictureBox7)
        Me.GroupBox11.Controls.Add(Me.Label76)
        Me.GroupBox11.Controls.Add(Me.PictureBox8)
        Me.GroupBox11.Controls.Add(Me.Label72)
        Me.B3.Location = New System.Drawing.Point(6, 18)
        Me.G3.Controls.Add(Me.B3)
        Me.B4.Location = New System.Drawing.Point(6, 18)
        Me.G4.Controls.Add(Me.B4)
        Me.B5.Location = New System.Drawing.Point(6, 18)
        Me.G5.Controls.Add(Me.B5)
        Me.Label68.Location = New System.Drawing.Point(6, 6)
        Me.T1.Location = New System.Drawing.Point(142, 6)
        Me.L1.Location = New System.Drawing.Point(248, 6)
        Me.Label75.Location = New System.Drawing.Point(6, 33)
        Me.T2.Location = New System.Drawing.Point(142, 33)
        Me.L2.Location = New System.Drawing.Point(248, 33)
        Me.Panel3.Controls.Add(Me.Label68)
        Me.Panel3.Controls.Add(Me.T1)
        Me.Panel3.Controls.Add(Me.L1)
        Me.Panel3.Controls.Add(Me.Label75)
        Me.Panel3.Controls.Add(Me.T2)
        Me.Panel3.Controls.Add(Me.L2)
        Me.Label77.Location = New System.Drawing.Point(6, 6)
        Me.T15_9.Location = New System.Drawing.Point(142, 6)
        Me.L15_9.Location = New System.Drawing.Point(248, 6)
        Me.Panel6.Controls.Add(Me.Label77)
        Me.Panel6.Controls.Add(Me.T15_9)
        Me.Panel6.Controls.Add(Me.L15_9)
        Me.lbl4.Location = New System.Drawing.Point(6, 6)
        Me.T20.Location = New System.Drawing.Point(142, 6)
        Me.L20.Location = New System.Drawing.Point(248, 6)
        Me.Label78.Location = New System.Drawing.Point(6, 33)
        Me.T17.Location = New System.Drawing.Point(142, 33)
        Me.L17.Location = New System.Drawing.Point(248, 33)
        Me.Label64.Location = New System.Drawing.Point(6, 60)
        Me.T12.Location = New System.Drawing.Point(142, 60)
        Me.L12.Location = New System.Drawing.Point(248, 60)
        Me.Panel5.Controls.Add(Me.lbl4)
        Me.Panel5.Controls.Add(Me.T20)
        Me.Panel5.Controls.Add(Me.L20)
        Me.Panel5.Controls.Add(Me.Label78)
        Me.Panel5.Controls.Add(Me.T17)
        Me.Panel5.Controls.Add(Me.L17)
        Me.Panel5.Controls.Add(Me.Label64)
        Me.Panel5.Controls.Add(Me.T12)
        Me.Panel5.Controls.Add(Me.L12)
        Me.PictureBox1.Location = New System.Drawing.Point(6, 18)
        Me.Label67.Location = New System.Drawing.Point(28, 18)
        Me.PictureBox2.Location = New System.Drawing.Point(6, 44)
        Me.Label69.Location = New System.Drawing.Point(28, 44)
        Me.PictureBox3.Location = New System.Drawing.Point(6, 70)
        Me.Label70.Location = New System.Drawing.Point(28, 70)
        Me.PictureBox4.Location = New System.Drawing.Point(6, 96)
        Me.Label71.Location = New System.Drawing.Point(28, 96)
        Me.GroupBox8.Controls.Add(Me.PictureBox1)
        Me.GroupBox8.Controls.Add(Me.Label67)
        Me.GroupBox8.Controls.Add(Me.PictureBox2)
        Me.GroupBox8.Controls.Add(Me.Label69)
        Me.GroupBox8.Controls.Add(Me.PictureBox3)
        Me.GroupBox8.Controls.Add(Me.Label70)
        Me.GroupBox8.Controls.Add(Me.PictureBox4)
        Me.GroupBox8.Controls.Add(Me.Label71)
        Me.B1.Location = New System.Drawing.Point(6, 18)
        Me.G1.Controls.Add(Me.B1)
        Me.B2.Location = New System.Drawing.Point(6, 18)
        Me.G2.Controls.Add(Me.B2)
        Me.B9.Location = New System.Drawing.Point(6, 18)
        Me.G9.Controls.Add(Me.B9)
        Me.Prg1.Location = New System.Drawing.Point(4, 28)
        Me.pnlWait.Controls.Add(Me.Prg1)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(641, 493)
        Me.TabPage4.Text = "Inputs"
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(324, 180)
        Me.GroupBox10.Text = "Diff Pressure Flow"
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(130, 20)
        Me.Label58.Text = "Parameter 4"
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(130, 20)
        Me.Label59.Text = "Parameter 5"
        Me.L8.Name = "L8"
        Me.L8.Size = New System.Drawing.Size(70, 20)
        Me.L8.Text = ""
        Me.L6.Name = "L6"
        Me.L6.Size = New System.Drawing.Size(70, 20)
        Me.L6.Text = ""
        Me.L4.Name = "L4"
        Me.L4.Size = New System.Drawing.Size(70, 20)
        Me.L4.Text = ""
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(100, 21)
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(100, 21)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(100, 21)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(130, 20)
        Me.Label65.Text = "Parameter 6"
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(130, 20)
        Me.Label66.Text = "Parameter 7"
        Me.lblDP.Name = "lblDP"
        Me.lblDP.Size = New System.Drawing.Size(130, 20)
        Me.lblDP.Text = "Diff Pressure"
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(100, 21)
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(100, 21)
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(100, 21)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(641, 493)
        Me.TabPage5.Text = "Advanced"
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(324, 126)
        Me.GroupBox1.Text = "Meter Run"
        Me.L16.Name = "L16"
        Me.L16.Size = New System.Drawing.Size(70, 20)
        Me.L16.Text = ""
        Me.L13.Name = "L13"
        Me.L13.Size = New System.Drawing.Size(70, 20)
        Me.L13.Text = ""
        Me.T13.Name = "T13"
        Me.T13.Size = New System.Drawing.Size(100, 21)
        Me.T16.Name = "T16"
        Me.T16.Size = New System.Drawing.Size(100, 21)
        Me.T15.Name = "T15"
        Me.T15.Size = New System.Drawing.Size(100, 21)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(130, 20)
        Me.lbl3.Text = "Low DP CutOff"
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(130, 20)
        Me.lbl2.Text = "Orifice Diameter"
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(130, 20)
        Me.lbl1.Text = "Pipe Diameter"
        Me.T14.Name = "T14"
        Me.T14.Size = New System.Drawing.Size(100, 21)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(324, 60)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(130, 20)
        Me.Label68.Text = "Parameter 1"
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(130, 20)
        Me.Label75.Text = "Parameter 2"
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(100, 21)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(100, 21)
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(70, 20)
        Me.L2.Text = ""
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(70, 20)
        Me.L1.Text = ""
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(260, 90)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(130, 20)
        Me.Label63.Text = "Base Pressure"
        Me.L18.Name = "L18"
        Me.L18.Size = New System.Drawing.Size(130, 20)
        Me.L18.Text = ""
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(324, 87)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(130, 20)
        Me.lbl4.Text = "Isentropic Coefficient"
        Me.T20.Name = "T20"
        Me.T20.Size = New System.Drawing.Size(100, 21)
        Me.L20.Name = "L20"
        Me.L20.Size = New System.Drawing.Size(70, 20)
        Me.L20.Text = ""
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(130, 20)
        Me.Label78.Text = "Parameter 17"
        Me.T17.Name = "T17"
        Me.T17.Size = New System.Drawing.Size(100, 21)
        Me.L17.Name = "L17"
        Me.L17.Size = New System.Drawing.Size(70, 20)
        Me.L17.Text = ""
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(130, 20)
        Me.Label64.Text = "Parameter 12"
        Me.T12.Name = "T12"
        Me.T12.Size = New System.Drawing.Size(100, 21)
        Me.L12.Name = "L12"
        Me.L12.Size = New System.Drawing.Size(70, 20)
        Me.L12.Text = ""
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(248, 33)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(324, 72)
        Me.GroupBox18.Text = "UnCorr. Volume"
        Me.A4.Name = "A4"
        Me.A4.Size = New System.Drawing.Size(100, 21)
        Me.A3.Name = "A3"
        Me.A3.Size = New System.Drawing.Size(100, 21)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(130, 20)
        Me.Label56.Text = "Parameter 3"
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(130, 20)
        Me.Label57.Text = "Parameter 4"
        Me.P4.Name = "P4"
        Me.P4.Size = New System.Drawing.Size(70, 20)
        Me.P4.Text = "P4"
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(16, 16)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(130, 20)
        Me.Label73.Text = "High High"
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(16, 16)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(130, 20)
        Me.Label74.Text = "High"
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(16, 16)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(130, 20)
        Me.Label76.Text = "Low"
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(16, 16)
        Me.L15.Name = "L15"
        Me.L15.Size = New System.Drawing.Size(70, 20)
        Me.L15.Text = ""
        Me.Panel4.Name = "Panel4"
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(324, 33)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(130, 20)
        Me.Label77.Text = "USM Uncorr"
        Me.L15_9.Name = "L15_9"
        Me.L15_9.Size = New System.Drawing.Size(70, 20)
        Me.L15_9.Text = ""
        Me.T15_9.Name = "T15_9"
        Me.T15_9.Size = New System.Drawing.Size(100, 21)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(668, 560)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(649, 519)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(641, 493)
        Me.TabPage1.Text = "General"
        Me.P3.Name = "P3"
        Me.P3.Size = New System.Drawing.Size(70, 20)
        Me.P3.Text = "P3"
        Me.G9.Name = "G9"
        Me.G9.Size = New System.Drawing.Size(122, 49)
        Me.G9.Text = "Flow Direction"
        Me.B9.Name = "B9"
        Me.B9.Size = New System.Drawing.Size(110, 25)
        Me.B9.Text = "???"
        Me.G1.Name = "G1"
        Me.G1.Size = New System.Drawing.Size(122, 49)
        Me.G1.Text = "Tap Location"
        Me.B1.Name = "B1"
        Me.B1.Size = New System.Drawing.Size(110, 25)
        Me.B1.Text = "???"
        Me.G3.Name = "G3"
        Me.G3.Size = New System.Drawing.Size(122, 49)
        Me.G3.Text = "Orifice Material"
        Me.B3.Name = "B3"
        Me.B3.Size = New System.Drawing.Size(110, 25)
        Me.B3.Text = "???"
        Me.G5.Name = "G5"
        Me.G5.Size = New System.Drawing.Size(122, 49)
        Me.G5.Text = "Stacked DP"
        Me.B5.Name = "B5"
        Me.B5.Size = New System.Drawing.Size(110, 25)
        Me.B5.Text = "???"
        Me.G2.Name = "G2"
        Me.G2.Size = New System.Drawing.Size(122, 49)
        Me.G2.Text = "Tap Type"
        Me.B2.Name = "B2"
        Me.B2.Size = New System.Drawing.Size(110, 25)
        Me.B2.Text = "???"
        Me.G4.Name = "G4"
        Me.G4.Size = New System.Drawing.Size(122, 49)
        Me.G4.Text = "Pipe Material"
        Me.B4.Name = "B4"
        Me.B4.Size = New System.Drawing.Size(110, 25)
        Me.B4.Text = "???"
        Me.G6.Name = "G6"
        Me.G6.Size = New System.Drawing.Size(122, 49)
        Me.G6.Text = "Tap Location"
        Me.B6.Name = "B6"
        Me.B6.Size = New System.Drawing.Size(110, 25)
        Me.B6.Text = "???"
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(129, 12)
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(100, 21)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(130, 20)
        Me.Label61.Text = "Parameter 9"
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(164, 122)
        Me.GroupBox8.Text = ""
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(130, 20)
        Me.Label71.Text = "Low Low"
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(130, 20)
        Me.Label70.Text = "Low"
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(130, 20)
        Me.Label69.Text = "High"
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(130, 20)
        Me.Label67.Text = "High High"
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(164, 122)
        Me.GroupBox11.Text = ""
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(130, 20)
        Me.Label72.Text = "Low Low"
        Me.PictureBox1.BackColor = System.Drawing.Color.HotPink
        Me.PictureBox2.BackColor = System.Drawing.Color.Pink
        Me.PictureBox3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.PictureBox4.BackColor = System.Drawing.Color.PaleGreen
        Me.PictureBox5.BackColor = System.Drawing.Color.HotPink
        Me.PictureBox6.BackColor = System.Drawing.Color.Pink
        Me.PictureBox7.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.PictureBox8.BackColor = System.Drawing.Color.PaleGreen
        Me.Panel4.Visible = False
        Me.Panel6.Visible = False
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.TabControl1.Location = New System.Drawing.Point(6, 6)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.G6)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.G6.Location = New System.Drawing.Point(340, 6)
        Me.TabPage4.Controls.Add(Me.GroupBox10)
        Me.TabPage4.Controls.Add(Me.Panel7)
        Me.TabPage4.Controls.Add(Me.GroupBox18)
        Me.TabPage4.Controls.Add(Me.G3)
        Me.TabPage4.Controls.Add(Me.G4)
        Me.TabPage4.Controls.Add(Me.G5)
        Me.TabPage4.Controls.Add(Me.GroupBox11)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 6)
        Me.Panel7.Location = New System.Drawing.Point(6, 190)
        Me.GroupBox18.Location = New System.Drawing.Point(6, 228)
        Me.G3.Location = New System.Drawing.Point(340, 6)
        Me.G4.Location = New System.Drawing.Point(340, 62)
        Me.G5.Location = New System.Drawing.Point(340, 118)
        Me.GroupBox11.Location = New System.Drawing.Point(470, 6)
        Me.TabPage5.Controls.Add(Me.Panel3)
        Me.TabPage5.Controls.Add(Me.Panel5)
        Me.TabPage5.Controls.Add(Me.Panel2)
        Me.TabPage5.Controls.Add(Me.GroupBox7)
        Me.TabPage5.Controls.Add(Me.G1)
        Me.TabPage5.Controls.Add(Me.G9)
        Me.TabPage5.Controls.Add(Me.G2)
        Me.TabPage5.Controls.Add(Me.Panel6)
        Me.TabPage5.Controls.Add(Me.Panel4)
        Me.TabPage5.Controls.Add(Me.GroupBox8)
        Me.Panel3.Location = New System.Drawing.Point(6, 6)
        Me.Panel5.Location = New System.Drawing.Point(6, 68)
        Me.Panel2.Location = New System.Drawing.Point(337, 6)
        Me.Panel2.Controls.Add(Me.Label63)
        Me.Panel2.Controls.Add(Me.T10)
        Me.Panel2.Controls.Add(Me.L10)
        Me.Panel2.Controls.Add(Me.Label60)
        Me.Panel2.Controls.Add(Me.T11)
        Me.Panel2.Controls.Add(Me.L11)
        Me.Panel2.Controls.Add(Me.lblViscosity)
        Me.Panel2.Controls.Add(Me.T18)
        Me.Panel2.Controls.Add(Me.L18)
        Me.Label63.Location = New System.Drawing.Point(3, 10)
        Me.L18.Location = New System.Drawing.Point(228, 65)
        Me.L18.Size = New System.Drawing.Size(30, 20)
        Me.G1.Location = New System.Drawing.Point(12, 183)
        Me.G9.Location = New System.Drawing.Point(12, 239)
        Me.G2.Location = New System.Drawing.Point(12, 295)
        Me.Panel6.Location = New System.Drawing.Point(140, 230)
        Me.Panel4.Location = New System.Drawing.Point(140, 270)
        Me.GroupBox8.Location = New System.Drawing.Point(470, 230)
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
