<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalib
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
        Me.btnFreeze = New CommonControls.Button
        Me.Label1 = New CommonControls.Label
        Me.Panel2 = New CommonControls.Panel
        Me.lblScanMode = New CommonControls.Label
        Me.GroupBox1 = New CommonControls.GroupBox
        Me.Label2 = New CommonControls.Label
        Me.Label3 = New CommonControls.Label
        Me.Label4 = New CommonControls.Label
        Me.lblDP = New CommonControls.Label
        Me.lblSP = New CommonControls.Label
        Me.lblTemp = New CommonControls.Label
        Me.btnDPCalib = New CommonControls.Button
        Me.btnSPCalibrate = New CommonControls.Button
        Me.btnTemp = New CommonControls.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.btnFreeze)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(668, 557)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 0
        '
        'btnFreeze
        '
        Me.btnFreeze.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnFreeze.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFreeze.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFreeze.ForeColor = System.Drawing.Color.Black
        Me.btnFreeze.Location = New System.Drawing.Point(11, 3)
        Me.btnFreeze.Name = "btnFreeze"
        Me.btnFreeze.Size = New System.Drawing.Size(69, 26)
        Me.btnFreeze.TabIndex = 0
        Me.btnFreeze.Text = "&Freeze"
        Me.btnFreeze.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Scan Mode:"
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblScanMode)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.ForeColor = System.Drawing.Color.Navy
        Me.Panel2.Location = New System.Drawing.Point(11, 35)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(229, 33)
        Me.Panel2.StatBar = Nothing
        Me.Panel2.StatText = Nothing
        Me.Panel2.TabIndex = 2
        '
        'lblScanMode
        '
        Me.lblScanMode.AutoSize = True
        Me.lblScanMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblScanMode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScanMode.ForeColor = System.Drawing.Color.Black
        Me.lblScanMode.Location = New System.Drawing.Point(88, 11)
        Me.lblScanMode.Name = "lblScanMode"
        Me.lblScanMode.Size = New System.Drawing.Size(14, 13)
        Me.lblScanMode.StatBar = Nothing
        Me.lblScanMode.StatText = Nothing
        Me.lblScanMode.TabIndex = 2
        Me.lblScanMode.Text = "1"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btnTemp)
        Me.GroupBox1.Controls.Add(Me.btnSPCalibrate)
        Me.GroupBox1.Controls.Add(Me.btnDPCalib)
        Me.GroupBox1.Controls.Add(Me.lblTemp)
        Me.GroupBox1.Controls.Add(Me.lblSP)
        Me.GroupBox1.Controls.Add(Me.lblDP)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(14, 76)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(472, 205)
        Me.GroupBox1.StatBar = Nothing
        Me.GroupBox1.StatText = Nothing
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Freeze Values"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(6, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.StatBar = Nothing
        Me.Label2.StatText = Nothing
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Diff Pressure"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(147, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 13)
        Me.Label3.StatBar = Nothing
        Me.Label3.StatText = Nothing
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Static Pressure"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(313, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 13)
        Me.Label4.StatBar = Nothing
        Me.Label4.StatText = Nothing
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Temperature"
        '
        'lblDP
        '
        Me.lblDP.AutoSize = True
        Me.lblDP.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblDP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDP.ForeColor = System.Drawing.Color.Black
        Me.lblDP.Location = New System.Drawing.Point(31, 52)
        Me.lblDP.Name = "lblDP"
        Me.lblDP.Size = New System.Drawing.Size(14, 13)
        Me.lblDP.StatBar = Nothing
        Me.lblDP.StatText = Nothing
        Me.lblDP.TabIndex = 3
        Me.lblDP.Text = "1"
        Me.lblDP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSP
        '
        Me.lblSP.AutoSize = True
        Me.lblSP.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblSP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSP.ForeColor = System.Drawing.Color.Black
        Me.lblSP.Location = New System.Drawing.Point(178, 52)
        Me.lblSP.Name = "lblSP"
        Me.lblSP.Size = New System.Drawing.Size(14, 13)
        Me.lblSP.StatBar = Nothing
        Me.lblSP.StatText = Nothing
        Me.lblSP.TabIndex = 4
        Me.lblSP.Text = "1"
        Me.lblSP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTemp
        '
        Me.lblTemp.AutoSize = True
        Me.lblTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTemp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemp.ForeColor = System.Drawing.Color.Black
        Me.lblTemp.Location = New System.Drawing.Point(346, 52)
        Me.lblTemp.Name = "lblTemp"
        Me.lblTemp.Size = New System.Drawing.Size(14, 13)
        Me.lblTemp.StatBar = Nothing
        Me.lblTemp.StatText = Nothing
        Me.lblTemp.TabIndex = 5
        Me.lblTemp.Text = "1"
        Me.lblTemp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnDPCalib
        '
        Me.btnDPCalib.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnDPCalib.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDPCalib.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDPCalib.ForeColor = System.Drawing.Color.Black
        Me.btnDPCalib.Location = New System.Drawing.Point(9, 80)
        Me.btnDPCalib.Name = "btnDPCalib"
        Me.btnDPCalib.Size = New System.Drawing.Size(71, 21)
        Me.btnDPCalib.TabIndex = 6
        Me.btnDPCalib.Text = "Calibrate"
        Me.btnDPCalib.UseVisualStyleBackColor = True
        '
        'btnSPCalibrate
        '
        Me.btnSPCalibrate.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnSPCalibrate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSPCalibrate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSPCalibrate.ForeColor = System.Drawing.Color.Black
        Me.btnSPCalibrate.Location = New System.Drawing.Point(155, 80)
        Me.btnSPCalibrate.Name = "btnSPCalibrate"
        Me.btnSPCalibrate.Size = New System.Drawing.Size(71, 21)
        Me.btnSPCalibrate.TabIndex = 7
        Me.btnSPCalibrate.Text = "Calibrate"
        Me.btnSPCalibrate.UseVisualStyleBackColor = True
        '
        'btnTemp
        '
        Me.btnTemp.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnTemp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTemp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTemp.ForeColor = System.Drawing.Color.Black
        Me.btnTemp.Location = New System.Drawing.Point(324, 80)
        Me.btnTemp.Name = "btnTemp"
        Me.btnTemp.Size = New System.Drawing.Size(71, 21)
        Me.btnTemp.TabIndex = 8
        Me.btnTemp.Text = "Calibrate"
        Me.btnTemp.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'frmCalib
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(674, 624)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmCalib"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmCalib"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents btnFreeze As CommonControls.Button
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents Panel2 As CommonControls.Panel
    Friend WithEvents lblScanMode As CommonControls.Label
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents btnTemp As CommonControls.Button
    Friend WithEvents btnSPCalibrate As CommonControls.Button
    Friend WithEvents btnDPCalib As CommonControls.Button
    Friend WithEvents lblTemp As CommonControls.Label
    Friend WithEvents lblSP As CommonControls.Label
    Friend WithEvents lblDP As CommonControls.Label
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
