<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmAGA10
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAGA10))
        Me.Panel1 = New CommonControls.Panel
        Me.Prg1 = New System.Windows.Forms.ProgressBar
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New CommonControls.Label
        Me.Label2 = New CommonControls.Label
        Me.Label3 = New CommonControls.Label
        Me.Label4 = New CommonControls.Label
        Me.Label5 = New CommonControls.Label
        Me.Label6 = New CommonControls.Label
        Me.Label7 = New CommonControls.Label
        Me.Label8 = New CommonControls.Label
        Me.Label9 = New CommonControls.Label
        Me.Label10 = New CommonControls.Label
        Me.Label11 = New CommonControls.Label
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
        Me.l1 = New CommonControls.Label
        Me.l2 = New CommonControls.Label
        Me.l3 = New CommonControls.Label
        Me.l4 = New CommonControls.Label
        Me.l5 = New CommonControls.Label
        Me.l6 = New CommonControls.Label
        Me.l7 = New CommonControls.Label
        Me.l8 = New CommonControls.Label
        Me.l9 = New CommonControls.Label
        Me.l10 = New CommonControls.Label
        Me.l11 = New CommonControls.Label
        Me.GroupBox6 = New CommonControls.GroupBox
        Me.btnClose = New CommonControls.Button
        Me.btnApply = New CommonControls.Button
        Me.btnAuto = New CommonControls.Button
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Prg1)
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
        Me.Prg1.TabIndex = 15
        Me.Prg1.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 220.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 119.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 109.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.T1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.T2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.T3, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.T4, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.T5, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.T6, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.T7, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.T8, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.T9, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.T10, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.T11, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.l1, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.l2, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.l3, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.l4, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.l5, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.l6, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.l7, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.l8, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.l9, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.l10, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.l11, 2, 10)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 11
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 14.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(450, 314)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(4, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(214, 27)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Speed Of Sound"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(4, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(214, 28)
        Me.Label2.StatBar = Nothing
        Me.Label2.StatText = Nothing
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Molar Density"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(4, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(214, 27)
        Me.Label3.StatBar = Nothing
        Me.Label3.StatText = Nothing
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Molar Mass"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(4, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(214, 26)
        Me.Label4.StatBar = Nothing
        Me.Label4.StatText = Nothing
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Relative Density"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(4, 113)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(214, 26)
        Me.Label5.StatBar = Nothing
        Me.Label5.StatText = Nothing
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Enthalpy"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(4, 140)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(214, 28)
        Me.Label6.StatBar = Nothing
        Me.Label6.StatText = Nothing
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Entropy"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(4, 169)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(214, 27)
        Me.Label7.StatBar = Nothing
        Me.Label7.StatText = Nothing
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Heat Capacity-Ideal"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(4, 197)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(214, 28)
        Me.Label8.StatBar = Nothing
        Me.Label8.StatText = Nothing
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Heat Capacity-At Constant Pressure"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(4, 226)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(214, 27)
        Me.Label9.StatBar = Nothing
        Me.Label9.StatText = Nothing
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Heat Capacity-At Constant Volume"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(4, 254)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(214, 28)
        Me.Label10.StatBar = Nothing
        Me.Label10.StatText = Nothing
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Ratio of heat Capacity"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(4, 283)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(214, 30)
        Me.Label11.StatBar = Nothing
        Me.Label11.StatText = Nothing
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Isentropic Coefficient"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T1.Location = New System.Drawing.Point(225, 4)
        Me.T1.Name = "T1"
        Me.T1.ProperValue = True
        Me.T1.Required = False
        Me.T1.Size = New System.Drawing.Size(109, 21)
        Me.T1.StatBar = Nothing
        Me.T1.StatText = Nothing
        Me.T1.TabIndex = 11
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
        Me.T2.Location = New System.Drawing.Point(225, 32)
        Me.T2.Name = "T2"
        Me.T2.ProperValue = True
        Me.T2.Required = False
        Me.T2.Size = New System.Drawing.Size(109, 21)
        Me.T2.StatBar = Nothing
        Me.T2.StatText = Nothing
        Me.T2.TabIndex = 12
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
        Me.T3.Location = New System.Drawing.Point(225, 61)
        Me.T3.Name = "T3"
        Me.T3.ProperValue = True
        Me.T3.Required = False
        Me.T3.Size = New System.Drawing.Size(109, 21)
        Me.T3.StatBar = Nothing
        Me.T3.StatText = Nothing
        Me.T3.TabIndex = 13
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
        Me.T4.Location = New System.Drawing.Point(225, 89)
        Me.T4.Name = "T4"
        Me.T4.ProperValue = True
        Me.T4.Required = False
        Me.T4.Size = New System.Drawing.Size(109, 21)
        Me.T4.StatBar = Nothing
        Me.T4.StatText = Nothing
        Me.T4.TabIndex = 14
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
        Me.T5.Location = New System.Drawing.Point(225, 116)
        Me.T5.Name = "T5"
        Me.T5.ProperValue = True
        Me.T5.Required = False
        Me.T5.Size = New System.Drawing.Size(109, 21)
        Me.T5.StatBar = Nothing
        Me.T5.StatText = Nothing
        Me.T5.TabIndex = 15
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
        Me.T6.Location = New System.Drawing.Point(225, 143)
        Me.T6.Name = "T6"
        Me.T6.ProperValue = True
        Me.T6.Required = False
        Me.T6.Size = New System.Drawing.Size(109, 21)
        Me.T6.StatBar = Nothing
        Me.T6.StatText = Nothing
        Me.T6.TabIndex = 16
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
        Me.T7.Location = New System.Drawing.Point(225, 172)
        Me.T7.Name = "T7"
        Me.T7.ProperValue = True
        Me.T7.Required = False
        Me.T7.Size = New System.Drawing.Size(109, 21)
        Me.T7.StatBar = Nothing
        Me.T7.StatText = Nothing
        Me.T7.TabIndex = 17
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
        Me.T8.Location = New System.Drawing.Point(225, 200)
        Me.T8.Name = "T8"
        Me.T8.ProperValue = True
        Me.T8.Required = False
        Me.T8.Size = New System.Drawing.Size(109, 21)
        Me.T8.StatBar = Nothing
        Me.T8.StatText = Nothing
        Me.T8.TabIndex = 18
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
        Me.T9.Location = New System.Drawing.Point(225, 229)
        Me.T9.Name = "T9"
        Me.T9.ProperValue = True
        Me.T9.Required = False
        Me.T9.Size = New System.Drawing.Size(109, 21)
        Me.T9.StatBar = Nothing
        Me.T9.StatText = Nothing
        Me.T9.TabIndex = 19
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
        Me.T10.Location = New System.Drawing.Point(225, 257)
        Me.T10.Name = "T10"
        Me.T10.ProperValue = True
        Me.T10.Required = False
        Me.T10.Size = New System.Drawing.Size(109, 21)
        Me.T10.StatBar = Nothing
        Me.T10.StatText = Nothing
        Me.T10.TabIndex = 20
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
        Me.T11.Location = New System.Drawing.Point(225, 286)
        Me.T11.Name = "T11"
        Me.T11.ProperValue = True
        Me.T11.Required = False
        Me.T11.Size = New System.Drawing.Size(109, 21)
        Me.T11.StatBar = Nothing
        Me.T11.StatText = Nothing
        Me.T11.TabIndex = 21
        Me.T11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T11.ValidationExpression = ""
        '
        'l1
        '
        Me.l1.AutoSize = True
        Me.l1.BackColor = System.Drawing.Color.Transparent
        Me.l1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.l1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l1.ForeColor = System.Drawing.Color.Black
        Me.l1.Location = New System.Drawing.Point(345, 1)
        Me.l1.Name = "l1"
        Me.l1.Size = New System.Drawing.Size(103, 27)
        Me.l1.StatBar = Nothing
        Me.l1.StatText = Nothing
        Me.l1.TabIndex = 22
        Me.l1.Text = "1"
        Me.l1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l2
        '
        Me.l2.AutoSize = True
        Me.l2.BackColor = System.Drawing.Color.Transparent
        Me.l2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.l2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l2.ForeColor = System.Drawing.Color.Black
        Me.l2.Location = New System.Drawing.Point(345, 29)
        Me.l2.Name = "l2"
        Me.l2.Size = New System.Drawing.Size(103, 28)
        Me.l2.StatBar = Nothing
        Me.l2.StatText = Nothing
        Me.l2.TabIndex = 23
        Me.l2.Text = "1"
        Me.l2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l3
        '
        Me.l3.AutoSize = True
        Me.l3.BackColor = System.Drawing.Color.Transparent
        Me.l3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.l3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l3.ForeColor = System.Drawing.Color.Black
        Me.l3.Location = New System.Drawing.Point(345, 58)
        Me.l3.Name = "l3"
        Me.l3.Size = New System.Drawing.Size(103, 27)
        Me.l3.StatBar = Nothing
        Me.l3.StatText = Nothing
        Me.l3.TabIndex = 24
        Me.l3.Text = "1"
        Me.l3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l4
        '
        Me.l4.AutoSize = True
        Me.l4.BackColor = System.Drawing.Color.Transparent
        Me.l4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.l4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l4.ForeColor = System.Drawing.Color.Black
        Me.l4.Location = New System.Drawing.Point(345, 86)
        Me.l4.Name = "l4"
        Me.l4.Size = New System.Drawing.Size(103, 26)
        Me.l4.StatBar = Nothing
        Me.l4.StatText = Nothing
        Me.l4.TabIndex = 25
        Me.l4.Text = "1"
        Me.l4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l5
        '
        Me.l5.AutoSize = True
        Me.l5.BackColor = System.Drawing.Color.Transparent
        Me.l5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.l5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l5.ForeColor = System.Drawing.Color.Black
        Me.l5.Location = New System.Drawing.Point(345, 113)
        Me.l5.Name = "l5"
        Me.l5.Size = New System.Drawing.Size(103, 26)
        Me.l5.StatBar = Nothing
        Me.l5.StatText = Nothing
        Me.l5.TabIndex = 26
        Me.l5.Text = "1"
        Me.l5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l6
        '
        Me.l6.AutoSize = True
        Me.l6.BackColor = System.Drawing.Color.Transparent
        Me.l6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.l6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l6.ForeColor = System.Drawing.Color.Black
        Me.l6.Location = New System.Drawing.Point(345, 140)
        Me.l6.Name = "l6"
        Me.l6.Size = New System.Drawing.Size(103, 28)
        Me.l6.StatBar = Nothing
        Me.l6.StatText = Nothing
        Me.l6.TabIndex = 27
        Me.l6.Text = "1"
        Me.l6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l7
        '
        Me.l7.AutoSize = True
        Me.l7.BackColor = System.Drawing.Color.Transparent
        Me.l7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.l7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l7.ForeColor = System.Drawing.Color.Black
        Me.l7.Location = New System.Drawing.Point(345, 169)
        Me.l7.Name = "l7"
        Me.l7.Size = New System.Drawing.Size(103, 27)
        Me.l7.StatBar = Nothing
        Me.l7.StatText = Nothing
        Me.l7.TabIndex = 28
        Me.l7.Text = "1"
        Me.l7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l8
        '
        Me.l8.AutoSize = True
        Me.l8.BackColor = System.Drawing.Color.Transparent
        Me.l8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.l8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l8.ForeColor = System.Drawing.Color.Black
        Me.l8.Location = New System.Drawing.Point(345, 197)
        Me.l8.Name = "l8"
        Me.l8.Size = New System.Drawing.Size(103, 28)
        Me.l8.StatBar = Nothing
        Me.l8.StatText = Nothing
        Me.l8.TabIndex = 29
        Me.l8.Text = "1"
        Me.l8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l9
        '
        Me.l9.AutoSize = True
        Me.l9.BackColor = System.Drawing.Color.Transparent
        Me.l9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.l9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l9.ForeColor = System.Drawing.Color.Black
        Me.l9.Location = New System.Drawing.Point(345, 226)
        Me.l9.Name = "l9"
        Me.l9.Size = New System.Drawing.Size(103, 27)
        Me.l9.StatBar = Nothing
        Me.l9.StatText = Nothing
        Me.l9.TabIndex = 30
        Me.l9.Text = "1"
        Me.l9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l10
        '
        Me.l10.AutoSize = True
        Me.l10.BackColor = System.Drawing.Color.Transparent
        Me.l10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.l10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l10.ForeColor = System.Drawing.Color.Black
        Me.l10.Location = New System.Drawing.Point(345, 254)
        Me.l10.Name = "l10"
        Me.l10.Size = New System.Drawing.Size(103, 28)
        Me.l10.StatBar = Nothing
        Me.l10.StatText = Nothing
        Me.l10.TabIndex = 31
        Me.l10.Text = "1"
        Me.l10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l11
        '
        Me.l11.AutoSize = True
        Me.l11.BackColor = System.Drawing.Color.Transparent
        Me.l11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.l11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l11.ForeColor = System.Drawing.Color.Black
        Me.l11.Location = New System.Drawing.Point(345, 283)
        Me.l11.Name = "l11"
        Me.l11.Size = New System.Drawing.Size(103, 30)
        Me.l11.StatBar = Nothing
        Me.l11.StatText = Nothing
        Me.l11.TabIndex = 32
        Me.l11.Text = "1"
        Me.l11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.GroupBox6.TabIndex = 10
        Me.GroupBox6.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(210, 19)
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
        Me.btnApply.Visible = False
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
        'frmAGA10
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(672, 624)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmAGA10"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "SOS Calc"
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents Label7 As CommonControls.Label
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents Label9 As CommonControls.Label
    Friend WithEvents Label10 As CommonControls.Label
    Friend WithEvents Label11 As CommonControls.Label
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
    Friend WithEvents l1 As CommonControls.Label
    Friend WithEvents l2 As CommonControls.Label
    Friend WithEvents l3 As CommonControls.Label
    Friend WithEvents l4 As CommonControls.Label
    Friend WithEvents l5 As CommonControls.Label
    Friend WithEvents l6 As CommonControls.Label
    Friend WithEvents l7 As CommonControls.Label
    Friend WithEvents l8 As CommonControls.Label
    Friend WithEvents l9 As CommonControls.Label
    Friend WithEvents l10 As CommonControls.Label
    Friend WithEvents l11 As CommonControls.Label
    Friend WithEvents GroupBox6 As CommonControls.GroupBox
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents btnAuto As CommonControls.Button
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
End Class
