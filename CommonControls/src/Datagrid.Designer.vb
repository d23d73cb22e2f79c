Partial Class Datagrid
	Inherits System.Windows.Forms.DataGrid

	'Form overrides dispose to clean up the component list.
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
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'Datagrid
		'
		Me.AlternatingBackColor = System.Drawing.Color.Lavender
		Me.BackColor = System.Drawing.Color.White
		Me.BackgroundColor = System.Drawing.Color.LightGray
		Me.CaptionBackColor = System.Drawing.Color.Navy
		Me.CaptionForeColor = System.Drawing.Color.MidnightBlue
		Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ForeColor = System.Drawing.Color.MidnightBlue
		Me.GridLineStyle = System.Windows.Forms.DataGridLineStyle.None
		Me.HeaderBackColor = System.Drawing.Color.Black
		Me.HeaderFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.HeaderForeColor = System.Drawing.Color.WhiteSmoke
		Me.LinkColor = System.Drawing.Color.Teal
		Me.ParentRowsBackColor = System.Drawing.Color.Gainsboro
		Me.ParentRowsForeColor = System.Drawing.Color.MidnightBlue
		Me.ReadOnly = True
		Me.SelectionBackColor = System.Drawing.Color.CadetBlue
		Me.SelectionForeColor = System.Drawing.Color.WhiteSmoke
		CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
	End Sub

End Class
