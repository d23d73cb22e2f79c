Partial Class frmBSAPMain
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblDP = New CommonControls.Label
        Me.T3 = New System.Windows.Forms.TextBox
        Me.L3 = New CommonControls.Label
        Me.Label5 = New CommonControls.Label
        Me.T5 = New System.Windows.Forms.TextBox
        Me.L5 = New CommonControls.Label
        Me.Label6 = New CommonControls.Label
        Me.T7 = New System.Windows.Forms.TextBox
        Me.L7 = New CommonControls.Label
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Label7 = New CommonControls.Label
        Me.T1 = New System.Windows.Forms.TextBox
        Me.L1 = New CommonControls.Label
        Me.Label8 = New CommonControls.Label
        Me.T2 = New System.Windows.Forms.TextBox
        Me.L2 = New CommonControls.Label
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.Label9 = New CommonControls.Label
        Me.T9 = New System.Windows.Forms.TextBox
        Me.L9 = New CommonControls.Label
        Me.Label10 = New CommonControls.Label
        Me.T17 = New System.Windows.Forms.TextBox
        Me.L17 = New CommonControls.Label
        Me.Label11 = New CommonControls.Label
        Me.T19 = New System.Windows.Forms.TextBox
        Me.L19 = New CommonControls.Label
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.Label12 = New CommonControls.Label
        Me.T88 = New System.Windows.Forms.TextBox
        Me.L88 = New CommonControls.Label
        Me.Label13 = New CommonControls.Label
        Me.T89 = New System.Windows.Forms.TextBox
        Me.L89 = New CommonControls.Label
        Me.Label17 = New CommonControls.Label
        Me.T92 = New System.Windows.Forms.TextBox
        Me.L92 = New CommonControls.Label
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.Label14 = New CommonControls.Label
        Me.T93 = New System.Windows.Forms.TextBox
        Me.L93 = New CommonControls.Label
        Me.Label15 = New CommonControls.Label
        Me.T94 = New System.Windows.Forms.TextBox
        Me.L94 = New CommonControls.Label
        Me.Label18 = New CommonControls.Label
        Me.T95 = New System.Windows.Forms.TextBox
        Me.L95 = New CommonControls.Label
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.Label19 = New CommonControls.Label
        Me.T100 = New System.Windows.Forms.TextBox
        Me.L100 = New CommonControls.Label
        Me.Label21 = New CommonControls.Label
        Me.T101 = New System.Windows.Forms.TextBox
        Me.L101 = New CommonControls.Label
        Me.Label22 = New CommonControls.Label
        Me.T104 = New System.Windows.Forms.TextBox
        Me.L104 = New CommonControls.Label
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.Label24 = New CommonControls.Label
        Me.A3 = New System.Windows.Forms.TextBox
        Me.B3 = New CommonControls.Label
        Me.Label25 = New CommonControls.Label
        Me.A4 = New System.Windows.Forms.TextBox
        Me.B4 = New CommonControls.Label
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel
        Me.Label23 = New CommonControls.Label
        Me.T174 = New System.Windows.Forms.TextBox
        Me.L174 = New CommonControls.Label
        Me.Label26 = New CommonControls.Label
        Me.T175 = New System.Windows.Forms.TextBox
        Me.L175 = New CommonControls.Label
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel
        Me.Label20 = New CommonControls.Label
        Me.Time = New System.Windows.Forms.TextBox
        Me.prg = New System.Windows.Forms.ProgressBar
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
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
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
        Me.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel4)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel5)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel6)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel7)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel8)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel9)
        Me.Panel2.Controls.Add(Me.prg)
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
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblDP, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.T3, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.L3, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.T5, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.L5, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.T7, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.L7, 2, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(10, 190)
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(360, 74)
        Me.TableLayoutPanel1.TabIndex = 1
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'lblDP
        '
        Me.lblDP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDP.Text = "DP Live"
        Me.lblDP.Name = "lblDP"
        '
        'T3
        '
        Me.T3.BackColor = System.Drawing.Color.White
        Me.T3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3.TabIndex = 0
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
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Text = "Parameter-5"
        Me.Label5.Name = "Label5"
        '
        'T5
        '
        Me.T5.BackColor = System.Drawing.Color.White
        Me.T5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T5.TabIndex = 1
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
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Text = "Parameter-7"
        Me.Label6.Name = "Label6"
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
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.T1, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.L1, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.T2, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.L2, 2, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(10, 270)
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(360, 50)
        Me.TableLayoutPanel2.TabIndex = 2
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Text = "Parameter-1"
        Me.Label7.Name = "Label7"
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
        'L1
        '
        Me.L1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L1.ForeColor = System.Drawing.Color.Navy
        Me.L1.Name = "L1"
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Text = "Parameter-2"
        Me.Label8.Name = "Label8"
        '
        'T2
        '
        Me.T2.BackColor = System.Drawing.Color.White
        Me.T2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2.TabIndex = 1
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
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label9, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.T9, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.L9, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label10, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.T17, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.L17, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label11, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.T19, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.L19, 2, 2)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(10, 325)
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
        Me.Label9.Text = "Parameter-9"
        Me.Label9.Name = "Label9"
        '
        'T9
        '
        Me.T9.BackColor = System.Drawing.Color.White
        Me.T9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T9.TabIndex = 0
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
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Text = "Parameter-17"
        Me.Label10.Name = "Label10"
        '
        'T17
        '
        Me.T17.BackColor = System.Drawing.Color.White
        Me.T17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T17.TabIndex = 1
        Me.T17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T17.Name = "T17"
        '
        'L17
        '
        Me.L17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L17.ForeColor = System.Drawing.Color.Navy
        Me.L17.Name = "L17"
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Text = "Parameter-19"
        Me.Label11.Name = "Label11"
        '
        'T19
        '
        Me.T19.BackColor = System.Drawing.Color.White
        Me.T19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T19.TabIndex = 2
        Me.T19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T19.Name = "T19"
        '
        'L19
        '
        Me.L19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L19.ForeColor = System.Drawing.Color.Navy
        Me.L19.Name = "L19"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label12, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.T88, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.L88, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label13, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.T89, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.L89, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label17, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.T92, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.L92, 2, 2)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(390, 48)
        Me.TableLayoutPanel4.RowCount = 3
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(360, 74)
        Me.TableLayoutPanel4.TabIndex = 4
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Text = "Parameter-88"
        Me.Label12.Name = "Label12"
        '
        'T88
        '
        Me.T88.BackColor = System.Drawing.Color.White
        Me.T88.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T88.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T88.TabIndex = 0
        Me.T88.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T88.Name = "T88"
        '
        'L88
        '
        Me.L88.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L88.ForeColor = System.Drawing.Color.Navy
        Me.L88.Name = "L88"
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Text = "Parameter-89"
        Me.Label13.Name = "Label13"
        '
        'T89
        '
        Me.T89.BackColor = System.Drawing.Color.White
        Me.T89.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T89.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T89.TabIndex = 1
        Me.T89.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T89.Name = "T89"
        '
        'L89
        '
        Me.L89.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L89.ForeColor = System.Drawing.Color.Navy
        Me.L89.Name = "L89"
        '
        'Label17
        '
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Text = "Parameter-92"
        Me.Label17.Name = "Label17"
        '
        'T92
        '
        Me.T92.BackColor = System.Drawing.Color.White
        Me.T92.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T92.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T92.TabIndex = 2
        Me.T92.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T92.Name = "T92"
        '
        'L92
        '
        Me.L92.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L92.ForeColor = System.Drawing.Color.Navy
        Me.L92.Name = "L92"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 3
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Label14, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.T93, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.L93, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label15, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.T94, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.L94, 2, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label18, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.T95, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.L95, 2, 2)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(390, 128)
        Me.TableLayoutPanel5.RowCount = 3
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(360, 74)
        Me.TableLayoutPanel5.TabIndex = 5
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Text = "Parameter-93"
        Me.Label14.Name = "Label14"
        '
        'T93
        '
        Me.T93.BackColor = System.Drawing.Color.White
        Me.T93.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T93.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T93.TabIndex = 0
        Me.T93.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T93.Name = "T93"
        '
        'L93
        '
        Me.L93.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L93.ForeColor = System.Drawing.Color.Navy
        Me.L93.Name = "L93"
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Text = "Parameter-94"
        Me.Label15.Name = "Label15"
        '
        'T94
        '
        Me.T94.BackColor = System.Drawing.Color.White
        Me.T94.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T94.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T94.TabIndex = 1
        Me.T94.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T94.Name = "T94"
        '
        'L94
        '
        Me.L94.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L94.ForeColor = System.Drawing.Color.Navy
        Me.L94.Name = "L94"
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.Text = "Parameter-95"
        Me.Label18.Name = "Label18"
        '
        'T95
        '
        Me.T95.BackColor = System.Drawing.Color.White
        Me.T95.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T95.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T95.TabIndex = 2
        Me.T95.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T95.Name = "T95"
        '
        'L95
        '
        Me.L95.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L95.ForeColor = System.Drawing.Color.Navy
        Me.L95.Name = "L95"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 3
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.Label19, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.T100, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.L100, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label21, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.T101, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.L101, 2, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label22, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.T104, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.L104, 2, 2)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(390, 208)
        Me.TableLayoutPanel6.RowCount = 3
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(360, 74)
        Me.TableLayoutPanel6.TabIndex = 6
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.Text = "Parameter-100"
        Me.Label19.Name = "Label19"
        '
        'T100
        '
        Me.T100.BackColor = System.Drawing.Color.White
        Me.T100.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T100.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T100.TabIndex = 0
        Me.T100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T100.Name = "T100"
        '
        'L100
        '
        Me.L100.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L100.ForeColor = System.Drawing.Color.Navy
        Me.L100.Name = "L100"
        '
        'Label21
        '
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label21.Text = "Parameter-101"
        Me.Label21.Name = "Label21"
        '
        'T101
        '
        Me.T101.BackColor = System.Drawing.Color.White
        Me.T101.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T101.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T101.TabIndex = 1
        Me.T101.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T101.Name = "T101"
        '
        'L101
        '
        Me.L101.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L101.ForeColor = System.Drawing.Color.Navy
        Me.L101.Name = "L101"
        '
        'Label22
        '
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label22.Text = "Parameter-104"
        Me.Label22.Name = "Label22"
        '
        'T104
        '
        Me.T104.BackColor = System.Drawing.Color.White
        Me.T104.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T104.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T104.TabIndex = 2
        Me.T104.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T104.Name = "T104"
        '
        'L104
        '
        Me.L104.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L104.ForeColor = System.Drawing.Color.Navy
        Me.L104.Name = "L104"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 3
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.Label24, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.A3, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.B3, 2, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label25, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.A4, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.B4, 2, 1)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(390, 288)
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(360, 50)
        Me.TableLayoutPanel7.TabIndex = 7
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        '
        'Label24
        '
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label24.Text = "Parameter-3"
        Me.Label24.Name = "Label24"
        '
        'A3
        '
        Me.A3.BackColor = System.Drawing.Color.White
        Me.A3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A3.TabIndex = 0
        Me.A3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.A3.Name = "A3"
        '
        'B3
        '
        Me.B3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.B3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.B3.ForeColor = System.Drawing.Color.Navy
        Me.B3.Name = "B3"
        '
        'Label25
        '
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label25.Text = "Parameter-4"
        Me.Label25.Name = "Label25"
        '
        'A4
        '
        Me.A4.BackColor = System.Drawing.Color.White
        Me.A4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A4.TabIndex = 1
        Me.A4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.A4.Name = "A4"
        '
        'B4
        '
        Me.B4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.B4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.B4.ForeColor = System.Drawing.Color.Navy
        Me.B4.Name = "B4"
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 3
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.Label23, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.T174, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.L174, 2, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label26, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.T175, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.L175, 2, 1)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(390, 343)
        Me.TableLayoutPanel8.RowCount = 2
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(360, 50)
        Me.TableLayoutPanel8.TabIndex = 8
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label23.Text = "Parameter-174"
        Me.Label23.Name = "Label23"
        '
        'T174
        '
        Me.T174.BackColor = System.Drawing.Color.White
        Me.T174.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T174.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T174.TabIndex = 0
        Me.T174.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T174.Name = "T174"
        '
        'L174
        '
        Me.L174.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L174.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L174.ForeColor = System.Drawing.Color.Navy
        Me.L174.Name = "L174"
        '
        'Label26
        '
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label26.Text = "Parameter-175"
        Me.Label26.Name = "Label26"
        '
        'T175
        '
        Me.T175.BackColor = System.Drawing.Color.White
        Me.T175.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T175.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T175.TabIndex = 1
        Me.T175.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T175.Name = "T175"
        '
        'L175
        '
        Me.L175.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L175.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L175.ForeColor = System.Drawing.Color.Navy
        Me.L175.Name = "L175"
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 2
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.Label20, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Time, 1, 0)
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(10, 405)
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(360, 26)
        Me.TableLayoutPanel9.TabIndex = 9
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        '
        'Label20
        '
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label20.Text = "Date/Time"
        Me.Label20.Name = "Label20"
        '
        'Time
        '
        Me.Time.BackColor = System.Drawing.Color.White
        Me.Time.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Time.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Time.ReadOnly = True
        Me.Time.TabIndex = 0
        Me.Time.Name = "Time"
        '
        'prg
        '
        Me.prg.Location = New System.Drawing.Point(10, 440)
        Me.prg.Size = New System.Drawing.Size(360, 16)
        Me.prg.TabIndex = 10
        Me.prg.Visible = False
        Me.prg.Name = "prg"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'frmBSAPMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 640)
        Me.Controls.Add(Me.pWait)
        Me.Controls.Add(Me.PnlLoad)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmBSAPMain"
        Me.Text = "BSAP Session"
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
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

    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents trvNode As CommonControls.Treeview
    Friend WithEvents pWait As System.Windows.Forms.Panel
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents Panel2 As CommonControls.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblDP As CommonControls.Label
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents Label7 As CommonControls.Label
    Friend WithEvents L1 As CommonControls.Label
    Friend WithEvents L2 As CommonControls.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents T17 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As CommonControls.Label
    Friend WithEvents Label10 As CommonControls.Label
    Friend WithEvents L9 As CommonControls.Label
    Friend WithEvents L17 As CommonControls.Label
    Friend WithEvents T9 As System.Windows.Forms.TextBox
    Friend WithEvents L19 As CommonControls.Label
    Friend WithEvents T19 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As CommonControls.Label
    Friend WithEvents T2 As System.Windows.Forms.TextBox
    Friend WithEvents T1 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label12 As CommonControls.Label
    Friend WithEvents Label13 As CommonControls.Label
    Friend WithEvents Label17 As CommonControls.Label
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label14 As CommonControls.Label
    Friend WithEvents Label15 As CommonControls.Label
    Friend WithEvents T88 As System.Windows.Forms.TextBox
    Friend WithEvents T3 As System.Windows.Forms.TextBox
    Friend WithEvents T5 As System.Windows.Forms.TextBox
    Friend WithEvents T7 As System.Windows.Forms.TextBox
    Friend WithEvents L7 As CommonControls.Label
    Friend WithEvents L5 As CommonControls.Label
    Friend WithEvents L3 As CommonControls.Label
    Friend WithEvents T89 As System.Windows.Forms.TextBox
    Friend WithEvents L88 As CommonControls.Label
    Friend WithEvents L89 As CommonControls.Label
    Friend WithEvents T93 As System.Windows.Forms.TextBox
    Friend WithEvents L93 As CommonControls.Label
    Friend WithEvents L94 As CommonControls.Label
    Friend WithEvents L95 As CommonControls.Label
    Friend WithEvents T94 As System.Windows.Forms.TextBox
    Friend WithEvents T95 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As CommonControls.Label
    Friend WithEvents T92 As System.Windows.Forms.TextBox
    Friend WithEvents L92 As CommonControls.Label
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label19 As CommonControls.Label
    Friend WithEvents T104 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As CommonControls.Label
    Friend WithEvents Label22 As CommonControls.Label
    Friend WithEvents T100 As System.Windows.Forms.TextBox
    Friend WithEvents T101 As System.Windows.Forms.TextBox
    Friend WithEvents L100 As CommonControls.Label
    Friend WithEvents L101 As CommonControls.Label
    Friend WithEvents L104 As CommonControls.Label
End Class
