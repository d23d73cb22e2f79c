Imports Microsoft.VisualBasic.ApplicationServices
Imports CommonLib.CommonLib
Imports CommonLib.CommonConnection
Imports CommonLib.CommonClass
Imports CommonLib.CommonConstants
Imports RMISConstant.RMIS_Constant
Imports System.Math
Partial Class frmBSAPMeter
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBSAPMeter))
        Me.Panel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel8.ForeColor = System.Drawing.Color.Navy
        Me.Panel8.Location = New System.Drawing.Point(215, 119)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(169, 133)
        Me.Panel8.StatBar = Nothing
        Me.Panel8.StatText = Nothing
        Me.Panel8.TabIndex = 8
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
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.btnClose)
        Me.GroupBox6.Controls.Add(Me.btnApply)
        Me.GroupBox6.Controls.Add(Me.btnAuto)
        Me.GroupBox6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox6.Location = New System.Drawing.Point(0, 563)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(668, 55)
        Me.GroupBox6.StatBar = Nothing
        Me.GroupBox6.StatText = Nothing
        Me.GroupBox6.TabIndex = 9
        Me.GroupBox6.TabStop = False
        '
        'pnlWait
        '
        Me.pnlWait.AutoScroll = True
        Me.pnlWait.BackColor = System.Drawing.Color.Silver
        Me.pnlWait.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlWait.Controls.Add(Me.Label62)
        Me.pnlWait.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlWait.ForeColor = System.Drawing.Color.Navy
        Me.pnlWait.Location = New System.Drawing.Point(231, 153)
        Me.pnlWait.Name = "pnlWait"
        Me.pnlWait.Size = New System.Drawing.Size(137, 44)
        Me.pnlWait.StatBar = Nothing
        Me.pnlWait.StatText = Nothing
        Me.pnlWait.TabIndex = 62
        Me.pnlWait.Visible = False
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Blue
        Me.Label62.Location = New System.Drawing.Point(44, 13)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(62, 19)
        Me.Label62.StatBar = Nothing
        Me.Label62.StatText = Nothing
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "Wait..."
        '
        'Timer1
        '
        Me.Timer1.Interval = 60000
        '
        'frmBSAPMeter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(672, 624)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlWait)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBSAPMeter"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Meter Values"
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.G6.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.G4.ResumeLayout(False)
        Me.G5.ResumeLayout(False)
        Me.G5.PerformLayout()
        Me.G3.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.G2.ResumeLayout(False)
        Me.G9.ResumeLayout(False)
        Me.G1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.G30.ResumeLayout(False)
        Me.G29.ResumeLayout(False)
        Me.G10.ResumeLayout(False)
        Me.G8.ResumeLayout(False)
        Me.G7.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.pnlWait.ResumeLayout(False)
        Me.pnlWait.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
