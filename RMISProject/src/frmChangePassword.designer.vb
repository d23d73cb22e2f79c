<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChangePassword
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChangePassword))
        Me.Label1 = New CommonControls.Label()
        Me.txtUName = New CommonControls.Textbox()
        Me.Label2 = New CommonControls.Label()
        Me.Label3 = New CommonControls.Label()
        Me.Label4 = New CommonControls.Label()
        Me.txtOPassword = New CommonControls.Textbox()
        Me.txtNPassword = New CommonControls.Textbox()
        Me.txtCPassword = New CommonControls.Textbox()
        Me.btnChange = New CommonControls.Button()
        Me.btnClose = New CommonControls.Button()
        Me.erp = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.erp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "User Name"
        '
        'txtUName
        '
        Me.txtUName.Alpha = False
        Me.txtUName.BackColor = System.Drawing.Color.White
        Me.txtUName.BillingUse = True
        Me.txtUName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUName.CheckField = Nothing
        Me.txtUName.CheckField1 = Nothing
        Me.txtUName.DisableSpecialCharacter = False
        Me.txtUName.ErrorMessage = Nothing
        Me.txtUName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUName.Location = New System.Drawing.Point(127, 15)
        Me.txtUName.Name = "txtUName"
        Me.txtUName.ProperValue = True
        Me.txtUName.Required = False
        Me.txtUName.Size = New System.Drawing.Size(104, 21)
        Me.txtUName.StatBar = Nothing
        Me.txtUName.StatText = Nothing
        Me.txtUName.TabIndex = 1
        Me.txtUName.ValidationExpression = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(12, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.StatBar = Nothing
        Me.Label2.StatText = Nothing
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Old Password"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(12, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 13)
        Me.Label3.StatBar = Nothing
        Me.Label3.StatText = Nothing
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "New Password"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(12, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 13)
        Me.Label4.StatBar = Nothing
        Me.Label4.StatText = Nothing
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Confirm Password"
        '
        'txtOPassword
        '
        Me.txtOPassword.Alpha = False
        Me.txtOPassword.BackColor = System.Drawing.Color.White
        Me.txtOPassword.BillingUse = True
        Me.txtOPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOPassword.CheckField = Nothing
        Me.txtOPassword.CheckField1 = Nothing
        Me.txtOPassword.DisableSpecialCharacter = False
        Me.txtOPassword.ErrorMessage = Nothing
        Me.txtOPassword.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOPassword.Location = New System.Drawing.Point(127, 42)
        Me.txtOPassword.Name = "txtOPassword"
        Me.txtOPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtOPassword.ProperValue = True
        Me.txtOPassword.Required = True
        Me.txtOPassword.Size = New System.Drawing.Size(104, 21)
        Me.txtOPassword.StatBar = Nothing
        Me.txtOPassword.StatText = Nothing
        Me.txtOPassword.TabIndex = 5
        Me.txtOPassword.ValidationExpression = ""
        '
        'txtNPassword
        '
        Me.txtNPassword.Alpha = False
        Me.txtNPassword.BackColor = System.Drawing.Color.White
        Me.txtNPassword.BillingUse = True
        Me.txtNPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNPassword.CheckField = Nothing
        Me.txtNPassword.CheckField1 = Nothing
        Me.txtNPassword.DisableSpecialCharacter = False
        Me.txtNPassword.ErrorMessage = Nothing
        Me.txtNPassword.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNPassword.Location = New System.Drawing.Point(127, 69)
        Me.txtNPassword.Name = "txtNPassword"
        Me.txtNPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNPassword.ProperValue = True
        Me.txtNPassword.Required = True
        Me.txtNPassword.Size = New System.Drawing.Size(104, 21)
        Me.txtNPassword.StatBar = Nothing
        Me.txtNPassword.StatText = Nothing
        Me.txtNPassword.TabIndex = 6
        Me.txtNPassword.ValidationExpression = ""
        '
        'txtCPassword
        '
        Me.txtCPassword.Alpha = False
        Me.txtCPassword.BackColor = System.Drawing.Color.White
        Me.txtCPassword.BillingUse = True
        Me.txtCPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCPassword.CheckField = Nothing
        Me.txtCPassword.CheckField1 = Nothing
        Me.txtCPassword.DisableSpecialCharacter = False
        Me.txtCPassword.ErrorMessage = Nothing
        Me.txtCPassword.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCPassword.Location = New System.Drawing.Point(127, 96)
        Me.txtCPassword.Name = "txtCPassword"
        Me.txtCPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtCPassword.ProperValue = True
        Me.txtCPassword.Required = True
        Me.txtCPassword.Size = New System.Drawing.Size(104, 21)
        Me.txtCPassword.StatBar = Nothing
        Me.txtCPassword.StatText = Nothing
        Me.txtCPassword.TabIndex = 7
        Me.txtCPassword.ValidationExpression = ""
        '
        'btnChange
        '
        Me.btnChange.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnChange.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChange.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange.ForeColor = System.Drawing.Color.Black
        Me.btnChange.Location = New System.Drawing.Point(26, 136)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(70, 24)
        Me.btnChange.TabIndex = 8
        Me.btnChange.Text = "&Change"
        Me.btnChange.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(118, 136)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(70, 24)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "C&lose"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'erp
        '
        Me.erp.ContainerControl = Me
        '
        'frmChangePassword
        '
        Me.AcceptButton = Me.btnChange
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(249, 177)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnChange)
        Me.Controls.Add(Me.txtCPassword)
        Me.Controls.Add(Me.txtNPassword)
        Me.Controls.Add(Me.txtOPassword)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtUName)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmChangePassword"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Change Password"
        CType(Me.erp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents txtUName As CommonControls.Textbox
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents txtOPassword As CommonControls.Textbox
    Friend WithEvents txtNPassword As CommonControls.Textbox
    Friend WithEvents txtCPassword As CommonControls.Textbox
    Friend WithEvents btnChange As CommonControls.Button
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents erp As System.Windows.Forms.ErrorProvider
End Class
