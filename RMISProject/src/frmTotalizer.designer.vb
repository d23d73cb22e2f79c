<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTotalizer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTotalizer))
        Me.Label36 = New CommonControls.Label
        Me.Label35 = New CommonControls.Label
        Me.Label34 = New CommonControls.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label33 = New CommonControls.Label
        Me.Label32 = New CommonControls.Label
        Me.Label31 = New CommonControls.Label
        Me.T87 = New CommonControls.Textbox
        Me.T88 = New CommonControls.Textbox
        Me.T89 = New CommonControls.Textbox
        Me.T90 = New CommonControls.Textbox
        Me.T91 = New CommonControls.Textbox
        Me.T92 = New CommonControls.Textbox
        Me.L87 = New CommonControls.Label
        Me.L88 = New CommonControls.Label
        Me.L89 = New CommonControls.Label
        Me.L90 = New CommonControls.Label
        Me.L91 = New CommonControls.Label
        Me.L92 = New CommonControls.Label
        Me.Label3 = New CommonControls.Label
        Me.Label4 = New CommonControls.Label
        Me.Label2 = New CommonControls.Label
        Me.btnClose = New CommonControls.Button
        Me.btnApply = New CommonControls.Button
        Me.Label5 = New CommonControls.Label
        Me.Label6 = New CommonControls.Label
        Me.Panel1 = New CommonControls.Panel
        Me.Prg1 = New System.Windows.Forms.ProgressBar
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.Label12 = New CommonControls.Label
        Me.Label13 = New CommonControls.Label
        Me.Label14 = New CommonControls.Label
        Me.Label15 = New CommonControls.Label
        Me.Label16 = New CommonControls.Label
        Me.Label17 = New CommonControls.Label
        Me.T99 = New CommonControls.Textbox
        Me.T100 = New CommonControls.Textbox
        Me.T101 = New CommonControls.Textbox
        Me.T102 = New CommonControls.Textbox
        Me.T103 = New CommonControls.Textbox
        Me.T104 = New CommonControls.Textbox
        Me.L99 = New CommonControls.Label
        Me.L100 = New CommonControls.Label
        Me.L101 = New CommonControls.Label
        Me.L102 = New CommonControls.Label
        Me.L103 = New CommonControls.Label
        Me.L104 = New CommonControls.Label
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Label7 = New CommonControls.Label
        Me.T93 = New CommonControls.Textbox
        Me.T94 = New CommonControls.Textbox
        Me.T95 = New CommonControls.Textbox
        Me.T96 = New CommonControls.Textbox
        Me.T97 = New CommonControls.Textbox
        Me.T98 = New CommonControls.Textbox
        Me.L93 = New CommonControls.Label
        Me.L94 = New CommonControls.Label
        Me.L95 = New CommonControls.Label
        Me.L96 = New CommonControls.Label
        Me.L97 = New CommonControls.Label
        Me.L98 = New CommonControls.Label
        Me.GroupBox1 = New CommonControls.GroupBox
        Me.btnAuto = New CommonControls.Button
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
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
        Me.Label36.Size = New System.Drawing.Size(134, 27)
        Me.Label36.StatBar = Nothing
        Me.Label36.StatText = Nothing
        Me.Label36.TabIndex = 10
        Me.Label36.Text = "Volume Accumulated"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label35.Size = New System.Drawing.Size(134, 25)
        Me.Label35.StatBar = Nothing
        Me.Label35.StatText = Nothing
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "Volume Last Month"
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
        Me.Label34.Size = New System.Drawing.Size(134, 25)
        Me.Label34.StatBar = Nothing
        Me.Label34.StatText = Nothing
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "Volume This Month"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 84.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label36, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label35, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label34, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label33, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label32, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label31, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.T87, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.T88, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.T89, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.T90, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.T91, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.T92, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.L87, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.L88, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.L89, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.L90, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.L91, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.L92, 2, 5)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(5, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(308, 162)
        Me.TableLayoutPanel1.TabIndex = 8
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
        Me.Label33.Size = New System.Drawing.Size(134, 26)
        Me.Label33.StatBar = Nothing
        Me.Label33.StatText = Nothing
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "Volume Yesterday"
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
        Me.Label32.Size = New System.Drawing.Size(134, 26)
        Me.Label32.StatBar = Nothing
        Me.Label32.StatText = Nothing
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "Volume Today"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label31.Size = New System.Drawing.Size(134, 26)
        Me.Label31.StatBar = Nothing
        Me.Label31.StatText = Nothing
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Flow Rate Per Hour"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T87
        '
        Me.T87.Alpha = False
        Me.T87.BackColor = System.Drawing.Color.White
        Me.T87.BillingUse = True
        Me.T87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T87.CheckField = Nothing
        Me.T87.CheckField1 = Nothing
        Me.T87.DisableSpecialCharacter = False
        Me.T87.ErrorMessage = Nothing
        Me.T87.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T87.Location = New System.Drawing.Point(145, 4)
        Me.T87.Name = "T87"
        Me.T87.ProperValue = True
        Me.T87.Required = False
        Me.T87.Size = New System.Drawing.Size(77, 21)
        Me.T87.StatBar = Nothing
        Me.T87.StatText = Nothing
        Me.T87.TabIndex = 18
        Me.T87.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T87.ValidationExpression = ""
        '
        'T88
        '
        Me.T88.Alpha = False
        Me.T88.BackColor = System.Drawing.Color.White
        Me.T88.BillingUse = True
        Me.T88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T88.CheckField = Nothing
        Me.T88.CheckField1 = Nothing
        Me.T88.DisableSpecialCharacter = False
        Me.T88.ErrorMessage = Nothing
        Me.T88.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T88.Location = New System.Drawing.Point(145, 31)
        Me.T88.Name = "T88"
        Me.T88.ProperValue = True
        Me.T88.Required = False
        Me.T88.Size = New System.Drawing.Size(77, 21)
        Me.T88.StatBar = Nothing
        Me.T88.StatText = Nothing
        Me.T88.TabIndex = 19
        Me.T88.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T88.ValidationExpression = ""
        '
        'T89
        '
        Me.T89.Alpha = False
        Me.T89.BackColor = System.Drawing.Color.White
        Me.T89.BillingUse = True
        Me.T89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T89.CheckField = Nothing
        Me.T89.CheckField1 = Nothing
        Me.T89.DisableSpecialCharacter = False
        Me.T89.ErrorMessage = Nothing
        Me.T89.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T89.Location = New System.Drawing.Point(145, 58)
        Me.T89.Name = "T89"
        Me.T89.ProperValue = True
        Me.T89.Required = False
        Me.T89.Size = New System.Drawing.Size(77, 21)
        Me.T89.StatBar = Nothing
        Me.T89.StatText = Nothing
        Me.T89.TabIndex = 20
        Me.T89.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T89.ValidationExpression = ""
        '
        'T90
        '
        Me.T90.Alpha = False
        Me.T90.BackColor = System.Drawing.Color.White
        Me.T90.BillingUse = True
        Me.T90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T90.CheckField = Nothing
        Me.T90.CheckField1 = Nothing
        Me.T90.DisableSpecialCharacter = False
        Me.T90.ErrorMessage = Nothing
        Me.T90.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T90.Location = New System.Drawing.Point(145, 85)
        Me.T90.Name = "T90"
        Me.T90.ProperValue = True
        Me.T90.Required = False
        Me.T90.Size = New System.Drawing.Size(77, 21)
        Me.T90.StatBar = Nothing
        Me.T90.StatText = Nothing
        Me.T90.TabIndex = 21
        Me.T90.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T90.ValidationExpression = ""
        '
        'T91
        '
        Me.T91.Alpha = False
        Me.T91.BackColor = System.Drawing.Color.White
        Me.T91.BillingUse = True
        Me.T91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T91.CheckField = Nothing
        Me.T91.CheckField1 = Nothing
        Me.T91.DisableSpecialCharacter = False
        Me.T91.ErrorMessage = Nothing
        Me.T91.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T91.Location = New System.Drawing.Point(145, 111)
        Me.T91.Name = "T91"
        Me.T91.ProperValue = True
        Me.T91.Required = False
        Me.T91.Size = New System.Drawing.Size(77, 21)
        Me.T91.StatBar = Nothing
        Me.T91.StatText = Nothing
        Me.T91.TabIndex = 22
        Me.T91.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T91.ValidationExpression = ""
        '
        'T92
        '
        Me.T92.Alpha = False
        Me.T92.BackColor = System.Drawing.Color.White
        Me.T92.BillingUse = True
        Me.T92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T92.CheckField = Nothing
        Me.T92.CheckField1 = Nothing
        Me.T92.DisableSpecialCharacter = False
        Me.T92.ErrorMessage = Nothing
        Me.T92.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T92.Location = New System.Drawing.Point(145, 137)
        Me.T92.Name = "T92"
        Me.T92.ProperValue = True
        Me.T92.Required = False
        Me.T92.Size = New System.Drawing.Size(77, 21)
        Me.T92.StatBar = Nothing
        Me.T92.StatText = Nothing
        Me.T92.TabIndex = 23
        Me.T92.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T92.ValidationExpression = ""
        '
        'L87
        '
        Me.L87.AutoSize = True
        Me.L87.BackColor = System.Drawing.Color.Transparent
        Me.L87.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L87.ForeColor = System.Drawing.Color.Black
        Me.L87.Location = New System.Drawing.Point(230, 1)
        Me.L87.Name = "L87"
        Me.L87.Size = New System.Drawing.Size(44, 13)
        Me.L87.StatBar = Nothing
        Me.L87.StatText = Nothing
        Me.L87.TabIndex = 24
        Me.L87.Text = "Label1"
        Me.L87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L88
        '
        Me.L88.AutoSize = True
        Me.L88.BackColor = System.Drawing.Color.Transparent
        Me.L88.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L88.ForeColor = System.Drawing.Color.Black
        Me.L88.Location = New System.Drawing.Point(230, 28)
        Me.L88.Name = "L88"
        Me.L88.Size = New System.Drawing.Size(44, 13)
        Me.L88.StatBar = Nothing
        Me.L88.StatText = Nothing
        Me.L88.TabIndex = 25
        Me.L88.Text = "Label1"
        Me.L88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L89
        '
        Me.L89.AutoSize = True
        Me.L89.BackColor = System.Drawing.Color.Transparent
        Me.L89.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L89.ForeColor = System.Drawing.Color.Black
        Me.L89.Location = New System.Drawing.Point(230, 55)
        Me.L89.Name = "L89"
        Me.L89.Size = New System.Drawing.Size(44, 13)
        Me.L89.StatBar = Nothing
        Me.L89.StatText = Nothing
        Me.L89.TabIndex = 26
        Me.L89.Text = "Label1"
        Me.L89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L90
        '
        Me.L90.AutoSize = True
        Me.L90.BackColor = System.Drawing.Color.Transparent
        Me.L90.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L90.ForeColor = System.Drawing.Color.Black
        Me.L90.Location = New System.Drawing.Point(230, 82)
        Me.L90.Name = "L90"
        Me.L90.Size = New System.Drawing.Size(44, 13)
        Me.L90.StatBar = Nothing
        Me.L90.StatText = Nothing
        Me.L90.TabIndex = 27
        Me.L90.Text = "Label1"
        Me.L90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L91
        '
        Me.L91.AutoSize = True
        Me.L91.BackColor = System.Drawing.Color.Transparent
        Me.L91.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L91.ForeColor = System.Drawing.Color.Black
        Me.L91.Location = New System.Drawing.Point(230, 108)
        Me.L91.Name = "L91"
        Me.L91.Size = New System.Drawing.Size(44, 13)
        Me.L91.StatBar = Nothing
        Me.L91.StatText = Nothing
        Me.L91.TabIndex = 28
        Me.L91.Text = "Label1"
        Me.L91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L92
        '
        Me.L92.AutoSize = True
        Me.L92.BackColor = System.Drawing.Color.Transparent
        Me.L92.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L92.ForeColor = System.Drawing.Color.Black
        Me.L92.Location = New System.Drawing.Point(230, 134)
        Me.L92.Name = "L92"
        Me.L92.Size = New System.Drawing.Size(44, 13)
        Me.L92.StatBar = Nothing
        Me.L92.StatText = Nothing
        Me.L92.TabIndex = 29
        Me.L92.Text = "Label1"
        Me.L92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label3.Size = New System.Drawing.Size(132, 25)
        Me.Label3.StatBar = Nothing
        Me.Label3.StatText = Nothing
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Energy Last Month"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label4.Size = New System.Drawing.Size(132, 25)
        Me.Label4.StatBar = Nothing
        Me.Label4.StatText = Nothing
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Energy This Month"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label2.Size = New System.Drawing.Size(132, 27)
        Me.Label2.StatBar = Nothing
        Me.Label2.StatText = Nothing
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Energy Accumulated"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(215, 20)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(87, 27)
        Me.btnClose.TabIndex = 13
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
        Me.btnApply.Location = New System.Drawing.Point(105, 20)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(104, 27)
        Me.btnApply.TabIndex = 14
        Me.btnApply.Text = "&Apply Changes"
        Me.btnApply.UseVisualStyleBackColor = True
        Me.btnApply.Visible = False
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
        Me.Label5.Size = New System.Drawing.Size(132, 26)
        Me.Label5.StatBar = Nothing
        Me.Label5.StatText = Nothing
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Energy Yesterday"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label6.Size = New System.Drawing.Size(132, 26)
        Me.Label6.StatBar = Nothing
        Me.Label6.StatText = Nothing
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Energy Today"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Prg1)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(668, 557)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 12
        '
        'Prg1
        '
        Me.Prg1.Location = New System.Drawing.Point(175, 529)
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(334, 21)
        Me.Prg1.TabIndex = 16
        Me.Prg1.Visible = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 177.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 84.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 145.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label12, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Label13, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label14, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label15, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label16, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label17, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.T99, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.T100, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.T101, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.T102, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.T103, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.T104, 1, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.L99, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.L100, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.L101, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.L102, 2, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.L103, 2, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.L104, 2, 5)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(5, 172)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 6
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(395, 162)
        Me.TableLayoutPanel3.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(4, 134)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(171, 27)
        Me.Label12.StatBar = Nothing
        Me.Label12.StatText = Nothing
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "UnCorr. Volume Accumulated"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(4, 108)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(171, 25)
        Me.Label13.StatBar = Nothing
        Me.Label13.StatText = Nothing
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "UnCorr. Volume Last Month"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(4, 82)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(171, 25)
        Me.Label14.StatBar = Nothing
        Me.Label14.StatText = Nothing
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "UnCorr. Volume This Month"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(4, 55)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(171, 26)
        Me.Label15.StatBar = Nothing
        Me.Label15.StatText = Nothing
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "UnCorr. Volume Yesterday"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(4, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(171, 26)
        Me.Label16.StatBar = Nothing
        Me.Label16.StatText = Nothing
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "UnCorr. Volume Today"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(4, 1)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(171, 26)
        Me.Label17.StatBar = Nothing
        Me.Label17.StatText = Nothing
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "UnCorr. Flow Rate Per Hour"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T99
        '
        Me.T99.Alpha = False
        Me.T99.BackColor = System.Drawing.Color.White
        Me.T99.BillingUse = True
        Me.T99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T99.CheckField = Nothing
        Me.T99.CheckField1 = Nothing
        Me.T99.DisableSpecialCharacter = False
        Me.T99.ErrorMessage = Nothing
        Me.T99.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T99.Location = New System.Drawing.Point(182, 4)
        Me.T99.Name = "T99"
        Me.T99.ProperValue = True
        Me.T99.Required = False
        Me.T99.Size = New System.Drawing.Size(77, 21)
        Me.T99.StatBar = Nothing
        Me.T99.StatText = Nothing
        Me.T99.TabIndex = 18
        Me.T99.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T99.ValidationExpression = ""
        '
        'T100
        '
        Me.T100.Alpha = False
        Me.T100.BackColor = System.Drawing.Color.White
        Me.T100.BillingUse = True
        Me.T100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T100.CheckField = Nothing
        Me.T100.CheckField1 = Nothing
        Me.T100.DisableSpecialCharacter = False
        Me.T100.ErrorMessage = Nothing
        Me.T100.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T100.Location = New System.Drawing.Point(182, 31)
        Me.T100.Name = "T100"
        Me.T100.ProperValue = True
        Me.T100.Required = False
        Me.T100.Size = New System.Drawing.Size(77, 21)
        Me.T100.StatBar = Nothing
        Me.T100.StatText = Nothing
        Me.T100.TabIndex = 19
        Me.T100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T100.ValidationExpression = ""
        '
        'T101
        '
        Me.T101.Alpha = False
        Me.T101.BackColor = System.Drawing.Color.White
        Me.T101.BillingUse = True
        Me.T101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T101.CheckField = Nothing
        Me.T101.CheckField1 = Nothing
        Me.T101.DisableSpecialCharacter = False
        Me.T101.ErrorMessage = Nothing
        Me.T101.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T101.Location = New System.Drawing.Point(182, 58)
        Me.T101.Name = "T101"
        Me.T101.ProperValue = True
        Me.T101.Required = False
        Me.T101.Size = New System.Drawing.Size(77, 21)
        Me.T101.StatBar = Nothing
        Me.T101.StatText = Nothing
        Me.T101.TabIndex = 20
        Me.T101.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T101.ValidationExpression = ""
        '
        'T102
        '
        Me.T102.Alpha = False
        Me.T102.BackColor = System.Drawing.Color.White
        Me.T102.BillingUse = True
        Me.T102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T102.CheckField = Nothing
        Me.T102.CheckField1 = Nothing
        Me.T102.DisableSpecialCharacter = False
        Me.T102.ErrorMessage = Nothing
        Me.T102.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T102.Location = New System.Drawing.Point(182, 85)
        Me.T102.Name = "T102"
        Me.T102.ProperValue = True
        Me.T102.Required = False
        Me.T102.Size = New System.Drawing.Size(77, 21)
        Me.T102.StatBar = Nothing
        Me.T102.StatText = Nothing
        Me.T102.TabIndex = 21
        Me.T102.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T102.ValidationExpression = ""
        '
        'T103
        '
        Me.T103.Alpha = False
        Me.T103.BackColor = System.Drawing.Color.White
        Me.T103.BillingUse = True
        Me.T103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T103.CheckField = Nothing
        Me.T103.CheckField1 = Nothing
        Me.T103.DisableSpecialCharacter = False
        Me.T103.ErrorMessage = Nothing
        Me.T103.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T103.Location = New System.Drawing.Point(182, 111)
        Me.T103.Name = "T103"
        Me.T103.ProperValue = True
        Me.T103.Required = False
        Me.T103.Size = New System.Drawing.Size(77, 21)
        Me.T103.StatBar = Nothing
        Me.T103.StatText = Nothing
        Me.T103.TabIndex = 22
        Me.T103.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T103.ValidationExpression = ""
        '
        'T104
        '
        Me.T104.Alpha = False
        Me.T104.BackColor = System.Drawing.Color.White
        Me.T104.BillingUse = True
        Me.T104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T104.CheckField = Nothing
        Me.T104.CheckField1 = Nothing
        Me.T104.DisableSpecialCharacter = False
        Me.T104.ErrorMessage = Nothing
        Me.T104.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T104.Location = New System.Drawing.Point(182, 137)
        Me.T104.Name = "T104"
        Me.T104.ProperValue = True
        Me.T104.Required = False
        Me.T104.Size = New System.Drawing.Size(77, 21)
        Me.T104.StatBar = Nothing
        Me.T104.StatText = Nothing
        Me.T104.TabIndex = 23
        Me.T104.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T104.ValidationExpression = ""
        '
        'L99
        '
        Me.L99.AutoSize = True
        Me.L99.BackColor = System.Drawing.Color.Transparent
        Me.L99.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L99.ForeColor = System.Drawing.Color.Black
        Me.L99.Location = New System.Drawing.Point(267, 1)
        Me.L99.Name = "L99"
        Me.L99.Size = New System.Drawing.Size(44, 13)
        Me.L99.StatBar = Nothing
        Me.L99.StatText = Nothing
        Me.L99.TabIndex = 24
        Me.L99.Text = "Label1"
        Me.L99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L100
        '
        Me.L100.AutoSize = True
        Me.L100.BackColor = System.Drawing.Color.Transparent
        Me.L100.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L100.ForeColor = System.Drawing.Color.Black
        Me.L100.Location = New System.Drawing.Point(267, 28)
        Me.L100.Name = "L100"
        Me.L100.Size = New System.Drawing.Size(44, 13)
        Me.L100.StatBar = Nothing
        Me.L100.StatText = Nothing
        Me.L100.TabIndex = 25
        Me.L100.Text = "Label1"
        Me.L100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L101
        '
        Me.L101.AutoSize = True
        Me.L101.BackColor = System.Drawing.Color.Transparent
        Me.L101.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L101.ForeColor = System.Drawing.Color.Black
        Me.L101.Location = New System.Drawing.Point(267, 55)
        Me.L101.Name = "L101"
        Me.L101.Size = New System.Drawing.Size(44, 13)
        Me.L101.StatBar = Nothing
        Me.L101.StatText = Nothing
        Me.L101.TabIndex = 26
        Me.L101.Text = "Label1"
        Me.L101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L102
        '
        Me.L102.AutoSize = True
        Me.L102.BackColor = System.Drawing.Color.Transparent
        Me.L102.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L102.ForeColor = System.Drawing.Color.Black
        Me.L102.Location = New System.Drawing.Point(267, 82)
        Me.L102.Name = "L102"
        Me.L102.Size = New System.Drawing.Size(44, 13)
        Me.L102.StatBar = Nothing
        Me.L102.StatText = Nothing
        Me.L102.TabIndex = 27
        Me.L102.Text = "Label1"
        Me.L102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L103
        '
        Me.L103.AutoSize = True
        Me.L103.BackColor = System.Drawing.Color.Transparent
        Me.L103.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L103.ForeColor = System.Drawing.Color.Black
        Me.L103.Location = New System.Drawing.Point(267, 108)
        Me.L103.Name = "L103"
        Me.L103.Size = New System.Drawing.Size(44, 13)
        Me.L103.StatBar = Nothing
        Me.L103.StatText = Nothing
        Me.L103.TabIndex = 28
        Me.L103.Text = "Label1"
        Me.L103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L104
        '
        Me.L104.AutoSize = True
        Me.L104.BackColor = System.Drawing.Color.Transparent
        Me.L104.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L104.ForeColor = System.Drawing.Color.Black
        Me.L104.Location = New System.Drawing.Point(267, 134)
        Me.L104.Name = "L104"
        Me.L104.Size = New System.Drawing.Size(44, 13)
        Me.L104.StatBar = Nothing
        Me.L104.StatText = Nothing
        Me.L104.TabIndex = 29
        Me.L104.Text = "Label1"
        Me.L104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 138.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 87.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.T93, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.T94, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.T95, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.T96, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.T97, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.T98, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.L93, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.L94, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.L95, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.L96, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.L97, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.L98, 2, 5)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(319, 4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(300, 162)
        Me.TableLayoutPanel2.TabIndex = 9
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
        Me.Label7.Size = New System.Drawing.Size(132, 26)
        Me.Label7.StatBar = Nothing
        Me.Label7.StatText = Nothing
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Energy Rate Per Hour"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T93
        '
        Me.T93.Alpha = False
        Me.T93.BackColor = System.Drawing.Color.White
        Me.T93.BillingUse = True
        Me.T93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T93.CheckField = Nothing
        Me.T93.CheckField1 = Nothing
        Me.T93.DisableSpecialCharacter = False
        Me.T93.ErrorMessage = Nothing
        Me.T93.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T93.Location = New System.Drawing.Point(143, 4)
        Me.T93.Name = "T93"
        Me.T93.ProperValue = True
        Me.T93.Required = False
        Me.T93.Size = New System.Drawing.Size(77, 21)
        Me.T93.StatBar = Nothing
        Me.T93.StatText = Nothing
        Me.T93.TabIndex = 18
        Me.T93.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T93.ValidationExpression = ""
        '
        'T94
        '
        Me.T94.Alpha = False
        Me.T94.BackColor = System.Drawing.Color.White
        Me.T94.BillingUse = True
        Me.T94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T94.CheckField = Nothing
        Me.T94.CheckField1 = Nothing
        Me.T94.DisableSpecialCharacter = False
        Me.T94.ErrorMessage = Nothing
        Me.T94.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T94.Location = New System.Drawing.Point(143, 31)
        Me.T94.Name = "T94"
        Me.T94.ProperValue = True
        Me.T94.Required = False
        Me.T94.Size = New System.Drawing.Size(77, 21)
        Me.T94.StatBar = Nothing
        Me.T94.StatText = Nothing
        Me.T94.TabIndex = 19
        Me.T94.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T94.ValidationExpression = ""
        '
        'T95
        '
        Me.T95.Alpha = False
        Me.T95.BackColor = System.Drawing.Color.White
        Me.T95.BillingUse = True
        Me.T95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T95.CheckField = Nothing
        Me.T95.CheckField1 = Nothing
        Me.T95.DisableSpecialCharacter = False
        Me.T95.ErrorMessage = Nothing
        Me.T95.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T95.Location = New System.Drawing.Point(143, 58)
        Me.T95.Name = "T95"
        Me.T95.ProperValue = True
        Me.T95.Required = False
        Me.T95.Size = New System.Drawing.Size(77, 21)
        Me.T95.StatBar = Nothing
        Me.T95.StatText = Nothing
        Me.T95.TabIndex = 20
        Me.T95.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T95.ValidationExpression = ""
        '
        'T96
        '
        Me.T96.Alpha = False
        Me.T96.BackColor = System.Drawing.Color.White
        Me.T96.BillingUse = True
        Me.T96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T96.CheckField = Nothing
        Me.T96.CheckField1 = Nothing
        Me.T96.DisableSpecialCharacter = False
        Me.T96.ErrorMessage = Nothing
        Me.T96.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T96.Location = New System.Drawing.Point(143, 85)
        Me.T96.Name = "T96"
        Me.T96.ProperValue = True
        Me.T96.Required = False
        Me.T96.Size = New System.Drawing.Size(77, 21)
        Me.T96.StatBar = Nothing
        Me.T96.StatText = Nothing
        Me.T96.TabIndex = 21
        Me.T96.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T96.ValidationExpression = ""
        '
        'T97
        '
        Me.T97.Alpha = False
        Me.T97.BackColor = System.Drawing.Color.White
        Me.T97.BillingUse = True
        Me.T97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T97.CheckField = Nothing
        Me.T97.CheckField1 = Nothing
        Me.T97.DisableSpecialCharacter = False
        Me.T97.ErrorMessage = Nothing
        Me.T97.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T97.Location = New System.Drawing.Point(143, 111)
        Me.T97.Name = "T97"
        Me.T97.ProperValue = True
        Me.T97.Required = False
        Me.T97.Size = New System.Drawing.Size(77, 21)
        Me.T97.StatBar = Nothing
        Me.T97.StatText = Nothing
        Me.T97.TabIndex = 22
        Me.T97.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T97.ValidationExpression = ""
        '
        'T98
        '
        Me.T98.Alpha = False
        Me.T98.BackColor = System.Drawing.Color.White
        Me.T98.BillingUse = True
        Me.T98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T98.CheckField = Nothing
        Me.T98.CheckField1 = Nothing
        Me.T98.DisableSpecialCharacter = False
        Me.T98.ErrorMessage = Nothing
        Me.T98.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T98.Location = New System.Drawing.Point(143, 137)
        Me.T98.Name = "T98"
        Me.T98.ProperValue = True
        Me.T98.Required = False
        Me.T98.Size = New System.Drawing.Size(77, 21)
        Me.T98.StatBar = Nothing
        Me.T98.StatText = Nothing
        Me.T98.TabIndex = 23
        Me.T98.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T98.ValidationExpression = ""
        '
        'L93
        '
        Me.L93.AutoSize = True
        Me.L93.BackColor = System.Drawing.Color.Transparent
        Me.L93.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L93.ForeColor = System.Drawing.Color.Black
        Me.L93.Location = New System.Drawing.Point(231, 1)
        Me.L93.Name = "L93"
        Me.L93.Size = New System.Drawing.Size(44, 13)
        Me.L93.StatBar = Nothing
        Me.L93.StatText = Nothing
        Me.L93.TabIndex = 24
        Me.L93.Text = "Label1"
        Me.L93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L94
        '
        Me.L94.AutoSize = True
        Me.L94.BackColor = System.Drawing.Color.Transparent
        Me.L94.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L94.ForeColor = System.Drawing.Color.Black
        Me.L94.Location = New System.Drawing.Point(231, 28)
        Me.L94.Name = "L94"
        Me.L94.Size = New System.Drawing.Size(44, 13)
        Me.L94.StatBar = Nothing
        Me.L94.StatText = Nothing
        Me.L94.TabIndex = 25
        Me.L94.Text = "Label1"
        Me.L94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L95
        '
        Me.L95.AutoSize = True
        Me.L95.BackColor = System.Drawing.Color.Transparent
        Me.L95.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L95.ForeColor = System.Drawing.Color.Black
        Me.L95.Location = New System.Drawing.Point(231, 55)
        Me.L95.Name = "L95"
        Me.L95.Size = New System.Drawing.Size(44, 13)
        Me.L95.StatBar = Nothing
        Me.L95.StatText = Nothing
        Me.L95.TabIndex = 26
        Me.L95.Text = "Label1"
        Me.L95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L96
        '
        Me.L96.AutoSize = True
        Me.L96.BackColor = System.Drawing.Color.Transparent
        Me.L96.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L96.ForeColor = System.Drawing.Color.Black
        Me.L96.Location = New System.Drawing.Point(231, 82)
        Me.L96.Name = "L96"
        Me.L96.Size = New System.Drawing.Size(44, 13)
        Me.L96.StatBar = Nothing
        Me.L96.StatText = Nothing
        Me.L96.TabIndex = 27
        Me.L96.Text = "Label1"
        Me.L96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L97
        '
        Me.L97.AutoSize = True
        Me.L97.BackColor = System.Drawing.Color.Transparent
        Me.L97.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L97.ForeColor = System.Drawing.Color.Black
        Me.L97.Location = New System.Drawing.Point(231, 108)
        Me.L97.Name = "L97"
        Me.L97.Size = New System.Drawing.Size(44, 13)
        Me.L97.StatBar = Nothing
        Me.L97.StatText = Nothing
        Me.L97.TabIndex = 28
        Me.L97.Text = "Label1"
        Me.L97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L98
        '
        Me.L98.AutoSize = True
        Me.L98.BackColor = System.Drawing.Color.Transparent
        Me.L98.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L98.ForeColor = System.Drawing.Color.Black
        Me.L98.Location = New System.Drawing.Point(231, 134)
        Me.L98.Name = "L98"
        Me.L98.Size = New System.Drawing.Size(44, 13)
        Me.L98.StatBar = Nothing
        Me.L98.StatText = Nothing
        Me.L98.TabIndex = 29
        Me.L98.Text = "Label1"
        Me.L98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btnAuto)
        Me.GroupBox1.Controls.Add(Me.btnApply)
        Me.GroupBox1.Controls.Add(Me.btnClose)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 563)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(668, 55)
        Me.GroupBox1.StatBar = Nothing
        Me.GroupBox1.StatText = Nothing
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        '
        'btnAuto
        '
        Me.btnAuto.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnAuto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAuto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAuto.ForeColor = System.Drawing.Color.Black
        Me.btnAuto.Location = New System.Drawing.Point(12, 20)
        Me.btnAuto.Name = "btnAuto"
        Me.btnAuto.Size = New System.Drawing.Size(87, 27)
        Me.btnAuto.TabIndex = 15
        Me.btnAuto.Text = "&Refresh"
        Me.btnAuto.UseVisualStyleBackColor = True
        '
        'frmTotalizer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(672, 624)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmTotalizer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Totalizer"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label36 As CommonControls.Label
    Friend WithEvents Label35 As CommonControls.Label
    Friend WithEvents Label34 As CommonControls.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label33 As CommonControls.Label
    Friend WithEvents Label32 As CommonControls.Label
    Friend WithEvents Label31 As CommonControls.Label
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label7 As CommonControls.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label12 As CommonControls.Label
    Friend WithEvents Label13 As CommonControls.Label
    Friend WithEvents Label14 As CommonControls.Label
    Friend WithEvents Label15 As CommonControls.Label
    Friend WithEvents Label16 As CommonControls.Label
    Friend WithEvents Label17 As CommonControls.Label
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnAuto As CommonControls.Button
    Friend WithEvents T87 As CommonControls.Textbox
    Friend WithEvents T88 As CommonControls.Textbox
    Friend WithEvents T89 As CommonControls.Textbox
    Friend WithEvents T90 As CommonControls.Textbox
    Friend WithEvents T91 As CommonControls.Textbox
    Friend WithEvents T92 As CommonControls.Textbox
    Friend WithEvents T99 As CommonControls.Textbox
    Friend WithEvents T100 As CommonControls.Textbox
    Friend WithEvents T101 As CommonControls.Textbox
    Friend WithEvents T102 As CommonControls.Textbox
    Friend WithEvents T103 As CommonControls.Textbox
    Friend WithEvents T104 As CommonControls.Textbox
    Friend WithEvents T93 As CommonControls.Textbox
    Friend WithEvents T94 As CommonControls.Textbox
    Friend WithEvents T95 As CommonControls.Textbox
    Friend WithEvents T96 As CommonControls.Textbox
    Friend WithEvents T97 As CommonControls.Textbox
    Friend WithEvents T98 As CommonControls.Textbox
    Friend WithEvents L87 As CommonControls.Label
    Friend WithEvents L88 As CommonControls.Label
    Friend WithEvents L89 As CommonControls.Label
    Friend WithEvents L90 As CommonControls.Label
    Friend WithEvents L91 As CommonControls.Label
    Friend WithEvents L92 As CommonControls.Label
    Friend WithEvents L93 As CommonControls.Label
    Friend WithEvents L94 As CommonControls.Label
    Friend WithEvents L95 As CommonControls.Label
    Friend WithEvents L96 As CommonControls.Label
    Friend WithEvents L97 As CommonControls.Label
    Friend WithEvents L98 As CommonControls.Label
    Friend WithEvents L99 As CommonControls.Label
    Friend WithEvents L100 As CommonControls.Label
    Friend WithEvents L101 As CommonControls.Label
    Friend WithEvents L102 As CommonControls.Label
    Friend WithEvents L103 As CommonControls.Label
    Friend WithEvents L104 As CommonControls.Label
End Class
