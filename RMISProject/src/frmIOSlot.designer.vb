Partial Class frmIOSlot
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIOSlot))
        Me.Panel1 = New CommonControls.Panel
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.C26 = New CommonControls.Button
        Me.Label29 = New CommonControls.Label
        Me.Label30 = New CommonControls.Label
        Me.C25 = New CommonControls.Button
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.B28 = New CommonControls.Button
        Me.B27 = New CommonControls.Button
        Me.B26 = New CommonControls.Button
        Me.Label25 = New CommonControls.Label
        Me.Label26 = New CommonControls.Label
        Me.Label27 = New CommonControls.Label
        Me.Label28 = New CommonControls.Label
        Me.B25 = New CommonControls.Button
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.B24 = New CommonControls.Button
        Me.B23 = New CommonControls.Button
        Me.B22 = New CommonControls.Button
        Me.B21 = New CommonControls.Button
        Me.B20 = New CommonControls.Button
        Me.Label23 = New CommonControls.Label
        Me.Label18 = New CommonControls.Label
        Me.Label19 = New CommonControls.Label
        Me.Label20 = New CommonControls.Label
        Me.Label21 = New CommonControls.Label
        Me.Label22 = New CommonControls.Label
        Me.B19 = New CommonControls.Button
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label17 = New CommonControls.Label
        Me.T10 = New CommonControls.Textbox
        Me.T9 = New CommonControls.Textbox
        Me.T8 = New CommonControls.Textbox
        Me.T7 = New CommonControls.Textbox
        Me.T6 = New CommonControls.Textbox
        Me.T12 = New CommonControls.Textbox
        Me.T5 = New CommonControls.Textbox
        Me.T4 = New CommonControls.Textbox
        Me.T3 = New CommonControls.Textbox
        Me.T11 = New CommonControls.Textbox
        Me.Label3 = New CommonControls.Label
        Me.T2 = New CommonControls.Textbox
        Me.Label2 = New CommonControls.Label
        Me.Label1 = New CommonControls.Label
        Me.T1 = New CommonControls.Textbox
        Me.Label4 = New CommonControls.Label
        Me.Label5 = New CommonControls.Label
        Me.Label6 = New CommonControls.Label
        Me.Label7 = New CommonControls.Label
        Me.Label8 = New CommonControls.Label
        Me.Label9 = New CommonControls.Label
        Me.Label10 = New CommonControls.Label
        Me.Label16 = New CommonControls.Label
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Label11 = New CommonControls.Label
        Me.Label12 = New CommonControls.Label
        Me.Label13 = New CommonControls.Label
        Me.Label14 = New CommonControls.Label
        Me.Label15 = New CommonControls.Label
        Me.T13 = New CommonControls.Textbox
        Me.T14 = New CommonControls.Textbox
        Me.T15 = New CommonControls.Textbox
        Me.T16 = New CommonControls.Textbox
        Me.T17 = New CommonControls.Textbox
        Me.Prg1 = New System.Windows.Forms.ProgressBar
        Me.lsvIO = New CommonControls.ListViewGrid(Me.components)
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox1 = New CommonControls.GroupBox
        Me.btnApply = New CommonControls.Button
        Me.btnAuto = New CommonControls.Button
        Me.btnClose = New CommonControls.Button
        Me.Panel2 = New CommonControls.Panel
        Me.btnCancel = New CommonControls.Button
        Me.btnOk = New CommonControls.Button
        Me.lblParameter = New CommonControls.Label
        Me.cmbValue = New CommonControls.ComboBox
        Me.txtValue = New CommonControls.Textbox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TableLayoutPanel5)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel4)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Controls.Add(Me.Prg1)
        Me.Panel1.Controls.Add(Me.lsvIO)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(668, 557)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 0
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 162.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.C26, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label29, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label30, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.C25, 1, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(4, 4)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(230, 63)
        Me.TableLayoutPanel5.TabIndex = 21
        Me.TableLayoutPanel5.Visible = False
        '
        'C26
        '
        Me.C26.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.C26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.C26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C26.ForeColor = System.Drawing.Color.Black
        Me.C26.Location = New System.Drawing.Point(135, 35)
        Me.C26.Name = "C26"
        Me.C26.Size = New System.Drawing.Size(79, 23)
        Me.C26.TabIndex = 24
        Me.C26.Text = "???"
        Me.C26.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(4, 32)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(124, 30)
        Me.Label29.StatBar = Nothing
        Me.Label29.StatText = Nothing
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "Digital Input-2"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(4, 1)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(124, 30)
        Me.Label30.StatBar = Nothing
        Me.Label30.StatText = Nothing
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Digital Input-1"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'C25
        '
        Me.C25.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.C25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.C25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C25.ForeColor = System.Drawing.Color.Black
        Me.C25.Location = New System.Drawing.Point(135, 4)
        Me.C25.Name = "C25"
        Me.C25.Size = New System.Drawing.Size(79, 23)
        Me.C25.TabIndex = 23
        Me.C25.Text = "???"
        Me.C25.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 162.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.B28, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.B27, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.B26, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label25, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label26, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label27, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label28, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.B25, 1, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(4, 4)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 4
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(230, 123)
        Me.TableLayoutPanel4.TabIndex = 20
        Me.TableLayoutPanel4.Visible = False
        '
        'B28
        '
        Me.B28.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B28.ForeColor = System.Drawing.Color.Black
        Me.B28.Location = New System.Drawing.Point(135, 97)
        Me.B28.Name = "B28"
        Me.B28.Size = New System.Drawing.Size(79, 23)
        Me.B28.TabIndex = 26
        Me.B28.Text = "???"
        Me.B28.UseVisualStyleBackColor = True
        '
        'B27
        '
        Me.B27.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B27.ForeColor = System.Drawing.Color.Black
        Me.B27.Location = New System.Drawing.Point(135, 66)
        Me.B27.Name = "B27"
        Me.B27.Size = New System.Drawing.Size(79, 23)
        Me.B27.TabIndex = 25
        Me.B27.Text = "???"
        Me.B27.UseVisualStyleBackColor = True
        '
        'B26
        '
        Me.B26.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B26.ForeColor = System.Drawing.Color.Black
        Me.B26.Location = New System.Drawing.Point(135, 35)
        Me.B26.Name = "B26"
        Me.B26.Size = New System.Drawing.Size(79, 23)
        Me.B26.TabIndex = 24
        Me.B26.Text = "???"
        Me.B26.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(4, 63)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(124, 30)
        Me.Label25.StatBar = Nothing
        Me.Label25.StatText = Nothing
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "Digital Input-3"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(4, 32)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(124, 30)
        Me.Label26.StatBar = Nothing
        Me.Label26.StatText = Nothing
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "Digital Input-2"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(4, 1)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(124, 30)
        Me.Label27.StatBar = Nothing
        Me.Label27.StatText = Nothing
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Digital Input-1"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(4, 94)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(124, 29)
        Me.Label28.StatBar = Nothing
        Me.Label28.StatText = Nothing
        Me.Label28.TabIndex = 5
        Me.Label28.Text = "Digital Output-1"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'B25
        '
        Me.B25.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B25.ForeColor = System.Drawing.Color.Black
        Me.B25.Location = New System.Drawing.Point(135, 4)
        Me.B25.Name = "B25"
        Me.B25.Size = New System.Drawing.Size(79, 23)
        Me.B25.TabIndex = 23
        Me.B25.Text = "???"
        Me.B25.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 162.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.B24, 1, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.B23, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.B22, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.B21, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.B20, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label23, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Label18, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label19, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label20, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label21, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label22, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.B19, 1, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(4, 4)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 6
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 11.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(230, 185)
        Me.TableLayoutPanel3.TabIndex = 19
        Me.TableLayoutPanel3.Visible = False
        '
        'B24
        '
        Me.B24.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B24.ForeColor = System.Drawing.Color.Black
        Me.B24.Location = New System.Drawing.Point(135, 158)
        Me.B24.Name = "B24"
        Me.B24.Size = New System.Drawing.Size(79, 23)
        Me.B24.TabIndex = 28
        Me.B24.Text = "???"
        Me.B24.UseVisualStyleBackColor = True
        '
        'B23
        '
        Me.B23.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B23.ForeColor = System.Drawing.Color.Black
        Me.B23.Location = New System.Drawing.Point(135, 127)
        Me.B23.Name = "B23"
        Me.B23.Size = New System.Drawing.Size(79, 23)
        Me.B23.TabIndex = 27
        Me.B23.Text = "???"
        Me.B23.UseVisualStyleBackColor = True
        '
        'B22
        '
        Me.B22.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B22.ForeColor = System.Drawing.Color.Black
        Me.B22.Location = New System.Drawing.Point(135, 97)
        Me.B22.Name = "B22"
        Me.B22.Size = New System.Drawing.Size(79, 23)
        Me.B22.TabIndex = 26
        Me.B22.Text = "???"
        Me.B22.UseVisualStyleBackColor = True
        '
        'B21
        '
        Me.B21.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B21.ForeColor = System.Drawing.Color.Black
        Me.B21.Location = New System.Drawing.Point(135, 66)
        Me.B21.Name = "B21"
        Me.B21.Size = New System.Drawing.Size(79, 23)
        Me.B21.TabIndex = 25
        Me.B21.Text = "???"
        Me.B21.UseVisualStyleBackColor = True
        '
        'B20
        '
        Me.B20.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B20.ForeColor = System.Drawing.Color.Black
        Me.B20.Location = New System.Drawing.Point(135, 35)
        Me.B20.Name = "B20"
        Me.B20.Size = New System.Drawing.Size(79, 23)
        Me.B20.TabIndex = 24
        Me.B20.Text = "???"
        Me.B20.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(4, 155)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(124, 29)
        Me.Label23.StatBar = Nothing
        Me.Label23.StatText = Nothing
        Me.Label23.TabIndex = 22
        Me.Label23.Text = "Digital Output-3"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(4, 63)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(124, 30)
        Me.Label18.StatBar = Nothing
        Me.Label18.StatText = Nothing
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Digital Input-3"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(4, 32)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(124, 30)
        Me.Label19.StatBar = Nothing
        Me.Label19.StatText = Nothing
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Digital Input-2"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(4, 1)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(124, 30)
        Me.Label20.StatBar = Nothing
        Me.Label20.StatText = Nothing
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Digital Input-1"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(4, 94)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(124, 29)
        Me.Label21.StatBar = Nothing
        Me.Label21.StatText = Nothing
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "Digital Output-1"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(4, 124)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(124, 30)
        Me.Label22.StatBar = Nothing
        Me.Label22.StatText = Nothing
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "Digital Output-2"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'B19
        '
        Me.B19.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.B19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B19.ForeColor = System.Drawing.Color.Black
        Me.B19.Location = New System.Drawing.Point(135, 4)
        Me.B19.Name = "B19"
        Me.B19.Size = New System.Drawing.Size(79, 23)
        Me.B19.TabIndex = 23
        Me.B19.Text = "???"
        Me.B19.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 179.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.T10, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.T9, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.T8, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.T7, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.T6, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.T12, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.T5, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.T4, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.T3, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.T11, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.T2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.T1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 0, 10)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 12
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 43.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(230, 326)
        Me.TableLayoutPanel1.TabIndex = 18
        Me.TableLayoutPanel1.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(4, 298)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(124, 43)
        Me.Label17.StatBar = Nothing
        Me.Label17.StatText = Nothing
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "Analog Input-4 Span"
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
        Me.T10.Location = New System.Drawing.Point(135, 244)
        Me.T10.Name = "T10"
        Me.T10.ProperValue = True
        Me.T10.Required = False
        Me.T10.Size = New System.Drawing.Size(86, 21)
        Me.T10.StatBar = Nothing
        Me.T10.StatText = Nothing
        Me.T10.TabIndex = 19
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
        Me.T9.Location = New System.Drawing.Point(135, 216)
        Me.T9.Name = "T9"
        Me.T9.ProperValue = True
        Me.T9.Required = False
        Me.T9.Size = New System.Drawing.Size(86, 21)
        Me.T9.StatBar = Nothing
        Me.T9.StatText = Nothing
        Me.T9.TabIndex = 18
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
        Me.T8.Location = New System.Drawing.Point(135, 189)
        Me.T8.Name = "T8"
        Me.T8.ProperValue = True
        Me.T8.Required = False
        Me.T8.Size = New System.Drawing.Size(86, 21)
        Me.T8.StatBar = Nothing
        Me.T8.StatText = Nothing
        Me.T8.TabIndex = 17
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
        Me.T7.Location = New System.Drawing.Point(135, 162)
        Me.T7.Name = "T7"
        Me.T7.ProperValue = True
        Me.T7.Required = False
        Me.T7.Size = New System.Drawing.Size(86, 21)
        Me.T7.StatBar = Nothing
        Me.T7.StatText = Nothing
        Me.T7.TabIndex = 16
        Me.T7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T7.ValidationExpression = ""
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
        Me.T6.Location = New System.Drawing.Point(135, 136)
        Me.T6.Name = "T6"
        Me.T6.ProperValue = True
        Me.T6.Required = False
        Me.T6.Size = New System.Drawing.Size(86, 21)
        Me.T6.StatBar = Nothing
        Me.T6.StatText = Nothing
        Me.T6.TabIndex = 15
        Me.T6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T6.ValidationExpression = ""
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
        Me.T12.Location = New System.Drawing.Point(135, 301)
        Me.T12.Name = "T12"
        Me.T12.ProperValue = True
        Me.T12.Required = False
        Me.T12.Size = New System.Drawing.Size(85, 21)
        Me.T12.StatBar = Nothing
        Me.T12.StatText = Nothing
        Me.T12.TabIndex = 3
        Me.T12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T12.ValidationExpression = ""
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
        Me.T5.Location = New System.Drawing.Point(135, 109)
        Me.T5.Name = "T5"
        Me.T5.ProperValue = True
        Me.T5.Required = False
        Me.T5.Size = New System.Drawing.Size(86, 21)
        Me.T5.StatBar = Nothing
        Me.T5.StatText = Nothing
        Me.T5.TabIndex = 14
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
        Me.T4.Location = New System.Drawing.Point(135, 83)
        Me.T4.Name = "T4"
        Me.T4.ProperValue = True
        Me.T4.Required = False
        Me.T4.Size = New System.Drawing.Size(86, 21)
        Me.T4.StatBar = Nothing
        Me.T4.StatText = Nothing
        Me.T4.TabIndex = 13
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
        Me.T3.Location = New System.Drawing.Point(135, 57)
        Me.T3.Name = "T3"
        Me.T3.ProperValue = True
        Me.T3.Required = False
        Me.T3.Size = New System.Drawing.Size(86, 21)
        Me.T3.StatBar = Nothing
        Me.T3.StatText = Nothing
        Me.T3.TabIndex = 12
        Me.T3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T3.ValidationExpression = ""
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
        Me.T11.Location = New System.Drawing.Point(135, 273)
        Me.T11.Name = "T11"
        Me.T11.ProperValue = True
        Me.T11.Required = False
        Me.T11.Size = New System.Drawing.Size(85, 21)
        Me.T11.StatBar = Nothing
        Me.T11.StatText = Nothing
        Me.T11.TabIndex = 1
        Me.T11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T11.ValidationExpression = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(4, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(124, 25)
        Me.Label3.StatBar = Nothing
        Me.Label3.StatText = Nothing
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Analog Input-1 Span"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T2.Location = New System.Drawing.Point(135, 30)
        Me.T2.Name = "T2"
        Me.T2.ProperValue = True
        Me.T2.Required = False
        Me.T2.Size = New System.Drawing.Size(86, 21)
        Me.T2.StatBar = Nothing
        Me.T2.StatText = Nothing
        Me.T2.TabIndex = 3
        Me.T2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T2.ValidationExpression = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(4, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 26)
        Me.Label2.StatBar = Nothing
        Me.Label2.StatText = Nothing
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Analog Input-1 Zero"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label1.Size = New System.Drawing.Size(124, 25)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Analog Input-1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T1.Size = New System.Drawing.Size(86, 21)
        Me.T1.StatBar = Nothing
        Me.T1.StatText = Nothing
        Me.T1.TabIndex = 1
        Me.T1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T1.ValidationExpression = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(4, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 25)
        Me.Label4.StatBar = Nothing
        Me.Label4.StatText = Nothing
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Analog Input-2"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(4, 106)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(124, 26)
        Me.Label5.StatBar = Nothing
        Me.Label5.StatText = Nothing
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Analog Input-2 Zero"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(4, 133)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(124, 25)
        Me.Label6.StatBar = Nothing
        Me.Label6.StatText = Nothing
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Analog Input-2 Span"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(4, 159)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(124, 26)
        Me.Label7.StatBar = Nothing
        Me.Label7.StatText = Nothing
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Analog Input-3"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(4, 186)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(124, 26)
        Me.Label8.StatBar = Nothing
        Me.Label8.StatText = Nothing
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Analog Input-3 Zero"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(4, 213)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 27)
        Me.Label9.StatBar = Nothing
        Me.Label9.StatText = Nothing
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Analog Input-3 Span"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(4, 241)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(124, 28)
        Me.Label10.StatBar = Nothing
        Me.Label10.StatText = Nothing
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Analog Input-4"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(4, 270)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(124, 27)
        Me.Label16.StatBar = Nothing
        Me.Label16.StatText = Nothing
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "Analog Input-4 Zero"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 141.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 151.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label12, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label13, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label14, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label15, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.T13, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.T14, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.T15, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.T16, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.T17, 1, 4)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(241, 5)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(236, 134)
        Me.TableLayoutPanel2.TabIndex = 17
        Me.TableLayoutPanel2.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(4, 54)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(135, 25)
        Me.Label11.StatBar = Nothing
        Me.Label11.StatText = Nothing
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Analog Output-1 Span"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(4, 27)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(135, 26)
        Me.Label12.StatBar = Nothing
        Me.Label12.StatText = Nothing
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Analog Output-1 Zero"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(4, 1)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(135, 25)
        Me.Label13.StatBar = Nothing
        Me.Label13.StatText = Nothing
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Analog Output-1"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(4, 80)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(135, 25)
        Me.Label14.StatBar = Nothing
        Me.Label14.StatText = Nothing
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "HSC Input-1"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(4, 106)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(135, 27)
        Me.Label15.StatBar = Nothing
        Me.Label15.StatText = Nothing
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "HSC Input-2"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.T13.Location = New System.Drawing.Point(146, 4)
        Me.T13.Name = "T13"
        Me.T13.ProperValue = True
        Me.T13.Required = False
        Me.T13.Size = New System.Drawing.Size(85, 21)
        Me.T13.StatBar = Nothing
        Me.T13.StatText = Nothing
        Me.T13.TabIndex = 12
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
        Me.T14.Location = New System.Drawing.Point(146, 30)
        Me.T14.Name = "T14"
        Me.T14.ProperValue = True
        Me.T14.Required = False
        Me.T14.Size = New System.Drawing.Size(85, 21)
        Me.T14.StatBar = Nothing
        Me.T14.StatText = Nothing
        Me.T14.TabIndex = 13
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
        Me.T15.Location = New System.Drawing.Point(146, 57)
        Me.T15.Name = "T15"
        Me.T15.ProperValue = True
        Me.T15.Required = False
        Me.T15.Size = New System.Drawing.Size(85, 21)
        Me.T15.StatBar = Nothing
        Me.T15.StatText = Nothing
        Me.T15.TabIndex = 14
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
        Me.T16.Location = New System.Drawing.Point(146, 83)
        Me.T16.Name = "T16"
        Me.T16.ProperValue = True
        Me.T16.Required = False
        Me.T16.Size = New System.Drawing.Size(85, 21)
        Me.T16.StatBar = Nothing
        Me.T16.StatText = Nothing
        Me.T16.TabIndex = 15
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
        Me.T17.Location = New System.Drawing.Point(146, 109)
        Me.T17.Name = "T17"
        Me.T17.ProperValue = True
        Me.T17.Required = False
        Me.T17.Size = New System.Drawing.Size(85, 21)
        Me.T17.StatBar = Nothing
        Me.T17.StatText = Nothing
        Me.T17.TabIndex = 16
        Me.T17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T17.ValidationExpression = ""
        '
        'Prg1
        '
        Me.Prg1.Location = New System.Drawing.Point(175, 529)
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(334, 21)
        Me.Prg1.TabIndex = 16
        Me.Prg1.Visible = False
        '
        'lsvIO
        '
        Me.lsvIO.BackColor = System.Drawing.Color.White
        Me.lsvIO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lsvIO.ColumnNames = Nothing
        Me.lsvIO.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lsvIO.ColumnTitles = Nothing
        Me.lsvIO.ColumnWidths = ""
        Me.lsvIO.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsvIO.ForeColor = System.Drawing.Color.Black
        Me.lsvIO.FullRowSelect = True
        Me.lsvIO.GridLines = True
        Me.lsvIO.HideSelection = False
        Me.lsvIO.Location = New System.Drawing.Point(5, 4)
        Me.lsvIO.MultiSelect = False
        Me.lsvIO.Name = "lsvIO"
        Me.lsvIO.Size = New System.Drawing.Size(308, 290)
        Me.lsvIO.TabIndex = 0
        Me.lsvIO.UseCompatibleStateImageBehavior = False
        Me.lsvIO.View = System.Windows.Forms.View.Details
        Me.lsvIO.Visible = False
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Msd"
        Me.ColumnHeader2.Width = 0
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Description"
        Me.ColumnHeader1.Width = 200
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Value"
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "count"
        Me.ColumnHeader4.Width = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btnApply)
        Me.GroupBox1.Controls.Add(Me.btnAuto)
        Me.GroupBox1.Controls.Add(Me.btnClose)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 563)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(668, 55)
        Me.GroupBox1.StatBar = Nothing
        Me.GroupBox1.StatText = Nothing
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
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
        Me.btnApply.TabIndex = 12
        Me.btnApply.Text = "&Apply Changes"
        Me.btnApply.UseVisualStyleBackColor = True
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
        Me.btnAuto.TabIndex = 8
        Me.btnAuto.Text = "&Refresh"
        Me.btnAuto.UseVisualStyleBackColor = True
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
        Me.btnClose.TabIndex = 11
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        Me.btnClose.Visible = False
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnOk)
        Me.Panel2.Controls.Add(Me.lblParameter)
        Me.Panel2.Controls.Add(Me.cmbValue)
        Me.Panel2.Controls.Add(Me.txtValue)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.ForeColor = System.Drawing.Color.Navy
        Me.Panel2.Location = New System.Drawing.Point(241, 141)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(169, 133)
        Me.Panel2.StatBar = Nothing
        Me.Panel2.StatText = Nothing
        Me.Panel2.TabIndex = 1
        Me.Panel2.Visible = False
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
        Me.lblParameter.Location = New System.Drawing.Point(22, 11)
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
        'frmIOSlot
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(674, 624)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmIOSlot"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Analog Input/Analog Output"
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
