Imports CommonControls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClock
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
        Me.Panel1 = New CommonControls.Panel
        Me.Prg1 = New System.Windows.Forms.ProgressBar
        Me.GroupBox3 = New CommonControls.GroupBox
        Me.lblTime = New CommonControls.Label
        Me.lblDate = New CommonControls.Label
        Me.GroupBox1 = New CommonControls.GroupBox
        Me.Time1 = New CommonControls.TimePicker
        Me.GroupBox2 = New CommonControls.GroupBox
        Me.R10_0 = New CommonControls.RadioButton(Me.components)
        Me.R10_1 = New CommonControls.RadioButton(Me.components)
        Me.MC1 = New System.Windows.Forms.MonthCalendar
        Me.btnApply = New CommonControls.Button
        Me.btnClose = New CommonControls.Button
        Me.GroupBox7 = New CommonControls.GroupBox
        Me.btnUpdate = New CommonControls.Button
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Prg1)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox1)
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
        Me.Prg1.TabIndex = 19
        Me.Prg1.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.lblTime)
        Me.GroupBox3.Controls.Add(Me.lblDate)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(350, 46)
        Me.GroupBox3.StatBar = Nothing
        Me.GroupBox3.StatText = Nothing
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Device Date && Time"
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.Black
        Me.lblTime.Location = New System.Drawing.Point(217, 21)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(127, 16)
        Me.lblTime.StatBar = Nothing
        Me.lblTime.StatText = Nothing
        Me.lblTime.TabIndex = 1
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.Black
        Me.lblDate.Location = New System.Drawing.Point(14, 21)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(166, 16)
        Me.lblDate.StatBar = Nothing
        Me.lblDate.StatText = Nothing
        Me.lblDate.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Time1)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.MC1)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(4, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(353, 186)
        Me.GroupBox1.StatBar = Nothing
        Me.GroupBox1.StatText = Nothing
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Set Device Date && Time"
        '
        'Time1
        '
        Me.Time1.CalendarFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Time1.CalendarForeColor = System.Drawing.Color.Black
        Me.Time1.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Time1.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.Time1.CalendarTrailingForeColor = System.Drawing.Color.White
        Me.Time1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Time1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.Time1.Location = New System.Drawing.Point(195, 133)
        Me.Time1.Name = "Time1"
        Me.Time1.ShowUpDown = True
        Me.Time1.Size = New System.Drawing.Size(109, 21)
        Me.Time1.StatBar = Nothing
        Me.Time1.StatText = Nothing
        Me.Time1.TabIndex = 3
        Me.Time1.Value = New Date(2004, 3, 12, 13, 59, 0, 65)
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.R10_0)
        Me.GroupBox2.Controls.Add(Me.R10_1)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(195, 26)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(126, 71)
        Me.GroupBox2.StatBar = Nothing
        Me.GroupBox2.StatText = Nothing
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Day Light Saving Time"
        Me.GroupBox2.Visible = False
        '
        'R10_0
        '
        Me.R10_0.AutoSize = True
        Me.R10_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.R10_0.ForeColor = System.Drawing.Color.Black
        Me.R10_0.Location = New System.Drawing.Point(9, 49)
        Me.R10_0.Name = "R10_0"
        Me.R10_0.Size = New System.Drawing.Size(65, 17)
        Me.R10_0.StatBar = Nothing
        Me.R10_0.StatText = Nothing
        Me.R10_0.TabIndex = 1
        Me.R10_0.TabStop = True
        Me.R10_0.Text = "Disabled"
        Me.R10_0.UseVisualStyleBackColor = True
        '
        'R10_1
        '
        Me.R10_1.AutoSize = True
        Me.R10_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.R10_1.ForeColor = System.Drawing.Color.Black
        Me.R10_1.Location = New System.Drawing.Point(9, 26)
        Me.R10_1.Name = "R10_1"
        Me.R10_1.Size = New System.Drawing.Size(63, 17)
        Me.R10_1.StatBar = Nothing
        Me.R10_1.StatText = Nothing
        Me.R10_1.TabIndex = 0
        Me.R10_1.TabStop = True
        Me.R10_1.Text = "Enabled"
        Me.R10_1.UseVisualStyleBackColor = True
        '
        'MC1
        '
        Me.MC1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.MC1.Location = New System.Drawing.Point(12, 26)
        Me.MC1.Name = "MC1"
        Me.MC1.TabIndex = 0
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
        Me.btnApply.TabIndex = 5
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
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        Me.btnClose.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.btnClose)
        Me.GroupBox7.Controls.Add(Me.btnApply)
        Me.GroupBox7.Controls.Add(Me.btnUpdate)
        Me.GroupBox7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox7.Location = New System.Drawing.Point(0, 563)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(668, 55)
        Me.GroupBox7.StatBar = Nothing
        Me.GroupBox7.StatText = Nothing
        Me.GroupBox7.TabIndex = 13
        Me.GroupBox7.TabStop = False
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
        'frmClock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(673, 624)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmClock"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Clock"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents MC1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents GroupBox2 As CommonControls.GroupBox
    Friend WithEvents R10_0 As CommonControls.RadioButton
    Friend WithEvents R10_1 As CommonControls.RadioButton
    Friend WithEvents GroupBox3 As CommonControls.GroupBox
    Friend WithEvents lblTime As CommonControls.Label
    Friend WithEvents lblDate As CommonControls.Label
    Friend WithEvents Time1 As CommonControls.TimePicker
    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents GroupBox7 As CommonControls.GroupBox
    Friend WithEvents btnUpdate As CommonControls.Button
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
End Class
