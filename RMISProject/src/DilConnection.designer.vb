<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DilConnection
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DilConnection))
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_status = New System.Windows.Forms.TextBox
        Me.BtnClear = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbProduct = New CommonControls.ComboBox
        Me.cmbCOM = New CommonControls.ComboBox
        Me.cmbBrand = New CommonControls.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.BtnClose = New System.Windows.Forms.Button
        Me.BtnConnect = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ListViewGrid1 = New CommonControls.ListViewGrid(Me.components)
        Me.Panel1 = New CommonControls.Panel
        Me.btnStop = New CommonControls.Button
        Me.lb_current = New CommonControls.Label
        Me.Label5 = New CommonControls.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Status"
        '
        'txt_status
        '
        Me.txt_status.Location = New System.Drawing.Point(13, 66)
        Me.txt_status.Multiline = True
        Me.txt_status.Name = "txt_status"
        Me.txt_status.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_status.Size = New System.Drawing.Size(461, 161)
        Me.txt_status.TabIndex = 3
        '
        'BtnClear
        '
        Me.BtnClear.Location = New System.Drawing.Point(407, 233)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(67, 23)
        Me.BtnClear.TabIndex = 4
        Me.BtnClear.Text = "Clear"
        Me.BtnClear.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cmbProduct)
        Me.GroupBox1.Controls.Add(Me.cmbCOM)
        Me.GroupBox1.Controls.Add(Me.cmbBrand)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(494, 84)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Setting"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Serial Port Selection"
        '
        'cmbProduct
        '
        Me.cmbProduct.ErrorMessage = Nothing
        Me.cmbProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbProduct.FormattingEnabled = True
        Me.cmbProduct.ItemHeight = 13
        Me.cmbProduct.Location = New System.Drawing.Point(309, 19)
        Me.cmbProduct.Name = "cmbProduct"
        Me.cmbProduct.Required = False
        Me.cmbProduct.Size = New System.Drawing.Size(168, 21)
        Me.cmbProduct.StatBar = Nothing
        Me.cmbProduct.StatText = Nothing
        Me.cmbProduct.TabIndex = 2
        '
        'cmbCOM
        '
        Me.cmbCOM.ErrorMessage = Nothing
        Me.cmbCOM.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCOM.FormattingEnabled = True
        Me.cmbCOM.ItemHeight = 13
        Me.cmbCOM.Location = New System.Drawing.Point(142, 52)
        Me.cmbCOM.Name = "cmbCOM"
        Me.cmbCOM.Required = False
        Me.cmbCOM.Size = New System.Drawing.Size(92, 21)
        Me.cmbCOM.StatBar = Nothing
        Me.cmbCOM.StatText = Nothing
        Me.cmbCOM.TabIndex = 2
        '
        'cmbBrand
        '
        Me.cmbBrand.ErrorMessage = Nothing
        Me.cmbBrand.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBrand.FormattingEnabled = True
        Me.cmbBrand.ItemHeight = 13
        Me.cmbBrand.Location = New System.Drawing.Point(87, 19)
        Me.cmbBrand.Name = "cmbBrand"
        Me.cmbBrand.Required = False
        Me.cmbBrand.Size = New System.Drawing.Size(127, 21)
        Me.cmbBrand.StatBar = Nothing
        Me.cmbBrand.StatText = Nothing
        Me.cmbBrand.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(220, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 18)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Product Name"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 18)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Brand Name"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 96.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.BtnClose, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnConnect, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(283, 48)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(194, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Location = New System.Drawing.Point(105, 3)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(79, 23)
        Me.BtnClose.TabIndex = 1
        Me.BtnClose.Text = "Close"
        '
        'BtnConnect
        '
        Me.BtnConnect.Location = New System.Drawing.Point(3, 3)
        Me.BtnConnect.Name = "BtnConnect"
        Me.BtnConnect.Size = New System.Drawing.Size(74, 23)
        Me.BtnConnect.TabIndex = 4
        Me.BtnConnect.Text = "Connect"
        Me.BtnConnect.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ListViewGrid1)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.BtnClear)
        Me.GroupBox2.Controls.Add(Me.txt_status)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 86)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(491, 261)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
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
        Me.ListViewGrid1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewGrid1.HideSelection = False
        Me.ListViewGrid1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ListViewGrid1.Location = New System.Drawing.Point(13, 19)
        Me.ListViewGrid1.MultiSelect = False
        Me.ListViewGrid1.Name = "ListViewGrid1"
        Me.ListViewGrid1.Size = New System.Drawing.Size(461, 208)
        Me.ListViewGrid1.TabIndex = 5
        Me.ListViewGrid1.UseCompatibleStateImageBehavior = False
        Me.ListViewGrid1.View = System.Windows.Forms.View.Details
        Me.ListViewGrid1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnStop)
        Me.Panel1.Controls.Add(Me.lb_current)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(2, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(513, 92)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 7
        '
        'btnStop
        '
        Me.btnStop.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStop.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.ForeColor = System.Drawing.Color.Black
        Me.btnStop.Location = New System.Drawing.Point(483, 1)
        Me.btnStop.Margin = New System.Windows.Forms.Padding(0)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(24, 25)
        Me.btnStop.TabIndex = 1
        Me.btnStop.Text = "X"
        Me.btnStop.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'lb_current
        '
        Me.lb_current.BackColor = System.Drawing.Color.Transparent
        Me.lb_current.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_current.ForeColor = System.Drawing.Color.SlateGray
        Me.lb_current.Location = New System.Drawing.Point(20, 55)
        Me.lb_current.Name = "lb_current"
        Me.lb_current.Size = New System.Drawing.Size(430, 32)
        Me.lb_current.StatBar = Nothing
        Me.lb_current.StatText = Nothing
        Me.lb_current.TabIndex = 0
        Me.lb_current.Text = "Please Wait..."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(130, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(213, 35)
        Me.Label5.StatBar = Nothing
        Me.Label5.StatText = Nothing
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Please Wait..."
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'DilConnection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(519, 98)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DilConnection"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Direct Connection"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_status As System.Windows.Forms.TextBox
    Friend WithEvents BtnClear As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnConnect As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbProduct As CommonControls.ComboBox
    Friend WithEvents cmbBrand As CommonControls.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbCOM As CommonControls.ComboBox
    Friend WithEvents ListViewGrid1 As CommonControls.ListViewGrid
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents lb_current As CommonControls.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnStop As CommonControls.Button
End Class
