<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmROCArchiveType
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
        Me.chkLst1 = New System.Windows.Forms.CheckedListBox
        Me.btnCancel = New CommonControls.Button
        Me.btnOk = New CommonControls.Button
        Me.chkSave = New CommonControls.Checkbox
        Me.GroupBox2 = New CommonControls.GroupBox
        Me.RExtended = New CommonControls.RadioButton(Me.components)
        Me.RMinMax = New CommonControls.RadioButton(Me.components)
        Me.RDaily = New CommonControls.RadioButton(Me.components)
        Me.RHourly = New CommonControls.RadioButton(Me.components)
        Me.RMinute = New CommonControls.RadioButton(Me.components)
        Me.GroupBox1 = New CommonControls.GroupBox
        Me.btnDeselect = New CommonControls.Button
        Me.btnSelect = New CommonControls.Button
        Me.chkLst = New System.Windows.Forms.CheckedListBox
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnOk)
        Me.Panel1.Controls.Add(Me.chkSave)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.chkLst)
        Me.Panel1.Controls.Add(Me.chkLst1)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(492, 305)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 0
        '
        'chkLst1
        '
        Me.chkLst1.CheckOnClick = True
        Me.chkLst1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLst1.FormattingEnabled = True
        Me.chkLst1.Location = New System.Drawing.Point(4, 3)
        Me.chkLst1.Name = "chkLst1"
        Me.chkLst1.Size = New System.Drawing.Size(325, 292)
        Me.chkLst1.TabIndex = 6
        Me.chkLst1.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Location = New System.Drawing.Point(413, 269)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(66, 26)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.ForeColor = System.Drawing.Color.Black
        Me.btnOk.Location = New System.Drawing.Point(334, 270)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(66, 26)
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'chkSave
        '
        Me.chkSave.AutoSize = True
        Me.chkSave.BackColor = System.Drawing.Color.Transparent
        Me.chkSave.Checked = True
        Me.chkSave.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSave.ForeColor = System.Drawing.Color.Black
        Me.chkSave.Location = New System.Drawing.Point(335, 4)
        Me.chkSave.Name = "chkSave"
        Me.chkSave.Size = New System.Drawing.Size(86, 17)
        Me.chkSave.StatBar = Nothing
        Me.chkSave.StatText = Nothing
        Me.chkSave.TabIndex = 7
        Me.chkSave.Text = "Save To DB"
        Me.chkSave.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.RExtended)
        Me.GroupBox2.Controls.Add(Me.RMinMax)
        Me.GroupBox2.Controls.Add(Me.RDaily)
        Me.GroupBox2.Controls.Add(Me.RHourly)
        Me.GroupBox2.Controls.Add(Me.RMinute)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(335, 129)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(144, 135)
        Me.GroupBox2.StatBar = Nothing
        Me.GroupBox2.StatText = Nothing
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "History Type"
        '
        'RExtended
        '
        Me.RExtended.AutoSize = True
        Me.RExtended.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RExtended.ForeColor = System.Drawing.Color.Black
        Me.RExtended.Location = New System.Drawing.Point(6, 112)
        Me.RExtended.Name = "RExtended"
        Me.RExtended.Size = New System.Drawing.Size(78, 17)
        Me.RExtended.StatBar = Nothing
        Me.RExtended.StatText = Nothing
        Me.RExtended.TabIndex = 4
        Me.RExtended.Text = "Extended"
        Me.RExtended.UseVisualStyleBackColor = True
        '
        'RMinMax
        '
        Me.RMinMax.AutoSize = True
        Me.RMinMax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RMinMax.ForeColor = System.Drawing.Color.Black
        Me.RMinMax.Location = New System.Drawing.Point(6, 89)
        Me.RMinMax.Name = "RMinMax"
        Me.RMinMax.Size = New System.Drawing.Size(75, 17)
        Me.RMinMax.StatBar = Nothing
        Me.RMinMax.StatText = Nothing
        Me.RMinMax.TabIndex = 3
        Me.RMinMax.Text = "Min/Max"
        Me.RMinMax.UseVisualStyleBackColor = True
        '
        'RDaily
        '
        Me.RDaily.AutoSize = True
        Me.RDaily.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RDaily.ForeColor = System.Drawing.Color.Black
        Me.RDaily.Location = New System.Drawing.Point(6, 66)
        Me.RDaily.Name = "RDaily"
        Me.RDaily.Size = New System.Drawing.Size(47, 17)
        Me.RDaily.StatBar = Nothing
        Me.RDaily.StatText = Nothing
        Me.RDaily.TabIndex = 2
        Me.RDaily.Text = "Day"
        Me.RDaily.UseVisualStyleBackColor = True
        '
        'RHourly
        '
        Me.RHourly.AutoSize = True
        Me.RHourly.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RHourly.ForeColor = System.Drawing.Color.Black
        Me.RHourly.Location = New System.Drawing.Point(6, 43)
        Me.RHourly.Name = "RHourly"
        Me.RHourly.Size = New System.Drawing.Size(52, 17)
        Me.RHourly.StatBar = Nothing
        Me.RHourly.StatText = Nothing
        Me.RHourly.TabIndex = 1
        Me.RHourly.Text = "Hour"
        Me.RHourly.UseVisualStyleBackColor = True
        '
        'RMinute
        '
        Me.RMinute.AutoSize = True
        Me.RMinute.Checked = True
        Me.RMinute.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RMinute.ForeColor = System.Drawing.Color.Black
        Me.RMinute.Location = New System.Drawing.Point(6, 20)
        Me.RMinute.Name = "RMinute"
        Me.RMinute.Size = New System.Drawing.Size(64, 17)
        Me.RMinute.StatBar = Nothing
        Me.RMinute.StatText = Nothing
        Me.RMinute.TabIndex = 0
        Me.RMinute.TabStop = True
        Me.RMinute.Text = "Minute"
        Me.RMinute.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btnDeselect)
        Me.GroupBox1.Controls.Add(Me.btnSelect)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(335, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(144, 99)
        Me.GroupBox1.StatBar = Nothing
        Me.GroupBox1.StatText = Nothing
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "History Points"
        '
        'btnDeselect
        '
        Me.btnDeselect.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnDeselect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeselect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeselect.ForeColor = System.Drawing.Color.Black
        Me.btnDeselect.Location = New System.Drawing.Point(25, 54)
        Me.btnDeselect.Name = "btnDeselect"
        Me.btnDeselect.Size = New System.Drawing.Size(88, 28)
        Me.btnDeselect.TabIndex = 1
        Me.btnDeselect.Text = "&Deselect All"
        Me.btnDeselect.UseVisualStyleBackColor = True
        '
        'btnSelect
        '
        Me.btnSelect.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnSelect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelect.ForeColor = System.Drawing.Color.Black
        Me.btnSelect.Location = New System.Drawing.Point(25, 20)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(88, 28)
        Me.btnSelect.TabIndex = 0
        Me.btnSelect.Text = "&Select All"
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'chkLst
        '
        Me.chkLst.CheckOnClick = True
        Me.chkLst.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLst.FormattingEnabled = True
        Me.chkLst.Location = New System.Drawing.Point(4, 3)
        Me.chkLst.Name = "chkLst"
        Me.chkLst.Size = New System.Drawing.Size(325, 292)
        Me.chkLst.TabIndex = 1
        '
        'frmROCArchiveType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(499, 313)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(250, 250)
        Me.Name = "frmROCArchiveType"
        Me.ShowInTaskbar = False
        Me.Text = "Select History to View"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents GroupBox2 As CommonControls.GroupBox
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents chkLst As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnCancel As CommonControls.Button
    Friend WithEvents btnOk As CommonControls.Button
    Friend WithEvents RExtended As CommonControls.RadioButton
    Friend WithEvents RMinMax As CommonControls.RadioButton
    Friend WithEvents RDaily As CommonControls.RadioButton
    Friend WithEvents RHourly As CommonControls.RadioButton
    Friend WithEvents RMinute As CommonControls.RadioButton
    Friend WithEvents btnDeselect As CommonControls.Button
    Friend WithEvents btnSelect As CommonControls.Button
    Friend WithEvents chkLst1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkSave As CommonControls.Checkbox
End Class
