<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.Button1 = New CommonControls.Button
        Me.Panel1 = New CommonControls.Panel
        Me.Label1 = New CommonControls.Label
        Me.ListViewGrid1 = New CommonControls.ListViewGrid(Me.components)
        Me.Button2 = New CommonControls.Button
        Me.Textbox1 = New CommonControls.Textbox
        Me.Datagrid1 = New CommonControls.Datagrid
        Me.Button3 = New CommonControls.Button
        Me.Button4 = New CommonControls.Button
        Me.Button5 = New CommonControls.Button
        Me.Button6 = New CommonControls.Button
        Me.Panel1.SuspendLayout()
        CType(Me.Datagrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(51, 28)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 30)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Connect"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.ListViewGrid1)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(27, 86)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(167, 108)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 13)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Module information"
        '
        'ListViewGrid1
        '
        Me.ListViewGrid1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ListViewGrid1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewGrid1.ColumnNames = Nothing
        Me.ListViewGrid1.ColumnTitles = Nothing
        Me.ListViewGrid1.ColumnWidths = Nothing
        Me.ListViewGrid1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewGrid1.ForeColor = System.Drawing.Color.Black
        Me.ListViewGrid1.FullRowSelect = True
        Me.ListViewGrid1.GridLines = True
        Me.ListViewGrid1.HideSelection = False
        Me.ListViewGrid1.Location = New System.Drawing.Point(3, 23)
        Me.ListViewGrid1.MultiSelect = False
        Me.ListViewGrid1.Name = "ListViewGrid1"
        Me.ListViewGrid1.Size = New System.Drawing.Size(157, 68)
        Me.ListViewGrid1.TabIndex = 0
        Me.ListViewGrid1.UseCompatibleStateImageBehavior = False
        Me.ListViewGrid1.View = System.Windows.Forms.View.Details
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(18, 361)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(87, 25)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Insert"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Textbox1
        '
        Me.Textbox1.Alpha = False
        Me.Textbox1.BackColor = System.Drawing.Color.White
        Me.Textbox1.BillingUse = True
        Me.Textbox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textbox1.CheckField = Nothing
        Me.Textbox1.CheckField1 = Nothing
        Me.Textbox1.DisableSpecialCharacter = False
        Me.Textbox1.ErrorMessage = Nothing
        Me.Textbox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbox1.Location = New System.Drawing.Point(18, 308)
        Me.Textbox1.Name = "Textbox1"
        Me.Textbox1.ProperValue = True
        Me.Textbox1.Required = False
        Me.Textbox1.Size = New System.Drawing.Size(120, 21)
        Me.Textbox1.StatBar = Nothing
        Me.Textbox1.StatText = Nothing
        Me.Textbox1.TabIndex = 3
        Me.Textbox1.Text = "ROC's"
        Me.Textbox1.ValidationExpression = ""
        '
        'Datagrid1
        '
        Me.Datagrid1.AlternatingBackColor = System.Drawing.Color.Lavender
        Me.Datagrid1.BackColor = System.Drawing.Color.White
        Me.Datagrid1.BackgroundColor = System.Drawing.Color.LightGray
        Me.Datagrid1.CaptionBackColor = System.Drawing.Color.Navy
        Me.Datagrid1.CaptionForeColor = System.Drawing.Color.MidnightBlue
        Me.Datagrid1.DataMember = ""
        Me.Datagrid1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datagrid1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Datagrid1.GridLineStyle = System.Windows.Forms.DataGridLineStyle.None
        Me.Datagrid1.HeaderBackColor = System.Drawing.Color.Black
        Me.Datagrid1.HeaderFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datagrid1.HeaderForeColor = System.Drawing.Color.WhiteSmoke
        Me.Datagrid1.LinkColor = System.Drawing.Color.Teal
        Me.Datagrid1.Location = New System.Drawing.Point(226, 86)
        Me.Datagrid1.Name = "Datagrid1"
        Me.Datagrid1.ParentRowsBackColor = System.Drawing.Color.Gainsboro
        Me.Datagrid1.ParentRowsForeColor = System.Drawing.Color.MidnightBlue
        Me.Datagrid1.ReadOnly = True
        Me.Datagrid1.SelectionBackColor = System.Drawing.Color.CadetBlue
        Me.Datagrid1.SelectionForeColor = System.Drawing.Color.WhiteSmoke
        Me.Datagrid1.Size = New System.Drawing.Size(161, 92)
        Me.Datagrid1.StatBar = Nothing
        Me.Datagrid1.StatText = Nothing
        Me.Datagrid1.TabIndex = 4
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(18, 404)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(87, 25)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "Update"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(111, 361)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(112, 25)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "Insert Point type"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(111, 404)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(112, 25)
        Me.Button5.TabIndex = 7
        Me.Button5.Text = "Insert AI Points"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(229, 404)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(112, 25)
        Me.Button6.TabIndex = 8
        Me.Button6.Text = "Insert Meter run"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(689, 455)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Datagrid1)
        Me.Controls.Add(Me.Textbox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Form2"
        Me.Text = "s"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Datagrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As CommonControls.Button
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents ListViewGrid1 As CommonControls.ListViewGrid
    Friend WithEvents Button2 As CommonControls.Button
    Friend WithEvents Textbox1 As CommonControls.Textbox
    Friend WithEvents Datagrid1 As CommonControls.Datagrid
    Friend WithEvents Button3 As CommonControls.Button
    Friend WithEvents Button4 As CommonControls.Button
    Friend WithEvents Button5 As CommonControls.Button
    Friend WithEvents Button6 As CommonControls.Button
End Class
