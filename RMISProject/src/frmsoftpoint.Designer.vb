<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmsoftpoint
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmsoftpoint))
        Me.Panel1 = New CommonControls.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.T4 = New CommonControls.Textbox()
        Me.lbdata1 = New CommonControls.Label()
        Me.lbdata2 = New CommonControls.Label()
        Me.lbdata3 = New CommonControls.Label()
        Me.lbdata4 = New CommonControls.Label()
        Me.lbdata5 = New CommonControls.Label()
        Me.T6 = New CommonControls.Textbox()
        Me.T3 = New CommonControls.Textbox()
        Me.T7 = New CommonControls.Textbox()
        Me.T8 = New CommonControls.Textbox()
        Me.T9 = New CommonControls.Textbox()
        Me.T10 = New CommonControls.Textbox()
        Me.lbdata6 = New CommonControls.Label()
        Me.lbdata7 = New CommonControls.Label()
        Me.lbdata8 = New CommonControls.Label()
        Me.lbdata9 = New CommonControls.Label()
        Me.lbdata10 = New CommonControls.Label()
        Me.T11 = New CommonControls.Textbox()
        Me.T12 = New CommonControls.Textbox()
        Me.T13 = New CommonControls.Textbox()
        Me.T14 = New CommonControls.Textbox()
        Me.T15 = New CommonControls.Textbox()
        Me.T16 = New CommonControls.Textbox()
        Me.T17 = New CommonControls.Textbox()
        Me.T18 = New CommonControls.Textbox()
        Me.T19 = New CommonControls.Textbox()
        Me.T20 = New CommonControls.Textbox()
        Me.T21 = New CommonControls.Textbox()
        Me.lbdata11 = New CommonControls.Label()
        Me.T5 = New CommonControls.Textbox()
        Me.T2 = New CommonControls.Textbox()
        Me.lbdata12 = New CommonControls.Label()
        Me.lbdata13 = New CommonControls.Label()
        Me.lbdata14 = New CommonControls.Label()
        Me.lbdata15 = New CommonControls.Label()
        Me.lbdata16 = New CommonControls.Label()
        Me.lbdata17 = New CommonControls.Label()
        Me.lbdata18 = New CommonControls.Label()
        Me.lbdata20 = New CommonControls.Label()
        Me.lbdata19 = New CommonControls.Label()
        Me.Label1 = New CommonControls.Label()
        Me.T0 = New CommonControls.Label()
        Me.Prg1 = New System.Windows.Forms.ProgressBar()
        Me.btnUpdate = New CommonControls.Button()
        Me.btnApply = New CommonControls.Button()
        Me.btnClose = New CommonControls.Button()
        Me.GroupBox7 = New CommonControls.GroupBox()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Controls.Add(Me.Prg1)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(668, 557)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 4
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 115.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 148.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 102.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.T4, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lbdata1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lbdata2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lbdata3, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lbdata4, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lbdata5, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.T6, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.T3, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.T7, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.T8, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.T9, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.T10, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.lbdata6, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lbdata7, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.lbdata8, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.lbdata9, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.lbdata10, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.T11, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.T12, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.T13, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.T14, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.T15, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.T16, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.T17, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.T18, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.T19, 3, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.T20, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.T21, 3, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.lbdata11, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.T5, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.T2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lbdata12, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lbdata13, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lbdata14, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lbdata15, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lbdata16, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lbdata17, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.lbdata18, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.lbdata20, 2, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.lbdata19, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.T0, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(11, 11)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 11
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(523, 313)
        Me.TableLayoutPanel1.TabIndex = 19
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
        Me.T4.Location = New System.Drawing.Point(165, 86)
        Me.T4.Name = "T4"
        Me.T4.ProperValue = True
        Me.T4.Required = False
        Me.T4.Size = New System.Drawing.Size(87, 21)
        Me.T4.StatBar = Nothing
        Me.T4.StatText = Nothing
        Me.T4.TabIndex = 11
        Me.T4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T4.ValidationExpression = ""
        '
        'lbdata1
        '
        Me.lbdata1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbdata1.AutoSize = True
        Me.lbdata1.BackColor = System.Drawing.Color.Transparent
        Me.lbdata1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdata1.ForeColor = System.Drawing.Color.Black
        Me.lbdata1.Location = New System.Drawing.Point(4, 36)
        Me.lbdata1.Name = "lbdata1"
        Me.lbdata1.Size = New System.Drawing.Size(41, 13)
        Me.lbdata1.StatBar = Nothing
        Me.lbdata1.StatText = Nothing
        Me.lbdata1.TabIndex = 1
        Me.lbdata1.Text = "Data1"
        Me.lbdata1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbdata2
        '
        Me.lbdata2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbdata2.AutoSize = True
        Me.lbdata2.BackColor = System.Drawing.Color.Transparent
        Me.lbdata2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdata2.ForeColor = System.Drawing.Color.Black
        Me.lbdata2.Location = New System.Drawing.Point(4, 63)
        Me.lbdata2.Name = "lbdata2"
        Me.lbdata2.Size = New System.Drawing.Size(41, 13)
        Me.lbdata2.StatBar = Nothing
        Me.lbdata2.StatText = Nothing
        Me.lbdata2.TabIndex = 2
        Me.lbdata2.Text = "Data2"
        Me.lbdata2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbdata3
        '
        Me.lbdata3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbdata3.AutoSize = True
        Me.lbdata3.BackColor = System.Drawing.Color.Transparent
        Me.lbdata3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdata3.ForeColor = System.Drawing.Color.Black
        Me.lbdata3.Location = New System.Drawing.Point(4, 90)
        Me.lbdata3.Name = "lbdata3"
        Me.lbdata3.Size = New System.Drawing.Size(41, 13)
        Me.lbdata3.StatBar = Nothing
        Me.lbdata3.StatText = Nothing
        Me.lbdata3.TabIndex = 4
        Me.lbdata3.Text = "Data3"
        Me.lbdata3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbdata4
        '
        Me.lbdata4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbdata4.AutoSize = True
        Me.lbdata4.BackColor = System.Drawing.Color.Transparent
        Me.lbdata4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdata4.ForeColor = System.Drawing.Color.Black
        Me.lbdata4.Location = New System.Drawing.Point(4, 117)
        Me.lbdata4.Name = "lbdata4"
        Me.lbdata4.Size = New System.Drawing.Size(41, 13)
        Me.lbdata4.StatBar = Nothing
        Me.lbdata4.StatText = Nothing
        Me.lbdata4.TabIndex = 5
        Me.lbdata4.Text = "Data4"
        Me.lbdata4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbdata5
        '
        Me.lbdata5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbdata5.AutoSize = True
        Me.lbdata5.BackColor = System.Drawing.Color.Transparent
        Me.lbdata5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdata5.ForeColor = System.Drawing.Color.Black
        Me.lbdata5.Location = New System.Drawing.Point(4, 144)
        Me.lbdata5.Name = "lbdata5"
        Me.lbdata5.Size = New System.Drawing.Size(41, 13)
        Me.lbdata5.StatBar = Nothing
        Me.lbdata5.StatText = Nothing
        Me.lbdata5.TabIndex = 6
        Me.lbdata5.Text = "Data5"
        Me.lbdata5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T6.Location = New System.Drawing.Point(165, 141)
        Me.T6.Name = "T6"
        Me.T6.ProperValue = True
        Me.T6.Required = False
        Me.T6.Size = New System.Drawing.Size(87, 21)
        Me.T6.StatBar = Nothing
        Me.T6.StatText = Nothing
        Me.T6.TabIndex = 13
        Me.T6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T6.ValidationExpression = ""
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
        Me.T3.Location = New System.Drawing.Point(165, 60)
        Me.T3.Name = "T3"
        Me.T3.ProperValue = True
        Me.T3.Required = False
        Me.T3.Size = New System.Drawing.Size(87, 21)
        Me.T3.StatBar = Nothing
        Me.T3.StatText = Nothing
        Me.T3.TabIndex = 8
        Me.T3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T3.ValidationExpression = ""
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
        Me.T7.Location = New System.Drawing.Point(165, 167)
        Me.T7.Name = "T7"
        Me.T7.ProperValue = True
        Me.T7.Required = False
        Me.T7.Size = New System.Drawing.Size(87, 21)
        Me.T7.StatBar = Nothing
        Me.T7.StatText = Nothing
        Me.T7.TabIndex = 15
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
        Me.T8.Location = New System.Drawing.Point(165, 198)
        Me.T8.Name = "T8"
        Me.T8.ProperValue = True
        Me.T8.Required = False
        Me.T8.Size = New System.Drawing.Size(87, 21)
        Me.T8.StatBar = Nothing
        Me.T8.StatText = Nothing
        Me.T8.TabIndex = 16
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
        Me.T9.Location = New System.Drawing.Point(165, 228)
        Me.T9.Name = "T9"
        Me.T9.ProperValue = True
        Me.T9.Required = False
        Me.T9.Size = New System.Drawing.Size(87, 21)
        Me.T9.StatBar = Nothing
        Me.T9.StatText = Nothing
        Me.T9.TabIndex = 17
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
        Me.T10.Location = New System.Drawing.Point(165, 257)
        Me.T10.Name = "T10"
        Me.T10.ProperValue = True
        Me.T10.Required = False
        Me.T10.Size = New System.Drawing.Size(87, 21)
        Me.T10.StatBar = Nothing
        Me.T10.StatText = Nothing
        Me.T10.TabIndex = 18
        Me.T10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T10.ValidationExpression = ""
        '
        'lbdata6
        '
        Me.lbdata6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbdata6.AutoSize = True
        Me.lbdata6.BackColor = System.Drawing.Color.Transparent
        Me.lbdata6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdata6.ForeColor = System.Drawing.Color.Black
        Me.lbdata6.Location = New System.Drawing.Point(4, 172)
        Me.lbdata6.Name = "lbdata6"
        Me.lbdata6.Size = New System.Drawing.Size(41, 13)
        Me.lbdata6.StatBar = Nothing
        Me.lbdata6.StatText = Nothing
        Me.lbdata6.TabIndex = 6
        Me.lbdata6.Text = "Data6"
        Me.lbdata6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbdata7
        '
        Me.lbdata7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbdata7.AutoSize = True
        Me.lbdata7.BackColor = System.Drawing.Color.Transparent
        Me.lbdata7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdata7.ForeColor = System.Drawing.Color.Black
        Me.lbdata7.Location = New System.Drawing.Point(4, 203)
        Me.lbdata7.Name = "lbdata7"
        Me.lbdata7.Size = New System.Drawing.Size(41, 13)
        Me.lbdata7.StatBar = Nothing
        Me.lbdata7.StatText = Nothing
        Me.lbdata7.TabIndex = 6
        Me.lbdata7.Text = "Data7"
        Me.lbdata7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbdata8
        '
        Me.lbdata8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbdata8.AutoSize = True
        Me.lbdata8.BackColor = System.Drawing.Color.Transparent
        Me.lbdata8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdata8.ForeColor = System.Drawing.Color.Black
        Me.lbdata8.Location = New System.Drawing.Point(4, 232)
        Me.lbdata8.Name = "lbdata8"
        Me.lbdata8.Size = New System.Drawing.Size(41, 13)
        Me.lbdata8.StatBar = Nothing
        Me.lbdata8.StatText = Nothing
        Me.lbdata8.TabIndex = 6
        Me.lbdata8.Text = "Data8"
        Me.lbdata8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbdata9
        '
        Me.lbdata9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbdata9.AutoSize = True
        Me.lbdata9.BackColor = System.Drawing.Color.Transparent
        Me.lbdata9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdata9.ForeColor = System.Drawing.Color.Black
        Me.lbdata9.Location = New System.Drawing.Point(4, 261)
        Me.lbdata9.Name = "lbdata9"
        Me.lbdata9.Size = New System.Drawing.Size(41, 13)
        Me.lbdata9.StatBar = Nothing
        Me.lbdata9.StatText = Nothing
        Me.lbdata9.TabIndex = 6
        Me.lbdata9.Text = "Data9"
        Me.lbdata9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbdata10
        '
        Me.lbdata10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbdata10.AutoSize = True
        Me.lbdata10.BackColor = System.Drawing.Color.Transparent
        Me.lbdata10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdata10.ForeColor = System.Drawing.Color.Black
        Me.lbdata10.Location = New System.Drawing.Point(4, 290)
        Me.lbdata10.Name = "lbdata10"
        Me.lbdata10.Size = New System.Drawing.Size(48, 13)
        Me.lbdata10.StatBar = Nothing
        Me.lbdata10.StatText = Nothing
        Me.lbdata10.TabIndex = 6
        Me.lbdata10.Text = "Data10"
        Me.lbdata10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T11.Location = New System.Drawing.Point(165, 285)
        Me.T11.Name = "T11"
        Me.T11.ProperValue = True
        Me.T11.Required = False
        Me.T11.Size = New System.Drawing.Size(87, 21)
        Me.T11.StatBar = Nothing
        Me.T11.StatText = Nothing
        Me.T11.TabIndex = 18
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
        Me.T12.Location = New System.Drawing.Point(430, 32)
        Me.T12.Name = "T12"
        Me.T12.ProperValue = True
        Me.T12.Required = False
        Me.T12.Size = New System.Drawing.Size(87, 21)
        Me.T12.StatBar = Nothing
        Me.T12.StatText = Nothing
        Me.T12.TabIndex = 12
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
        Me.T13.Location = New System.Drawing.Point(430, 60)
        Me.T13.Name = "T13"
        Me.T13.ProperValue = True
        Me.T13.Required = False
        Me.T13.Size = New System.Drawing.Size(87, 21)
        Me.T13.StatBar = Nothing
        Me.T13.StatText = Nothing
        Me.T13.TabIndex = 8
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
        Me.T14.Location = New System.Drawing.Point(430, 86)
        Me.T14.Name = "T14"
        Me.T14.ProperValue = True
        Me.T14.Required = False
        Me.T14.Size = New System.Drawing.Size(87, 21)
        Me.T14.StatBar = Nothing
        Me.T14.StatText = Nothing
        Me.T14.TabIndex = 11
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
        Me.T15.Location = New System.Drawing.Point(430, 114)
        Me.T15.Name = "T15"
        Me.T15.ProperValue = True
        Me.T15.Required = False
        Me.T15.Size = New System.Drawing.Size(87, 21)
        Me.T15.StatBar = Nothing
        Me.T15.StatText = Nothing
        Me.T15.TabIndex = 9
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
        Me.T16.Location = New System.Drawing.Point(430, 141)
        Me.T16.Name = "T16"
        Me.T16.ProperValue = True
        Me.T16.Required = False
        Me.T16.Size = New System.Drawing.Size(87, 21)
        Me.T16.StatBar = Nothing
        Me.T16.StatText = Nothing
        Me.T16.TabIndex = 13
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
        Me.T17.Location = New System.Drawing.Point(430, 167)
        Me.T17.Name = "T17"
        Me.T17.ProperValue = True
        Me.T17.Required = False
        Me.T17.Size = New System.Drawing.Size(87, 21)
        Me.T17.StatBar = Nothing
        Me.T17.StatText = Nothing
        Me.T17.TabIndex = 15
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
        Me.T18.Location = New System.Drawing.Point(430, 198)
        Me.T18.Name = "T18"
        Me.T18.ProperValue = True
        Me.T18.Required = False
        Me.T18.Size = New System.Drawing.Size(87, 21)
        Me.T18.StatBar = Nothing
        Me.T18.StatText = Nothing
        Me.T18.TabIndex = 16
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
        Me.T19.Location = New System.Drawing.Point(430, 228)
        Me.T19.Name = "T19"
        Me.T19.ProperValue = True
        Me.T19.Required = False
        Me.T19.Size = New System.Drawing.Size(87, 21)
        Me.T19.StatBar = Nothing
        Me.T19.StatText = Nothing
        Me.T19.TabIndex = 17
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
        Me.T20.Location = New System.Drawing.Point(430, 257)
        Me.T20.Name = "T20"
        Me.T20.ProperValue = True
        Me.T20.Required = False
        Me.T20.Size = New System.Drawing.Size(87, 21)
        Me.T20.StatBar = Nothing
        Me.T20.StatText = Nothing
        Me.T20.TabIndex = 18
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
        Me.T21.Location = New System.Drawing.Point(430, 285)
        Me.T21.Name = "T21"
        Me.T21.ProperValue = True
        Me.T21.Required = False
        Me.T21.Size = New System.Drawing.Size(87, 21)
        Me.T21.StatBar = Nothing
        Me.T21.StatText = Nothing
        Me.T21.TabIndex = 18
        Me.T21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T21.ValidationExpression = ""
        '
        'lbdata11
        '
        Me.lbdata11.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbdata11.AutoSize = True
        Me.lbdata11.BackColor = System.Drawing.Color.Transparent
        Me.lbdata11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdata11.ForeColor = System.Drawing.Color.Black
        Me.lbdata11.Location = New System.Drawing.Point(281, 36)
        Me.lbdata11.Name = "lbdata11"
        Me.lbdata11.Size = New System.Drawing.Size(48, 13)
        Me.lbdata11.StatBar = Nothing
        Me.lbdata11.StatText = Nothing
        Me.lbdata11.TabIndex = 1
        Me.lbdata11.Text = "Data11"
        Me.lbdata11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T5.Location = New System.Drawing.Point(165, 114)
        Me.T5.Name = "T5"
        Me.T5.ProperValue = True
        Me.T5.Required = False
        Me.T5.Size = New System.Drawing.Size(87, 21)
        Me.T5.StatBar = Nothing
        Me.T5.StatText = Nothing
        Me.T5.TabIndex = 12
        Me.T5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T5.ValidationExpression = ""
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
        Me.T2.Location = New System.Drawing.Point(165, 32)
        Me.T2.Name = "T2"
        Me.T2.ProperValue = True
        Me.T2.Required = False
        Me.T2.Size = New System.Drawing.Size(87, 21)
        Me.T2.StatBar = Nothing
        Me.T2.StatText = Nothing
        Me.T2.TabIndex = 9
        Me.T2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T2.ValidationExpression = ""
        '
        'lbdata12
        '
        Me.lbdata12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbdata12.AutoSize = True
        Me.lbdata12.BackColor = System.Drawing.Color.Transparent
        Me.lbdata12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdata12.ForeColor = System.Drawing.Color.Black
        Me.lbdata12.Location = New System.Drawing.Point(281, 63)
        Me.lbdata12.Name = "lbdata12"
        Me.lbdata12.Size = New System.Drawing.Size(48, 13)
        Me.lbdata12.StatBar = Nothing
        Me.lbdata12.StatText = Nothing
        Me.lbdata12.TabIndex = 20
        Me.lbdata12.Text = "Data12"
        Me.lbdata12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbdata13
        '
        Me.lbdata13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbdata13.AutoSize = True
        Me.lbdata13.BackColor = System.Drawing.Color.Transparent
        Me.lbdata13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdata13.ForeColor = System.Drawing.Color.Black
        Me.lbdata13.Location = New System.Drawing.Point(281, 90)
        Me.lbdata13.Name = "lbdata13"
        Me.lbdata13.Size = New System.Drawing.Size(48, 13)
        Me.lbdata13.StatBar = Nothing
        Me.lbdata13.StatText = Nothing
        Me.lbdata13.TabIndex = 20
        Me.lbdata13.Text = "Data13"
        Me.lbdata13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbdata14
        '
        Me.lbdata14.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbdata14.AutoSize = True
        Me.lbdata14.BackColor = System.Drawing.Color.Transparent
        Me.lbdata14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdata14.ForeColor = System.Drawing.Color.Black
        Me.lbdata14.Location = New System.Drawing.Point(281, 117)
        Me.lbdata14.Name = "lbdata14"
        Me.lbdata14.Size = New System.Drawing.Size(48, 13)
        Me.lbdata14.StatBar = Nothing
        Me.lbdata14.StatText = Nothing
        Me.lbdata14.TabIndex = 20
        Me.lbdata14.Text = "Data14"
        Me.lbdata14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbdata15
        '
        Me.lbdata15.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbdata15.AutoSize = True
        Me.lbdata15.BackColor = System.Drawing.Color.Transparent
        Me.lbdata15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdata15.ForeColor = System.Drawing.Color.Black
        Me.lbdata15.Location = New System.Drawing.Point(281, 144)
        Me.lbdata15.Name = "lbdata15"
        Me.lbdata15.Size = New System.Drawing.Size(48, 13)
        Me.lbdata15.StatBar = Nothing
        Me.lbdata15.StatText = Nothing
        Me.lbdata15.TabIndex = 20
        Me.lbdata15.Text = "Data15"
        Me.lbdata15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbdata16
        '
        Me.lbdata16.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbdata16.AutoSize = True
        Me.lbdata16.BackColor = System.Drawing.Color.Transparent
        Me.lbdata16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdata16.ForeColor = System.Drawing.Color.Black
        Me.lbdata16.Location = New System.Drawing.Point(281, 172)
        Me.lbdata16.Name = "lbdata16"
        Me.lbdata16.Size = New System.Drawing.Size(48, 13)
        Me.lbdata16.StatBar = Nothing
        Me.lbdata16.StatText = Nothing
        Me.lbdata16.TabIndex = 20
        Me.lbdata16.Text = "Data16"
        Me.lbdata16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbdata17
        '
        Me.lbdata17.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbdata17.AutoSize = True
        Me.lbdata17.BackColor = System.Drawing.Color.Transparent
        Me.lbdata17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdata17.ForeColor = System.Drawing.Color.Black
        Me.lbdata17.Location = New System.Drawing.Point(281, 203)
        Me.lbdata17.Name = "lbdata17"
        Me.lbdata17.Size = New System.Drawing.Size(48, 13)
        Me.lbdata17.StatBar = Nothing
        Me.lbdata17.StatText = Nothing
        Me.lbdata17.TabIndex = 20
        Me.lbdata17.Text = "Data17"
        Me.lbdata17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbdata18
        '
        Me.lbdata18.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbdata18.AutoSize = True
        Me.lbdata18.BackColor = System.Drawing.Color.Transparent
        Me.lbdata18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdata18.ForeColor = System.Drawing.Color.Black
        Me.lbdata18.Location = New System.Drawing.Point(281, 232)
        Me.lbdata18.Name = "lbdata18"
        Me.lbdata18.Size = New System.Drawing.Size(48, 13)
        Me.lbdata18.StatBar = Nothing
        Me.lbdata18.StatText = Nothing
        Me.lbdata18.TabIndex = 20
        Me.lbdata18.Text = "Data18"
        Me.lbdata18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbdata20
        '
        Me.lbdata20.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbdata20.AutoSize = True
        Me.lbdata20.BackColor = System.Drawing.Color.Transparent
        Me.lbdata20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdata20.ForeColor = System.Drawing.Color.Black
        Me.lbdata20.Location = New System.Drawing.Point(281, 290)
        Me.lbdata20.Name = "lbdata20"
        Me.lbdata20.Size = New System.Drawing.Size(48, 13)
        Me.lbdata20.StatBar = Nothing
        Me.lbdata20.StatText = Nothing
        Me.lbdata20.TabIndex = 20
        Me.lbdata20.Text = "Data20"
        Me.lbdata20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbdata19
        '
        Me.lbdata19.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbdata19.AutoSize = True
        Me.lbdata19.BackColor = System.Drawing.Color.Transparent
        Me.lbdata19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdata19.ForeColor = System.Drawing.Color.Black
        Me.lbdata19.Location = New System.Drawing.Point(281, 261)
        Me.lbdata19.Name = "lbdata19"
        Me.lbdata19.Size = New System.Drawing.Size(48, 13)
        Me.lbdata19.StatBar = Nothing
        Me.lbdata19.StatText = Nothing
        Me.lbdata19.TabIndex = 20
        Me.lbdata19.Text = "Data19"
        Me.lbdata19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(4, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 13)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tag"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T0
        '
        Me.T0.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.T0.AutoSize = True
        Me.T0.BackColor = System.Drawing.Color.Transparent
        Me.T0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T0.ForeColor = System.Drawing.Color.Black
        Me.T0.Location = New System.Drawing.Point(165, 8)
        Me.T0.Name = "T0"
        Me.T0.Size = New System.Drawing.Size(38, 13)
        Me.T0.StatBar = Nothing
        Me.T0.StatText = Nothing
        Me.T0.TabIndex = 19
        Me.T0.Text = "Value"
        Me.T0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Prg1
        '
        Me.Prg1.Location = New System.Drawing.Point(175, 529)
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(334, 21)
        Me.Prg1.TabIndex = 18
        Me.Prg1.Visible = False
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
        'btnApply
        '
        Me.btnApply.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnApply.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApply.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply.ForeColor = System.Drawing.Color.Black
        Me.btnApply.Location = New System.Drawing.Point(116, 20)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(104, 27)
        Me.btnApply.TabIndex = 2
        Me.btnApply.Text = "&Apply Changes"
        Me.btnApply.UseVisualStyleBackColor = True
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
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        Me.btnClose.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.btnUpdate)
        Me.GroupBox7.Controls.Add(Me.btnApply)
        Me.GroupBox7.Controls.Add(Me.btnClose)
        Me.GroupBox7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox7.Location = New System.Drawing.Point(0, 563)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(668, 55)
        Me.GroupBox7.StatBar = Nothing
        Me.GroupBox7.StatText = Nothing
        Me.GroupBox7.TabIndex = 12
        Me.GroupBox7.TabStop = False
        '
        'frmsoftpoint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(674, 624)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmsoftpoint"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Analog Output"
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents btnUpdate As CommonControls.Button
    Friend WithEvents GroupBox7 As CommonControls.GroupBox
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents T5 As CommonControls.Textbox
    Friend WithEvents T4 As CommonControls.Textbox
    Friend WithEvents T2 As CommonControls.Textbox
    Friend WithEvents T3 As CommonControls.Textbox
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents lbdata1 As CommonControls.Label
    Friend WithEvents lbdata2 As CommonControls.Label
    Friend WithEvents lbdata3 As CommonControls.Label
    Friend WithEvents lbdata4 As CommonControls.Label
    Friend WithEvents lbdata5 As CommonControls.Label
    Friend WithEvents T6 As CommonControls.Textbox
    Friend WithEvents T7 As CommonControls.Textbox
    Friend WithEvents T8 As CommonControls.Textbox
    Friend WithEvents T9 As CommonControls.Textbox
    Friend WithEvents T10 As CommonControls.Textbox
    Friend WithEvents T0 As CommonControls.Label
    Friend WithEvents lbdata6 As CommonControls.Label
    Friend WithEvents lbdata7 As CommonControls.Label
    Friend WithEvents lbdata8 As CommonControls.Label
    Friend WithEvents lbdata9 As CommonControls.Label
    Friend WithEvents lbdata10 As CommonControls.Label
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
    Friend WithEvents lbdata11 As CommonControls.Label
    Friend WithEvents lbdata12 As CommonControls.Label
    Friend WithEvents lbdata13 As CommonControls.Label
    Friend WithEvents lbdata14 As CommonControls.Label
    Friend WithEvents lbdata15 As CommonControls.Label
    Friend WithEvents lbdata16 As CommonControls.Label
    Friend WithEvents lbdata17 As CommonControls.Label
    Friend WithEvents lbdata18 As CommonControls.Label
    Friend WithEvents lbdata19 As CommonControls.Label
    Friend WithEvents lbdata20 As CommonControls.Label
End Class
