<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmConnLogViw
#Region "Windows Form Designer generated code "

	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConnLogViw))
		Me.Datagr = New CommonControls.Datagrid
		CType(Me.Datagr, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Datagr
		'
		Me.Datagr.AlternatingBackColor = System.Drawing.Color.Lavender
		Me.Datagr.BackColor = System.Drawing.Color.White
		Me.Datagr.BackgroundColor = System.Drawing.Color.LightGray
		Me.Datagr.CaptionBackColor = System.Drawing.Color.White
		Me.Datagr.CaptionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
		Me.Datagr.CaptionForeColor = System.Drawing.Color.MidnightBlue
		Me.Datagr.DataMember = ""
		Me.Datagr.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Datagr.ForeColor = System.Drawing.Color.MidnightBlue
		Me.Datagr.GridLineStyle = System.Windows.Forms.DataGridLineStyle.None
		Me.Datagr.HeaderBackColor = System.Drawing.Color.Black
		Me.Datagr.HeaderFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Datagr.HeaderForeColor = System.Drawing.Color.WhiteSmoke
		Me.Datagr.LinkColor = System.Drawing.Color.Teal
		Me.Datagr.Location = New System.Drawing.Point(0, 0)
		Me.Datagr.Name = "Datagr"
		Me.Datagr.ParentRowsBackColor = System.Drawing.Color.Gainsboro
		Me.Datagr.ParentRowsForeColor = System.Drawing.Color.MidnightBlue
		Me.Datagr.ReadOnly = True
		Me.Datagr.SelectionBackColor = System.Drawing.Color.CadetBlue
		Me.Datagr.SelectionForeColor = System.Drawing.Color.WhiteSmoke
		Me.Datagr.Size = New System.Drawing.Size(513, 460)
		Me.Datagr.StatBar = Nothing
		Me.Datagr.StatText = Nothing
		Me.Datagr.TabIndex = 0
		'
		'frmConnLogViw
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(514, 495)
		Me.Controls.Add(Me.Datagr)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmConnLogViw"
		Me.Text = "Connection Event Log"
		CType(Me.Datagr, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
    Friend WithEvents Datagr As CommonControls.Datagrid
#End Region 
End Class
