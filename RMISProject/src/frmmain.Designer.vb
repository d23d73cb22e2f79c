<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmmain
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
        Me.Panel1 = New CommonControls.Panel()
        Me.trvNode = New CommonControls.Treeview()
        Me.pWait = New System.Windows.Forms.Panel()
        Me.Prg1 = New System.Windows.Forms.ProgressBar()
        Me.Label1 = New CommonControls.Label()
        Me.PnlLoad = New System.Windows.Forms.Panel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.pWait.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.trvNode)
        Me.Panel1.Controls.Add(Me.pWait)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(220, 600)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 0
        '
        'trvNode
        '
        Me.trvNode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvNode.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trvNode.HideSelection = False
        Me.trvNode.Location = New System.Drawing.Point(0, 0)
        Me.trvNode.Name = "trvNode"
        Me.trvNode.Size = New System.Drawing.Size(218, 548)
        Me.trvNode.TabIndex = 0
        '
        'pWait
        '
        Me.pWait.Controls.Add(Me.Prg1)
        Me.pWait.Controls.Add(Me.Label1)
        Me.pWait.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pWait.Location = New System.Drawing.Point(0, 548)
        Me.pWait.Name = "pWait"
        Me.pWait.Size = New System.Drawing.Size(218, 50)
        Me.pWait.TabIndex = 1
        Me.pWait.Visible = False
        '
        'Prg1
        '
        Me.Prg1.Location = New System.Drawing.Point(6, 26)
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(206, 16)
        Me.Prg1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(6, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 13)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Please wait..."
        '
        'PnlLoad
        '
        Me.PnlLoad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlLoad.Location = New System.Drawing.Point(220, 0)
        Me.PnlLoad.Name = "PnlLoad"
        Me.PnlLoad.Size = New System.Drawing.Size(680, 600)
        Me.PnlLoad.TabIndex = 1
        Me.PnlLoad.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 5000
        '
        'frmmain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.PnlLoad)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmmain"
        Me.Text = "FloBoss"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.pWait.ResumeLayout(False)
        Me.pWait.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents trvNode As CommonControls.Treeview
    Friend WithEvents pWait As System.Windows.Forms.Panel
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents PnlLoad As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
