<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTLP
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
        Me.lstPointType = New CommonControls.ListBox
        Me.lstLogicNumber = New CommonControls.ListBox
        Me.lstParameter = New CommonControls.ListBox
        Me.btnOk = New CommonControls.Button
        Me.btnCancel = New CommonControls.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lstPointType
        '
        Me.lstPointType.BackColor = System.Drawing.Color.White
        Me.lstPointType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPointType.FormattingEnabled = True
        Me.lstPointType.Location = New System.Drawing.Point(8, 22)
        Me.lstPointType.Name = "lstPointType"
        Me.lstPointType.Required = False
        Me.lstPointType.Size = New System.Drawing.Size(243, 251)
        Me.lstPointType.StatBar = Nothing
        Me.lstPointType.StatText = Nothing
        Me.lstPointType.TabIndex = 0
        '
        'lstLogicNumber
        '
        Me.lstLogicNumber.BackColor = System.Drawing.Color.White
        Me.lstLogicNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLogicNumber.FormattingEnabled = True
        Me.lstLogicNumber.Location = New System.Drawing.Point(257, 22)
        Me.lstLogicNumber.Name = "lstLogicNumber"
        Me.lstLogicNumber.Required = False
        Me.lstLogicNumber.Size = New System.Drawing.Size(181, 251)
        Me.lstLogicNumber.StatBar = Nothing
        Me.lstLogicNumber.StatText = Nothing
        Me.lstLogicNumber.TabIndex = 1
        '
        'lstParameter
        '
        Me.lstParameter.BackColor = System.Drawing.Color.White
        Me.lstParameter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstParameter.FormattingEnabled = True
        Me.lstParameter.Location = New System.Drawing.Point(444, 22)
        Me.lstParameter.Name = "lstParameter"
        Me.lstParameter.Required = False
        Me.lstParameter.Size = New System.Drawing.Size(243, 251)
        Me.lstParameter.StatBar = Nothing
        Me.lstParameter.StatText = Nothing
        Me.lstParameter.TabIndex = 2
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.ForeColor = System.Drawing.Color.Black
        Me.btnOk.Location = New System.Drawing.Point(493, 284)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(86, 24)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Location = New System.Drawing.Point(585, 284)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(86, 24)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(83, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "PointType"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(304, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "LogicNumber"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(524, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Parameter"
        '
        'frmTLP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(692, 318)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.lstParameter)
        Me.Controls.Add(Me.lstLogicNumber)
        Me.Controls.Add(Me.lstPointType)
        Me.Name = "frmTLP"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select TLP"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstPointType As CommonControls.ListBox
    Friend WithEvents lstLogicNumber As CommonControls.ListBox
    Friend WithEvents lstParameter As CommonControls.ListBox
    Friend WithEvents btnOk As CommonControls.Button
    Friend WithEvents btnCancel As CommonControls.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
