<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConstants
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConstants))
        Me.Panel1 = New CommonControls.Panel
        Me.Prg1 = New System.Windows.Forms.ProgressBar
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.L13 = New CommonControls.Label
        Me.L12 = New CommonControls.Label
        Me.L11 = New CommonControls.Label
        Me.L10 = New CommonControls.Label
        Me.L9 = New CommonControls.Label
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
        Me.L8 = New CommonControls.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.L7 = New CommonControls.Label
        Me.L6 = New CommonControls.Label
        Me.L5 = New CommonControls.Label
        Me.L4 = New CommonControls.Label
        Me.L3 = New CommonControls.Label
        Me.L2 = New CommonControls.Label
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
        Me.L1 = New CommonControls.Label
        Me.btnClose = New CommonControls.Button
        Me.btnApply = New CommonControls.Button
        Me.GroupBox1 = New CommonControls.GroupBox
        Me.btnAuto = New CommonControls.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Prg1)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Default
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
        Me.Prg1.TabIndex = 18
        Me.Prg1.Visible = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 101.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 97.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.L13, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.L12, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.L11, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.L10, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.L9, 2, 1)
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
        Me.TableLayoutPanel2.Controls.Add(Me.L8, 2, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(194, 4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(187, 160)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'L13
        '
        Me.L13.AutoSize = True
        Me.L13.BackColor = System.Drawing.Color.Transparent
        Me.L13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L13.ForeColor = System.Drawing.Color.Black
        Me.L13.Location = New System.Drawing.Point(190, 134)
        Me.L13.Name = "L13"
        Me.L13.Size = New System.Drawing.Size(91, 26)
        Me.L13.StatBar = Nothing
        Me.L13.StatText = Nothing
        Me.L13.TabIndex = 17
        Me.L13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L12
        '
        Me.L12.AutoSize = True
        Me.L12.BackColor = System.Drawing.Color.Transparent
        Me.L12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L12.ForeColor = System.Drawing.Color.Black
        Me.L12.Location = New System.Drawing.Point(190, 108)
        Me.L12.Name = "L12"
        Me.L12.Size = New System.Drawing.Size(91, 25)
        Me.L12.StatBar = Nothing
        Me.L12.StatText = Nothing
        Me.L12.TabIndex = 16
        Me.L12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L11
        '
        Me.L11.AutoSize = True
        Me.L11.BackColor = System.Drawing.Color.Transparent
        Me.L11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L11.ForeColor = System.Drawing.Color.Black
        Me.L11.Location = New System.Drawing.Point(190, 82)
        Me.L11.Name = "L11"
        Me.L11.Size = New System.Drawing.Size(91, 25)
        Me.L11.StatBar = Nothing
        Me.L11.StatText = Nothing
        Me.L11.TabIndex = 15
        Me.L11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L10
        '
        Me.L10.AutoSize = True
        Me.L10.BackColor = System.Drawing.Color.Transparent
        Me.L10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L10.ForeColor = System.Drawing.Color.Black
        Me.L10.Location = New System.Drawing.Point(190, 55)
        Me.L10.Name = "L10"
        Me.L10.Size = New System.Drawing.Size(91, 26)
        Me.L10.StatBar = Nothing
        Me.L10.StatText = Nothing
        Me.L10.TabIndex = 14
        Me.L10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L9
        '
        Me.L9.AutoSize = True
        Me.L9.BackColor = System.Drawing.Color.Transparent
        Me.L9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L9.ForeColor = System.Drawing.Color.Black
        Me.L9.Location = New System.Drawing.Point(190, 28)
        Me.L9.Name = "L9"
        Me.L9.Size = New System.Drawing.Size(91, 26)
        Me.L9.StatBar = Nothing
        Me.L9.StatText = Nothing
        Me.L9.TabIndex = 13
        Me.L9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label2.Size = New System.Drawing.Size(95, 26)
        Me.Label2.StatBar = Nothing
        Me.Label2.StatText = Nothing
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Beta Ratio"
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
        Me.T13.Location = New System.Drawing.Point(106, 137)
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
        Me.Label3.Size = New System.Drawing.Size(95, 25)
        Me.Label3.StatBar = Nothing
        Me.Label3.StatText = Nothing
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Fr Factor"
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
        Me.T12.Location = New System.Drawing.Point(106, 111)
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
        Me.Label4.Size = New System.Drawing.Size(95, 25)
        Me.Label4.StatBar = Nothing
        Me.Label4.StatText = Nothing
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Fb Factor"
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
        Me.T11.Location = New System.Drawing.Point(106, 85)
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
        Me.Label5.Size = New System.Drawing.Size(95, 26)
        Me.Label5.StatBar = Nothing
        Me.Label5.StatText = Nothing
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Extensions"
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
        Me.T10.Location = New System.Drawing.Point(106, 58)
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
        Me.Label6.Size = New System.Drawing.Size(95, 26)
        Me.Label6.StatBar = Nothing
        Me.Label6.StatText = Nothing
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Fg Factor"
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
        Me.T9.Location = New System.Drawing.Point(106, 31)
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
        Me.Label7.Size = New System.Drawing.Size(95, 26)
        Me.Label7.StatBar = Nothing
        Me.Label7.StatText = Nothing
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Ftf Factor"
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
        Me.T8.Location = New System.Drawing.Point(106, 4)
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
        'L8
        '
        Me.L8.AutoSize = True
        Me.L8.BackColor = System.Drawing.Color.Transparent
        Me.L8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L8.ForeColor = System.Drawing.Color.Black
        Me.L8.Location = New System.Drawing.Point(190, 1)
        Me.L8.Name = "L8"
        Me.L8.Size = New System.Drawing.Size(91, 26)
        Me.L8.StatBar = Nothing
        Me.L8.StatText = Nothing
        Me.L8.TabIndex = 12
        Me.L8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 101.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 94.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.L7, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.L6, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.L5, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.L4, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.L3, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.L2, 2, 1)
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
        Me.TableLayoutPanel1.Controls.Add(Me.L1, 2, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(185, 188)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'L7
        '
        Me.L7.AutoSize = True
        Me.L7.BackColor = System.Drawing.Color.Transparent
        Me.L7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L7.ForeColor = System.Drawing.Color.Black
        Me.L7.Location = New System.Drawing.Point(190, 161)
        Me.L7.Name = "L7"
        Me.L7.Size = New System.Drawing.Size(88, 26)
        Me.L7.StatBar = Nothing
        Me.L7.StatText = Nothing
        Me.L7.TabIndex = 20
        Me.L7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L6
        '
        Me.L6.AutoSize = True
        Me.L6.BackColor = System.Drawing.Color.Transparent
        Me.L6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L6.ForeColor = System.Drawing.Color.Black
        Me.L6.Location = New System.Drawing.Point(190, 134)
        Me.L6.Name = "L6"
        Me.L6.Size = New System.Drawing.Size(88, 26)
        Me.L6.StatBar = Nothing
        Me.L6.StatText = Nothing
        Me.L6.TabIndex = 19
        Me.L6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L5
        '
        Me.L5.AutoSize = True
        Me.L5.BackColor = System.Drawing.Color.Transparent
        Me.L5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L5.ForeColor = System.Drawing.Color.Black
        Me.L5.Location = New System.Drawing.Point(190, 108)
        Me.L5.Name = "L5"
        Me.L5.Size = New System.Drawing.Size(88, 25)
        Me.L5.StatBar = Nothing
        Me.L5.StatText = Nothing
        Me.L5.TabIndex = 18
        Me.L5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L4
        '
        Me.L4.AutoSize = True
        Me.L4.BackColor = System.Drawing.Color.Transparent
        Me.L4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L4.ForeColor = System.Drawing.Color.Black
        Me.L4.Location = New System.Drawing.Point(190, 82)
        Me.L4.Name = "L4"
        Me.L4.Size = New System.Drawing.Size(88, 25)
        Me.L4.StatBar = Nothing
        Me.L4.StatText = Nothing
        Me.L4.TabIndex = 17
        Me.L4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L3
        '
        Me.L3.AutoSize = True
        Me.L3.BackColor = System.Drawing.Color.Transparent
        Me.L3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3.ForeColor = System.Drawing.Color.Black
        Me.L3.Location = New System.Drawing.Point(190, 55)
        Me.L3.Name = "L3"
        Me.L3.Size = New System.Drawing.Size(88, 26)
        Me.L3.StatBar = Nothing
        Me.L3.StatText = Nothing
        Me.L3.TabIndex = 16
        Me.L3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L2
        '
        Me.L2.AutoSize = True
        Me.L2.BackColor = System.Drawing.Color.Transparent
        Me.L2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2.ForeColor = System.Drawing.Color.Black
        Me.L2.Location = New System.Drawing.Point(190, 28)
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(88, 26)
        Me.L2.StatBar = Nothing
        Me.L2.StatText = Nothing
        Me.L2.TabIndex = 15
        Me.L2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label37.Size = New System.Drawing.Size(95, 26)
        Me.Label37.StatBar = Nothing
        Me.Label37.StatText = Nothing
        Me.Label37.TabIndex = 12
        Me.Label37.Text = "Ftb Factor"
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
        Me.T7.Location = New System.Drawing.Point(106, 164)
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
        Me.Label36.Size = New System.Drawing.Size(95, 26)
        Me.Label36.StatBar = Nothing
        Me.Label36.StatText = Nothing
        Me.Label36.TabIndex = 10
        Me.Label36.Text = "Fpb Factor"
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
        Me.T6.Location = New System.Drawing.Point(106, 137)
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
        Me.Label35.Size = New System.Drawing.Size(95, 25)
        Me.Label35.StatBar = Nothing
        Me.Label35.StatText = Nothing
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "Y Factor"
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
        Me.T5.Location = New System.Drawing.Point(106, 111)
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
        Me.Label34.Size = New System.Drawing.Size(95, 25)
        Me.Label34.StatBar = Nothing
        Me.Label34.StatText = Nothing
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "Ev Factor"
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
        Me.T4.Location = New System.Drawing.Point(106, 85)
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
        Me.Label33.Size = New System.Drawing.Size(95, 26)
        Me.Label33.StatBar = Nothing
        Me.Label33.StatText = Nothing
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "Cd Factor"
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
        Me.T3.Location = New System.Drawing.Point(106, 58)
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
        Me.Label32.Size = New System.Drawing.Size(95, 26)
        Me.Label32.StatBar = Nothing
        Me.Label32.StatText = Nothing
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "Cprime-85"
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
        Me.T2.Location = New System.Drawing.Point(106, 31)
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
        Me.Label31.Size = New System.Drawing.Size(95, 26)
        Me.Label31.StatBar = Nothing
        Me.Label31.StatText = Nothing
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Cprime-92"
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
        Me.T1.Location = New System.Drawing.Point(106, 4)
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
        'L1
        '
        Me.L1.AutoSize = True
        Me.L1.BackColor = System.Drawing.Color.Transparent
        Me.L1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L1.ForeColor = System.Drawing.Color.Black
        Me.L1.Location = New System.Drawing.Point(190, 1)
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(88, 26)
        Me.L1.StatBar = Nothing
        Me.L1.StatText = Nothing
        Me.L1.TabIndex = 14
        Me.L1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.btnClose.TabIndex = 6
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
        Me.btnApply.Location = New System.Drawing.Point(99, 20)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(104, 27)
        Me.btnApply.TabIndex = 7
        Me.btnApply.Text = "&Apply Changes"
        Me.btnApply.UseVisualStyleBackColor = True
        Me.btnApply.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btnAuto)
        Me.GroupBox1.Controls.Add(Me.btnClose)
        Me.GroupBox1.Controls.Add(Me.btnApply)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 563)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(668, 55)
        Me.GroupBox1.StatBar = Nothing
        Me.GroupBox1.StatText = Nothing
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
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
        Me.btnAuto.TabIndex = 11
        Me.btnAuto.Text = "&Refresh"
        Me.btnAuto.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'frmConstants
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(671, 624)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmConstants"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Constants"
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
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
    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents L9 As CommonControls.Label
    Friend WithEvents L8 As CommonControls.Label
    Friend WithEvents L5 As CommonControls.Label
    Friend WithEvents L4 As CommonControls.Label
    Friend WithEvents L3 As CommonControls.Label
    Friend WithEvents L2 As CommonControls.Label
    Friend WithEvents L1 As CommonControls.Label
    Friend WithEvents L13 As CommonControls.Label
    Friend WithEvents L12 As CommonControls.Label
    Friend WithEvents L11 As CommonControls.Label
    Friend WithEvents L10 As CommonControls.Label
    Friend WithEvents L7 As CommonControls.Label
    Friend WithEvents L6 As CommonControls.Label
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents btnAuto As CommonControls.Button
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
