<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewHistory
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmViewHistory))
        Me.Panel1 = New CommonControls.Panel
        Me.Panel2 = New CommonControls.Panel
        Me.GroupBox2 = New CommonControls.GroupBox
        Me.cmbStream = New CommonControls.ComboBox
        Me.GroupBox4 = New CommonControls.GroupBox
        Me.dtpeTime = New System.Windows.Forms.DateTimePicker
        Me.dtpEDate = New System.Windows.Forms.DateTimePicker
        Me.GroupBox5 = New CommonControls.GroupBox
        Me.dtpSTime = New System.Windows.Forms.DateTimePicker
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.GroupBox3 = New CommonControls.GroupBox
        Me.btnSaveToExcel = New CommonControls.Button
        Me.btnSave = New CommonControls.Button
        Me.btnGraph = New CommonControls.Button
        Me.btnCollect = New CommonControls.Button
        Me.btnClose = New CommonControls.Button
        Me.GroupBox1 = New CommonControls.GroupBox
        Me.RHourly = New CommonControls.RadioButton(Me.components)
        Me.RDaily = New CommonControls.RadioButton(Me.components)
        Me.Panel3 = New CommonControls.Panel
        Me.Grid = New AxMSFlexGridLib.AxMSFlexGrid
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(2, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1024, 624)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.ForeColor = System.Drawing.Color.Navy
        Me.Panel2.Location = New System.Drawing.Point(2, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1017, 100)
        Me.Panel2.StatBar = Nothing
        Me.Panel2.StatText = Nothing
        Me.Panel2.TabIndex = 5
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.cmbStream)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(329, 41)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(87, 44)
        Me.GroupBox2.StatBar = Nothing
        Me.GroupBox2.StatText = Nothing
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Strem Num"
        '
        'cmbStream
        '
        Me.cmbStream.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStream.ErrorMessage = Nothing
        Me.cmbStream.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStream.FormattingEnabled = True
        Me.cmbStream.ItemHeight = 13
        Me.cmbStream.Location = New System.Drawing.Point(6, 16)
        Me.cmbStream.Name = "cmbStream"
        Me.cmbStream.Required = False
        Me.cmbStream.Size = New System.Drawing.Size(71, 21)
        Me.cmbStream.StatBar = Nothing
        Me.cmbStream.StatText = Nothing
        Me.cmbStream.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.dtpeTime)
        Me.GroupBox4.Controls.Add(Me.dtpEDate)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox4.Location = New System.Drawing.Point(212, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(111, 82)
        Me.GroupBox4.StatBar = Nothing
        Me.GroupBox4.StatText = Nothing
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "End Date"
        '
        'dtpeTime
        '
        Me.dtpeTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpeTime.Location = New System.Drawing.Point(6, 51)
        Me.dtpeTime.Name = "dtpeTime"
        Me.dtpeTime.Size = New System.Drawing.Size(95, 21)
        Me.dtpeTime.TabIndex = 2
        '
        'dtpEDate
        '
        Me.dtpEDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEDate.Location = New System.Drawing.Point(6, 19)
        Me.dtpEDate.Name = "dtpEDate"
        Me.dtpEDate.Size = New System.Drawing.Size(95, 21)
        Me.dtpEDate.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.dtpSTime)
        Me.GroupBox5.Controls.Add(Me.dtpDate)
        Me.GroupBox5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox5.Location = New System.Drawing.Point(95, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(111, 82)
        Me.GroupBox5.StatBar = Nothing
        Me.GroupBox5.StatText = Nothing
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Start Date"
        '
        'dtpSTime
        '
        Me.dtpSTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpSTime.Location = New System.Drawing.Point(6, 51)
        Me.dtpSTime.Name = "dtpSTime"
        Me.dtpSTime.Size = New System.Drawing.Size(95, 21)
        Me.dtpSTime.TabIndex = 1
        '
        'dtpDate
        '
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDate.Location = New System.Drawing.Point(6, 19)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(95, 21)
        Me.dtpDate.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.btnSaveToExcel)
        Me.GroupBox3.Controls.Add(Me.btnSave)
        Me.GroupBox3.Controls.Add(Me.btnGraph)
        Me.GroupBox3.Controls.Add(Me.btnCollect)
        Me.GroupBox3.Controls.Add(Me.btnClose)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(701, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(305, 82)
        Me.GroupBox3.StatBar = Nothing
        Me.GroupBox3.StatText = Nothing
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'btnSaveToExcel
        '
        Me.btnSaveToExcel.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnSaveToExcel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveToExcel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveToExcel.ForeColor = System.Drawing.Color.Black
        Me.btnSaveToExcel.Location = New System.Drawing.Point(105, 46)
        Me.btnSaveToExcel.Name = "btnSaveToExcel"
        Me.btnSaveToExcel.Size = New System.Drawing.Size(93, 31)
        Me.btnSaveToExcel.TabIndex = 5
        Me.btnSaveToExcel.Text = "&Save"
        Me.btnSaveToExcel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Enabled = False
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Location = New System.Drawing.Point(6, 46)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(93, 31)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "&Stop"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnGraph
        '
        Me.btnGraph.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnGraph.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGraph.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGraph.ForeColor = System.Drawing.Color.Black
        Me.btnGraph.Location = New System.Drawing.Point(105, 13)
        Me.btnGraph.Name = "btnGraph"
        Me.btnGraph.Size = New System.Drawing.Size(93, 31)
        Me.btnGraph.TabIndex = 3
        Me.btnGraph.Text = "&Graph"
        Me.btnGraph.UseVisualStyleBackColor = True
        '
        'btnCollect
        '
        Me.btnCollect.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnCollect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCollect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCollect.ForeColor = System.Drawing.Color.Black
        Me.btnCollect.Location = New System.Drawing.Point(6, 13)
        Me.btnCollect.Name = "btnCollect"
        Me.btnCollect.Size = New System.Drawing.Size(93, 31)
        Me.btnCollect.TabIndex = 2
        Me.btnCollect.Text = "&View Hisory"
        Me.btnCollect.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(204, 13)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(93, 31)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.RHourly)
        Me.GroupBox1.Controls.Add(Me.RDaily)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(4, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(85, 82)
        Me.GroupBox1.StatBar = Nothing
        Me.GroupBox1.StatText = Nothing
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Type"
        '
        'RHourly
        '
        Me.RHourly.AutoSize = True
        Me.RHourly.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RHourly.ForeColor = System.Drawing.Color.Black
        Me.RHourly.Location = New System.Drawing.Point(6, 51)
        Me.RHourly.Name = "RHourly"
        Me.RHourly.Size = New System.Drawing.Size(62, 17)
        Me.RHourly.StatBar = Nothing
        Me.RHourly.StatText = Nothing
        Me.RHourly.TabIndex = 1
        Me.RHourly.Text = "Hourly"
        Me.RHourly.UseVisualStyleBackColor = True
        '
        'RDaily
        '
        Me.RDaily.AutoSize = True
        Me.RDaily.Checked = True
        Me.RDaily.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RDaily.ForeColor = System.Drawing.Color.Black
        Me.RDaily.Location = New System.Drawing.Point(6, 20)
        Me.RDaily.Name = "RDaily"
        Me.RDaily.Size = New System.Drawing.Size(53, 17)
        Me.RDaily.StatBar = Nothing
        Me.RDaily.StatText = Nothing
        Me.RDaily.TabIndex = 0
        Me.RDaily.TabStop = True
        Me.RDaily.Text = "Daily"
        Me.RDaily.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Grid)
        Me.Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.ForeColor = System.Drawing.Color.Navy
        Me.Panel3.Location = New System.Drawing.Point(3, 109)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1016, 511)
        Me.Panel3.StatBar = Nothing
        Me.Panel3.StatText = Nothing
        Me.Panel3.TabIndex = 8
        '
        'Grid
        '
        Me.Grid.Location = New System.Drawing.Point(3, 1)
        Me.Grid.Name = "Grid"
        Me.Grid.OcxState = CType(resources.GetObject("Grid.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Grid.Size = New System.Drawing.Size(1008, 505)
        Me.Grid.TabIndex = 7
        '
        'frmViewHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 628)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmViewHistory"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "View History"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents Panel2 As CommonControls.Panel
    Friend WithEvents GroupBox4 As CommonControls.GroupBox
    Friend WithEvents dtpEDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox5 As CommonControls.GroupBox
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox3 As CommonControls.GroupBox
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents RHourly As CommonControls.RadioButton
    Friend WithEvents RDaily As CommonControls.RadioButton
    Friend WithEvents btnCollect As CommonControls.Button
    Friend WithEvents dtpeTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnSave As CommonControls.Button
    Friend WithEvents btnGraph As CommonControls.Button
    Friend WithEvents Panel3 As CommonControls.Panel
    Friend WithEvents Grid As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents btnSaveToExcel As CommonControls.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents GroupBox2 As CommonControls.GroupBox
    Friend WithEvents cmbStream As CommonControls.ComboBox
End Class
