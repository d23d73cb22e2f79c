<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutRMIS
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnStop = New CommonControls.Button
        Me.Label4 = New CommonControls.Label
        Me.Label3 = New CommonControls.Label
        Me.Label2 = New CommonControls.Label
        Me.lb_version = New CommonControls.Label
        Me.Label1 = New CommonControls.Label
        Me.Label5 = New CommonControls.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.btnStop)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lb_version)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(5, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(598, 365)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 7
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Inside_your_Computer_Network_Neighborhood
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(126, 121)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'btnStop
        '
        Me.btnStop.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStop.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.ForeColor = System.Drawing.Color.Black
        Me.btnStop.Location = New System.Drawing.Point(568, 3)
        Me.btnStop.Margin = New System.Windows.Forms.Padding(0)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(24, 25)
        Me.btnStop.TabIndex = 1
        Me.btnStop.Text = "X"
        Me.btnStop.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(221, 281)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(344, 26)
        Me.Label4.StatBar = Nothing
        Me.Label4.StatText = Nothing
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Email Id:- support@vendor.example"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Teal
        Me.Label3.Location = New System.Drawing.Point(221, 213)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(344, 68)
        Me.Label3.StatBar = Nothing
        Me.Label3.StatText = Nothing
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "12 Sample Street, Suite 100," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Example City-000000"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Teal
        Me.Label2.Location = New System.Drawing.Point(102, 167)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(379, 46)
        Me.Label2.StatBar = Nothing
        Me.Label2.StatText = Nothing
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Developed By:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        Example Vendor" & _
            " Pvt. Ltd." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "         "
        '
        'lb_version
        '
        Me.lb_version.BackColor = System.Drawing.Color.Transparent
        Me.lb_version.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_version.ForeColor = System.Drawing.Color.Teal
        Me.lb_version.Location = New System.Drawing.Point(6, 136)
        Me.lb_version.Name = "lb_version"
        Me.lb_version.Size = New System.Drawing.Size(163, 21)
        Me.lb_version.StatBar = Nothing
        Me.lb_version.StatText = Nothing
        Me.lb_version.TabIndex = 0
        Me.lb_version.Text = "Version 11.3"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(6, 316)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(311, 46)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Copyright © 2008 Example Vendor Pvt. Ltd.                 All rights reserved"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Cambria", 21.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(129, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(436, 74)
        Me.Label5.StatBar = Nothing
        Me.Label5.StatText = Nothing
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Remote Management " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                 Information Sys" & _
            "tem "
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'AboutRMIS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(612, 382)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutRMIS"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Direct Connection"
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents lb_version As CommonControls.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnStop As CommonControls.Button
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents Label4 As CommonControls.Label
End Class
