Partial Public Class frmusBSAPMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New CommonControls.Panel
        Me.trvNode = New CommonControls.Treeview
        Me.pWait = New System.Windows.Forms.Panel
        Me.Label1 = New CommonControls.Label
        Me.Label2 = New CommonControls.Label
        Me.Prg1 = New System.Windows.Forms.ProgressBar
        Me.PnlLoad = New System.Windows.Forms.Panel
        Me.Panel2 = New CommonControls.Panel
        Me.Label3 = New CommonControls.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label20 = New CommonControls.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label5 = New CommonControls.Label
        Me.T2 = New System.Windows.Forms.TextBox
        Me.L2 = New CommonControls.Label
        Me.lblDP = New CommonControls.Label
        Me.T3 = New System.Windows.Forms.TextBox
        Me.L3 = New CommonControls.Label
        Me.Label6 = New CommonControls.Label
        Me.T4 = New System.Windows.Forms.TextBox
        Me.L4 = New CommonControls.Label
        Me.Label7 = New CommonControls.Label
        Me.T5 = New System.Windows.Forms.TextBox
        Me.L5 = New CommonControls.Label
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Label4 = New CommonControls.Label
        Me.T1 = New System.Windows.Forms.TextBox
        Me.Label8 = New CommonControls.Label
        Me.T6 = New System.Windows.Forms.TextBox
        Me.L6 = New CommonControls.Label
        Me.Label16 = New CommonControls.Label
        Me.T7 = New System.Windows.Forms.TextBox
        Me.L7 = New CommonControls.Label
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.Label9 = New CommonControls.Label
        Me.T8 = New System.Windows.Forms.TextBox
        Me.L8 = New CommonControls.Label
        Me.Label10 = New CommonControls.Label
        Me.T9 = New System.Windows.Forms.TextBox
        Me.L9 = New CommonControls.Label
        Me.Label11 = New CommonControls.Label
        Me.T10 = New System.Windows.Forms.TextBox
        Me.L10 = New CommonControls.Label
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.Label12 = New CommonControls.Label
        Me.T11 = New System.Windows.Forms.TextBox
        Me.L11 = New CommonControls.Label
        Me.Label13 = New CommonControls.Label
        Me.T12 = New System.Windows.Forms.TextBox
        Me.L12 = New CommonControls.Label
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.Label14 = New CommonControls.Label
        Me.T14 = New System.Windows.Forms.TextBox
        Me.L14 = New CommonControls.Label
        Me.Label15 = New CommonControls.Label
        Me.T15 = New System.Windows.Forms.TextBox
        Me.L15 = New CommonControls.Label
        Me.Label23 = New CommonControls.Label
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.Label21 = New CommonControls.Label
        Me.T19 = New System.Windows.Forms.TextBox
        Me.L24 = New CommonControls.Label
        Me.Label22 = New CommonControls.Label
        Me.T20 = New System.Windows.Forms.TextBox
        Me.L16 = New CommonControls.Label
        Me.Label17 = New CommonControls.Label
        Me.T21 = New System.Windows.Forms.TextBox
        Me.L17 = New CommonControls.Label
        Me.Label18 = New CommonControls.Label
        Me.T22 = New System.Windows.Forms.TextBox
        Me.Label19 = New CommonControls.Label
        Me.T23 = New System.Windows.Forms.TextBox
        Me.prgOvr = New System.Windows.Forms.ProgressBar
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.pWait.SuspendLayout()
        Me.PnlLoad.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.trvNode)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Size = New System.Drawing.Size(200, 640)
        Me.Panel1.TabIndex = 0
        Me.Panel1.Name = "Panel1"
        '
        'trvNode
        '
        Me.trvNode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvNode.HideSelection = False
        Me.trvNode.Location = New System.Drawing.Point(0, 0)
        Me.trvNode.Size = New System.Drawing.Size(198, 638)
        Me.trvNode.TabIndex = 0
        Me.trvNode.Name = "trvNode"
        '
        'pWait
        '
        Me.pWait.Controls.Add(Me.Prg1)
        Me.pWait.Controls.Add(Me.Label2)
        Me.pWait.Controls.Add(Me.Label1)
        Me.pWait.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pWait.BackColor = System.Drawing.Color.White
        Me.pWait.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pWait.Location = New System.Drawing.Point(400, 270)
        Me.pWait.Size = New System.Drawing.Size(300, 90)
        Me.pWait.TabIndex = 3
        Me.pWait.Visible = False
        Me.pWait.Name = "pWait"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.Location = New System.Drawing.Point(10, 8)
        Me.Label1.Size = New System.Drawing.Size(278, 22)
        Me.Label1.Text = "Please Wait..."
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.SlateGray
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Location = New System.Drawing.Point(10, 34)
        Me.Label2.Size = New System.Drawing.Size(278, 18)
        Me.Label2.Text = "Collecting data from RTU"
        Me.Label2.Name = "Label2"
        '
        'Prg1
        '
        Me.Prg1.Location = New System.Drawing.Point(10, 58)
        Me.Prg1.Size = New System.Drawing.Size(278, 18)
        Me.Prg1.TabIndex = 0
        Me.Prg1.Name = "Prg1"
        '
        'PnlLoad
        '
        Me.PnlLoad.AutoScroll = True
        Me.PnlLoad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlLoad.Location = New System.Drawing.Point(200, 0)
        Me.PnlLoad.Size = New System.Drawing.Size(800, 640)
        Me.PnlLoad.TabIndex = 1
        Me.PnlLoad.Name = "PnlLoad"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Controls.Add(Me.PictureBox3)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel4)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel5)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel6)
        Me.Panel2.Controls.Add(Me.prgOvr)
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(200, 0)
        Me.Panel2.Size = New System.Drawing.Size(800, 640)
        Me.Panel2.TabIndex = 2
        Me.Panel2.Visible = False
        Me.Panel2.Name = "Panel2"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(10, 6)
        Me.Label3.Size = New System.Drawing.Size(360, 22)
        Me.Label3.Text = "Stream Monitor"
        Me.Label3.Name = "Label3"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(10, 32)
        Me.PictureBox1.Size = New System.Drawing.Size(360, 150)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Name = "PictureBox1"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(390, 6)
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Name = "PictureBox2"
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(430, 6)
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Name = "PictureBox3"
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.Color.Navy
        Me.Label20.Location = New System.Drawing.Point(10, 188)
        Me.Label20.Size = New System.Drawing.Size(360, 18)
        Me.Label20.Text = "Flow Computer"
        Me.Label20.Name = "Label20"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.T2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.L2, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDP, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.T3, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.L3, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.T4, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.L4, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.T5, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.L5, 2, 3)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(10, 208)
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(360, 98)
        Me.TableLayoutPanel1.TabIndex = 1
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Text = "Parameter-2"
        Me.Label5.Name = "Label5"
        '
        'T2
        '
        Me.T2.BackColor = System.Drawing.Color.White
        Me.T2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2.TabIndex = 0
        Me.T2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T2.Name = "T2"
        '
        'L2
        '
        Me.L2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L2.ForeColor = System.Drawing.Color.Navy
        Me.L2.Name = "L2"
        '
        'lblDP
        '
        Me.lblDP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDP.Text = "DP"
        Me.lblDP.Name = "lblDP"
        '
        'T3
        '
        Me.T3.BackColor = System.Drawing.Color.White
        Me.T3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3.TabIndex = 1
        Me.T3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T3.Name = "T3"
        '
        'L3
        '
        Me.L3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L3.ForeColor = System.Drawing.Color.Navy
        Me.L3.Name = "L3"
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Text = "Parameter-4"
        Me.Label6.Name = "Label6"
        '
        'T4
        '
        Me.T4.BackColor = System.Drawing.Color.White
        Me.T4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4.TabIndex = 2
        Me.T4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T4.Name = "T4"
        '
        'L4
        '
        Me.L4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L4.ForeColor = System.Drawing.Color.Navy
        Me.L4.Name = "L4"
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Text = "Parameter-5"
        Me.Label7.Name = "Label7"
        '
        'T5
        '
        Me.T5.BackColor = System.Drawing.Color.White
        Me.T5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T5.TabIndex = 3
        Me.T5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T5.Name = "T5"
        '
        'L5
        '
        Me.L5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L5.ForeColor = System.Drawing.Color.Navy
        Me.L5.Name = "L5"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.T1, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.T6, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.L6, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label16, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.T7, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.L7, 2, 2)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(10, 312)
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(360, 74)
        Me.TableLayoutPanel2.TabIndex = 2
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Text = "Parameter-1"
        Me.Label4.Name = "Label4"
        '
        'T1
        '
        Me.T1.BackColor = System.Drawing.Color.White
        Me.T1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1.TabIndex = 0
        Me.T1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T1.Name = "T1"
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Text = "Parameter-6"
        Me.Label8.Name = "Label8"
        '
        'T6
        '
        Me.T6.BackColor = System.Drawing.Color.White
        Me.T6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T6.TabIndex = 1
        Me.T6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T6.Name = "T6"
        '
        'L6
        '
        Me.L6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L6.ForeColor = System.Drawing.Color.Navy
        Me.L6.Name = "L6"
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Text = "Parameter-7"
        Me.Label16.Name = "Label16"
        '
        'T7
        '
        Me.T7.BackColor = System.Drawing.Color.White
        Me.T7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T7.TabIndex = 2
        Me.T7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T7.Name = "T7"
        '
        'L7
        '
        Me.L7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L7.ForeColor = System.Drawing.Color.Navy
        Me.L7.Name = "L7"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label9, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.T8, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.L8, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label10, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.T9, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.L9, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label11, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.T10, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.L10, 2, 2)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(10, 392)
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(360, 74)
        Me.TableLayoutPanel3.TabIndex = 3
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Text = "Parameter-8"
        Me.Label9.Name = "Label9"
        '
        'T8
        '
        Me.T8.BackColor = System.Drawing.Color.White
        Me.T8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T8.TabIndex = 0
        Me.T8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T8.Name = "T8"
        '
        'L8
        '
        Me.L8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L8.ForeColor = System.Drawing.Color.Navy
        Me.L8.Name = "L8"
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Text = "Parameter-9"
        Me.Label10.Name = "Label10"
        '
        'T9
        '
        Me.T9.BackColor = System.Drawing.Color.White
        Me.T9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T9.TabIndex = 1
        Me.T9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T9.Name = "T9"
        '
        'L9
        '
        Me.L9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L9.ForeColor = System.Drawing.Color.Navy
        Me.L9.Name = "L9"
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Text = "Parameter-10"
        Me.Label11.Name = "Label11"
        '
        'T10
        '
        Me.T10.BackColor = System.Drawing.Color.White
        Me.T10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T10.TabIndex = 2
        Me.T10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T10.Name = "T10"
        '
        'L10
        '
        Me.L10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L10.ForeColor = System.Drawing.Color.Navy
        Me.L10.Name = "L10"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label12, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.T11, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.L11, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label13, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.T12, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.L12, 2, 1)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(390, 48)
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(360, 50)
        Me.TableLayoutPanel4.TabIndex = 4
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Text = "Parameter-11"
        Me.Label12.Name = "Label12"
        '
        'T11
        '
        Me.T11.BackColor = System.Drawing.Color.White
        Me.T11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T11.TabIndex = 0
        Me.T11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T11.Name = "T11"
        '
        'L11
        '
        Me.L11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L11.ForeColor = System.Drawing.Color.Navy
        Me.L11.Name = "L11"
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Text = "Parameter-12"
        Me.Label13.Name = "Label13"
        '
        'T12
        '
        Me.T12.BackColor = System.Drawing.Color.White
        Me.T12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T12.TabIndex = 1
        Me.T12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T12.Name = "T12"
        '
        'L12
        '
        Me.L12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L12.ForeColor = System.Drawing.Color.Navy
        Me.L12.Name = "L12"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 3
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Label14, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.T14, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.L14, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label15, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.T15, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.L15, 2, 1)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(390, 103)
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(360, 50)
        Me.TableLayoutPanel5.TabIndex = 5
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Text = "Parameter-14"
        Me.Label14.Name = "Label14"
        '
        'T14
        '
        Me.T14.BackColor = System.Drawing.Color.White
        Me.T14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T14.TabIndex = 0
        Me.T14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T14.Name = "T14"
        '
        'L14
        '
        Me.L14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L14.ForeColor = System.Drawing.Color.Navy
        Me.L14.Name = "L14"
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Text = "Parameter-15"
        Me.Label15.Name = "Label15"
        '
        'T15
        '
        Me.T15.BackColor = System.Drawing.Color.White
        Me.T15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T15.TabIndex = 1
        Me.T15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T15.Name = "T15"
        '
        'L15
        '
        Me.L15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L15.ForeColor = System.Drawing.Color.Navy
        Me.L15.Name = "L15"
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.Color.Navy
        Me.Label23.Location = New System.Drawing.Point(390, 160)
        Me.Label23.Size = New System.Drawing.Size(360, 18)
        Me.Label23.Text = "AGA-7"
        Me.Label23.Name = "Label23"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 3
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.Label21, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.T19, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.L24, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label22, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.T20, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.L16, 2, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label17, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.T21, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.L17, 2, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.Label18, 0, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.T22, 1, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.Label19, 0, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.T23, 1, 4)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(390, 180)
        Me.TableLayoutPanel6.RowCount = 5
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(360, 122)
        Me.TableLayoutPanel6.TabIndex = 6
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        '
        'Label21
        '
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label21.Text = "Parameter-19"
        Me.Label21.Name = "Label21"
        '
        'T19
        '
        Me.T19.BackColor = System.Drawing.Color.White
        Me.T19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T19.TabIndex = 0
        Me.T19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T19.Name = "T19"
        '
        'L24
        '
        Me.L24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L24.ForeColor = System.Drawing.Color.Navy
        Me.L24.Name = "L24"
        '
        'Label22
        '
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label22.Text = "Parameter-20"
        Me.Label22.Name = "Label22"
        '
        'T20
        '
        Me.T20.BackColor = System.Drawing.Color.White
        Me.T20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T20.TabIndex = 1
        Me.T20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T20.Name = "T20"
        '
        'L16
        '
        Me.L16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L16.ForeColor = System.Drawing.Color.Navy
        Me.L16.Name = "L16"
        '
        'Label17
        '
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Text = "Parameter-21"
        Me.Label17.Name = "Label17"
        '
        'T21
        '
        Me.T21.BackColor = System.Drawing.Color.White
        Me.T21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T21.TabIndex = 2
        Me.T21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T21.Name = "T21"
        '
        'L17
        '
        Me.L17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L17.ForeColor = System.Drawing.Color.Navy
        Me.L17.Name = "L17"
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.Text = "Parameter-22"
        Me.Label18.Name = "Label18"
        '
        'T22
        '
        Me.T22.BackColor = System.Drawing.Color.White
        Me.T22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T22.TabIndex = 3
        Me.T22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T22.Name = "T22"
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.Text = "Parameter-23"
        Me.Label19.Name = "Label19"
        '
        'T23
        '
        Me.T23.BackColor = System.Drawing.Color.White
        Me.T23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T23.TabIndex = 4
        Me.T23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T23.Name = "T23"
        '
        'prgOvr
        '
        Me.prgOvr.Location = New System.Drawing.Point(10, 475)
        Me.prgOvr.Size = New System.Drawing.Size(360, 16)
        Me.prgOvr.TabIndex = 10
        Me.prgOvr.Visible = False
        Me.prgOvr.Name = "prgOvr"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'frmusBSAPMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 640)
        Me.Controls.Add(Me.pWait)
        Me.Controls.Add(Me.PnlLoad)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmusBSAPMain"
        Me.Text = "BSAP US Session"
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlLoad.ResumeLayout(False)
        Me.pWait.ResumeLayout(False)
        Me.pWait.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
