<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUser))
        Me.Panel1 = New CommonControls.Panel
        Me.lblId = New CommonControls.Label
        Me.btnCancel = New CommonControls.Button
        Me.btnSave = New CommonControls.Button
        Me.Treeview1 = New CommonControls.Treeview
        Me.txtRPassword = New CommonControls.Textbox
        Me.txtPassword = New CommonControls.Textbox
        Me.txtUname = New CommonControls.Textbox
        Me.txtLname = New CommonControls.Textbox
        Me.txtFName = New CommonControls.Textbox
        Me.Label6 = New CommonControls.Label
        Me.Label5 = New CommonControls.Label
        Me.Label4 = New CommonControls.Label
        Me.Label3 = New CommonControls.Label
        Me.Label2 = New CommonControls.Label
        Me.Panel2 = New CommonControls.Panel
        Me.btnAdd = New CommonControls.Button
        Me.btnClose = New CommonControls.Button
        Me.btnDelete = New CommonControls.Button
        Me.btnModify = New CommonControls.Button
        Me.lsvSearch = New CommonControls.ListViewGrid(Me.components)
        Me.Label1 = New CommonControls.Label
        Me.txtSUserName = New CommonControls.Textbox
        Me.btnSearch = New CommonControls.Button
        Me.erp = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.erp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblId)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.Treeview1)
        Me.Panel1.Controls.Add(Me.txtRPassword)
        Me.Panel1.Controls.Add(Me.txtPassword)
        Me.Panel1.Controls.Add(Me.txtUname)
        Me.Panel1.Controls.Add(Me.txtLname)
        Me.Panel1.Controls.Add(Me.txtFName)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(532, 304)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 0
        '
        'lblId
        '
        Me.lblId.AutoSize = True
        Me.lblId.BackColor = System.Drawing.Color.Transparent
        Me.lblId.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblId.ForeColor = System.Drawing.Color.Black
        Me.lblId.Location = New System.Drawing.Point(8, 201)
        Me.lblId.Name = "lblId"
        Me.lblId.Size = New System.Drawing.Size(32, 13)
        Me.lblId.StatBar = Nothing
        Me.lblId.StatText = Nothing
        Me.lblId.TabIndex = 13
        Me.lblId.Text = "lblId"
        Me.lblId.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Location = New System.Drawing.Point(87, 268)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(74, 25)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Location = New System.Drawing.Point(7, 268)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(74, 25)
        Me.btnSave.TabIndex = 11
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Treeview1
        '
        Me.Treeview1.CheckBoxes = True
        Me.Treeview1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Treeview1.LevelID = CType(0, Short)
        Me.Treeview1.Location = New System.Drawing.Point(265, 7)
        Me.Treeview1.Name = "Treeview1"
        Me.Treeview1.PkID = CType(0, Long)
        Me.Treeview1.Size = New System.Drawing.Size(255, 286)
        Me.Treeview1.TabIndex = 10
        '
        'txtRPassword
        '
        Me.txtRPassword.Alpha = False
        Me.txtRPassword.BackColor = System.Drawing.Color.White
        Me.txtRPassword.BillingUse = True
        Me.txtRPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRPassword.CheckField = Nothing
        Me.txtRPassword.CheckField1 = Nothing
        Me.txtRPassword.DisableSpecialCharacter = False
        Me.txtRPassword.ErrorMessage = Nothing
        Me.txtRPassword.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRPassword.Location = New System.Drawing.Point(143, 119)
        Me.txtRPassword.Name = "txtRPassword"
        Me.txtRPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtRPassword.ProperValue = True
        Me.txtRPassword.Required = True
        Me.txtRPassword.Size = New System.Drawing.Size(102, 21)
        Me.txtRPassword.StatBar = Nothing
        Me.txtRPassword.StatText = Nothing
        Me.txtRPassword.TabIndex = 9
        Me.txtRPassword.ValidationExpression = ""
        '
        'txtPassword
        '
        Me.txtPassword.Alpha = False
        Me.txtPassword.BackColor = System.Drawing.Color.White
        Me.txtPassword.BillingUse = True
        Me.txtPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPassword.CheckField = Nothing
        Me.txtPassword.CheckField1 = Nothing
        Me.txtPassword.DisableSpecialCharacter = False
        Me.txtPassword.ErrorMessage = Nothing
        Me.txtPassword.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(143, 92)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.ProperValue = True
        Me.txtPassword.Required = True
        Me.txtPassword.Size = New System.Drawing.Size(102, 21)
        Me.txtPassword.StatBar = Nothing
        Me.txtPassword.StatText = Nothing
        Me.txtPassword.TabIndex = 8
        Me.txtPassword.ValidationExpression = ""
        '
        'txtUname
        '
        Me.txtUname.Alpha = False
        Me.txtUname.BackColor = System.Drawing.Color.White
        Me.txtUname.BillingUse = True
        Me.txtUname.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUname.CheckField = Nothing
        Me.txtUname.CheckField1 = Nothing
        Me.txtUname.DisableSpecialCharacter = False
        Me.txtUname.ErrorMessage = Nothing
        Me.txtUname.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUname.Location = New System.Drawing.Point(143, 65)
        Me.txtUname.Name = "txtUname"
        Me.txtUname.ProperValue = True
        Me.txtUname.Required = True
        Me.txtUname.Size = New System.Drawing.Size(102, 21)
        Me.txtUname.StatBar = Nothing
        Me.txtUname.StatText = Nothing
        Me.txtUname.TabIndex = 7
        Me.txtUname.ValidationExpression = ""
        '
        'txtLname
        '
        Me.txtLname.Alpha = False
        Me.txtLname.BackColor = System.Drawing.Color.White
        Me.txtLname.BillingUse = True
        Me.txtLname.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLname.CheckField = Nothing
        Me.txtLname.CheckField1 = Nothing
        Me.txtLname.DisableSpecialCharacter = False
        Me.txtLname.ErrorMessage = Nothing
        Me.txtLname.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLname.Location = New System.Drawing.Point(143, 38)
        Me.txtLname.Name = "txtLname"
        Me.txtLname.ProperValue = True
        Me.txtLname.Required = True
        Me.txtLname.Size = New System.Drawing.Size(102, 21)
        Me.txtLname.StatBar = Nothing
        Me.txtLname.StatText = Nothing
        Me.txtLname.TabIndex = 6
        Me.txtLname.ValidationExpression = ""
        '
        'txtFName
        '
        Me.txtFName.Alpha = False
        Me.txtFName.BackColor = System.Drawing.Color.White
        Me.txtFName.BillingUse = True
        Me.txtFName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFName.CheckField = Nothing
        Me.txtFName.CheckField1 = Nothing
        Me.txtFName.DisableSpecialCharacter = False
        Me.txtFName.ErrorMessage = Nothing
        Me.txtFName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFName.Location = New System.Drawing.Point(143, 11)
        Me.txtFName.Name = "txtFName"
        Me.txtFName.ProperValue = True
        Me.txtFName.Required = True
        Me.txtFName.Size = New System.Drawing.Size(102, 21)
        Me.txtFName.StatBar = Nothing
        Me.txtFName.StatText = Nothing
        Me.txtFName.TabIndex = 5
        Me.txtFName.ValidationExpression = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(6, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 13)
        Me.Label6.StatBar = Nothing
        Me.Label6.StatText = Nothing
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Last Name"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(6, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.StatBar = Nothing
        Me.Label5.StatText = Nothing
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "First Name"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(6, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 13)
        Me.Label4.StatBar = Nothing
        Me.Label4.StatText = Nothing
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Re-enter Password"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(7, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.StatBar = Nothing
        Me.Label3.StatText = Nothing
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Password"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(6, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.StatBar = Nothing
        Me.Label2.StatText = Nothing
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "User Name"
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnAdd)
        Me.Panel2.Controls.Add(Me.btnClose)
        Me.Panel2.Controls.Add(Me.btnDelete)
        Me.Panel2.Controls.Add(Me.btnModify)
        Me.Panel2.Controls.Add(Me.lsvSearch)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtSUserName)
        Me.Panel2.Controls.Add(Me.btnSearch)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.ForeColor = System.Drawing.Color.Navy
        Me.Panel2.Location = New System.Drawing.Point(3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(532, 304)
        Me.Panel2.StatBar = Nothing
        Me.Panel2.StatText = Nothing
        Me.Panel2.TabIndex = 7
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.Black
        Me.btnAdd.Location = New System.Drawing.Point(210, 275)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(74, 25)
        Me.btnAdd.TabIndex = 7
        Me.btnAdd.Text = "&Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(450, 275)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(74, 25)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Black
        Me.btnDelete.Location = New System.Drawing.Point(370, 275)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(74, 25)
        Me.btnDelete.TabIndex = 5
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnModify
        '
        Me.btnModify.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnModify.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModify.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModify.ForeColor = System.Drawing.Color.Black
        Me.btnModify.Location = New System.Drawing.Point(290, 275)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(74, 25)
        Me.btnModify.TabIndex = 4
        Me.btnModify.Text = "&Modify"
        Me.btnModify.UseVisualStyleBackColor = True
        '
        'lsvSearch
        '
        Me.lsvSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lsvSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lsvSearch.ColumnNames = Nothing
        Me.lsvSearch.ColumnTitles = Nothing
        Me.lsvSearch.ColumnWidths = Nothing
        Me.lsvSearch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsvSearch.ForeColor = System.Drawing.Color.Black
        Me.lsvSearch.FullRowSelect = True
        Me.lsvSearch.GridLines = True
        Me.lsvSearch.HideSelection = False
        Me.lsvSearch.Location = New System.Drawing.Point(7, 7)
        Me.lsvSearch.MultiSelect = False
        Me.lsvSearch.Name = "lsvSearch"
        Me.lsvSearch.Size = New System.Drawing.Size(517, 246)
        Me.lsvSearch.TabIndex = 1
        Me.lsvSearch.UseCompatibleStateImageBehavior = False
        Me.lsvSearch.View = System.Windows.Forms.View.Details
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(7, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "User Name"
        Me.Label1.Visible = False
        '
        'txtSUserName
        '
        Me.txtSUserName.Alpha = False
        Me.txtSUserName.BackColor = System.Drawing.Color.White
        Me.txtSUserName.BillingUse = True
        Me.txtSUserName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSUserName.CheckField = Nothing
        Me.txtSUserName.CheckField1 = Nothing
        Me.txtSUserName.DisableSpecialCharacter = False
        Me.txtSUserName.ErrorMessage = Nothing
        Me.txtSUserName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUserName.Location = New System.Drawing.Point(81, 9)
        Me.txtSUserName.Name = "txtSUserName"
        Me.txtSUserName.ProperValue = True
        Me.txtSUserName.Required = False
        Me.txtSUserName.Size = New System.Drawing.Size(155, 21)
        Me.txtSUserName.StatBar = Nothing
        Me.txtSUserName.StatText = Nothing
        Me.txtSUserName.TabIndex = 2
        Me.txtSUserName.ValidationExpression = ""
        Me.txtSUserName.Visible = False
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.Black
        Me.btnSearch.Location = New System.Drawing.Point(251, 7)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(74, 25)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "&Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        Me.btnSearch.Visible = False
        '
        'erp
        '
        Me.erp.ContainerControl = Me
        '
        'frmUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(539, 310)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmUser"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "User Master"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.erp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents lsvSearch As CommonControls.ListViewGrid
    Friend WithEvents txtSUserName As CommonControls.Textbox
    Friend WithEvents btnSearch As CommonControls.Button
    Friend WithEvents btnModify As CommonControls.Button
    Friend WithEvents btnDelete As CommonControls.Button
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents Panel2 As CommonControls.Panel
    Friend WithEvents txtLname As CommonControls.Textbox
    Friend WithEvents txtFName As CommonControls.Textbox
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents btnSave As CommonControls.Button
    Friend WithEvents Treeview1 As CommonControls.Treeview
    Friend WithEvents txtRPassword As CommonControls.Textbox
    Friend WithEvents txtPassword As CommonControls.Textbox
    Friend WithEvents txtUname As CommonControls.Textbox
    Friend WithEvents btnCancel As CommonControls.Button
    Friend WithEvents erp As System.Windows.Forms.ErrorProvider
    Friend WithEvents btnAdd As CommonControls.Button
    Friend WithEvents lblId As CommonControls.Label
End Class
