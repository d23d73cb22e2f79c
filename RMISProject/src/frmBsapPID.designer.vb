<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBsapPID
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBsapPID))
        Me.Panel1 = New CommonControls.Panel
        Me.Prg1 = New System.Windows.Forms.ProgressBar
        Me.GroupBox2 = New CommonControls.GroupBox
        Me.B13 = New CommonControls.Button
        Me.GroupBox1 = New CommonControls.GroupBox
        Me.B12 = New CommonControls.Button
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Label12 = New CommonControls.Label
        Me.Label11 = New CommonControls.Label
        Me.Label10 = New CommonControls.Label
        Me.Label9 = New CommonControls.Label
        Me.Label8 = New CommonControls.Label
        Me.Label2 = New CommonControls.Label
        Me.T13 = New CommonControls.Textbox
        Me.Label3 = New CommonControls.Label
        Me.T12 = New CommonControls.Textbox
        Me.Label4 = New CommonControls.Label
        Me.T11 = New CommonControls.Textbox
        Me.Label5 = New CommonControls.Label
        Me.T10 = New CommonControls.Textbox
        Me.Label6 = New CommonControls.Label
        Me.T9 = New CommonControls.Textbox
        Me.Label7 = New CommonControls.Label
        Me.T8 = New CommonControls.Textbox
        Me.Label1 = New CommonControls.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.L7 = New CommonControls.Label
        Me.L6 = New CommonControls.Label
        Me.L5 = New CommonControls.Label
        Me.L4 = New CommonControls.Label
        Me.L3 = New CommonControls.Label
        Me.L2 = New CommonControls.Label
        Me.L1 = New CommonControls.Label
        Me.Label37 = New CommonControls.Label
        Me.T7 = New CommonControls.Textbox
        Me.Label36 = New CommonControls.Label
        Me.T6 = New CommonControls.Textbox
        Me.Label35 = New CommonControls.Label
        Me.T5 = New CommonControls.Textbox
        Me.Label34 = New CommonControls.Label
        Me.T4 = New CommonControls.Textbox
        Me.Label33 = New CommonControls.Label
        Me.T3 = New CommonControls.Textbox
        Me.Label32 = New CommonControls.Label
        Me.T2 = New CommonControls.Textbox
        Me.Label31 = New CommonControls.Label
        Me.T1 = New CommonControls.Textbox
        Me.GroupBox3 = New CommonControls.GroupBox
        Me.btnAuto = New CommonControls.Button
        Me.btnApply = New CommonControls.Button
        Me.btnClose = New CommonControls.Button
        Me.Panel8 = New CommonControls.Panel
        Me.btnCancel = New CommonControls.Button
        Me.btnOk = New CommonControls.Button
        Me.lblParameter = New CommonControls.Label
        Me.cmbValue = New CommonControls.ComboBox
        Me.txtValue = New CommonControls.Textbox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Prg1)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(668, 557)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 0
        '
        'Prg1
        '
        Me.Prg1.Location = New System.Drawing.Point(175, 529)
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(334, 21)
        Me.Prg1.TabIndex = 17
        Me.Prg1.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.B13)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(98, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(87, 53)
        Me.GroupBox2.StatBar = Nothing
        Me.GroupBox2.StatText = Nothing
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "PID Output"
        '
        'B13
        '
        Me.B13.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B13.ForeColor = System.Drawing.Color.Black
        Me.B13.Location = New System.Drawing.Point(3, 23)
        Me.B13.Name = "B13"
        Me.B13.Size = New System.Drawing.Size(78, 26)
        Me.B13.TabIndex = 7
        Me.B13.Text = "???"
        Me.B13.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.B12)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(87, 53)
        Me.GroupBox1.StatBar = Nothing
        Me.GroupBox1.StatText = Nothing
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "PID Control"
        '
        'B12
        '
        Me.B12.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B12.ForeColor = System.Drawing.Color.Black
        Me.B12.Location = New System.Drawing.Point(4, 23)
        Me.B12.Name = "B12"
        Me.B12.Size = New System.Drawing.Size(78, 26)
        Me.B12.TabIndex = 7
        Me.B12.Text = "???"
        Me.B12.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 135.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 84.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label12, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.T13, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.T12, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.T11, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.T10, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.T9, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.T8, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 2, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(303, 63)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(298, 162)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(225, 134)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(89, 27)
        Me.Label12.StatBar = Nothing
        Me.Label12.StatText = Nothing
        Me.Label12.TabIndex = 17
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(225, 108)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(89, 25)
        Me.Label11.StatBar = Nothing
        Me.Label11.StatText = Nothing
        Me.Label11.TabIndex = 16
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(225, 82)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 25)
        Me.Label10.StatBar = Nothing
        Me.Label10.StatText = Nothing
        Me.Label10.TabIndex = 15
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(225, 55)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 26)
        Me.Label9.StatBar = Nothing
        Me.Label9.StatText = Nothing
        Me.Label9.TabIndex = 14
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(225, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 26)
        Me.Label8.StatBar = Nothing
        Me.Label8.StatText = Nothing
        Me.Label8.TabIndex = 13
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(4, 134)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(129, 27)
        Me.Label2.StatBar = Nothing
        Me.Label2.StatText = Nothing
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Modem Power Cut Limit"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T13.Location = New System.Drawing.Point(140, 137)
        Me.T13.Name = "T13"
        Me.T13.ProperValue = True
        Me.T13.Required = False
        Me.T13.Size = New System.Drawing.Size(77, 21)
        Me.T13.StatBar = Nothing
        Me.T13.StatText = Nothing
        Me.T13.TabIndex = 11
        Me.T13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T13.ValidationExpression = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(4, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 25)
        Me.Label3.StatBar = Nothing
        Me.Label3.StatText = Nothing
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "PID Output"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T12.Location = New System.Drawing.Point(140, 111)
        Me.T12.Name = "T12"
        Me.T12.ProperValue = True
        Me.T12.Required = False
        Me.T12.Size = New System.Drawing.Size(77, 21)
        Me.T12.StatBar = Nothing
        Me.T12.StatText = Nothing
        Me.T12.TabIndex = 9
        Me.T12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T12.ValidationExpression = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(4, 82)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(129, 25)
        Me.Label4.StatBar = Nothing
        Me.Label4.StatText = Nothing
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Manual PID Output"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T11.Location = New System.Drawing.Point(140, 85)
        Me.T11.Name = "T11"
        Me.T11.ProperValue = True
        Me.T11.Required = False
        Me.T11.Size = New System.Drawing.Size(77, 21)
        Me.T11.StatBar = Nothing
        Me.T11.StatText = Nothing
        Me.T11.TabIndex = 7
        Me.T11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T11.ValidationExpression = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(4, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(129, 26)
        Me.Label5.StatBar = Nothing
        Me.Label5.StatText = Nothing
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Dead Band(DB)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T10.Location = New System.Drawing.Point(140, 58)
        Me.T10.Name = "T10"
        Me.T10.ProperValue = True
        Me.T10.Required = False
        Me.T10.Size = New System.Drawing.Size(77, 21)
        Me.T10.StatBar = Nothing
        Me.T10.StatText = Nothing
        Me.T10.TabIndex = 5
        Me.T10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T10.ValidationExpression = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(4, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(129, 26)
        Me.Label6.StatBar = Nothing
        Me.Label6.StatText = Nothing
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "PID Output Low Limit"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T9.Location = New System.Drawing.Point(140, 31)
        Me.T9.Name = "T9"
        Me.T9.ProperValue = True
        Me.T9.Required = False
        Me.T9.Size = New System.Drawing.Size(77, 21)
        Me.T9.StatBar = Nothing
        Me.T9.StatText = Nothing
        Me.T9.TabIndex = 3
        Me.T9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T9.ValidationExpression = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(4, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(129, 26)
        Me.Label7.StatBar = Nothing
        Me.Label7.StatText = Nothing
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "PID Output High Limit"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T8.Location = New System.Drawing.Point(140, 4)
        Me.T8.Name = "T8"
        Me.T8.ProperValue = True
        Me.T8.Required = False
        Me.T8.Size = New System.Drawing.Size(77, 21)
        Me.T8.StatBar = Nothing
        Me.T8.StatText = Nothing
        Me.T8.TabIndex = 1
        Me.T8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T8.ValidationExpression = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(225, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 26)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 12
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.L7, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.L6, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.L5, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.L4, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.L3, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.L2, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.L1, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label37, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.T7, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label36, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.T6, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label35, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.T5, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label34, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.T4, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label33, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.T3, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label32, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.T2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label31, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.T1, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 63)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(290, 188)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'L7
        '
        Me.L7.AutoSize = True
        Me.L7.BackColor = System.Drawing.Color.Transparent
        Me.L7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L7.ForeColor = System.Drawing.Color.Black
        Me.L7.Location = New System.Drawing.Point(219, 161)
        Me.L7.Name = "L7"
        Me.L7.Size = New System.Drawing.Size(87, 26)
        Me.L7.StatBar = Nothing
        Me.L7.StatText = Nothing
        Me.L7.TabIndex = 19
        Me.L7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L6
        '
        Me.L6.AutoSize = True
        Me.L6.BackColor = System.Drawing.Color.Transparent
        Me.L6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L6.ForeColor = System.Drawing.Color.Black
        Me.L6.Location = New System.Drawing.Point(219, 134)
        Me.L6.Name = "L6"
        Me.L6.Size = New System.Drawing.Size(87, 26)
        Me.L6.StatBar = Nothing
        Me.L6.StatText = Nothing
        Me.L6.TabIndex = 18
        Me.L6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L5
        '
        Me.L5.AutoSize = True
        Me.L5.BackColor = System.Drawing.Color.Transparent
        Me.L5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L5.ForeColor = System.Drawing.Color.Black
        Me.L5.Location = New System.Drawing.Point(219, 108)
        Me.L5.Name = "L5"
        Me.L5.Size = New System.Drawing.Size(87, 25)
        Me.L5.StatBar = Nothing
        Me.L5.StatText = Nothing
        Me.L5.TabIndex = 17
        Me.L5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L4
        '
        Me.L4.AutoSize = True
        Me.L4.BackColor = System.Drawing.Color.Transparent
        Me.L4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L4.ForeColor = System.Drawing.Color.Black
        Me.L4.Location = New System.Drawing.Point(219, 82)
        Me.L4.Name = "L4"
        Me.L4.Size = New System.Drawing.Size(87, 25)
        Me.L4.StatBar = Nothing
        Me.L4.StatText = Nothing
        Me.L4.TabIndex = 16
        Me.L4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L3
        '
        Me.L3.AutoSize = True
        Me.L3.BackColor = System.Drawing.Color.Transparent
        Me.L3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3.ForeColor = System.Drawing.Color.Black
        Me.L3.Location = New System.Drawing.Point(219, 55)
        Me.L3.Name = "L3"
        Me.L3.Size = New System.Drawing.Size(87, 26)
        Me.L3.StatBar = Nothing
        Me.L3.StatText = Nothing
        Me.L3.TabIndex = 15
        Me.L3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L2
        '
        Me.L2.AutoSize = True
        Me.L2.BackColor = System.Drawing.Color.Transparent
        Me.L2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2.ForeColor = System.Drawing.Color.Black
        Me.L2.Location = New System.Drawing.Point(219, 28)
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(87, 26)
        Me.L2.StatBar = Nothing
        Me.L2.StatText = Nothing
        Me.L2.TabIndex = 14
        Me.L2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L1
        '
        Me.L1.AutoSize = True
        Me.L1.BackColor = System.Drawing.Color.Transparent
        Me.L1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L1.ForeColor = System.Drawing.Color.Black
        Me.L1.Location = New System.Drawing.Point(219, 1)
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(87, 26)
        Me.L1.StatBar = Nothing
        Me.L1.StatText = Nothing
        Me.L1.TabIndex = 4
        Me.L1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(4, 161)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(124, 26)
        Me.Label37.StatBar = Nothing
        Me.Label37.StatText = Nothing
        Me.Label37.TabIndex = 12
        Me.Label37.Text = "Derivative gain(D)"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T7.Location = New System.Drawing.Point(135, 164)
        Me.T7.Name = "T7"
        Me.T7.ProperValue = True
        Me.T7.Required = False
        Me.T7.Size = New System.Drawing.Size(77, 21)
        Me.T7.StatBar = Nothing
        Me.T7.StatText = Nothing
        Me.T7.TabIndex = 13
        Me.T7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T7.ValidationExpression = ""
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(4, 134)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(124, 26)
        Me.Label36.StatBar = Nothing
        Me.Label36.StatText = Nothing
        Me.Label36.TabIndex = 10
        Me.Label36.Text = "Integral Gain(I)"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T6.Location = New System.Drawing.Point(135, 137)
        Me.T6.Name = "T6"
        Me.T6.ProperValue = True
        Me.T6.Required = False
        Me.T6.Size = New System.Drawing.Size(77, 21)
        Me.T6.StatBar = Nothing
        Me.T6.StatText = Nothing
        Me.T6.TabIndex = 11
        Me.T6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T6.ValidationExpression = ""
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(4, 108)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(124, 25)
        Me.Label35.StatBar = Nothing
        Me.Label35.StatText = Nothing
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "Propotion Gain(P)"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T5.Location = New System.Drawing.Point(135, 111)
        Me.T5.Name = "T5"
        Me.T5.ProperValue = True
        Me.T5.Required = False
        Me.T5.Size = New System.Drawing.Size(77, 21)
        Me.T5.StatBar = Nothing
        Me.T5.StatText = Nothing
        Me.T5.TabIndex = 9
        Me.T5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T5.ValidationExpression = ""
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(4, 82)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(124, 25)
        Me.Label34.StatBar = Nothing
        Me.Label34.StatText = Nothing
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "Setpoint"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T4.Location = New System.Drawing.Point(135, 85)
        Me.T4.Name = "T4"
        Me.T4.ProperValue = True
        Me.T4.Required = False
        Me.T4.Size = New System.Drawing.Size(77, 21)
        Me.T4.StatBar = Nothing
        Me.T4.StatText = Nothing
        Me.T4.TabIndex = 7
        Me.T4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T4.ValidationExpression = ""
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(4, 55)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(124, 26)
        Me.Label33.StatBar = Nothing
        Me.Label33.StatText = Nothing
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "Setpoint Low Limit"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T3.Location = New System.Drawing.Point(135, 58)
        Me.T3.Name = "T3"
        Me.T3.ProperValue = True
        Me.T3.Required = False
        Me.T3.Size = New System.Drawing.Size(77, 21)
        Me.T3.StatBar = Nothing
        Me.T3.StatText = Nothing
        Me.T3.TabIndex = 5
        Me.T3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T3.ValidationExpression = ""
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(4, 28)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(124, 26)
        Me.Label32.StatBar = Nothing
        Me.Label32.StatText = Nothing
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "Setpoint High Limit"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T2.Location = New System.Drawing.Point(135, 31)
        Me.T2.Name = "T2"
        Me.T2.ProperValue = True
        Me.T2.Required = False
        Me.T2.Size = New System.Drawing.Size(77, 21)
        Me.T2.StatBar = Nothing
        Me.T2.StatText = Nothing
        Me.T2.TabIndex = 3
        Me.T2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T2.ValidationExpression = ""
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(4, 1)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(124, 26)
        Me.Label31.StatBar = Nothing
        Me.Label31.StatText = Nothing
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Process value"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T1.Location = New System.Drawing.Point(135, 4)
        Me.T1.Name = "T1"
        Me.T1.ProperValue = True
        Me.T1.Required = False
        Me.T1.Size = New System.Drawing.Size(77, 21)
        Me.T1.StatBar = Nothing
        Me.T1.StatText = Nothing
        Me.T1.TabIndex = 1
        Me.T1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T1.ValidationExpression = ""
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.btnAuto)
        Me.GroupBox3.Controls.Add(Me.btnApply)
        Me.GroupBox3.Controls.Add(Me.btnClose)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(0, 563)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(668, 55)
        Me.GroupBox3.StatBar = Nothing
        Me.GroupBox3.StatText = Nothing
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        '
        'btnAuto
        '
        Me.btnAuto.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnAuto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAuto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAuto.ForeColor = System.Drawing.Color.Black
        Me.btnAuto.Location = New System.Drawing.Point(6, 20)
        Me.btnAuto.Name = "btnAuto"
        Me.btnAuto.Size = New System.Drawing.Size(87, 27)
        Me.btnAuto.TabIndex = 10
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
        Me.btnApply.Size = New System.Drawing.Size(104, 27)
        Me.btnApply.TabIndex = 9
        Me.btnApply.Text = "&Apply Changes"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(209, 20)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(87, 27)
        Me.btnClose.TabIndex = 8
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
        Me.Panel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel8.ForeColor = System.Drawing.Color.Navy
        Me.Panel8.Location = New System.Drawing.Point(223, 84)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(169, 133)
        Me.Panel8.StatBar = Nothing
        Me.Panel8.StatText = Nothing
        Me.Panel8.TabIndex = 10
        Me.Panel8.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Location = New System.Drawing.Point(83, 74)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(64, 31)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.ForeColor = System.Drawing.Color.Black
        Me.btnOk.Location = New System.Drawing.Point(13, 74)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(64, 31)
        Me.btnOk.TabIndex = 2
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'lblParameter
        '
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
        '
        'cmbValue
        '
        Me.cmbValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbValue.ErrorMessage = Nothing
        Me.cmbValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbValue.FormattingEnabled = True
        Me.cmbValue.ItemHeight = 13
        Me.cmbValue.Location = New System.Drawing.Point(13, 37)
        Me.cmbValue.Name = "cmbValue"
        Me.cmbValue.Required = False
        Me.cmbValue.Size = New System.Drawing.Size(134, 21)
        Me.cmbValue.StatBar = Nothing
        Me.cmbValue.StatText = Nothing
        Me.cmbValue.TabIndex = 4
        '
        'txtValue
        '
        Me.txtValue.Alpha = False
        Me.txtValue.BackColor = System.Drawing.Color.White
        Me.txtValue.BillingUse = True
        Me.txtValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtValue.CheckField = Nothing
        Me.txtValue.CheckField1 = Nothing
        Me.txtValue.DisableSpecialCharacter = False
        Me.txtValue.ErrorMessage = Nothing
        Me.txtValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValue.Location = New System.Drawing.Point(15, 37)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.ProperValue = True
        Me.txtValue.Required = False
        Me.txtValue.Size = New System.Drawing.Size(132, 21)
        Me.txtValue.StatBar = Nothing
        Me.txtValue.StatText = Nothing
        Me.txtValue.TabIndex = 1
        Me.txtValue.ValidationExpression = ""
        Me.txtValue.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 60000
        '
        'frmBsapPID
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(672, 624)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBsapPID"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "PID"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label37 As CommonControls.Label
    Friend WithEvents T7 As CommonControls.Textbox
    Friend WithEvents Label36 As CommonControls.Label
    Friend WithEvents T6 As CommonControls.Textbox
    Friend WithEvents Label35 As CommonControls.Label
    Friend WithEvents T5 As CommonControls.Textbox
    Friend WithEvents Label34 As CommonControls.Label
    Friend WithEvents T4 As CommonControls.Textbox
    Friend WithEvents Label33 As CommonControls.Label
    Friend WithEvents T3 As CommonControls.Textbox
    Friend WithEvents Label32 As CommonControls.Label
    Friend WithEvents T2 As CommonControls.Textbox
    Friend WithEvents Label31 As CommonControls.Label
    Friend WithEvents T1 As CommonControls.Textbox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents T13 As CommonControls.Textbox
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents T12 As CommonControls.Textbox
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents T11 As CommonControls.Textbox
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents T10 As CommonControls.Textbox
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents T9 As CommonControls.Textbox
    Friend WithEvents Label7 As CommonControls.Label
    Friend WithEvents T8 As CommonControls.Textbox
    Friend WithEvents L7 As CommonControls.Label
    Friend WithEvents L6 As CommonControls.Label
    Friend WithEvents L5 As CommonControls.Label
    Friend WithEvents L4 As CommonControls.Label
    Friend WithEvents L3 As CommonControls.Label
    Friend WithEvents L2 As CommonControls.Label
    Friend WithEvents L1 As CommonControls.Label
    Friend WithEvents Label12 As CommonControls.Label
    Friend WithEvents Label11 As CommonControls.Label
    Friend WithEvents Label10 As CommonControls.Label
    Friend WithEvents Label9 As CommonControls.Label
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents GroupBox2 As CommonControls.GroupBox
    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents B13 As CommonControls.Button
    Friend WithEvents B12 As CommonControls.Button
    Friend WithEvents Panel8 As CommonControls.Panel
    Friend WithEvents btnCancel As CommonControls.Button
    Friend WithEvents btnOk As CommonControls.Button
    Friend WithEvents lblParameter As CommonControls.Label
    Friend WithEvents cmbValue As CommonControls.ComboBox
    Friend WithEvents txtValue As CommonControls.Textbox
    Friend WithEvents GroupBox3 As CommonControls.GroupBox
    Friend WithEvents btnAuto As CommonControls.Button
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
