<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBarGraphScaling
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBarGraphScaling))
        Me.txtmin = New CommonControls.Textbox
        Me.chkXAuto = New CommonControls.Checkbox
        Me.Label1 = New CommonControls.Label
        Me.txtmax = New CommonControls.Textbox
        Me.chkYAuto = New CommonControls.Checkbox
        Me.txtmad = New CommonControls.Textbox
        Me.txtmid = New CommonControls.Textbox
        Me.btnOk = New CommonControls.Button
        Me.Label4 = New CommonControls.Label
        Me.txtDivison = New CommonControls.Textbox
        Me.Label5 = New CommonControls.Label
        Me.Panel2 = New CommonControls.Panel
        Me.cmbAxis = New CommonControls.ComboBox
        Me.Panel1 = New CommonControls.Panel
        Me.Label3 = New CommonControls.Label
        Me.Label2 = New CommonControls.Label
        Me.btnCancel = New CommonControls.Button
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtmin
        '
        Me.txtmin.Alpha = False
        Me.txtmin.BackColor = System.Drawing.Color.White
        Me.txtmin.BillingUse = True
        Me.txtmin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtmin.CheckField = Nothing
        Me.txtmin.CheckField1 = Nothing
        Me.txtmin.DisableSpecialCharacter = False
        Me.txtmin.ErrorMessage = Nothing
        Me.txtmin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmin.Location = New System.Drawing.Point(101, 6)
        Me.txtmin.Name = "txtmin"
        Me.txtmin.ProperValue = True
        Me.txtmin.Required = False
        Me.txtmin.Size = New System.Drawing.Size(38, 21)
        Me.txtmin.StatBar = Nothing
        Me.txtmin.StatText = Nothing
        Me.txtmin.TabIndex = 7
        Me.txtmin.ValidationExpression = ""
        '
        'chkXAuto
        '
        Me.chkXAuto.AutoSize = True
        Me.chkXAuto.BackColor = System.Drawing.Color.Transparent
        Me.chkXAuto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkXAuto.Font = New System.Drawing.Font("Tahoma", 8.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkXAuto.ForeColor = System.Drawing.Color.MidnightBlue
        Me.chkXAuto.Location = New System.Drawing.Point(6, 34)
        Me.chkXAuto.Name = "chkXAuto"
        Me.chkXAuto.Size = New System.Drawing.Size(89, 18)
        Me.chkXAuto.StatBar = Nothing
        Me.chkXAuto.StatText = Nothing
        Me.chkXAuto.TabIndex = 7
        Me.chkXAuto.Text = "Auto Scale"
        Me.chkXAuto.UseVisualStyleBackColor = True
        Me.chkXAuto.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Divison Per Label:"
        '
        'txtmax
        '
        Me.txtmax.Alpha = False
        Me.txtmax.BackColor = System.Drawing.Color.White
        Me.txtmax.BillingUse = True
        Me.txtmax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtmax.CheckField = Nothing
        Me.txtmax.CheckField1 = Nothing
        Me.txtmax.DisableSpecialCharacter = False
        Me.txtmax.ErrorMessage = Nothing
        Me.txtmax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmax.Location = New System.Drawing.Point(101, 35)
        Me.txtmax.Name = "txtmax"
        Me.txtmax.ProperValue = True
        Me.txtmax.Required = False
        Me.txtmax.Size = New System.Drawing.Size(38, 21)
        Me.txtmax.StatBar = Nothing
        Me.txtmax.StatText = Nothing
        Me.txtmax.TabIndex = 6
        Me.txtmax.ValidationExpression = ""
        '
        'chkYAuto
        '
        Me.chkYAuto.AutoSize = True
        Me.chkYAuto.BackColor = System.Drawing.Color.Transparent
        Me.chkYAuto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkYAuto.Font = New System.Drawing.Font("Tahoma", 8.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkYAuto.ForeColor = System.Drawing.Color.MidnightBlue
        Me.chkYAuto.Location = New System.Drawing.Point(6, 34)
        Me.chkYAuto.Name = "chkYAuto"
        Me.chkYAuto.Size = New System.Drawing.Size(89, 18)
        Me.chkYAuto.StatBar = Nothing
        Me.chkYAuto.StatText = Nothing
        Me.chkYAuto.TabIndex = 11
        Me.chkYAuto.Text = "Auto Scale"
        Me.chkYAuto.UseVisualStyleBackColor = True
        '
        'txtmad
        '
        Me.txtmad.Alpha = False
        Me.txtmad.BackColor = System.Drawing.Color.White
        Me.txtmad.BillingUse = True
        Me.txtmad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtmad.CheckField = Nothing
        Me.txtmad.CheckField1 = Nothing
        Me.txtmad.DisableSpecialCharacter = False
        Me.txtmad.ErrorMessage = Nothing
        Me.txtmad.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmad.Location = New System.Drawing.Point(101, 66)
        Me.txtmad.Name = "txtmad"
        Me.txtmad.ProperValue = True
        Me.txtmad.Required = False
        Me.txtmad.Size = New System.Drawing.Size(38, 21)
        Me.txtmad.StatBar = Nothing
        Me.txtmad.StatText = Nothing
        Me.txtmad.TabIndex = 5
        Me.txtmad.ValidationExpression = ""
        '
        'txtmid
        '
        Me.txtmid.Alpha = False
        Me.txtmid.BackColor = System.Drawing.Color.White
        Me.txtmid.BillingUse = True
        Me.txtmid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtmid.CheckField = Nothing
        Me.txtmid.CheckField1 = Nothing
        Me.txtmid.DisableSpecialCharacter = False
        Me.txtmid.ErrorMessage = Nothing
        Me.txtmid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmid.Location = New System.Drawing.Point(101, 97)
        Me.txtmid.Name = "txtmid"
        Me.txtmid.ProperValue = True
        Me.txtmid.Required = False
        Me.txtmid.Size = New System.Drawing.Size(38, 21)
        Me.txtmid.StatBar = Nothing
        Me.txtmid.StatText = Nothing
        Me.txtmid.TabIndex = 4
        Me.txtmid.ValidationExpression = ""
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.ForeColor = System.Drawing.Color.Black
        Me.btnOk.Location = New System.Drawing.Point(21, 192)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(53, 22)
        Me.btnOk.TabIndex = 12
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(3, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 13)
        Me.Label4.StatBar = Nothing
        Me.Label4.StatText = Nothing
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Major Divison:"
        '
        'txtDivison
        '
        Me.txtDivison.Alpha = False
        Me.txtDivison.BackColor = System.Drawing.Color.White
        Me.txtDivison.BillingUse = True
        Me.txtDivison.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDivison.CheckField = Nothing
        Me.txtDivison.CheckField1 = Nothing
        Me.txtDivison.DisableSpecialCharacter = False
        Me.txtDivison.ErrorMessage = Nothing
        Me.txtDivison.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDivison.Location = New System.Drawing.Point(101, 8)
        Me.txtDivison.Name = "txtDivison"
        Me.txtDivison.ProperValue = True
        Me.txtDivison.Required = False
        Me.txtDivison.Size = New System.Drawing.Size(38, 21)
        Me.txtDivison.StatBar = Nothing
        Me.txtDivison.StatText = Nothing
        Me.txtDivison.TabIndex = 1
        Me.txtDivison.ValidationExpression = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(3, 99)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 13)
        Me.Label5.StatBar = Nothing
        Me.Label5.StatText = Nothing
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Minor Divison:"
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.txtDivison)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.ForeColor = System.Drawing.Color.Navy
        Me.Panel2.Location = New System.Drawing.Point(5, 58)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(151, 35)
        Me.Panel2.StatBar = Nothing
        Me.Panel2.StatText = Nothing
        Me.Panel2.TabIndex = 10
        Me.Panel2.Visible = False
        '
        'cmbAxis
        '
        Me.cmbAxis.ErrorMessage = Nothing
        Me.cmbAxis.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAxis.FormattingEnabled = True
        Me.cmbAxis.ItemHeight = 13
        Me.cmbAxis.Items.AddRange(New Object() {"Y-Axis"})
        Me.cmbAxis.Location = New System.Drawing.Point(5, 7)
        Me.cmbAxis.Name = "cmbAxis"
        Me.cmbAxis.Required = False
        Me.cmbAxis.Size = New System.Drawing.Size(148, 21)
        Me.cmbAxis.StatBar = Nothing
        Me.cmbAxis.StatText = Nothing
        Me.cmbAxis.TabIndex = 9
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtmin)
        Me.Panel1.Controls.Add(Me.txtmax)
        Me.Panel1.Controls.Add(Me.txtmad)
        Me.Panel1.Controls.Add(Me.txtmid)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(5, 58)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(151, 127)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(3, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.StatBar = Nothing
        Me.Label3.StatText = Nothing
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Maximum:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.StatBar = Nothing
        Me.Label2.StatText = Nothing
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Minimum:"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Location = New System.Drawing.Point(80, 192)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(53, 22)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmBarGraphScaling
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(161, 218)
        Me.Controls.Add(Me.chkYAuto)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.cmbAxis)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.chkXAuto)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBarGraphScaling"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scaling"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtmin As CommonControls.Textbox
    Friend WithEvents chkXAuto As CommonControls.Checkbox
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents txtmax As CommonControls.Textbox
    Friend WithEvents chkYAuto As CommonControls.Checkbox
    Friend WithEvents txtmad As CommonControls.Textbox
    Friend WithEvents txtmid As CommonControls.Textbox
    Friend WithEvents btnOk As CommonControls.Button
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents txtDivison As CommonControls.Textbox
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents Panel2 As CommonControls.Panel
    Friend WithEvents cmbAxis As CommonControls.ComboBox
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents btnCancel As CommonControls.Button
End Class
