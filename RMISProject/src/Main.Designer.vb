<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Analog Input")
        Dim TreeNode7 As System.Windows.Forms.TreeNode
        Dim TreeNode6 As System.Windows.Forms.TreeNode
        Dim TreeNode4 As System.Windows.Forms.TreeNode
        Dim TreeNode2 As System.Windows.Forms.TreeNode
        Dim TreeNode3 As System.Windows.Forms.TreeNode
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Analog Output")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Digital Input")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Digital Output")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pulse Input")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("I/O", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode8, TreeNode9, TreeNode10, TreeNode11})
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Meter-1")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Meter-2")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Meter", New System.Windows.Forms.TreeNode() {TreeNode12, TreeNode13})
        TreeNode7 = New System.Windows.Forms.TreeNode("PID")
        TreeNode6 = New System.Windows.Forms.TreeNode("Nomination")
        TreeNode4 = New System.Windows.Forms.TreeNode("Control", New System.Windows.Forms.TreeNode() {TreeNode7, TreeNode6})
        TreeNode2 = New System.Windows.Forms.TreeNode("Clock")
        TreeNode3 = New System.Windows.Forms.TreeNode("Node Name", New System.Windows.Forms.TreeNode() {TreeNode5, TreeNode14, TreeNode4, TreeNode2})
        Me.Treeview1 = New CommonControls.Treeview
        Me.SuspendLayout()
        '
        'Treeview1
        '
        Me.Treeview1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Treeview1.LevelID = CType(0, Short)
        Me.Treeview1.Location = New System.Drawing.Point(3, 3)
        Me.Treeview1.Name = "Treeview1"
        TreeNode1.Name = "Node2"
        TreeNode1.Text = "Analog Input"
        TreeNode8.Name = "Node3"
        TreeNode8.Text = "Analog Output"
        TreeNode9.Name = "Node4"
        TreeNode9.Text = "Digital Input"
        TreeNode10.Name = "Node5"
        TreeNode10.Text = "Digital Output"
        TreeNode11.Name = "Node7"
        TreeNode11.Text = "Pulse Input"
        TreeNode5.Name = "Node1"
        TreeNode5.Text = "I/O"
        TreeNode12.Name = "Node9"
        TreeNode12.Text = "Meter-1"
        TreeNode13.Name = "Node10"
        TreeNode13.Text = "Meter-2"
        TreeNode14.Name = "Node8"
        TreeNode14.Text = "Meter"
        TreeNode7.Name = "Node12"
        TreeNode7.Text = "PID"
        TreeNode6.Name = "Node13"
        TreeNode6.Text = "Nomination"
        TreeNode4.Name = "Node11"
        TreeNode4.Text = "Control"
        TreeNode2.Name = "Node15"
        TreeNode2.Text = "Clock"
        TreeNode3.Name = "Node0"
        TreeNode3.Text = "Node Name"
        Me.Treeview1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode3})
        Me.Treeview1.PkID = CType(0, Long)
        Me.Treeview1.Size = New System.Drawing.Size(211, 733)
        Me.Treeview1.TabIndex = 0
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 739)
        Me.ControlBox = False
        Me.Controls.Add(Me.Treeview1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(0, 1)
        Me.MinimizeBox = False
        Me.Name = "Main"
        Me.ShowInTaskbar = False
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Treeview1 As CommonControls.Treeview

End Class
