<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLiveIOValues
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLiveIOValues))
        Me.GroupBox5 = New CommonControls.GroupBox
        Me.btnUpdate = New CommonControls.Button
        Me.btnClose = New CommonControls.Button
        Me.btnApply = New CommonControls.Button
        Me.Panel1 = New CommonControls.Panel
        Me.GroupBox11 = New CommonControls.GroupBox
        Me.GroupBox12 = New CommonControls.GroupBox
        Me.T24 = New CommonControls.NumericTextBox(Me.components)
        Me.T23 = New CommonControls.NumericTextBox(Me.components)
        Me.T22 = New CommonControls.NumericTextBox(Me.components)
        Me.Label24 = New CommonControls.Label
        Me.Label25 = New CommonControls.Label
        Me.Label26 = New CommonControls.Label
        Me.GroupBox13 = New CommonControls.GroupBox
        Me.T21 = New CommonControls.NumericTextBox(Me.components)
        Me.T20 = New CommonControls.NumericTextBox(Me.components)
        Me.T19 = New CommonControls.NumericTextBox(Me.components)
        Me.Label27 = New CommonControls.Label
        Me.Label28 = New CommonControls.Label
        Me.Label29 = New CommonControls.Label
        Me.GroupBox14 = New CommonControls.GroupBox
        Me.T18 = New CommonControls.NumericTextBox(Me.components)
        Me.T17 = New CommonControls.NumericTextBox(Me.components)
        Me.T16 = New CommonControls.NumericTextBox(Me.components)
        Me.Label30 = New CommonControls.Label
        Me.Label31 = New CommonControls.Label
        Me.Label32 = New CommonControls.Label
        Me.GroupBox15 = New CommonControls.GroupBox
        Me.T15 = New CommonControls.NumericTextBox(Me.components)
        Me.T14 = New CommonControls.NumericTextBox(Me.components)
        Me.T13 = New CommonControls.NumericTextBox(Me.components)
        Me.Label33 = New CommonControls.Label
        Me.Label34 = New CommonControls.Label
        Me.Label35 = New CommonControls.Label
        Me.GroupBox9 = New CommonControls.GroupBox
        Me.T35 = New CommonControls.NumericTextBox(Me.components)
        Me.T34 = New CommonControls.NumericTextBox(Me.components)
        Me.T33 = New CommonControls.NumericTextBox(Me.components)
        Me.T32 = New CommonControls.NumericTextBox(Me.components)
        Me.Label20 = New CommonControls.Label
        Me.Label21 = New CommonControls.Label
        Me.Label22 = New CommonControls.Label
        Me.Label23 = New CommonControls.Label
        Me.GroupBox3 = New CommonControls.GroupBox
        Me.GroupBox7 = New CommonControls.GroupBox
        Me.T12 = New CommonControls.NumericTextBox(Me.components)
        Me.T11 = New CommonControls.NumericTextBox(Me.components)
        Me.T10 = New CommonControls.NumericTextBox(Me.components)
        Me.Label13 = New CommonControls.Label
        Me.Label14 = New CommonControls.Label
        Me.Label15 = New CommonControls.Label
        Me.GroupBox6 = New CommonControls.GroupBox
        Me.T9 = New CommonControls.NumericTextBox(Me.components)
        Me.T8 = New CommonControls.NumericTextBox(Me.components)
        Me.T7 = New CommonControls.NumericTextBox(Me.components)
        Me.Label10 = New CommonControls.Label
        Me.Label11 = New CommonControls.Label
        Me.Label12 = New CommonControls.Label
        Me.GroupBox4 = New CommonControls.GroupBox
        Me.T6 = New CommonControls.NumericTextBox(Me.components)
        Me.T5 = New CommonControls.NumericTextBox(Me.components)
        Me.T4 = New CommonControls.NumericTextBox(Me.components)
        Me.Label7 = New CommonControls.Label
        Me.Label8 = New CommonControls.Label
        Me.Label9 = New CommonControls.Label
        Me.GroupBox2 = New CommonControls.GroupBox
        Me.T3 = New CommonControls.NumericTextBox(Me.components)
        Me.T2 = New CommonControls.NumericTextBox(Me.components)
        Me.T1 = New CommonControls.NumericTextBox(Me.components)
        Me.Label4 = New CommonControls.Label
        Me.Label5 = New CommonControls.Label
        Me.Label6 = New CommonControls.Label
        Me.GroupBox1 = New CommonControls.GroupBox
        Me.T27 = New CommonControls.NumericTextBox(Me.components)
        Me.T26 = New CommonControls.NumericTextBox(Me.components)
        Me.T25 = New CommonControls.NumericTextBox(Me.components)
        Me.Label3 = New CommonControls.Label
        Me.Label2 = New CommonControls.Label
        Me.Label1 = New CommonControls.Label
        Me.prg1 = New System.Windows.Forms.ProgressBar
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.btnUpdate)
        Me.GroupBox5.Controls.Add(Me.btnClose)
        Me.GroupBox5.Controls.Add(Me.btnApply)
        Me.GroupBox5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox5.Location = New System.Drawing.Point(0, 563)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(668, 55)
        Me.GroupBox5.StatBar = Nothing
        Me.GroupBox5.StatText = Nothing
        Me.GroupBox5.TabIndex = 15
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Visible = False
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUpdate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.ForeColor = System.Drawing.Color.Black
        Me.btnUpdate.Location = New System.Drawing.Point(6, 20)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(104, 27)
        Me.btnUpdate.TabIndex = 5
        Me.btnUpdate.Text = "&Refresh"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(226, 20)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(87, 27)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        Me.btnClose.Visible = False
        '
        'btnApply
        '
        Me.btnApply.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnApply.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApply.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply.ForeColor = System.Drawing.Color.Black
        Me.btnApply.Location = New System.Drawing.Point(116, 20)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(104, 27)
        Me.btnApply.TabIndex = 4
        Me.btnApply.Text = "&Apply Changes"
        Me.btnApply.UseVisualStyleBackColor = True
        Me.btnApply.Visible = False
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox9)
        Me.Panel1.Controls.Add(Me.GroupBox11)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(668, 557)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 16
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox11.Controls.Add(Me.GroupBox12)
        Me.GroupBox11.Controls.Add(Me.GroupBox13)
        Me.GroupBox11.Controls.Add(Me.GroupBox14)
        Me.GroupBox11.Controls.Add(Me.GroupBox15)
        Me.GroupBox11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox11.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(404, 241)
        Me.GroupBox11.StatBar = Nothing
        Me.GroupBox11.StatText = Nothing
        Me.GroupBox11.TabIndex = 6
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Live Values"
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox12.Controls.Add(Me.T24)
        Me.GroupBox12.Controls.Add(Me.T23)
        Me.GroupBox12.Controls.Add(Me.T22)
        Me.GroupBox12.Controls.Add(Me.Label24)
        Me.GroupBox12.Controls.Add(Me.Label25)
        Me.GroupBox12.Controls.Add(Me.Label26)
        Me.GroupBox12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox12.Location = New System.Drawing.Point(205, 128)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(193, 105)
        Me.GroupBox12.StatBar = Nothing
        Me.GroupBox12.StatText = Nothing
        Me.GroupBox12.TabIndex = 4
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Stream-4 Live Values"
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
        Me.T24.Location = New System.Drawing.Point(95, 74)
        Me.T24.Name = "T24"
        Me.T24.PrecisionLength = 0
        Me.T24.ProperValue = True
        Me.T24.Required = False
        Me.T24.Size = New System.Drawing.Size(92, 21)
        Me.T24.StatBar = Nothing
        Me.T24.StatText = Nothing
        Me.T24.TabIndex = 8
        Me.T24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T24.ValidationExpression = ""
        '
        'T23
        '
        Me.T23.Alpha = False
        Me.T23.BackColor = System.Drawing.Color.White
        Me.T23.BillingUse = True
        Me.T23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T23.CheckField = Nothing
        Me.T23.CheckField1 = Nothing
        Me.T23.DisableSpecialCharacter = False
        Me.T23.ErrorMessage = Nothing
        Me.T23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T23.Location = New System.Drawing.Point(95, 47)
        Me.T23.Name = "T23"
        Me.T23.PrecisionLength = 0
        Me.T23.ProperValue = True
        Me.T23.Required = False
        Me.T23.Size = New System.Drawing.Size(92, 21)
        Me.T23.StatBar = Nothing
        Me.T23.StatText = Nothing
        Me.T23.TabIndex = 7
        Me.T23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T23.ValidationExpression = ""
        '
        'T22
        '
        Me.T22.Alpha = False
        Me.T22.BackColor = System.Drawing.Color.White
        Me.T22.BillingUse = True
        Me.T22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T22.CheckField = Nothing
        Me.T22.CheckField1 = Nothing
        Me.T22.DisableSpecialCharacter = False
        Me.T22.ErrorMessage = Nothing
        Me.T22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T22.Location = New System.Drawing.Point(95, 20)
        Me.T22.Name = "T22"
        Me.T22.PrecisionLength = 0
        Me.T22.ProperValue = True
        Me.T22.Required = False
        Me.T22.Size = New System.Drawing.Size(92, 21)
        Me.T22.StatBar = Nothing
        Me.T22.StatText = Nothing
        Me.T22.TabIndex = 6
        Me.T22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T22.ValidationExpression = ""
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(9, 84)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(82, 13)
        Me.Label24.StatBar = Nothing
        Me.Label24.StatText = Nothing
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "Temperature"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(8, 54)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(21, 13)
        Me.Label25.StatBar = Nothing
        Me.Label25.StatText = Nothing
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "SP"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(8, 27)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(22, 13)
        Me.Label26.StatBar = Nothing
        Me.Label26.StatText = Nothing
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "DP"
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox13.Controls.Add(Me.T21)
        Me.GroupBox13.Controls.Add(Me.T20)
        Me.GroupBox13.Controls.Add(Me.T19)
        Me.GroupBox13.Controls.Add(Me.Label27)
        Me.GroupBox13.Controls.Add(Me.Label28)
        Me.GroupBox13.Controls.Add(Me.Label29)
        Me.GroupBox13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox13.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox13.Location = New System.Drawing.Point(205, 20)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(193, 105)
        Me.GroupBox13.StatBar = Nothing
        Me.GroupBox13.StatText = Nothing
        Me.GroupBox13.TabIndex = 3
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Stream-3 Live Values"
        '
        'T21
        '
        Me.T21.Alpha = False
        Me.T21.BackColor = System.Drawing.Color.White
        Me.T21.BillingUse = True
        Me.T21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T21.CheckField = Nothing
        Me.T21.CheckField1 = Nothing
        Me.T21.DisableSpecialCharacter = False
        Me.T21.ErrorMessage = Nothing
        Me.T21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T21.Location = New System.Drawing.Point(95, 73)
        Me.T21.Name = "T21"
        Me.T21.PrecisionLength = 0
        Me.T21.ProperValue = True
        Me.T21.Required = False
        Me.T21.Size = New System.Drawing.Size(92, 21)
        Me.T21.StatBar = Nothing
        Me.T21.StatText = Nothing
        Me.T21.TabIndex = 8
        Me.T21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T21.ValidationExpression = ""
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
        Me.T20.Location = New System.Drawing.Point(95, 46)
        Me.T20.Name = "T20"
        Me.T20.PrecisionLength = 0
        Me.T20.ProperValue = True
        Me.T20.Required = False
        Me.T20.Size = New System.Drawing.Size(92, 21)
        Me.T20.StatBar = Nothing
        Me.T20.StatText = Nothing
        Me.T20.TabIndex = 7
        Me.T20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T20.ValidationExpression = ""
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
        Me.T19.Location = New System.Drawing.Point(95, 19)
        Me.T19.Name = "T19"
        Me.T19.PrecisionLength = 0
        Me.T19.ProperValue = True
        Me.T19.Required = False
        Me.T19.Size = New System.Drawing.Size(92, 21)
        Me.T19.StatBar = Nothing
        Me.T19.StatText = Nothing
        Me.T19.TabIndex = 6
        Me.T19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T19.ValidationExpression = ""
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(9, 84)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(82, 13)
        Me.Label27.StatBar = Nothing
        Me.Label27.StatText = Nothing
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "Temperature"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(8, 54)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(21, 13)
        Me.Label28.StatBar = Nothing
        Me.Label28.StatText = Nothing
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "SP"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(8, 27)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(22, 13)
        Me.Label29.StatBar = Nothing
        Me.Label29.StatText = Nothing
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "DP"
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox14.Controls.Add(Me.T18)
        Me.GroupBox14.Controls.Add(Me.T17)
        Me.GroupBox14.Controls.Add(Me.T16)
        Me.GroupBox14.Controls.Add(Me.Label30)
        Me.GroupBox14.Controls.Add(Me.Label31)
        Me.GroupBox14.Controls.Add(Me.Label32)
        Me.GroupBox14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox14.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox14.Location = New System.Drawing.Point(6, 128)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(193, 105)
        Me.GroupBox14.StatBar = Nothing
        Me.GroupBox14.StatText = Nothing
        Me.GroupBox14.TabIndex = 2
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Stream-2 Live Values"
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
        Me.T18.Location = New System.Drawing.Point(95, 72)
        Me.T18.Name = "T18"
        Me.T18.PrecisionLength = 0
        Me.T18.ProperValue = True
        Me.T18.Required = False
        Me.T18.Size = New System.Drawing.Size(92, 21)
        Me.T18.StatBar = Nothing
        Me.T18.StatText = Nothing
        Me.T18.TabIndex = 8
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
        Me.T17.Location = New System.Drawing.Point(95, 45)
        Me.T17.Name = "T17"
        Me.T17.PrecisionLength = 0
        Me.T17.ProperValue = True
        Me.T17.Required = False
        Me.T17.Size = New System.Drawing.Size(92, 21)
        Me.T17.StatBar = Nothing
        Me.T17.StatText = Nothing
        Me.T17.TabIndex = 7
        Me.T17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T17.ValidationExpression = ""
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
        Me.T16.Location = New System.Drawing.Point(95, 18)
        Me.T16.Name = "T16"
        Me.T16.PrecisionLength = 0
        Me.T16.ProperValue = True
        Me.T16.Required = False
        Me.T16.Size = New System.Drawing.Size(92, 21)
        Me.T16.StatBar = Nothing
        Me.T16.StatText = Nothing
        Me.T16.TabIndex = 6
        Me.T16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T16.ValidationExpression = ""
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(9, 84)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(82, 13)
        Me.Label30.StatBar = Nothing
        Me.Label30.StatText = Nothing
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "Temperature"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(8, 54)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(21, 13)
        Me.Label31.StatBar = Nothing
        Me.Label31.StatText = Nothing
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "SP"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(8, 27)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(22, 13)
        Me.Label32.StatBar = Nothing
        Me.Label32.StatText = Nothing
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "DP"
        '
        'GroupBox15
        '
        Me.GroupBox15.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox15.Controls.Add(Me.T15)
        Me.GroupBox15.Controls.Add(Me.T14)
        Me.GroupBox15.Controls.Add(Me.T13)
        Me.GroupBox15.Controls.Add(Me.Label33)
        Me.GroupBox15.Controls.Add(Me.Label34)
        Me.GroupBox15.Controls.Add(Me.Label35)
        Me.GroupBox15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox15.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox15.Location = New System.Drawing.Point(6, 20)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(193, 105)
        Me.GroupBox15.StatBar = Nothing
        Me.GroupBox15.StatText = Nothing
        Me.GroupBox15.TabIndex = 1
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Stream-1 Live Values"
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
        Me.T15.Location = New System.Drawing.Point(95, 72)
        Me.T15.Name = "T15"
        Me.T15.PrecisionLength = 0
        Me.T15.ProperValue = True
        Me.T15.Required = False
        Me.T15.Size = New System.Drawing.Size(92, 21)
        Me.T15.StatBar = Nothing
        Me.T15.StatText = Nothing
        Me.T15.TabIndex = 8
        Me.T15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T15.ValidationExpression = ""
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
        Me.T14.Location = New System.Drawing.Point(95, 45)
        Me.T14.Name = "T14"
        Me.T14.PrecisionLength = 0
        Me.T14.ProperValue = True
        Me.T14.Required = False
        Me.T14.Size = New System.Drawing.Size(92, 21)
        Me.T14.StatBar = Nothing
        Me.T14.StatText = Nothing
        Me.T14.TabIndex = 7
        Me.T14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T14.ValidationExpression = ""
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
        Me.T13.Location = New System.Drawing.Point(95, 18)
        Me.T13.Name = "T13"
        Me.T13.PrecisionLength = 0
        Me.T13.ProperValue = True
        Me.T13.Required = False
        Me.T13.Size = New System.Drawing.Size(92, 21)
        Me.T13.StatBar = Nothing
        Me.T13.StatText = Nothing
        Me.T13.TabIndex = 6
        Me.T13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T13.ValidationExpression = ""
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(9, 84)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(82, 13)
        Me.Label33.StatBar = Nothing
        Me.Label33.StatText = Nothing
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "Temperature"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(8, 54)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(21, 13)
        Me.Label34.StatBar = Nothing
        Me.Label34.StatText = Nothing
        Me.Label34.TabIndex = 1
        Me.Label34.Text = "SP"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(8, 27)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(22, 13)
        Me.Label35.StatBar = Nothing
        Me.Label35.StatText = Nothing
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "DP"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Controls.Add(Me.T35)
        Me.GroupBox9.Controls.Add(Me.T34)
        Me.GroupBox9.Controls.Add(Me.T33)
        Me.GroupBox9.Controls.Add(Me.T32)
        Me.GroupBox9.Controls.Add(Me.Label20)
        Me.GroupBox9.Controls.Add(Me.Label21)
        Me.GroupBox9.Controls.Add(Me.Label22)
        Me.GroupBox9.Controls.Add(Me.Label23)
        Me.GroupBox9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox9.Location = New System.Drawing.Point(415, 2)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(237, 126)
        Me.GroupBox9.StatBar = Nothing
        Me.GroupBox9.StatText = Nothing
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "HSC Input"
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
        Me.T35.Location = New System.Drawing.Point(129, 100)
        Me.T35.Name = "T35"
        Me.T35.PrecisionLength = 0
        Me.T35.ProperValue = True
        Me.T35.Required = False
        Me.T35.Size = New System.Drawing.Size(92, 21)
        Me.T35.StatBar = Nothing
        Me.T35.StatText = Nothing
        Me.T35.TabIndex = 14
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
        Me.T34.Location = New System.Drawing.Point(129, 73)
        Me.T34.Name = "T34"
        Me.T34.PrecisionLength = 0
        Me.T34.ProperValue = True
        Me.T34.Required = False
        Me.T34.Size = New System.Drawing.Size(92, 21)
        Me.T34.StatBar = Nothing
        Me.T34.StatText = Nothing
        Me.T34.TabIndex = 13
        Me.T34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T34.ValidationExpression = ""
        '
        'T33
        '
        Me.T33.Alpha = False
        Me.T33.BackColor = System.Drawing.Color.White
        Me.T33.BillingUse = True
        Me.T33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T33.CheckField = Nothing
        Me.T33.CheckField1 = Nothing
        Me.T33.DisableSpecialCharacter = False
        Me.T33.ErrorMessage = Nothing
        Me.T33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T33.Location = New System.Drawing.Point(129, 46)
        Me.T33.Name = "T33"
        Me.T33.PrecisionLength = 0
        Me.T33.ProperValue = True
        Me.T33.Required = False
        Me.T33.Size = New System.Drawing.Size(92, 21)
        Me.T33.StatBar = Nothing
        Me.T33.StatText = Nothing
        Me.T33.TabIndex = 12
        Me.T33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T33.ValidationExpression = ""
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
        Me.T32.Location = New System.Drawing.Point(129, 19)
        Me.T32.Name = "T32"
        Me.T32.PrecisionLength = 0
        Me.T32.ProperValue = True
        Me.T32.Required = False
        Me.T32.Size = New System.Drawing.Size(92, 21)
        Me.T32.StatBar = Nothing
        Me.T32.StatText = Nothing
        Me.T32.TabIndex = 11
        Me.T32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T32.ValidationExpression = ""
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(6, 105)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(120, 13)
        Me.Label20.StatBar = Nothing
        Me.Label20.StatText = Nothing
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "HSC Input Stream-4"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(6, 75)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(120, 13)
        Me.Label21.StatBar = Nothing
        Me.Label21.StatText = Nothing
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "HSC Input Stream-3"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(6, 48)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(120, 13)
        Me.Label22.StatBar = Nothing
        Me.Label22.StatText = Nothing
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "HSC Input Stream-2"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(6, 21)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(120, 13)
        Me.Label23.StatBar = Nothing
        Me.Label23.StatText = Nothing
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "HSC Input Stream-1"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.GroupBox7)
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(5, 253)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(404, 241)
        Me.GroupBox3.StatBar = Nothing
        Me.GroupBox3.StatText = Nothing
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "3808 External Transmitter"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.T12)
        Me.GroupBox7.Controls.Add(Me.T11)
        Me.GroupBox7.Controls.Add(Me.T10)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox7.Location = New System.Drawing.Point(205, 128)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(193, 105)
        Me.GroupBox7.StatBar = Nothing
        Me.GroupBox7.StatText = Nothing
        Me.GroupBox7.TabIndex = 4
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "3808_4 Live Values"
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
        Me.T12.Location = New System.Drawing.Point(95, 73)
        Me.T12.Name = "T12"
        Me.T12.PrecisionLength = 0
        Me.T12.ProperValue = True
        Me.T12.Required = False
        Me.T12.Size = New System.Drawing.Size(92, 21)
        Me.T12.StatBar = Nothing
        Me.T12.StatText = Nothing
        Me.T12.TabIndex = 8
        Me.T12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T12.ValidationExpression = ""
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
        Me.T11.Location = New System.Drawing.Point(95, 46)
        Me.T11.Name = "T11"
        Me.T11.PrecisionLength = 0
        Me.T11.ProperValue = True
        Me.T11.Required = False
        Me.T11.Size = New System.Drawing.Size(92, 21)
        Me.T11.StatBar = Nothing
        Me.T11.StatText = Nothing
        Me.T11.TabIndex = 7
        Me.T11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T11.ValidationExpression = ""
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
        Me.T10.Location = New System.Drawing.Point(95, 19)
        Me.T10.Name = "T10"
        Me.T10.PrecisionLength = 0
        Me.T10.ProperValue = True
        Me.T10.Required = False
        Me.T10.Size = New System.Drawing.Size(92, 21)
        Me.T10.StatBar = Nothing
        Me.T10.StatText = Nothing
        Me.T10.TabIndex = 6
        Me.T10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T10.ValidationExpression = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(9, 84)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 13)
        Me.Label13.StatBar = Nothing
        Me.Label13.StatText = Nothing
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Temperature"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(8, 54)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(21, 13)
        Me.Label14.StatBar = Nothing
        Me.Label14.StatText = Nothing
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "SP"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(8, 27)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(22, 13)
        Me.Label15.StatBar = Nothing
        Me.Label15.StatText = Nothing
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "DP"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.T9)
        Me.GroupBox6.Controls.Add(Me.T8)
        Me.GroupBox6.Controls.Add(Me.T7)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox6.Location = New System.Drawing.Point(205, 20)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(193, 105)
        Me.GroupBox6.StatBar = Nothing
        Me.GroupBox6.StatText = Nothing
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "3808_3 Live Values"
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
        Me.T9.Location = New System.Drawing.Point(95, 73)
        Me.T9.Name = "T9"
        Me.T9.PrecisionLength = 0
        Me.T9.ProperValue = True
        Me.T9.Required = False
        Me.T9.Size = New System.Drawing.Size(92, 21)
        Me.T9.StatBar = Nothing
        Me.T9.StatText = Nothing
        Me.T9.TabIndex = 8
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
        Me.T8.Location = New System.Drawing.Point(95, 46)
        Me.T8.Name = "T8"
        Me.T8.PrecisionLength = 0
        Me.T8.ProperValue = True
        Me.T8.Required = False
        Me.T8.Size = New System.Drawing.Size(92, 21)
        Me.T8.StatBar = Nothing
        Me.T8.StatText = Nothing
        Me.T8.TabIndex = 7
        Me.T8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T8.ValidationExpression = ""
        '
        'T7
        '
        Me.T7.Alpha = False
        Me.T7.BackColor = System.Drawing.Color.White
        Me.T7.BillingUse = True
        Me.T7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T7.CheckField = Nothing
        Me.T7.CheckField1 = Nothing
        Me.T7.DisableSpecialCharacter = False
        Me.T7.ErrorMessage = Nothing
        Me.T7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T7.Location = New System.Drawing.Point(95, 19)
        Me.T7.Name = "T7"
        Me.T7.PrecisionLength = 0
        Me.T7.ProperValue = True
        Me.T7.Required = False
        Me.T7.Size = New System.Drawing.Size(92, 21)
        Me.T7.StatBar = Nothing
        Me.T7.StatText = Nothing
        Me.T7.TabIndex = 6
        Me.T7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T7.ValidationExpression = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(8, 81)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 13)
        Me.Label10.StatBar = Nothing
        Me.Label10.StatText = Nothing
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Temperature"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(8, 54)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(21, 13)
        Me.Label11.StatBar = Nothing
        Me.Label11.StatText = Nothing
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "SP"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(8, 27)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(22, 13)
        Me.Label12.StatBar = Nothing
        Me.Label12.StatText = Nothing
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "DP"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.T6)
        Me.GroupBox4.Controls.Add(Me.T5)
        Me.GroupBox4.Controls.Add(Me.T4)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox4.Location = New System.Drawing.Point(6, 128)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(193, 105)
        Me.GroupBox4.StatBar = Nothing
        Me.GroupBox4.StatText = Nothing
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "3808_2 Live Values"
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
        Me.T6.Location = New System.Drawing.Point(95, 74)
        Me.T6.Name = "T6"
        Me.T6.PrecisionLength = 0
        Me.T6.ProperValue = True
        Me.T6.Required = False
        Me.T6.Size = New System.Drawing.Size(92, 21)
        Me.T6.StatBar = Nothing
        Me.T6.StatText = Nothing
        Me.T6.TabIndex = 8
        Me.T6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T6.ValidationExpression = ""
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
        Me.T5.Location = New System.Drawing.Point(95, 47)
        Me.T5.Name = "T5"
        Me.T5.PrecisionLength = 0
        Me.T5.ProperValue = True
        Me.T5.Required = False
        Me.T5.Size = New System.Drawing.Size(92, 21)
        Me.T5.StatBar = Nothing
        Me.T5.StatText = Nothing
        Me.T5.TabIndex = 7
        Me.T5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T5.ValidationExpression = ""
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
        Me.T4.Location = New System.Drawing.Point(95, 20)
        Me.T4.Name = "T4"
        Me.T4.PrecisionLength = 0
        Me.T4.ProperValue = True
        Me.T4.Required = False
        Me.T4.Size = New System.Drawing.Size(92, 21)
        Me.T4.StatBar = Nothing
        Me.T4.StatText = Nothing
        Me.T4.TabIndex = 6
        Me.T4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T4.ValidationExpression = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(9, 76)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 13)
        Me.Label7.StatBar = Nothing
        Me.Label7.StatText = Nothing
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Temperature"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(8, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 13)
        Me.Label8.StatBar = Nothing
        Me.Label8.StatText = Nothing
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "SP"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(8, 27)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 13)
        Me.Label9.StatBar = Nothing
        Me.Label9.StatText = Nothing
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "DP"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.T3)
        Me.GroupBox2.Controls.Add(Me.T2)
        Me.GroupBox2.Controls.Add(Me.T1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(6, 20)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(193, 105)
        Me.GroupBox2.StatBar = Nothing
        Me.GroupBox2.StatText = Nothing
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "3808_1 Live Values"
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
        Me.T3.Location = New System.Drawing.Point(95, 73)
        Me.T3.Name = "T3"
        Me.T3.PrecisionLength = 0
        Me.T3.ProperValue = True
        Me.T3.Required = False
        Me.T3.Size = New System.Drawing.Size(92, 21)
        Me.T3.StatBar = Nothing
        Me.T3.StatText = Nothing
        Me.T3.TabIndex = 5
        Me.T3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T3.ValidationExpression = ""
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
        Me.T2.Location = New System.Drawing.Point(95, 46)
        Me.T2.Name = "T2"
        Me.T2.PrecisionLength = 0
        Me.T2.ProperValue = True
        Me.T2.Required = False
        Me.T2.Size = New System.Drawing.Size(92, 21)
        Me.T2.StatBar = Nothing
        Me.T2.StatText = Nothing
        Me.T2.TabIndex = 4
        Me.T2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T2.ValidationExpression = ""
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
        Me.T1.Location = New System.Drawing.Point(95, 19)
        Me.T1.Name = "T1"
        Me.T1.PrecisionLength = 0
        Me.T1.ProperValue = True
        Me.T1.Required = False
        Me.T1.Size = New System.Drawing.Size(92, 21)
        Me.T1.StatBar = Nothing
        Me.T1.StatText = Nothing
        Me.T1.TabIndex = 3
        Me.T1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T1.ValidationExpression = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(9, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 13)
        Me.Label4.StatBar = Nothing
        Me.Label4.StatText = Nothing
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Temperature"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(8, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.StatBar = Nothing
        Me.Label5.StatText = Nothing
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "SP"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(8, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 13)
        Me.Label6.StatBar = Nothing
        Me.Label6.StatText = Nothing
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "DP"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.T27)
        Me.GroupBox1.Controls.Add(Me.T26)
        Me.GroupBox1.Controls.Add(Me.T25)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(415, 134)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(237, 105)
        Me.GroupBox1.StatBar = Nothing
        Me.GroupBox1.StatText = Nothing
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "MVT Live Values"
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
        Me.T27.Location = New System.Drawing.Point(129, 74)
        Me.T27.Name = "T27"
        Me.T27.PrecisionLength = 0
        Me.T27.ProperValue = True
        Me.T27.Required = False
        Me.T27.Size = New System.Drawing.Size(92, 21)
        Me.T27.StatBar = Nothing
        Me.T27.StatText = Nothing
        Me.T27.TabIndex = 8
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
        Me.T26.Location = New System.Drawing.Point(129, 47)
        Me.T26.Name = "T26"
        Me.T26.PrecisionLength = 0
        Me.T26.ProperValue = True
        Me.T26.Required = False
        Me.T26.Size = New System.Drawing.Size(92, 21)
        Me.T26.StatBar = Nothing
        Me.T26.StatText = Nothing
        Me.T26.TabIndex = 7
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
        Me.T25.Location = New System.Drawing.Point(129, 20)
        Me.T25.Name = "T25"
        Me.T25.PrecisionLength = 0
        Me.T25.ProperValue = True
        Me.T25.Required = False
        Me.T25.Size = New System.Drawing.Size(92, 21)
        Me.T25.StatBar = Nothing
        Me.T25.StatText = Nothing
        Me.T25.TabIndex = 6
        Me.T25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T25.ValidationExpression = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(9, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 13)
        Me.Label3.StatBar = Nothing
        Me.Label3.StatText = Nothing
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Temperature"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 13)
        Me.Label2.StatBar = Nothing
        Me.Label2.StatText = Nothing
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "SP"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 13)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "DP"
        '
        'prg1
        '
        Me.prg1.Location = New System.Drawing.Point(570, 559)
        Me.prg1.Name = "prg1"
        Me.prg1.Size = New System.Drawing.Size(97, 11)
        Me.prg1.TabIndex = 17
        Me.prg1.Visible = False
        '
        'Timer1
        '
        '
        'Timer2
        '
        Me.Timer2.Interval = 10000
        '
        'frmLiveIOValues
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(674, 624)
        Me.Controls.Add(Me.prg1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(242, 83)
        Me.Name = "frmLiveIOValues"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Live Values"
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox5 As CommonControls.GroupBox
    Friend WithEvents btnUpdate As CommonControls.Button
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents GroupBox3 As CommonControls.GroupBox
    Friend WithEvents GroupBox7 As CommonControls.GroupBox
    Friend WithEvents Label13 As CommonControls.Label
    Friend WithEvents Label14 As CommonControls.Label
    Friend WithEvents Label15 As CommonControls.Label
    Friend WithEvents GroupBox6 As CommonControls.GroupBox
    Friend WithEvents Label10 As CommonControls.Label
    Friend WithEvents Label11 As CommonControls.Label
    Friend WithEvents Label12 As CommonControls.Label
    Friend WithEvents GroupBox4 As CommonControls.GroupBox
    Friend WithEvents Label7 As CommonControls.Label
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents Label9 As CommonControls.Label
    Friend WithEvents GroupBox2 As CommonControls.GroupBox
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents GroupBox9 As CommonControls.GroupBox
    Friend WithEvents Label20 As CommonControls.Label
    Friend WithEvents Label21 As CommonControls.Label
    Friend WithEvents Label22 As CommonControls.Label
    Friend WithEvents Label23 As CommonControls.Label
    Friend WithEvents GroupBox11 As CommonControls.GroupBox
    Friend WithEvents GroupBox12 As CommonControls.GroupBox
    Friend WithEvents Label24 As CommonControls.Label
    Friend WithEvents Label25 As CommonControls.Label
    Friend WithEvents Label26 As CommonControls.Label
    Friend WithEvents GroupBox13 As CommonControls.GroupBox
    Friend WithEvents Label27 As CommonControls.Label
    Friend WithEvents Label28 As CommonControls.Label
    Friend WithEvents Label29 As CommonControls.Label
    Friend WithEvents GroupBox14 As CommonControls.GroupBox
    Friend WithEvents Label30 As CommonControls.Label
    Friend WithEvents Label31 As CommonControls.Label
    Friend WithEvents Label32 As CommonControls.Label
    Friend WithEvents GroupBox15 As CommonControls.GroupBox
    Friend WithEvents Label33 As CommonControls.Label
    Friend WithEvents Label34 As CommonControls.Label
    Friend WithEvents Label35 As CommonControls.Label
    Friend WithEvents T21 As CommonControls.NumericTextBox
    Friend WithEvents T20 As CommonControls.NumericTextBox
    Friend WithEvents T19 As CommonControls.NumericTextBox
    Friend WithEvents T18 As CommonControls.NumericTextBox
    Friend WithEvents T17 As CommonControls.NumericTextBox
    Friend WithEvents T16 As CommonControls.NumericTextBox
    Friend WithEvents T15 As CommonControls.NumericTextBox
    Friend WithEvents T14 As CommonControls.NumericTextBox
    Friend WithEvents T13 As CommonControls.NumericTextBox
    Friend WithEvents T12 As CommonControls.NumericTextBox
    Friend WithEvents T11 As CommonControls.NumericTextBox
    Friend WithEvents T10 As CommonControls.NumericTextBox
    Friend WithEvents T9 As CommonControls.NumericTextBox
    Friend WithEvents T8 As CommonControls.NumericTextBox
    Friend WithEvents T7 As CommonControls.NumericTextBox
    Friend WithEvents T6 As CommonControls.NumericTextBox
    Friend WithEvents T5 As CommonControls.NumericTextBox
    Friend WithEvents T4 As CommonControls.NumericTextBox
    Friend WithEvents T3 As CommonControls.NumericTextBox
    Friend WithEvents T2 As CommonControls.NumericTextBox
    Friend WithEvents T1 As CommonControls.NumericTextBox
    Friend WithEvents T24 As CommonControls.NumericTextBox
    Friend WithEvents T23 As CommonControls.NumericTextBox
    Friend WithEvents T22 As CommonControls.NumericTextBox
    Friend WithEvents T35 As CommonControls.NumericTextBox
    Friend WithEvents T34 As CommonControls.NumericTextBox
    Friend WithEvents T33 As CommonControls.NumericTextBox
    Friend WithEvents T32 As CommonControls.NumericTextBox
    Friend WithEvents T27 As CommonControls.NumericTextBox
    Friend WithEvents T26 As CommonControls.NumericTextBox
    Friend WithEvents T25 As CommonControls.NumericTextBox
    Friend WithEvents prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
End Class
