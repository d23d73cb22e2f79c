<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCommonSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCommonSettings))
        Me.chkLog = New CommonControls.Checkbox()
        Me.Panel1 = New CommonControls.Panel()
        Me.cmbPrecision = New CommonControls.ComboBox()
        Me.Label1 = New CommonControls.Label()
        Me.btnOk = New CommonControls.Button()
        Me.chkSpecLst = New CommonControls.Checkbox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkLog
        '
        Me.chkLog.AutoSize = True
        Me.chkLog.BackColor = System.Drawing.Color.Transparent
        Me.chkLog.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkLog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkLog.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLog.ForeColor = System.Drawing.Color.Black
        Me.chkLog.Location = New System.Drawing.Point(8, 39)
        Me.chkLog.Name = "chkLog"
        Me.chkLog.Size = New System.Drawing.Size(145, 17)
        Me.chkLog.StatBar = Nothing
        Me.chkLog.StatText = Nothing
        Me.chkLog.TabIndex = 0
        Me.chkLog.Text = "Log Create             "
        Me.chkLog.UseVisualStyleBackColor = True
        Me.chkLog.Visible = False
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cmbPrecision)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(2, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(158, 31)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 1
        '
        'cmbPrecision
        '
        Me.cmbPrecision.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrecision.ErrorMessage = Nothing
        Me.cmbPrecision.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPrecision.FormattingEnabled = True
        Me.cmbPrecision.ItemHeight = 13
        Me.cmbPrecision.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.cmbPrecision.Location = New System.Drawing.Point(111, 3)
        Me.cmbPrecision.Name = "cmbPrecision"
        Me.cmbPrecision.Required = False
        Me.cmbPrecision.Size = New System.Drawing.Size(37, 21)
        Me.cmbPrecision.StatBar = Nothing
        Me.cmbPrecision.StatText = Nothing
        Me.cmbPrecision.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Precision"
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.ForeColor = System.Drawing.Color.Black
        Me.btnOk.Location = New System.Drawing.Point(48, 39)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(56, 21)
        Me.btnOk.TabIndex = 2
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'chkSpecLst
        '
        Me.chkSpecLst.AutoSize = True
        Me.chkSpecLst.BackColor = System.Drawing.Color.Transparent
        Me.chkSpecLst.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSpecLst.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkSpecLst.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSpecLst.ForeColor = System.Drawing.Color.Black
        Me.chkSpecLst.Location = New System.Drawing.Point(8, 48)
        Me.chkSpecLst.Name = "chkSpecLst"
        Me.chkSpecLst.Size = New System.Drawing.Size(149, 17)
        Me.chkSpecLst.StatBar = Nothing
        Me.chkSpecLst.StatText = Nothing
        Me.chkSpecLst.TabIndex = 3
        Me.chkSpecLst.Text = "Special List             "
        Me.chkSpecLst.UseVisualStyleBackColor = True
        Me.chkSpecLst.Visible = False
        '
        'frmCommonSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(165, 64)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.chkLog)
        Me.Controls.Add(Me.chkSpecLst)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCommonSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Common Settings"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkLog As CommonControls.Checkbox
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents cmbPrecision As CommonControls.ComboBox
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents btnOk As CommonControls.Button
    Friend WithEvents chkSpecLst As CommonControls.Checkbox
End Class
