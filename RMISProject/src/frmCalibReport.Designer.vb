<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalibReport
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalibReport))
        Me.Panel1 = New CommonControls.Panel()
        Me.lblMVS = New CommonControls.Label()
        Me.cmbMVS = New CommonControls.ComboBox()
        Me.Label1 = New CommonControls.Label()
        Me.Prg1 = New System.Windows.Forms.ProgressBar()
        Me.ListViewGrid1 = New CommonControls.ListViewGrid(Me.components)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox3 = New CommonControls.GroupBox()
        Me.btnClose = New CommonControls.Button()
        Me.btnSave = New CommonControls.Button()
        Me.btnCollect = New CommonControls.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblMVS)
        Me.Panel1.Controls.Add(Me.cmbMVS)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Prg1)
        Me.Panel1.Controls.Add(Me.ListViewGrid1)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(668, 557)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 0
        '
        'lblMVS
        '
        Me.lblMVS.AutoSize = True
        Me.lblMVS.BackColor = System.Drawing.Color.Transparent
        Me.lblMVS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVS.ForeColor = System.Drawing.Color.Black
        Me.lblMVS.Location = New System.Drawing.Point(274, 28)
        Me.lblMVS.Name = "lblMVS"
        Me.lblMVS.Size = New System.Drawing.Size(0, 13)
        Me.lblMVS.StatBar = Nothing
        Me.lblMVS.StatText = Nothing
        Me.lblMVS.TabIndex = 23
        '
        'cmbMVS
        '
        Me.cmbMVS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMVS.ErrorMessage = Nothing
        Me.cmbMVS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMVS.FormattingEnabled = True
        Me.cmbMVS.ItemHeight = 13
        Me.cmbMVS.Location = New System.Drawing.Point(79, 5)
        Me.cmbMVS.Name = "cmbMVS"
        Me.cmbMVS.Required = False
        Me.cmbMVS.Size = New System.Drawing.Size(112, 21)
        Me.cmbMVS.StatBar = Nothing
        Me.cmbMVS.StatText = Nothing
        Me.cmbMVS.TabIndex = 22
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(0, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "MVS Sensor"
        '
        'Prg1
        '
        Me.Prg1.Location = New System.Drawing.Point(175, 529)
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(334, 21)
        Me.Prg1.TabIndex = 20
        Me.Prg1.Visible = False
        '
        'ListViewGrid1
        '
        Me.ListViewGrid1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ListViewGrid1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewGrid1.ColumnNames = Nothing
        Me.ListViewGrid1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListViewGrid1.ColumnTitles = Nothing
        Me.ListViewGrid1.ColumnWidths = Nothing
        Me.ListViewGrid1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewGrid1.ForeColor = System.Drawing.Color.Black
        Me.ListViewGrid1.FullRowSelect = True
        Me.ListViewGrid1.GridLines = True
        Me.ListViewGrid1.HideSelection = False
        Me.ListViewGrid1.Location = New System.Drawing.Point(3, 44)
        Me.ListViewGrid1.MultiSelect = False
        Me.ListViewGrid1.Name = "ListViewGrid1"
        Me.ListViewGrid1.Size = New System.Drawing.Size(658, 472)
        Me.ListViewGrid1.TabIndex = 0
        Me.ListViewGrid1.UseCompatibleStateImageBehavior = False
        Me.ListViewGrid1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Parameter Number"
        Me.ColumnHeader1.Width = 110
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Parameter Name"
        Me.ColumnHeader2.Width = 350
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Value"
        Me.ColumnHeader3.Width = 190
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.btnClose)
        Me.GroupBox3.Controls.Add(Me.btnSave)
        Me.GroupBox3.Controls.Add(Me.btnCollect)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(0, 563)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(668, 55)
        Me.GroupBox3.StatBar = Nothing
        Me.GroupBox3.StatText = Nothing
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(225, 20)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(87, 27)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        Me.btnClose.Visible = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Location = New System.Drawing.Point(115, 20)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(104, 27)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "&Save To Excel"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCollect
        '
        Me.btnCollect.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnCollect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCollect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCollect.ForeColor = System.Drawing.Color.Black
        Me.btnCollect.Location = New System.Drawing.Point(5, 20)
        Me.btnCollect.Name = "btnCollect"
        Me.btnCollect.Size = New System.Drawing.Size(104, 27)
        Me.btnCollect.TabIndex = 6
        Me.btnCollect.Text = "&Collect"
        Me.btnCollect.UseVisualStyleBackColor = True
        '
        'frmCalibReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(674, 624)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmCalibReport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmCalibReport"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents ListViewGrid1 As CommonControls.ListViewGrid
    Friend WithEvents GroupBox3 As CommonControls.GroupBox
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents btnSave As CommonControls.Button
    Friend WithEvents btnCollect As CommonControls.Button
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents cmbMVS As CommonControls.ComboBox
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents lblMVS As CommonControls.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
