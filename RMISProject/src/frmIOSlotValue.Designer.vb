<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIOSlotValue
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIOSlotValue))
        Me.Panel1 = New CommonControls.Panel()
        Me.GroupBox6 = New CommonControls.GroupBox()
        Me.T18 = New CommonControls.NumericTextBox(Me.components)
        Me.T17 = New CommonControls.NumericTextBox(Me.components)
        Me.Label13 = New CommonControls.Label()
        Me.Label14 = New CommonControls.Label()
        Me.T16 = New CommonControls.NumericTextBox(Me.components)
        Me.T15 = New CommonControls.NumericTextBox(Me.components)
        Me.T14 = New CommonControls.NumericTextBox(Me.components)
        Me.T13 = New CommonControls.NumericTextBox(Me.components)
        Me.Label9 = New CommonControls.Label()
        Me.Label10 = New CommonControls.Label()
        Me.Label11 = New CommonControls.Label()
        Me.Label12 = New CommonControls.Label()
        Me.GroupBox3 = New CommonControls.GroupBox()
        Me.GroupBox4 = New CommonControls.GroupBox()
        Me.T12 = New CommonControls.NumericTextBox(Me.components)
        Me.T11 = New CommonControls.NumericTextBox(Me.components)
        Me.Label3 = New CommonControls.Label()
        Me.Label4 = New CommonControls.Label()
        Me.GroupBox5 = New CommonControls.GroupBox()
        Me.T10 = New CommonControls.NumericTextBox(Me.components)
        Me.T9 = New CommonControls.NumericTextBox(Me.components)
        Me.T8 = New CommonControls.NumericTextBox(Me.components)
        Me.T7 = New CommonControls.NumericTextBox(Me.components)
        Me.Label5 = New CommonControls.Label()
        Me.Label6 = New CommonControls.Label()
        Me.Label7 = New CommonControls.Label()
        Me.Label8 = New CommonControls.Label()
        Me.GroupBox1 = New CommonControls.GroupBox()
        Me.GroupBox2 = New CommonControls.GroupBox()
        Me.T6 = New CommonControls.NumericTextBox(Me.components)
        Me.T5 = New CommonControls.NumericTextBox(Me.components)
        Me.Label1 = New CommonControls.Label()
        Me.Label2 = New CommonControls.Label()
        Me.GroupBox9 = New CommonControls.GroupBox()
        Me.T4 = New CommonControls.NumericTextBox(Me.components)
        Me.T3 = New CommonControls.NumericTextBox(Me.components)
        Me.T2 = New CommonControls.NumericTextBox(Me.components)
        Me.T1 = New CommonControls.NumericTextBox(Me.components)
        Me.Label20 = New CommonControls.Label()
        Me.Label21 = New CommonControls.Label()
        Me.Label22 = New CommonControls.Label()
        Me.Label23 = New CommonControls.Label()
        Me.prg1 = New System.Windows.Forms.ProgressBar()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(668, 557)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.T18)
        Me.GroupBox6.Controls.Add(Me.T17)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.T16)
        Me.GroupBox6.Controls.Add(Me.T15)
        Me.GroupBox6.Controls.Add(Me.T14)
        Me.GroupBox6.Controls.Add(Me.T13)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox6.Location = New System.Drawing.Point(9, 257)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(189, 186)
        Me.GroupBox6.StatBar = Nothing
        Me.GroupBox6.StatText = Nothing
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "6-Slot AI"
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
        Me.T18.Location = New System.Drawing.Point(73, 152)
        Me.T18.Name = "T18"
        Me.T18.PrecisionLength = 0
        Me.T18.ProperValue = True
        Me.T18.Required = False
        Me.T18.Size = New System.Drawing.Size(92, 21)
        Me.T18.StatBar = Nothing
        Me.T18.StatText = Nothing
        Me.T18.TabIndex = 28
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
        Me.T17.Location = New System.Drawing.Point(73, 125)
        Me.T17.Name = "T17"
        Me.T17.PrecisionLength = 0
        Me.T17.ProperValue = True
        Me.T17.Required = False
        Me.T17.Size = New System.Drawing.Size(92, 21)
        Me.T17.StatBar = Nothing
        Me.T17.StatText = Nothing
        Me.T17.TabIndex = 27
        Me.T17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T17.ValidationExpression = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(6, 157)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 13)
        Me.Label13.StatBar = Nothing
        Me.Label13.StatText = Nothing
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "AI-6"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(6, 127)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 13)
        Me.Label14.StatBar = Nothing
        Me.Label14.StatText = Nothing
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "AI-5"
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
        Me.T16.Location = New System.Drawing.Point(73, 96)
        Me.T16.Name = "T16"
        Me.T16.PrecisionLength = 0
        Me.T16.ProperValue = True
        Me.T16.Required = False
        Me.T16.Size = New System.Drawing.Size(92, 21)
        Me.T16.StatBar = Nothing
        Me.T16.StatText = Nothing
        Me.T16.TabIndex = 24
        Me.T16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T16.ValidationExpression = ""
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
        Me.T15.Location = New System.Drawing.Point(73, 69)
        Me.T15.Name = "T15"
        Me.T15.PrecisionLength = 0
        Me.T15.ProperValue = True
        Me.T15.Required = False
        Me.T15.Size = New System.Drawing.Size(92, 21)
        Me.T15.StatBar = Nothing
        Me.T15.StatText = Nothing
        Me.T15.TabIndex = 23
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
        Me.T14.Location = New System.Drawing.Point(73, 42)
        Me.T14.Name = "T14"
        Me.T14.PrecisionLength = 0
        Me.T14.ProperValue = True
        Me.T14.Required = False
        Me.T14.Size = New System.Drawing.Size(92, 21)
        Me.T14.StatBar = Nothing
        Me.T14.StatText = Nothing
        Me.T14.TabIndex = 22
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
        Me.T13.Location = New System.Drawing.Point(73, 15)
        Me.T13.Name = "T13"
        Me.T13.PrecisionLength = 0
        Me.T13.ProperValue = True
        Me.T13.Required = False
        Me.T13.Size = New System.Drawing.Size(92, 21)
        Me.T13.StatBar = Nothing
        Me.T13.StatText = Nothing
        Me.T13.TabIndex = 21
        Me.T13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T13.ValidationExpression = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(6, 101)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 13)
        Me.Label9.StatBar = Nothing
        Me.Label9.StatText = Nothing
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "AI-4"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(6, 71)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 13)
        Me.Label10.StatBar = Nothing
        Me.Label10.StatText = Nothing
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "AI-3"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(6, 44)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 13)
        Me.Label11.StatBar = Nothing
        Me.Label11.StatText = Nothing
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "AI-2"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(6, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 13)
        Me.Label12.StatBar = Nothing
        Me.Label12.StatText = Nothing
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "AI-1"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(202, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(187, 248)
        Me.GroupBox3.StatBar = Nothing
        Me.GroupBox3.StatText = Nothing
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Mix IO Slot-2"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.T12)
        Me.GroupBox4.Controls.Add(Me.T11)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox4.Location = New System.Drawing.Point(6, 152)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(173, 86)
        Me.GroupBox4.StatBar = Nothing
        Me.GroupBox4.StatText = Nothing
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "HSC Counter"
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
        Me.T12.Location = New System.Drawing.Point(73, 53)
        Me.T12.Name = "T12"
        Me.T12.PrecisionLength = 0
        Me.T12.ProperValue = True
        Me.T12.Required = False
        Me.T12.Size = New System.Drawing.Size(92, 21)
        Me.T12.StatBar = Nothing
        Me.T12.StatText = Nothing
        Me.T12.TabIndex = 18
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
        Me.T11.Location = New System.Drawing.Point(73, 24)
        Me.T11.Name = "T11"
        Me.T11.PrecisionLength = 0
        Me.T11.ProperValue = True
        Me.T11.Required = False
        Me.T11.Size = New System.Drawing.Size(92, 21)
        Me.T11.StatBar = Nothing
        Me.T11.StatText = Nothing
        Me.T11.TabIndex = 17
        Me.T11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T11.ValidationExpression = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(6, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 13)
        Me.Label3.StatBar = Nothing
        Me.Label3.StatText = Nothing
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "HSC-2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(6, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.StatBar = Nothing
        Me.Label4.StatText = Nothing
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "HSC-1"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.T10)
        Me.GroupBox5.Controls.Add(Me.T9)
        Me.GroupBox5.Controls.Add(Me.T8)
        Me.GroupBox5.Controls.Add(Me.T7)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox5.Location = New System.Drawing.Point(6, 20)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(173, 126)
        Me.GroupBox5.StatBar = Nothing
        Me.GroupBox5.StatText = Nothing
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "AI"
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
        Me.T10.Location = New System.Drawing.Point(73, 100)
        Me.T10.Name = "T10"
        Me.T10.PrecisionLength = 0
        Me.T10.ProperValue = True
        Me.T10.Required = False
        Me.T10.Size = New System.Drawing.Size(92, 21)
        Me.T10.StatBar = Nothing
        Me.T10.StatText = Nothing
        Me.T10.TabIndex = 16
        Me.T10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T10.ValidationExpression = ""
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
        Me.T9.Location = New System.Drawing.Point(73, 73)
        Me.T9.Name = "T9"
        Me.T9.PrecisionLength = 0
        Me.T9.ProperValue = True
        Me.T9.Required = False
        Me.T9.Size = New System.Drawing.Size(92, 21)
        Me.T9.StatBar = Nothing
        Me.T9.StatText = Nothing
        Me.T9.TabIndex = 15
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
        Me.T8.Location = New System.Drawing.Point(73, 46)
        Me.T8.Name = "T8"
        Me.T8.PrecisionLength = 0
        Me.T8.ProperValue = True
        Me.T8.Required = False
        Me.T8.Size = New System.Drawing.Size(92, 21)
        Me.T8.StatBar = Nothing
        Me.T8.StatText = Nothing
        Me.T8.TabIndex = 14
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
        Me.T7.Location = New System.Drawing.Point(73, 19)
        Me.T7.Name = "T7"
        Me.T7.PrecisionLength = 0
        Me.T7.ProperValue = True
        Me.T7.Required = False
        Me.T7.Size = New System.Drawing.Size(92, 21)
        Me.T7.StatBar = Nothing
        Me.T7.StatText = Nothing
        Me.T7.TabIndex = 13
        Me.T7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T7.ValidationExpression = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(6, 105)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 13)
        Me.Label5.StatBar = Nothing
        Me.Label5.StatText = Nothing
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "AI-4"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(6, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 13)
        Me.Label6.StatBar = Nothing
        Me.Label6.StatText = Nothing
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "AI-3"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(6, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 13)
        Me.Label7.StatBar = Nothing
        Me.Label7.StatText = Nothing
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "AI-2"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(6, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 13)
        Me.Label8.StatBar = Nothing
        Me.Label8.StatText = Nothing
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "AI-1"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.GroupBox9)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(9, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(187, 248)
        Me.GroupBox1.StatBar = Nothing
        Me.GroupBox1.StatText = Nothing
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mix IO Slot-1"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.T6)
        Me.GroupBox2.Controls.Add(Me.T5)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(6, 152)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(173, 86)
        Me.GroupBox2.StatBar = Nothing
        Me.GroupBox2.StatText = Nothing
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "HSC Counter"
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
        Me.T6.Location = New System.Drawing.Point(73, 53)
        Me.T6.Name = "T6"
        Me.T6.PrecisionLength = 0
        Me.T6.ProperValue = True
        Me.T6.Required = False
        Me.T6.Size = New System.Drawing.Size(92, 21)
        Me.T6.StatBar = Nothing
        Me.T6.StatText = Nothing
        Me.T6.TabIndex = 18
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
        Me.T5.Location = New System.Drawing.Point(73, 24)
        Me.T5.Name = "T5"
        Me.T5.PrecisionLength = 0
        Me.T5.ProperValue = True
        Me.T5.Required = False
        Me.T5.Size = New System.Drawing.Size(92, 21)
        Me.T5.StatBar = Nothing
        Me.T5.StatText = Nothing
        Me.T5.TabIndex = 17
        Me.T5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T5.ValidationExpression = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "HSC-2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(6, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.StatBar = Nothing
        Me.Label2.StatText = Nothing
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "HSC-1"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Controls.Add(Me.T4)
        Me.GroupBox9.Controls.Add(Me.T3)
        Me.GroupBox9.Controls.Add(Me.T2)
        Me.GroupBox9.Controls.Add(Me.T1)
        Me.GroupBox9.Controls.Add(Me.Label20)
        Me.GroupBox9.Controls.Add(Me.Label21)
        Me.GroupBox9.Controls.Add(Me.Label22)
        Me.GroupBox9.Controls.Add(Me.Label23)
        Me.GroupBox9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox9.Location = New System.Drawing.Point(6, 20)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(173, 126)
        Me.GroupBox9.StatBar = Nothing
        Me.GroupBox9.StatText = Nothing
        Me.GroupBox9.TabIndex = 5
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "AI"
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
        Me.T4.Location = New System.Drawing.Point(73, 100)
        Me.T4.Name = "T4"
        Me.T4.PrecisionLength = 0
        Me.T4.ProperValue = True
        Me.T4.Required = False
        Me.T4.Size = New System.Drawing.Size(92, 21)
        Me.T4.StatBar = Nothing
        Me.T4.StatText = Nothing
        Me.T4.TabIndex = 16
        Me.T4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T4.ValidationExpression = ""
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
        Me.T3.Location = New System.Drawing.Point(73, 73)
        Me.T3.Name = "T3"
        Me.T3.PrecisionLength = 0
        Me.T3.ProperValue = True
        Me.T3.Required = False
        Me.T3.Size = New System.Drawing.Size(92, 21)
        Me.T3.StatBar = Nothing
        Me.T3.StatText = Nothing
        Me.T3.TabIndex = 15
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
        Me.T2.Location = New System.Drawing.Point(73, 46)
        Me.T2.Name = "T2"
        Me.T2.PrecisionLength = 0
        Me.T2.ProperValue = True
        Me.T2.Required = False
        Me.T2.Size = New System.Drawing.Size(92, 21)
        Me.T2.StatBar = Nothing
        Me.T2.StatText = Nothing
        Me.T2.TabIndex = 14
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
        Me.T1.Location = New System.Drawing.Point(73, 19)
        Me.T1.Name = "T1"
        Me.T1.PrecisionLength = 0
        Me.T1.ProperValue = True
        Me.T1.Required = False
        Me.T1.Size = New System.Drawing.Size(92, 21)
        Me.T1.StatBar = Nothing
        Me.T1.StatText = Nothing
        Me.T1.TabIndex = 13
        Me.T1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T1.ValidationExpression = ""
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(6, 105)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(32, 13)
        Me.Label20.StatBar = Nothing
        Me.Label20.StatText = Nothing
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "AI-4"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(6, 75)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(32, 13)
        Me.Label21.StatBar = Nothing
        Me.Label21.StatText = Nothing
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "AI-3"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(6, 48)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 13)
        Me.Label22.StatBar = Nothing
        Me.Label22.StatText = Nothing
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "AI-2"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(6, 21)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(32, 13)
        Me.Label23.StatBar = Nothing
        Me.Label23.StatText = Nothing
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "AI-1"
        '
        'prg1
        '
        Me.prg1.Location = New System.Drawing.Point(570, 559)
        Me.prg1.Name = "prg1"
        Me.prg1.Size = New System.Drawing.Size(97, 11)
        Me.prg1.TabIndex = 18
        Me.prg1.Visible = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 10000
        '
        'frmIOSlotValue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(674, 624)
        Me.Controls.Add(Me.prg1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(242, 83)
        Me.Name = "frmIOSlotValue"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "IOSlot Value"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents GroupBox9 As CommonControls.GroupBox
    Friend WithEvents T1 As CommonControls.NumericTextBox
    Friend WithEvents Label20 As CommonControls.Label
    Friend WithEvents Label21 As CommonControls.Label
    Friend WithEvents Label22 As CommonControls.Label
    Friend WithEvents Label23 As CommonControls.Label
    Friend WithEvents GroupBox3 As CommonControls.GroupBox
    Friend WithEvents GroupBox4 As CommonControls.GroupBox
    Friend WithEvents T12 As CommonControls.NumericTextBox
    Friend WithEvents T11 As CommonControls.NumericTextBox
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents GroupBox5 As CommonControls.GroupBox
    Friend WithEvents T10 As CommonControls.NumericTextBox
    Friend WithEvents T9 As CommonControls.NumericTextBox
    Friend WithEvents T8 As CommonControls.NumericTextBox
    Friend WithEvents T7 As CommonControls.NumericTextBox
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents Label7 As CommonControls.Label
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents GroupBox2 As CommonControls.GroupBox
    Friend WithEvents T6 As CommonControls.NumericTextBox
    Friend WithEvents T5 As CommonControls.NumericTextBox
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents T4 As CommonControls.NumericTextBox
    Friend WithEvents T3 As CommonControls.NumericTextBox
    Friend WithEvents T2 As CommonControls.NumericTextBox
    Friend WithEvents GroupBox6 As CommonControls.GroupBox
    Friend WithEvents T18 As CommonControls.NumericTextBox
    Friend WithEvents T17 As CommonControls.NumericTextBox
    Friend WithEvents Label13 As CommonControls.Label
    Friend WithEvents Label14 As CommonControls.Label
    Friend WithEvents T16 As CommonControls.NumericTextBox
    Friend WithEvents T15 As CommonControls.NumericTextBox
    Friend WithEvents T14 As CommonControls.NumericTextBox
    Friend WithEvents T13 As CommonControls.NumericTextBox
    Friend WithEvents Label9 As CommonControls.Label
    Friend WithEvents Label10 As CommonControls.Label
    Friend WithEvents Label11 As CommonControls.Label
    Friend WithEvents Label12 As CommonControls.Label
    Friend WithEvents prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
End Class
