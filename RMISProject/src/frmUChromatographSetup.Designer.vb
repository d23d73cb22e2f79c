<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUChromatographSetup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUChromatographSetup))
        Me.GroupBox6 = New CommonControls.GroupBox
        Me.btnClose = New CommonControls.Button
        Me.btnApply = New CommonControls.Button
        Me.btnAuto = New CommonControls.Button
        Me.Panel1 = New CommonControls.Panel
        Me.GroupBox1 = New CommonControls.GroupBox
        Me.T31 = New CommonControls.Textbox
        Me.T30 = New CommonControls.Textbox
        Me.T29 = New CommonControls.Textbox
        Me.Label9 = New CommonControls.Label
        Me.Label8 = New CommonControls.Label
        Me.Label7 = New CommonControls.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label5 = New CommonControls.Label
        Me.Label4 = New CommonControls.Label
        Me.Label1 = New CommonControls.Label
        Me.Label41 = New CommonControls.Label
        Me.Label40 = New CommonControls.Label
        Me.Label39 = New CommonControls.Label
        Me.Label38 = New CommonControls.Label
        Me.Label37 = New CommonControls.Label
        Me.Label36 = New CommonControls.Label
        Me.Label35 = New CommonControls.Label
        Me.Label34 = New CommonControls.Label
        Me.Label33 = New CommonControls.Label
        Me.Label32 = New CommonControls.Label
        Me.Label2 = New CommonControls.Label
        Me.Label3 = New CommonControls.Label
        Me.Label31 = New CommonControls.Label
        Me.Label6 = New CommonControls.Label
        Me.T1 = New CommonControls.Textbox
        Me.T2 = New CommonControls.Textbox
        Me.T3 = New CommonControls.Textbox
        Me.T4 = New CommonControls.Textbox
        Me.T5 = New CommonControls.Textbox
        Me.T6 = New CommonControls.Textbox
        Me.T7 = New CommonControls.Textbox
        Me.T8 = New CommonControls.Textbox
        Me.T9 = New CommonControls.Textbox
        Me.T10 = New CommonControls.Textbox
        Me.T11 = New CommonControls.Textbox
        Me.T12 = New CommonControls.Textbox
        Me.T13 = New CommonControls.Textbox
        Me.T14 = New CommonControls.Textbox
        Me.T15 = New CommonControls.Textbox
        Me.T16 = New CommonControls.Textbox
        Me.T17 = New CommonControls.Textbox
        Me.T18 = New CommonControls.Textbox
        Me.T19 = New CommonControls.Textbox
        Me.T20 = New CommonControls.Textbox
        Me.T21 = New CommonControls.Textbox
        Me.T22 = New CommonControls.Textbox
        Me.T23 = New CommonControls.Textbox
        Me.T24 = New CommonControls.Textbox
        Me.T25 = New CommonControls.Textbox
        Me.T26 = New CommonControls.Textbox
        Me.T27 = New CommonControls.Textbox
        Me.T28 = New CommonControls.Textbox
        Me.T33 = New CommonControls.Textbox
        Me.T32 = New CommonControls.Textbox
        Me.Prg1 = New System.Windows.Forms.ProgressBar
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.btnClose)
        Me.GroupBox6.Controls.Add(Me.btnApply)
        Me.GroupBox6.Controls.Add(Me.btnAuto)
        Me.GroupBox6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox6.Location = New System.Drawing.Point(0, 563)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(668, 55)
        Me.GroupBox6.StatBar = Nothing
        Me.GroupBox6.StatText = Nothing
        Me.GroupBox6.TabIndex = 14
        Me.GroupBox6.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(210, 20)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(87, 27)
        Me.btnClose.TabIndex = 4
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
        Me.btnApply.Size = New System.Drawing.Size(105, 27)
        Me.btnApply.TabIndex = 5
        Me.btnApply.Text = "&Apply Changes"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'btnAuto
        '
        Me.btnAuto.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnAuto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAuto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAuto.ForeColor = System.Drawing.Color.Black
        Me.btnAuto.Location = New System.Drawing.Point(6, 19)
        Me.btnAuto.Name = "btnAuto"
        Me.btnAuto.Size = New System.Drawing.Size(87, 27)
        Me.btnAuto.TabIndex = 6
        Me.btnAuto.Text = "&Refresh"
        Me.btnAuto.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Controls.Add(Me.Prg1)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(668, 557)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 15
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.T31)
        Me.GroupBox1.Controls.Add(Me.T30)
        Me.GroupBox1.Controls.Add(Me.T29)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(358, -1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(168, 106)
        Me.GroupBox1.StatBar = Nothing
        Me.GroupBox1.StatText = Nothing
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Factor"
        '
        'T31
        '
        Me.T31.Alpha = False
        Me.T31.BackColor = System.Drawing.Color.White
        Me.T31.BillingUse = True
        Me.T31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T31.CheckField = Nothing
        Me.T31.CheckField1 = Nothing
        Me.T31.DisableSpecialCharacter = False
        Me.T31.ErrorMessage = Nothing
        Me.T31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T31.Location = New System.Drawing.Point(63, 74)
        Me.T31.Name = "T31"
        Me.T31.ProperValue = True
        Me.T31.Required = False
        Me.T31.Size = New System.Drawing.Size(97, 21)
        Me.T31.StatBar = Nothing
        Me.T31.StatText = Nothing
        Me.T31.TabIndex = 42
        Me.T31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T31.ValidationExpression = ""
        '
        'T30
        '
        Me.T30.Alpha = False
        Me.T30.BackColor = System.Drawing.Color.White
        Me.T30.BillingUse = True
        Me.T30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T30.CheckField = Nothing
        Me.T30.CheckField1 = Nothing
        Me.T30.DisableSpecialCharacter = False
        Me.T30.ErrorMessage = Nothing
        Me.T30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T30.Location = New System.Drawing.Point(63, 47)
        Me.T30.Name = "T30"
        Me.T30.ProperValue = True
        Me.T30.Required = False
        Me.T30.Size = New System.Drawing.Size(97, 21)
        Me.T30.StatBar = Nothing
        Me.T30.StatText = Nothing
        Me.T30.TabIndex = 41
        Me.T30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T30.ValidationExpression = ""
        '
        'T29
        '
        Me.T29.Alpha = False
        Me.T29.BackColor = System.Drawing.Color.White
        Me.T29.BillingUse = True
        Me.T29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T29.CheckField = Nothing
        Me.T29.CheckField1 = Nothing
        Me.T29.DisableSpecialCharacter = False
        Me.T29.ErrorMessage = Nothing
        Me.T29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T29.Location = New System.Drawing.Point(63, 20)
        Me.T29.Name = "T29"
        Me.T29.ProperValue = True
        Me.T29.Required = False
        Me.T29.Size = New System.Drawing.Size(97, 21)
        Me.T29.StatBar = Nothing
        Me.T29.StatText = Nothing
        Me.T29.TabIndex = 40
        Me.T29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T29.ValidationExpression = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(6, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 13)
        Me.Label9.StatBar = Nothing
        Me.Label9.StatText = Nothing
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "NC8"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(6, 49)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(28, 13)
        Me.Label8.StatBar = Nothing
        Me.Label8.StatText = Nothing
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "NC7"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(6, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 13)
        Me.Label7.StatBar = Nothing
        Me.Label7.StatText = Nothing
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "NC6"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 103.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label41, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label40, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label39, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label38, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label37, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label36, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label35, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label34, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label33, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label32, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Label31, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.T1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.T2, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.T3, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.T4, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.T5, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.T6, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.T7, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.T8, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.T9, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.T10, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.T11, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.T12, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.T13, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.T14, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.T15, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.T16, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.T17, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.T18, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.T19, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.T20, 2, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.T21, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.T22, 2, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.T23, 1, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.T24, 2, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.T25, 1, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.T26, 2, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.T27, 1, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.T28, 2, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.T33, 2, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.T32, 1, 15)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 16
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(348, 438)
        Me.TableLayoutPanel1.TabIndex = 19
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(4, 411)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(124, 26)
        Me.Label5.StatBar = Nothing
        Me.Label5.StatText = Nothing
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "Total"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(4, 383)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 27)
        Me.Label4.StatBar = Nothing
        Me.Label4.StatText = Nothing
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "BTU"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(4, 300)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 27)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "NC7(n-Heptane)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(4, 271)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(124, 28)
        Me.Label41.StatBar = Nothing
        Me.Label41.StatText = Nothing
        Me.Label41.TabIndex = 20
        Me.Label41.Text = "NC6(n-Hexane)"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(4, 244)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(124, 26)
        Me.Label40.StatBar = Nothing
        Me.Label40.StatText = Nothing
        Me.Label40.TabIndex = 18
        Me.Label40.Text = "NC5(n-Pentane)"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(4, 217)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(124, 26)
        Me.Label39.StatBar = Nothing
        Me.Label39.StatText = Nothing
        Me.Label39.TabIndex = 16
        Me.Label39.Text = "NC4(n-Butane)"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(4, 190)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(124, 26)
        Me.Label38.StatBar = Nothing
        Me.Label38.StatText = Nothing
        Me.Label38.TabIndex = 14
        Me.Label38.Text = "N2(Nitrogen)"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(4, 163)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(124, 26)
        Me.Label37.StatBar = Nothing
        Me.Label37.StatText = Nothing
        Me.Label37.TabIndex = 12
        Me.Label37.Text = "IC5(i-Pentane)"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(4, 136)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(124, 26)
        Me.Label36.StatBar = Nothing
        Me.Label36.StatText = Nothing
        Me.Label36.TabIndex = 10
        Me.Label36.Text = "IC4(i-Butane)"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(4, 109)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(124, 26)
        Me.Label35.StatBar = Nothing
        Me.Label35.StatText = Nothing
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "CO2(Carbon Dioxide)"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label34.Size = New System.Drawing.Size(124, 26)
        Me.Label34.StatBar = Nothing
        Me.Label34.StatText = Nothing
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "CH4(Methane)"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label33.Text = "C3(Propane)"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label32.Text = "C2(Ethane)"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(4, 328)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 27)
        Me.Label2.StatBar = Nothing
        Me.Label2.StatText = Nothing
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "NC8(n-Octane)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(4, 356)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(124, 26)
        Me.Label3.StatBar = Nothing
        Me.Label3.StatText = Nothing
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Gravity"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Indigo
        Me.Label31.Location = New System.Drawing.Point(135, 1)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(97, 26)
        Me.Label31.StatBar = Nothing
        Me.Label31.StatText = Nothing
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Max"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Indigo
        Me.Label6.Location = New System.Drawing.Point(239, 1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 26)
        Me.Label6.StatBar = Nothing
        Me.Label6.StatText = Nothing
        Me.Label6.TabIndex = 38
        Me.Label6.Text = "Min"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.T1.Location = New System.Drawing.Point(135, 31)
        Me.T1.Name = "T1"
        Me.T1.ProperValue = True
        Me.T1.Required = False
        Me.T1.Size = New System.Drawing.Size(97, 21)
        Me.T1.StatBar = Nothing
        Me.T1.StatText = Nothing
        Me.T1.TabIndex = 39
        Me.T1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T1.ValidationExpression = ""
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
        Me.T2.Location = New System.Drawing.Point(239, 31)
        Me.T2.Name = "T2"
        Me.T2.ProperValue = True
        Me.T2.Required = False
        Me.T2.Size = New System.Drawing.Size(105, 21)
        Me.T2.StatBar = Nothing
        Me.T2.StatText = Nothing
        Me.T2.TabIndex = 40
        Me.T2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T2.ValidationExpression = ""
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
        Me.T3.Size = New System.Drawing.Size(97, 21)
        Me.T3.StatBar = Nothing
        Me.T3.StatText = Nothing
        Me.T3.TabIndex = 41
        Me.T3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T3.ValidationExpression = ""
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
        Me.T4.Location = New System.Drawing.Point(239, 58)
        Me.T4.Name = "T4"
        Me.T4.ProperValue = True
        Me.T4.Required = False
        Me.T4.Size = New System.Drawing.Size(105, 21)
        Me.T4.StatBar = Nothing
        Me.T4.StatText = Nothing
        Me.T4.TabIndex = 42
        Me.T4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T4.ValidationExpression = ""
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
        Me.T5.Location = New System.Drawing.Point(135, 85)
        Me.T5.Name = "T5"
        Me.T5.ProperValue = True
        Me.T5.Required = False
        Me.T5.Size = New System.Drawing.Size(97, 21)
        Me.T5.StatBar = Nothing
        Me.T5.StatText = Nothing
        Me.T5.TabIndex = 43
        Me.T5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T5.ValidationExpression = ""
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
        Me.T6.Location = New System.Drawing.Point(239, 85)
        Me.T6.Name = "T6"
        Me.T6.ProperValue = True
        Me.T6.Required = False
        Me.T6.Size = New System.Drawing.Size(105, 21)
        Me.T6.StatBar = Nothing
        Me.T6.StatText = Nothing
        Me.T6.TabIndex = 44
        Me.T6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T6.ValidationExpression = ""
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
        Me.T7.Location = New System.Drawing.Point(135, 112)
        Me.T7.Name = "T7"
        Me.T7.ProperValue = True
        Me.T7.Required = False
        Me.T7.Size = New System.Drawing.Size(97, 21)
        Me.T7.StatBar = Nothing
        Me.T7.StatText = Nothing
        Me.T7.TabIndex = 45
        Me.T7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T7.ValidationExpression = ""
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
        Me.T8.Location = New System.Drawing.Point(239, 112)
        Me.T8.Name = "T8"
        Me.T8.ProperValue = True
        Me.T8.Required = False
        Me.T8.Size = New System.Drawing.Size(105, 21)
        Me.T8.StatBar = Nothing
        Me.T8.StatText = Nothing
        Me.T8.TabIndex = 46
        Me.T8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T8.ValidationExpression = ""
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
        Me.T9.Location = New System.Drawing.Point(135, 139)
        Me.T9.Name = "T9"
        Me.T9.ProperValue = True
        Me.T9.Required = False
        Me.T9.Size = New System.Drawing.Size(97, 21)
        Me.T9.StatBar = Nothing
        Me.T9.StatText = Nothing
        Me.T9.TabIndex = 47
        Me.T9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T9.ValidationExpression = ""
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
        Me.T10.Location = New System.Drawing.Point(239, 139)
        Me.T10.Name = "T10"
        Me.T10.ProperValue = True
        Me.T10.Required = False
        Me.T10.Size = New System.Drawing.Size(105, 21)
        Me.T10.StatBar = Nothing
        Me.T10.StatText = Nothing
        Me.T10.TabIndex = 48
        Me.T10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T10.ValidationExpression = ""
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
        Me.T11.Location = New System.Drawing.Point(135, 166)
        Me.T11.Name = "T11"
        Me.T11.ProperValue = True
        Me.T11.Required = False
        Me.T11.Size = New System.Drawing.Size(97, 21)
        Me.T11.StatBar = Nothing
        Me.T11.StatText = Nothing
        Me.T11.TabIndex = 49
        Me.T11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T11.ValidationExpression = ""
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
        Me.T12.Location = New System.Drawing.Point(239, 166)
        Me.T12.Name = "T12"
        Me.T12.ProperValue = True
        Me.T12.Required = False
        Me.T12.Size = New System.Drawing.Size(105, 21)
        Me.T12.StatBar = Nothing
        Me.T12.StatText = Nothing
        Me.T12.TabIndex = 50
        Me.T12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T12.ValidationExpression = ""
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
        Me.T13.Location = New System.Drawing.Point(135, 193)
        Me.T13.Name = "T13"
        Me.T13.ProperValue = True
        Me.T13.Required = False
        Me.T13.Size = New System.Drawing.Size(97, 21)
        Me.T13.StatBar = Nothing
        Me.T13.StatText = Nothing
        Me.T13.TabIndex = 51
        Me.T13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T13.ValidationExpression = ""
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
        Me.T14.Location = New System.Drawing.Point(239, 193)
        Me.T14.Name = "T14"
        Me.T14.ProperValue = True
        Me.T14.Required = False
        Me.T14.Size = New System.Drawing.Size(105, 21)
        Me.T14.StatBar = Nothing
        Me.T14.StatText = Nothing
        Me.T14.TabIndex = 52
        Me.T14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T14.ValidationExpression = ""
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
        Me.T15.Location = New System.Drawing.Point(135, 220)
        Me.T15.Name = "T15"
        Me.T15.ProperValue = True
        Me.T15.Required = False
        Me.T15.Size = New System.Drawing.Size(97, 21)
        Me.T15.StatBar = Nothing
        Me.T15.StatText = Nothing
        Me.T15.TabIndex = 53
        Me.T15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T15.ValidationExpression = ""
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
        Me.T16.Location = New System.Drawing.Point(239, 220)
        Me.T16.Name = "T16"
        Me.T16.ProperValue = True
        Me.T16.Required = False
        Me.T16.Size = New System.Drawing.Size(105, 21)
        Me.T16.StatBar = Nothing
        Me.T16.StatText = Nothing
        Me.T16.TabIndex = 54
        Me.T16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T16.ValidationExpression = ""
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
        Me.T17.Location = New System.Drawing.Point(135, 247)
        Me.T17.Name = "T17"
        Me.T17.ProperValue = True
        Me.T17.Required = False
        Me.T17.Size = New System.Drawing.Size(97, 21)
        Me.T17.StatBar = Nothing
        Me.T17.StatText = Nothing
        Me.T17.TabIndex = 55
        Me.T17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T17.ValidationExpression = ""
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
        Me.T18.Location = New System.Drawing.Point(239, 247)
        Me.T18.Name = "T18"
        Me.T18.ProperValue = True
        Me.T18.Required = False
        Me.T18.Size = New System.Drawing.Size(105, 21)
        Me.T18.StatBar = Nothing
        Me.T18.StatText = Nothing
        Me.T18.TabIndex = 56
        Me.T18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T18.ValidationExpression = ""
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
        Me.T19.Location = New System.Drawing.Point(135, 274)
        Me.T19.Name = "T19"
        Me.T19.ProperValue = True
        Me.T19.Required = False
        Me.T19.Size = New System.Drawing.Size(97, 21)
        Me.T19.StatBar = Nothing
        Me.T19.StatText = Nothing
        Me.T19.TabIndex = 57
        Me.T19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T19.ValidationExpression = ""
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
        Me.T20.Location = New System.Drawing.Point(239, 274)
        Me.T20.Name = "T20"
        Me.T20.ProperValue = True
        Me.T20.Required = False
        Me.T20.Size = New System.Drawing.Size(105, 21)
        Me.T20.StatBar = Nothing
        Me.T20.StatText = Nothing
        Me.T20.TabIndex = 58
        Me.T20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T20.ValidationExpression = ""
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
        Me.T21.Location = New System.Drawing.Point(135, 303)
        Me.T21.Name = "T21"
        Me.T21.ProperValue = True
        Me.T21.Required = False
        Me.T21.Size = New System.Drawing.Size(97, 21)
        Me.T21.StatBar = Nothing
        Me.T21.StatText = Nothing
        Me.T21.TabIndex = 59
        Me.T21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T21.ValidationExpression = ""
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
        Me.T22.Location = New System.Drawing.Point(239, 303)
        Me.T22.Name = "T22"
        Me.T22.ProperValue = True
        Me.T22.Required = False
        Me.T22.Size = New System.Drawing.Size(105, 21)
        Me.T22.StatBar = Nothing
        Me.T22.StatText = Nothing
        Me.T22.TabIndex = 60
        Me.T22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T22.ValidationExpression = ""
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
        Me.T23.Location = New System.Drawing.Point(135, 331)
        Me.T23.Name = "T23"
        Me.T23.ProperValue = True
        Me.T23.Required = False
        Me.T23.Size = New System.Drawing.Size(97, 21)
        Me.T23.StatBar = Nothing
        Me.T23.StatText = Nothing
        Me.T23.TabIndex = 61
        Me.T23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T23.ValidationExpression = ""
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
        Me.T24.Location = New System.Drawing.Point(239, 331)
        Me.T24.Name = "T24"
        Me.T24.ProperValue = True
        Me.T24.Required = False
        Me.T24.Size = New System.Drawing.Size(105, 21)
        Me.T24.StatBar = Nothing
        Me.T24.StatText = Nothing
        Me.T24.TabIndex = 62
        Me.T24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T24.ValidationExpression = ""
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
        Me.T25.Location = New System.Drawing.Point(135, 359)
        Me.T25.Name = "T25"
        Me.T25.ProperValue = True
        Me.T25.Required = False
        Me.T25.Size = New System.Drawing.Size(97, 21)
        Me.T25.StatBar = Nothing
        Me.T25.StatText = Nothing
        Me.T25.TabIndex = 63
        Me.T25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T25.ValidationExpression = ""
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
        Me.T26.Location = New System.Drawing.Point(239, 359)
        Me.T26.Name = "T26"
        Me.T26.ProperValue = True
        Me.T26.Required = False
        Me.T26.Size = New System.Drawing.Size(105, 21)
        Me.T26.StatBar = Nothing
        Me.T26.StatText = Nothing
        Me.T26.TabIndex = 64
        Me.T26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T26.ValidationExpression = ""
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
        Me.T27.Location = New System.Drawing.Point(135, 386)
        Me.T27.Name = "T27"
        Me.T27.ProperValue = True
        Me.T27.Required = False
        Me.T27.Size = New System.Drawing.Size(97, 21)
        Me.T27.StatBar = Nothing
        Me.T27.StatText = Nothing
        Me.T27.TabIndex = 65
        Me.T27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T27.ValidationExpression = ""
        '
        'T28
        '
        Me.T28.Alpha = False
        Me.T28.BackColor = System.Drawing.Color.White
        Me.T28.BillingUse = True
        Me.T28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T28.CheckField = Nothing
        Me.T28.CheckField1 = Nothing
        Me.T28.DisableSpecialCharacter = False
        Me.T28.ErrorMessage = Nothing
        Me.T28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T28.Location = New System.Drawing.Point(239, 386)
        Me.T28.Name = "T28"
        Me.T28.ProperValue = True
        Me.T28.Required = False
        Me.T28.Size = New System.Drawing.Size(105, 21)
        Me.T28.StatBar = Nothing
        Me.T28.StatText = Nothing
        Me.T28.TabIndex = 66
        Me.T28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T28.ValidationExpression = ""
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
        Me.T33.Location = New System.Drawing.Point(239, 414)
        Me.T33.Name = "T33"
        Me.T33.ProperValue = True
        Me.T33.Required = False
        Me.T33.Size = New System.Drawing.Size(105, 21)
        Me.T33.StatBar = Nothing
        Me.T33.StatText = Nothing
        Me.T33.TabIndex = 68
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
        Me.T32.Location = New System.Drawing.Point(135, 414)
        Me.T32.Name = "T32"
        Me.T32.ProperValue = True
        Me.T32.Required = False
        Me.T32.Size = New System.Drawing.Size(97, 21)
        Me.T32.StatBar = Nothing
        Me.T32.StatText = Nothing
        Me.T32.TabIndex = 67
        Me.T32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T32.ValidationExpression = ""
        '
        'Prg1
        '
        Me.Prg1.Location = New System.Drawing.Point(175, 529)
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(334, 21)
        Me.Prg1.TabIndex = 18
        Me.Prg1.Visible = False
        '
        'Timer1
        '
        '
        'frmUChromatographSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(673, 624)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmUChromatographSetup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Chromatograph Setup"
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox6 As CommonControls.GroupBox
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents btnAuto As CommonControls.Button
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label41 As CommonControls.Label
    Friend WithEvents Label40 As CommonControls.Label
    Friend WithEvents Label39 As CommonControls.Label
    Friend WithEvents Label38 As CommonControls.Label
    Friend WithEvents Label37 As CommonControls.Label
    Friend WithEvents Label36 As CommonControls.Label
    Friend WithEvents Label35 As CommonControls.Label
    Friend WithEvents Label34 As CommonControls.Label
    Friend WithEvents Label33 As CommonControls.Label
    Friend WithEvents Label32 As CommonControls.Label
    Friend WithEvents Label31 As CommonControls.Label
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents T1 As CommonControls.Textbox
    Friend WithEvents T2 As CommonControls.Textbox
    Friend WithEvents T3 As CommonControls.Textbox
    Friend WithEvents T4 As CommonControls.Textbox
    Friend WithEvents T5 As CommonControls.Textbox
    Friend WithEvents T6 As CommonControls.Textbox
    Friend WithEvents T7 As CommonControls.Textbox
    Friend WithEvents T8 As CommonControls.Textbox
    Friend WithEvents T9 As CommonControls.Textbox
    Friend WithEvents T10 As CommonControls.Textbox
    Friend WithEvents T11 As CommonControls.Textbox
    Friend WithEvents T12 As CommonControls.Textbox
    Friend WithEvents T13 As CommonControls.Textbox
    Friend WithEvents T14 As CommonControls.Textbox
    Friend WithEvents T15 As CommonControls.Textbox
    Friend WithEvents T16 As CommonControls.Textbox
    Friend WithEvents T17 As CommonControls.Textbox
    Friend WithEvents T18 As CommonControls.Textbox
    Friend WithEvents T19 As CommonControls.Textbox
    Friend WithEvents T20 As CommonControls.Textbox
    Friend WithEvents T21 As CommonControls.Textbox
    Friend WithEvents T22 As CommonControls.Textbox
    Friend WithEvents T23 As CommonControls.Textbox
    Friend WithEvents T24 As CommonControls.Textbox
    Friend WithEvents T25 As CommonControls.Textbox
    Friend WithEvents T26 As CommonControls.Textbox
    Friend WithEvents T27 As CommonControls.Textbox
    Friend WithEvents T28 As CommonControls.Textbox
    Friend WithEvents T33 As CommonControls.Textbox
    Friend WithEvents T32 As CommonControls.Textbox
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents T31 As CommonControls.Textbox
    Friend WithEvents T30 As CommonControls.Textbox
    Friend WithEvents T29 As CommonControls.Textbox
    Friend WithEvents Label9 As CommonControls.Label
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents Label7 As CommonControls.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
