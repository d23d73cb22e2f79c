<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBBSysVar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBBSysVar))
        Me.Panel1 = New CommonControls.Panel
        Me.lsvSysVar = New CommonControls.ListViewGrid(Me.components)
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.Panel2 = New CommonControls.Panel
        Me.btnCancel = New CommonControls.Button
        Me.btnOk = New CommonControls.Button
        Me.lblParameter = New CommonControls.Label
        Me.cmbValue = New CommonControls.ComboBox
        Me.txtValue = New CommonControls.Textbox
        Me.btnClose = New CommonControls.Button
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lsvSysVar)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(439, 299)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 1
        '
        'lsvSysVar
        '
        Me.lsvSysVar.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lsvSysVar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lsvSysVar.ColumnNames = Nothing
        Me.lsvSysVar.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader2, Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader6})
        Me.lsvSysVar.ColumnTitles = Nothing
        Me.lsvSysVar.ColumnWidths = Nothing
        Me.lsvSysVar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsvSysVar.ForeColor = System.Drawing.Color.Black
        Me.lsvSysVar.FullRowSelect = True
        Me.lsvSysVar.GridLines = True
        Me.lsvSysVar.HideSelection = False
        Me.lsvSysVar.Location = New System.Drawing.Point(3, 3)
        Me.lsvSysVar.MultiSelect = False
        Me.lsvSysVar.Name = "lsvSysVar"
        Me.lsvSysVar.Size = New System.Drawing.Size(426, 290)
        Me.lsvSysVar.TabIndex = 1
        Me.lsvSysVar.UseCompatibleStateImageBehavior = False
        Me.lsvSysVar.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Address"
        Me.ColumnHeader5.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Msd"
        Me.ColumnHeader2.Width = 0
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Description"
        Me.ColumnHeader1.Width = 225
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Value"
        Me.ColumnHeader3.Width = 200
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "count"
        Me.ColumnHeader4.Width = 0
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "DataType"
        Me.ColumnHeader6.Width = 0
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
        Me.Panel2.Location = New System.Drawing.Point(144, 91)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(169, 133)
        Me.Panel2.StatBar = Nothing
        Me.Panel2.StatText = Nothing
        Me.Panel2.TabIndex = 3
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
        Me.cmbValue.Visible = False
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
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(387, 325)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 31)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "C&lose"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmBBSysVar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(457, 368)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(463, 400)
        Me.MinimizeBox = False
        Me.Name = "frmBBSysVar"
        Me.Text = "frmBBSysVar"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents lsvSysVar As CommonControls.ListViewGrid
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel2 As CommonControls.Panel
    Friend WithEvents btnCancel As CommonControls.Button
    Friend WithEvents btnOk As CommonControls.Button
    Friend WithEvents lblParameter As CommonControls.Label
    Friend WithEvents cmbValue As CommonControls.ComboBox
    Friend WithEvents txtValue As CommonControls.Textbox
    Friend WithEvents btnClose As CommonControls.Button
End Class
