<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFetchList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFetchList))
        Me.Panel1 = New CommonControls.Panel
        Me.pbUpdate = New System.Windows.Forms.ProgressBar
        Me.lsvGrid = New AxMSFlexGridLib.AxMSFlexGrid
        Me.txtlist = New CommonControls.Textbox
        Me.Label1 = New CommonControls.Label
        Me.GroupBox1 = New CommonControls.GroupBox
        Me.btnExcel = New CommonControls.Button
        Me.btnStop = New CommonControls.Button
        Me.btnCollect = New CommonControls.Button
        Me.btnClose = New CommonControls.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Panel8 = New CommonControls.Panel
        Me.btnCancel = New CommonControls.Button
        Me.btnOk = New CommonControls.Button
        Me.lblParameter = New CommonControls.Label
        Me.cmbValue = New CommonControls.ComboBox
        Me.txtValue = New CommonControls.Textbox
        Me.lblwrite = New CommonControls.Label
        Me.Panel1.SuspendLayout()
        CType(Me.lsvGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblwrite)
        Me.Panel1.Controls.Add(Me.pbUpdate)
        Me.Panel1.Controls.Add(Me.lsvGrid)
        Me.Panel1.Controls.Add(Me.txtlist)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(668, 557)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 14
        '
        'pbUpdate
        '
        Me.pbUpdate.Location = New System.Drawing.Point(160, 530)
        Me.pbUpdate.Name = "pbUpdate"
        Me.pbUpdate.Size = New System.Drawing.Size(327, 22)
        Me.pbUpdate.TabIndex = 4
        Me.pbUpdate.Visible = False
        '
        'lsvGrid
        '
        Me.lsvGrid.Location = New System.Drawing.Point(3, 46)
        Me.lsvGrid.Name = "lsvGrid"
        Me.lsvGrid.OcxState = CType(resources.GetObject("lsvGrid.OcxState"), System.Windows.Forms.AxHost.State)
        Me.lsvGrid.Size = New System.Drawing.Size(609, 447)
        Me.lsvGrid.TabIndex = 3
        '
        'txtlist
        '
        Me.txtlist.Alpha = False
        Me.txtlist.BackColor = System.Drawing.Color.White
        Me.txtlist.BillingUse = True
        Me.txtlist.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtlist.CheckField = Nothing
        Me.txtlist.CheckField1 = Nothing
        Me.txtlist.DisableSpecialCharacter = False
        Me.txtlist.ErrorMessage = Nothing
        Me.txtlist.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlist.Location = New System.Drawing.Point(86, 6)
        Me.txtlist.Name = "txtlist"
        Me.txtlist.ProperValue = True
        Me.txtlist.Required = False
        Me.txtlist.Size = New System.Drawing.Size(43, 21)
        Me.txtlist.StatBar = Nothing
        Me.txtlist.StatText = Nothing
        Me.txtlist.TabIndex = 0
        Me.txtlist.ValidationExpression = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "List Number:"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btnExcel)
        Me.GroupBox1.Controls.Add(Me.btnStop)
        Me.GroupBox1.Controls.Add(Me.btnCollect)
        Me.GroupBox1.Controls.Add(Me.btnClose)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(0, 563)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(668, 55)
        Me.GroupBox1.StatBar = Nothing
        Me.GroupBox1.StatText = Nothing
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        '
        'btnExcel
        '
        Me.btnExcel.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnExcel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExcel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcel.ForeColor = System.Drawing.Color.Black
        Me.btnExcel.Location = New System.Drawing.Point(190, 20)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(95, 27)
        Me.btnExcel.TabIndex = 14
        Me.btnExcel.Text = "Save &To Excel"
        Me.btnExcel.UseVisualStyleBackColor = True
        '
        'btnStop
        '
        Me.btnStop.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStop.Enabled = False
        Me.btnStop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.ForeColor = System.Drawing.Color.Black
        Me.btnStop.Location = New System.Drawing.Point(97, 20)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(87, 27)
        Me.btnStop.TabIndex = 13
        Me.btnStop.Text = "&Stop"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'btnCollect
        '
        Me.btnCollect.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnCollect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCollect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCollect.ForeColor = System.Drawing.Color.Black
        Me.btnCollect.Location = New System.Drawing.Point(4, 20)
        Me.btnCollect.Name = "btnCollect"
        Me.btnCollect.Size = New System.Drawing.Size(87, 27)
        Me.btnCollect.TabIndex = 12
        Me.btnCollect.Text = "&Collect"
        Me.btnCollect.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(291, 20)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(87, 27)
        Me.btnClose.TabIndex = 11
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        Me.btnClose.Visible = False
        '
        'Panel8
        '
        Me.Panel8.AutoScroll = True
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.btnCancel)
        Me.Panel8.Controls.Add(Me.btnOk)
        Me.Panel8.Controls.Add(Me.lblParameter)
        Me.Panel8.Controls.Add(Me.cmbValue)
        Me.Panel8.Controls.Add(Me.txtValue)
        Me.Panel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel8.ForeColor = System.Drawing.Color.Navy
        Me.Panel8.Location = New System.Drawing.Point(248, 210)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(169, 133)
        Me.Panel8.StatBar = Nothing
        Me.Panel8.StatText = Nothing
        Me.Panel8.TabIndex = 53
        Me.Panel8.Visible = False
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
        Me.lblParameter.Location = New System.Drawing.Point(10, 11)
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
        Me.txtValue.Location = New System.Drawing.Point(13, 37)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.ProperValue = True
        Me.txtValue.Required = False
        Me.txtValue.Size = New System.Drawing.Size(134, 21)
        Me.txtValue.StatBar = Nothing
        Me.txtValue.StatText = Nothing
        Me.txtValue.TabIndex = 1
        Me.txtValue.ValidationExpression = ""
        Me.txtValue.Visible = False
        '
        'lblwrite
        '
        Me.lblwrite.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblwrite.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblwrite.ForeColor = System.Drawing.Color.Red
        Me.lblwrite.Location = New System.Drawing.Point(160, 506)
        Me.lblwrite.Name = "lblwrite"
        Me.lblwrite.Size = New System.Drawing.Size(327, 21)
        Me.lblwrite.StatBar = Nothing
        Me.lblwrite.StatText = Nothing
        Me.lblwrite.TabIndex = 5
        Me.lblwrite.Text = "Request in progress"
        Me.lblwrite.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblwrite.Visible = False
        '
        'frmFetchList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(674, 624)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(242, 83)
        Me.Name = "frmFetchList"
        Me.Text = "Fetch List"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.lsvGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents txtlist As CommonControls.Textbox
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents btnExcel As CommonControls.Button
    Friend WithEvents btnStop As CommonControls.Button
    Friend WithEvents btnCollect As CommonControls.Button
    Friend WithEvents lsvGrid As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents pbUpdate As System.Windows.Forms.ProgressBar
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Panel8 As CommonControls.Panel
    Friend WithEvents btnCancel As CommonControls.Button
    Friend WithEvents btnOk As CommonControls.Button
    Friend WithEvents lblParameter As CommonControls.Label
    Friend WithEvents cmbValue As CommonControls.ComboBox
    Friend WithEvents txtValue As CommonControls.Textbox
    Friend WithEvents lblwrite As CommonControls.Label
End Class
