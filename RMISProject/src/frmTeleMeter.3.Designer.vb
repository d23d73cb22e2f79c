Partial Class frmTeleMeter
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTeleMeter))
        T58.Location = New System.Drawing.Point(75, 47)
        Me.T58.Name = "T58"
        Me.T58.ProperValue = True
        Me.T58.Required = False
        Me.T58.Size = New System.Drawing.Size(68, 21)
        Me.T58.StatBar = Nothing
        Me.T58.StatText = Nothing
        Me.T58.TabIndex = 20
        Me.T58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T58.ValidationExpression = ""
        T55.Alpha = False
        T55.BackColor = System.Drawing.Color.White
        T55.BillingUse = True
        T55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T55.CheckField = Nothing
        T55.CheckField1 = Nothing
        T55.DisableSpecialCharacter = False
        T55.ErrorMessage = Nothing
        T55.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T55.Location = New System.Drawing.Point(75, 74)
        Me.T55.Name = "T55"
        Me.T55.ProperValue = True
        Me.T55.Required = False
        Me.T55.Size = New System.Drawing.Size(68, 21)
        Me.T55.StatBar = Nothing
        Me.T55.StatText = Nothing
        Me.T55.TabIndex = 19
        Me.T55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T55.ValidationExpression = ""
        Label11.AutoSize = True
        Label11.BackColor = System.Drawing.Color.Transparent
        Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label11.ForeColor = System.Drawing.Color.Black
        Label11.Location = New System.Drawing.Point(6, 156)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 13)
        Me.Label11.StatBar = Nothing
        Me.Label11.StatText = Nothing
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Lo DB"
        Label12.AutoSize = True
        Label12.BackColor = System.Drawing.Color.Transparent
        Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.ForeColor = System.Drawing.Color.Black
        Label12.Location = New System.Drawing.Point(6, 129)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(36, 13)
        Me.Label12.StatBar = Nothing
        Me.Label12.StatText = Nothing
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Hi DB"
        T56.Alpha = False
        T56.BackColor = System.Drawing.Color.White
        T56.BillingUse = True
        T56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T56.CheckField = Nothing
        T56.CheckField1 = Nothing
        T56.DisableSpecialCharacter = False
        T56.ErrorMessage = Nothing
        T56.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T56.Location = New System.Drawing.Point(75, 101)
        Me.T56.Name = "T56"
        Me.T56.ProperValue = True
        Me.T56.Required = False
        Me.T56.Size = New System.Drawing.Size(68, 21)
        Me.T56.StatBar = Nothing
        Me.T56.StatText = Nothing
        Me.T56.TabIndex = 7
        Me.T56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T56.ValidationExpression = ""
        Label13.AutoSize = True
        Label13.BackColor = System.Drawing.Color.Transparent
        Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.ForeColor = System.Drawing.Color.Black
        Label13.Location = New System.Drawing.Point(7, 103)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 13)
        Me.Label13.StatBar = Nothing
        Me.Label13.StatText = Nothing
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "LoLo Limit"
        Label14.AutoSize = True
        Label14.BackColor = System.Drawing.Color.Transparent
        Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.ForeColor = System.Drawing.Color.Black
        Label14.Location = New System.Drawing.Point(7, 76)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(51, 13)
        Me.Label14.StatBar = Nothing
        Me.Label14.StatText = Nothing
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Lo Limit"
        Label15.AutoSize = True
        Label15.BackColor = System.Drawing.Color.Transparent
        Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label15.ForeColor = System.Drawing.Color.Black
        Label15.Location = New System.Drawing.Point(9, 49)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 13)
        Me.Label15.StatBar = Nothing
        Me.Label15.StatText = Nothing
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Hi Limit"
        Label16.AutoSize = True
        Label16.BackColor = System.Drawing.Color.Transparent
        Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.ForeColor = System.Drawing.Color.Black
        Label16.Location = New System.Drawing.Point(9, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 13)
        Me.Label16.StatBar = Nothing
        Me.Label16.StatText = Nothing
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "HiHi Limit"
        GroupBox1.Controls.Add(Me.T53)
        GroupBox1.Controls.Add(Me.T52)
        GroupBox1.Controls.Add(Me.T51)
        GroupBox1.Controls.Add(Me.T50)
        GroupBox1.Controls.Add(Me.T49)
        GroupBox1.Controls.Add(Me.T48)
        GroupBox1.Controls.Add(Me.Label5)
        GroupBox1.Controls.Add(Me.Label6)
        GroupBox1.Controls.Add(Me.Label7)
        GroupBox1.Controls.Add(Me.Label8)
        GroupBox1.Controls.Add(Me.Label9)
        GroupBox1.Controls.Add(Me.Label10)
        GroupBox1.ForeColor = System.Drawing.Color.Navy
        GroupBox1.Location = New System.Drawing.Point(202, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(192, 180)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pressure Alarms"
        T53.Alpha = False
        T53.BackColor = System.Drawing.Color.White
        T53.BillingUse = True
        T53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T53.CheckField = Nothing
        T53.CheckField1 = Nothing
        T53.DisableSpecialCharacter = False
        T53.ErrorMessage = Nothing
        T53.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T53.Location = New System.Drawing.Point(75, 22)
        Me.T53.Name = "T53"
        Me.T53.ProperValue = True
        Me.T53.Required = False
        Me.T53.Size = New System.Drawing.Size(68, 21)
        Me.T53.StatBar = Nothing
        Me.T53.StatText = Nothing
        Me.T53.TabIndex = 28
        Me.T53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T53.ValidationExpression = ""
        T52.Alpha = False
        T52.BackColor = System.Drawing.Color.White
        T52.BillingUse = True
        T52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T52.CheckField = Nothing
        T52.CheckField1 = Nothing
        T52.DisableSpecialCharacter = False
        T52.ErrorMessage = Nothing
        T52.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T52.Location = New System.Drawing.Point(75, 47)
        Me.T52.Name = "T52"
        Me.T52.ProperValue = True
        Me.T52.Required = False
        Me.T52.Size = New System.Drawing.Size(68, 21)
        Me.T52.StatBar = Nothing
        Me.T52.StatText = Nothing
        Me.T52.TabIndex = 27
        Me.T52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T52.ValidationExpression = ""
        T51.Alpha = False
        T51.BackColor = System.Drawing.Color.White
        T51.BillingUse = True
        T51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T51.CheckField = Nothing
        T51.CheckField1 = Nothing
        T51.DisableSpecialCharacter = False
        T51.ErrorMessage = Nothing
        T51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T51.Location = New System.Drawing.Point(75, 127)
        Me.T51.Name = "T51"
        Me.T51.ProperValue = True
        Me.T51.Required = False
        Me.T51.Size = New System.Drawing.Size(68, 21)
        Me.T51.StatBar = Nothing
        Me.T51.StatText = Nothing
        Me.T51.TabIndex = 26
        Me.T51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T51.ValidationExpression = ""
        T50.Alpha = False
        T50.BackColor = System.Drawing.Color.White
        T50.BillingUse = True
        T50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T50.CheckField = Nothing
        T50.CheckField1 = Nothing
        T50.DisableSpecialCharacter = False
        T50.ErrorMessage = Nothing
        T50.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T50.Location = New System.Drawing.Point(75, 100)
        Me.T50.Name = "T50"
        Me.T50.ProperValue = True
        Me.T50.Required = False
        Me.T50.Size = New System.Drawing.Size(68, 21)
        Me.T50.StatBar = Nothing
        Me.T50.StatText = Nothing
        Me.T50.TabIndex = 25
        Me.T50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T50.ValidationExpression = ""
        T49.Alpha = False
        T49.BackColor = System.Drawing.Color.White
        T49.BillingUse = True
        T49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T49.CheckField = Nothing
        T49.CheckField1 = Nothing
        T49.DisableSpecialCharacter = False
        T49.ErrorMessage = Nothing
        T49.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T49.Location = New System.Drawing.Point(75, 74)
        Me.T49.Name = "T49"
        Me.T49.ProperValue = True
        Me.T49.Required = False
        Me.T49.Size = New System.Drawing.Size(68, 21)
        Me.T49.StatBar = Nothing
        Me.T49.StatText = Nothing
        Me.T49.TabIndex = 24
        Me.T49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T49.ValidationExpression = ""
        T48.Alpha = False
        T48.BackColor = System.Drawing.Color.White
        T48.BillingUse = True
        T48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T48.CheckField = Nothing
        T48.CheckField1 = Nothing
        T48.DisableSpecialCharacter = False
        T48.ErrorMessage = Nothing
        T48.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T48.Location = New System.Drawing.Point(75, 153)
        Me.T48.Name = "T48"
        Me.T48.ProperValue = True
        Me.T48.Required = False
        Me.T48.Size = New System.Drawing.Size(68, 21)
        Me.T48.StatBar = Nothing
        Me.T48.StatText = Nothing
        Me.T48.TabIndex = 23
        Me.T48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T48.ValidationExpression = ""
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(6, 156)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.StatBar = Nothing
        Me.Label5.StatText = Nothing
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Lo DB"
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(6, 129)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 13)
        Me.Label6.StatBar = Nothing
        Me.Label6.StatText = Nothing
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Hi DB"
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(7, 103)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 13)
        Me.Label7.StatBar = Nothing
        Me.Label7.StatText = Nothing
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "LoLo Limit"
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(7, 76)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 13)
        Me.Label8.StatBar = Nothing
        Me.Label8.StatText = Nothing
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Lo Limit"
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(9, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.StatBar = Nothing
        Me.Label9.StatText = Nothing
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Hi Limit"
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(9, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 13)
        Me.Label10.StatBar = Nothing
        Me.Label10.StatText = Nothing
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "HiHi Limit"
        GroupBox9.Controls.Add(Me.T83)
        GroupBox9.Controls.Add(Me.T82)
        GroupBox9.Controls.Add(Me.T81)
        GroupBox9.Controls.Add(Me.T80)
        GroupBox9.Controls.Add(Me.T79)
        GroupBox9.Controls.Add(Me.Label3)
        GroupBox9.Controls.Add(Me.Label4)
        GroupBox9.Controls.Add(Me.T78)
        GroupBox9.Controls.Add(Me.Label19)
        GroupBox9.Controls.Add(Me.Label20)
        GroupBox9.Controls.Add(Me.Label21)
        GroupBox9.Controls.Add(Me.Label22)
        GroupBox9.ForeColor = System.Drawing.Color.Navy
        GroupBox9.Location = New System.Drawing.Point(4, 3)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(192, 180)
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Diff Pressure Alarms"
        T83.Alpha = False
        T83.BackColor = System.Drawing.Color.White
        T83.BillingUse = True
        T83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T83.CheckField = Nothing
        T83.CheckField1 = Nothing
        T83.DisableSpecialCharacter = False
        T83.ErrorMessage = Nothing
        T83.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T83.Location = New System.Drawing.Point(75, 153)
        Me.T83.Name = "T83"
        Me.T83.ProperValue = True
        Me.T83.Required = False
        Me.T83.Size = New System.Drawing.Size(68, 21)
        Me.T83.StatBar = Nothing
        Me.T83.StatText = Nothing
        Me.T83.TabIndex = 23
        Me.T83.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T83.ValidationExpression = ""
        T82.Alpha = False
        T82.BackColor = System.Drawing.Color.White
        T82.BillingUse = True
        T82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T82.CheckField = Nothing
        T82.CheckField1 = Nothing
        T82.DisableSpecialCharacter = False
        T82.ErrorMessage = Nothing
        T82.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T82.Location = New System.Drawing.Point(75, 127)
        Me.T82.Name = "T82"
        Me.T82.ProperValue = True
        Me.T82.Required = False
        Me.T82.Size = New System.Drawing.Size(68, 21)
        Me.T82.StatBar = Nothing
        Me.T82.StatText = Nothing
        Me.T82.TabIndex = 22
        Me.T82.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T82.ValidationExpression = ""
        T81.Alpha = False
        T81.BackColor = System.Drawing.Color.White
        T81.BillingUse = True
        T81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T81.CheckField = Nothing
        T81.CheckField1 = Nothing
        T81.DisableSpecialCharacter = False
        T81.ErrorMessage = Nothing
        T81.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T81.Location = New System.Drawing.Point(75, 20)
        Me.T81.Name = "T81"
        Me.T81.ProperValue = True
        Me.T81.Required = False
        Me.T81.Size = New System.Drawing.Size(68, 21)
        Me.T81.StatBar = Nothing
        Me.T81.StatText = Nothing
        Me.T81.TabIndex = 21
        Me.T81.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T81.ValidationExpression = ""
        T80.Alpha = False
        T80.BackColor = System.Drawing.Color.White
        T80.BillingUse = True
        T80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T80.CheckField = Nothing
        T80.CheckField1 = Nothing
        T80.DisableSpecialCharacter = False
        T80.ErrorMessage = Nothing
        T80.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T80.Location = New System.Drawing.Point(75, 47)
        Me.T80.Name = "T80"
        Me.T80.ProperValue = True
        Me.T80.Required = False
        Me.T80.Size = New System.Drawing.Size(68, 21)
        Me.T80.StatBar = Nothing
        Me.T80.StatText = Nothing
        Me.T80.TabIndex = 20
        Me.T80.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T80.ValidationExpression = ""
        T79.Alpha = False
        T79.BackColor = System.Drawing.Color.White
        T79.BillingUse = True
        T79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T79.CheckField = Nothing
        T79.CheckField1 = Nothing
        T79.DisableSpecialCharacter = False
        T79.ErrorMessage = Nothing
        T79.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T79.Location = New System.Drawing.Point(75, 74)
        Me.T79.Name = "T79"
        Me.T79.ProperValue = True
        Me.T79.Required = False
        Me.T79.Size = New System.Drawing.Size(68, 21)
        Me.T79.StatBar = Nothing
        Me.T79.StatText = Nothing
        Me.T79.TabIndex = 19
        Me.T79.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T79.ValidationExpression = ""
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(6, 156)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.StatBar = Nothing
        Me.Label3.StatText = Nothing
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Lo DB"
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(6, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.StatBar = Nothing
        Me.Label4.StatText = Nothing
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Hi DB"
        T78.Alpha = False
        T78.BackColor = System.Drawing.Color.White
        T78.BillingUse = True
        T78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T78.CheckField = Nothing
        T78.CheckField1 = Nothing
        T78.DisableSpecialCharacter = False
        T78.ErrorMessage = Nothing
        T78.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T78.Location = New System.Drawing.Point(75, 101)
        Me.T78.Name = "T78"
        Me.T78.ProperValue = True
        Me.T78.Required = False
        Me.T78.Size = New System.Drawing.Size(68, 21)
        Me.T78.StatBar = Nothing
        Me.T78.StatText = Nothing
        Me.T78.TabIndex = 7
        Me.T78.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T78.ValidationExpression = ""
        Label19.AutoSize = True
        Label19.BackColor = System.Drawing.Color.Transparent
        Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label19.ForeColor = System.Drawing.Color.Black
        Label19.Location = New System.Drawing.Point(7, 103)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(64, 13)
        Me.Label19.StatBar = Nothing
        Me.Label19.StatText = Nothing
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "LoLo Limit"
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(7, 76)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(51, 13)
        Me.Label20.StatBar = Nothing
        Me.Label20.StatText = Nothing
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "Lo Limit"
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(9, 49)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(49, 13)
        Me.Label21.StatBar = Nothing
        Me.Label21.StatText = Nothing
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Hi Limit"
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(9, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 13)
        Me.Label22.StatBar = Nothing
        Me.Label22.StatText = Nothing
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "HiHi Limit"
        Panel8.AutoScroll = True
        Panel8.BackColor = System.Drawing.Color.Transparent
        Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel8.Controls.Add(Me.btnCancel)
        Panel8.Controls.Add(Me.btnOk)
        Panel8.Controls.Add(Me.lblParameter)
        Panel8.Controls.Add(Me.cmbValue)
        Panel8.Controls.Add(Me.txtValue)
        Panel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Panel8.ForeColor = System.Drawing.Color.Navy
        Panel8.Location = New System.Drawing.Point(227, 119)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(169, 133)
        Me.Panel8.StatBar = Nothing
        Me.Panel8.StatText = Nothing
        Me.Panel8.TabIndex = 13
        Me.Panel8.Visible = False
        btnCancel.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        btnCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnCancel.ForeColor = System.Drawing.Color.Black
        btnCancel.Location = New System.Drawing.Point(83, 74)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(64, 31)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        btnOk.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        btnOk.Cursor = System.Windows.Forms.Cursors.Hand
        btnOk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnOk.ForeColor = System.Drawing.Color.Black
        btnOk.Location = New System.Drawing.Point(13, 74)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(64, 31)
        Me.btnOk.TabIndex = 2
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        Me.lblParameter.AutoSize = True
        Me.lblParameter.BackColor = System.Drawing.Color.Transparent
        Me.lblParameter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParameter.ForeColor = System.Drawing.Color.Purple
        Me.lblParameter.Location = New System.Drawing.Point(10, 11)
        Me.lblParameter.Name = "lblParameter"
        Me.lblParameter.Size = New System.Drawing.Size(44, 13)
        Me.lblParameter.StatBar = Nothing
        Me.lblParameter.StatText = Nothing
        Me.lblParameter.TabIndex = 0
        Me.lblParameter.Text = "Label1"
        Me.lblParameter.TextAlign = System.Drawing.ContentAlignment.TopCenter
        cmbValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbValue.ErrorMessage = Nothing
        cmbValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbValue.FormattingEnabled = True
        cmbValue.ItemHeight = 13
        cmbValue.Location = New System.Drawing.Point(13, 37)
        Me.cmbValue.Name = "cmbValue"
        cmbValue.Required = False
        Me.cmbValue.Size = New System.Drawing.Size(134, 21)
        Me.cmbValue.StatBar = Nothing
        Me.cmbValue.StatText = Nothing
        Me.cmbValue.TabIndex = 4
        txtValue.Alpha = False
        txtValue.BackColor = System.Drawing.Color.White
        txtValue.BillingUse = True
        txtValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txtValue.CheckField = Nothing
        txtValue.CheckField1 = Nothing
        txtValue.DisableSpecialCharacter = False
        txtValue.ErrorMessage = Nothing
        txtValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtValue.Location = New System.Drawing.Point(15, 37)
        Me.txtValue.Name = "txtValue"
        txtValue.ProperValue = True
        txtValue.Required = False
        Me.txtValue.Size = New System.Drawing.Size(132, 21)
        Me.txtValue.StatBar = Nothing
        Me.txtValue.StatText = Nothing
        Me.txtValue.TabIndex = 1
        Me.txtValue.ValidationExpression = ""
        Me.txtValue.Visible = False
        Me.L88.AutoSize = True
        Me.L88.BackColor = System.Drawing.Color.Transparent
        Me.L88.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L88.ForeColor = System.Drawing.Color.Black
        Me.L88.Location = New System.Drawing.Point(269, 126)
        Me.L88.Name = "L88"
        Me.L88.Size = New System.Drawing.Size(14, 13)
        Me.L88.StatBar = Nothing
        Me.L88.StatText = Nothing
        Me.L88.TabIndex = 30
        Me.L88.Text = "1"
        Me.L87.AutoSize = True
        Me.L87.BackColor = System.Drawing.Color.Transparent
        Me.L87.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L87.ForeColor = System.Drawing.Color.Black
        Me.L87.Location = New System.Drawing.Point(269, 99)
        Me.L87.Name = "L87"
        Me.L87.Size = New System.Drawing.Size(14, 13)
        Me.L87.StatBar = Nothing
        Me.L87.StatText = Nothing
        Me.L87.TabIndex = 29
        Me.L87.Text = "1"
        Label80.AutoSize = True
        Label80.BackColor = System.Drawing.Color.Transparent
        Label80.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label80.ForeColor = System.Drawing.Color.Black
        Label80.Location = New System.Drawing.Point(6, 99)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(87, 13)
        Me.Label80.StatBar = Nothing
        Me.Label80.StatText = Nothing
        Me.Label80.TabIndex = 28
        Me.Label80.Text = "Scroll Interval"
        T88.Alpha = False
        T88.BackColor = System.Drawing.Color.White
        T88.BillingUse = True
        T88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T88.CheckField = Nothing
        T88.CheckField1 = Nothing
        T88.DisableSpecialCharacter = False
        T88.ErrorMessage = Nothing
        T88.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T88.Location = New System.Drawing.Point(154, 124)
        Me.T88.Name = "T88"
        Me.T88.ProperValue = True
        Me.T88.Required = False
        Me.T88.Size = New System.Drawing.Size(109, 21)
        Me.T88.StatBar = Nothing
        Me.T88.StatText = Nothing
        Me.T88.TabIndex = 27
        Me.T88.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T88.ValidationExpression = ""
        T87.Alpha = False
        T87.BackColor = System.Drawing.Color.White
        T87.BillingUse = True
        T87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T87.CheckField = Nothing
        T87.CheckField1 = Nothing
        T87.DisableSpecialCharacter = False
        T87.ErrorMessage = Nothing
        T87.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        T87.Location = New System.Drawing.Point(154, 97)
        Me.T87.Name = "T87"
        Me.T87.ProperValue = True
        Me.T87.Required = False
        Me.T87.Size = New System.Drawing.Size(109, 21)
        Me.T87.StatBar = Nothing
        Me.T87.StatText = Nothing
        Me.T87.TabIndex = 26
        Me.T87.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T87.ValidationExpression = ""
        Label79.AutoSize = True
        Label79.BackColor = System.Drawing.Color.Transparent
        Label79.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label79.ForeColor = System.Drawing.Color.Black
        Label79.Location = New System.Drawing.Point(6, 126)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(133, 13)
        Me.Label79.StatBar = Nothing
        Me.Label79.StatText = Nothing
        Me.Label79.TabIndex = 25
        Me.Label79.Text = "Auxiliary Power CutOff"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(672, 624)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTeleMeter"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Meter Values"
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabControlEX1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.G2.ResumeLayout(False)
        Me.G1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.G11.ResumeLayout(False)
        Me.G10.ResumeLayout(False)
        Me.G9.ResumeLayout(False)
        Me.G8.ResumeLayout(False)
        Me.G7.ResumeLayout(False)
        Me.G6.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.G5.ResumeLayout(False)
        Me.G4.ResumeLayout(False)
        Me.G3.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
