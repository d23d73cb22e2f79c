<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLicence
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLicence))
        Me.BtnCreate = New CommonControls.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.BtnSelect = New CommonControls.Button
        Me.Panel1 = New CommonControls.Panel
        Me.btnSend = New CommonControls.Button
        Me.AxMAPIMessages1 = New AxMSMAPI.AxMAPIMessages
        Me.AxMAPISession1 = New AxMSMAPI.AxMAPISession
        Me.Label10 = New CommonControls.Label
        Me.Label9 = New CommonControls.Label
        Me.txtMail = New CommonControls.Textbox
        Me.Label8 = New CommonControls.Label
        Me.txtContactNum = New CommonControls.Textbox
        Me.Label7 = New CommonControls.Label
        Me.txtPerson = New CommonControls.Textbox
        Me.Label6 = New CommonControls.Label
        Me.txtBranch = New CommonControls.Textbox
        Me.Label5 = New CommonControls.Label
        Me.txtAddress = New CommonControls.Textbox
        Me.Label4 = New CommonControls.Label
        Me.txtName = New CommonControls.Textbox
        Me.Label2 = New CommonControls.Label
        Me.BtnClose = New CommonControls.Button
        Me.BtnReg = New CommonControls.Button
        Me.Label3 = New CommonControls.Label
        Me.lbstatus = New CommonControls.Label
        Me.lbFilename = New CommonControls.Label
        Me.Label1 = New CommonControls.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.erp = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.AxMAPIMessages1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxMAPISession1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.erp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnCreate
        '
        Me.BtnCreate.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.BtnCreate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCreate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCreate.ForeColor = System.Drawing.Color.Black
        Me.BtnCreate.Location = New System.Drawing.Point(27, 202)
        Me.BtnCreate.Name = "BtnCreate"
        Me.BtnCreate.Size = New System.Drawing.Size(377, 24)
        Me.BtnCreate.TabIndex = 7
        Me.BtnCreate.Text = "Create Licence file"
        Me.BtnCreate.UseVisualStyleBackColor = True
        '
        'BtnSelect
        '
        Me.BtnSelect.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.BtnSelect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSelect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSelect.ForeColor = System.Drawing.Color.Black
        Me.BtnSelect.Location = New System.Drawing.Point(27, 317)
        Me.BtnSelect.Name = "BtnSelect"
        Me.BtnSelect.Size = New System.Drawing.Size(377, 24)
        Me.BtnSelect.TabIndex = 8
        Me.BtnSelect.Text = "Select License key file"
        Me.BtnSelect.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnSend)
        Me.Panel1.Controls.Add(Me.AxMAPIMessages1)
        Me.Panel1.Controls.Add(Me.AxMAPISession1)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtMail)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txtContactNum)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.txtPerson)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtBranch)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtAddress)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtName)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Controls.Add(Me.BtnReg)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lbstatus)
        Me.Panel1.Controls.Add(Me.lbFilename)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.BtnSelect)
        Me.Panel1.Controls.Add(Me.BtnCreate)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(4, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(428, 434)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 2
        '
        'btnSend
        '
        Me.btnSend.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnSend.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSend.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend.ForeColor = System.Drawing.Color.Black
        Me.btnSend.Location = New System.Drawing.Point(160, 400)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(95, 24)
        Me.btnSend.TabIndex = 10
        Me.btnSend.Text = "Send Mail"
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'AxMAPIMessages1
        '
        Me.AxMAPIMessages1.Enabled = True
        Me.AxMAPIMessages1.Location = New System.Drawing.Point(7, 232)
        Me.AxMAPIMessages1.Name = "AxMAPIMessages1"
        Me.AxMAPIMessages1.OcxState = CType(resources.GetObject("AxMAPIMessages1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxMAPIMessages1.Size = New System.Drawing.Size(38, 38)
        Me.AxMAPIMessages1.TabIndex = 20
        '
        'AxMAPISession1
        '
        Me.AxMAPISession1.Enabled = True
        Me.AxMAPISession1.Location = New System.Drawing.Point(52, 232)
        Me.AxMAPISession1.Name = "AxMAPISession1"
        Me.AxMAPISession1.OcxState = CType(resources.GetObject("AxMAPISession1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxMAPISession1.Size = New System.Drawing.Size(38, 38)
        Me.AxMAPISession1.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Purple
        Me.Label10.Location = New System.Drawing.Point(135, 300)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(192, 16)
        Me.Label10.StatBar = Nothing
        Me.Label10.StatText = Nothing
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "support@vendor.example"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(135, 238)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(214, 42)
        Me.Label9.StatBar = Nothing
        Me.Label9.StatText = Nothing
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "For Registration of software." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &"1) Create a license File. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &"2) Send email with license file to" & _
            " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtMail
        '
        Me.txtMail.Alpha = False
        Me.txtMail.BackColor = System.Drawing.Color.White
        Me.txtMail.BillingUse = True
        Me.txtMail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMail.CheckField = Nothing
        Me.txtMail.CheckField1 = Nothing
        Me.txtMail.DisableSpecialCharacter = False
        Me.txtMail.ErrorMessage = Nothing
        Me.txtMail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMail.Location = New System.Drawing.Point(126, 175)
        Me.txtMail.Name = "txtMail"
        Me.txtMail.ProperValue = True
        Me.txtMail.Required = True
        Me.txtMail.Size = New System.Drawing.Size(220, 21)
        Me.txtMail.StatBar = Nothing
        Me.txtMail.StatText = Nothing
        Me.txtMail.TabIndex = 6
        Me.txtMail.ValidationExpression = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(24, 177)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 13)
        Me.Label8.StatBar = Nothing
        Me.Label8.StatText = Nothing
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Mail Id"
        '
        'txtContactNum
        '
        Me.txtContactNum.Alpha = False
        Me.txtContactNum.BackColor = System.Drawing.Color.White
        Me.txtContactNum.BillingUse = True
        Me.txtContactNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtContactNum.CheckField = Nothing
        Me.txtContactNum.CheckField1 = Nothing
        Me.txtContactNum.DisableSpecialCharacter = False
        Me.txtContactNum.ErrorMessage = Nothing
        Me.txtContactNum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContactNum.Location = New System.Drawing.Point(126, 144)
        Me.txtContactNum.Name = "txtContactNum"
        Me.txtContactNum.ProperValue = True
        Me.txtContactNum.Required = True
        Me.txtContactNum.Size = New System.Drawing.Size(220, 21)
        Me.txtContactNum.StatBar = Nothing
        Me.txtContactNum.StatText = Nothing
        Me.txtContactNum.TabIndex = 5
        Me.txtContactNum.ValidationExpression = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(24, 146)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 13)
        Me.Label7.StatBar = Nothing
        Me.Label7.StatText = Nothing
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Contact Number"
        '
        'txtPerson
        '
        Me.txtPerson.Alpha = False
        Me.txtPerson.BackColor = System.Drawing.Color.White
        Me.txtPerson.BillingUse = True
        Me.txtPerson.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPerson.CheckField = Nothing
        Me.txtPerson.CheckField1 = Nothing
        Me.txtPerson.DisableSpecialCharacter = False
        Me.txtPerson.ErrorMessage = Nothing
        Me.txtPerson.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPerson.Location = New System.Drawing.Point(126, 115)
        Me.txtPerson.Name = "txtPerson"
        Me.txtPerson.ProperValue = True
        Me.txtPerson.Required = True
        Me.txtPerson.Size = New System.Drawing.Size(220, 21)
        Me.txtPerson.StatBar = Nothing
        Me.txtPerson.StatText = Nothing
        Me.txtPerson.TabIndex = 4
        Me.txtPerson.ValidationExpression = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(24, 117)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 13)
        Me.Label6.StatBar = Nothing
        Me.Label6.StatText = Nothing
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Contact Person"
        '
        'txtBranch
        '
        Me.txtBranch.Alpha = False
        Me.txtBranch.BackColor = System.Drawing.Color.White
        Me.txtBranch.BillingUse = True
        Me.txtBranch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBranch.CheckField = Nothing
        Me.txtBranch.CheckField1 = Nothing
        Me.txtBranch.DisableSpecialCharacter = False
        Me.txtBranch.ErrorMessage = Nothing
        Me.txtBranch.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBranch.Location = New System.Drawing.Point(126, 38)
        Me.txtBranch.Name = "txtBranch"
        Me.txtBranch.ProperValue = True
        Me.txtBranch.Required = True
        Me.txtBranch.Size = New System.Drawing.Size(220, 21)
        Me.txtBranch.StatBar = Nothing
        Me.txtBranch.StatText = Nothing
        Me.txtBranch.TabIndex = 2
        Me.txtBranch.ValidationExpression = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(24, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 13)
        Me.Label5.StatBar = Nothing
        Me.Label5.StatText = Nothing
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Branch"
        '
        'txtAddress
        '
        Me.txtAddress.Alpha = False
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.BillingUse = True
        Me.txtAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddress.CheckField = Nothing
        Me.txtAddress.CheckField1 = Nothing
        Me.txtAddress.DisableSpecialCharacter = False
        Me.txtAddress.ErrorMessage = Nothing
        Me.txtAddress.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(126, 65)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ProperValue = True
        Me.txtAddress.Required = True
        Me.txtAddress.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAddress.Size = New System.Drawing.Size(220, 44)
        Me.txtAddress.StatBar = Nothing
        Me.txtAddress.StatText = Nothing
        Me.txtAddress.TabIndex = 3
        Me.txtAddress.ValidationExpression = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(24, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.StatBar = Nothing
        Me.Label4.StatText = Nothing
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Address"
        '
        'txtName
        '
        Me.txtName.Alpha = False
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.BillingUse = True
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName.CheckField = Nothing
        Me.txtName.CheckField1 = Nothing
        Me.txtName.DisableSpecialCharacter = False
        Me.txtName.ErrorMessage = Nothing
        Me.txtName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(126, 11)
        Me.txtName.Name = "txtName"
        Me.txtName.ProperValue = True
        Me.txtName.Required = True
        Me.txtName.Size = New System.Drawing.Size(220, 21)
        Me.txtName.StatBar = Nothing
        Me.txtName.StatText = Nothing
        Me.txtName.TabIndex = 1
        Me.txtName.ValidationExpression = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(24, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 13)
        Me.Label2.StatBar = Nothing
        Me.Label2.StatText = Nothing
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Company Name"
        '
        'BtnClose
        '
        Me.BtnClose.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.BtnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.ForeColor = System.Drawing.Color.Black
        Me.BtnClose.Location = New System.Drawing.Point(258, 400)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(64, 24)
        Me.BtnClose.TabIndex = 11
        Me.BtnClose.Text = "Close"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnReg
        '
        Me.BtnReg.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.BtnReg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnReg.Enabled = False
        Me.BtnReg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReg.ForeColor = System.Drawing.Color.Black
        Me.BtnReg.Location = New System.Drawing.Point(94, 400)
        Me.BtnReg.Name = "BtnReg"
        Me.BtnReg.Size = New System.Drawing.Size(64, 24)
        Me.BtnReg.TabIndex = 9
        Me.BtnReg.Text = "Register"
        Me.BtnReg.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(29, 375)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.StatBar = Nothing
        Me.Label3.StatText = Nothing
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Status"
        '
        'lbstatus
        '
        Me.lbstatus.AutoSize = True
        Me.lbstatus.BackColor = System.Drawing.Color.Transparent
        Me.lbstatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbstatus.ForeColor = System.Drawing.Color.Black
        Me.lbstatus.Location = New System.Drawing.Point(91, 375)
        Me.lbstatus.Name = "lbstatus"
        Me.lbstatus.Size = New System.Drawing.Size(52, 13)
        Me.lbstatus.StatBar = Nothing
        Me.lbstatus.StatText = Nothing
        Me.lbstatus.TabIndex = 2
        Me.lbstatus.Text = "Unlicense"
        '
        'lbFilename
        '
        Me.lbFilename.AutoSize = True
        Me.lbFilename.BackColor = System.Drawing.Color.Transparent
        Me.lbFilename.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFilename.ForeColor = System.Drawing.Color.Black
        Me.lbFilename.Location = New System.Drawing.Point(91, 344)
        Me.lbFilename.Name = "lbFilename"
        Me.lbFilename.Size = New System.Drawing.Size(67, 13)
        Me.lbFilename.StatBar = Nothing
        Me.lbFilename.StatText = Nothing
        Me.lbFilename.TabIndex = 2
        Me.lbFilename.Text = "Not selected"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(29, 344)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "File Name"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 4000
        '
        'erp
        '
        Me.erp.ContainerControl = Me
        '
        'frmLicence
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(444, 442)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLicence"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Licence Manager"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.AxMAPIMessages1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxMAPISession1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.erp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

End Sub
    Friend WithEvents BtnCreate As CommonControls.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents BtnSelect As CommonControls.Button
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents lbstatus As CommonControls.Label
    Friend WithEvents lbFilename As CommonControls.Label
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents BtnClose As CommonControls.Button
    Friend WithEvents BtnReg As CommonControls.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtBranch As CommonControls.Textbox
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents txtAddress As CommonControls.Textbox
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents txtName As CommonControls.Textbox
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents txtMail As CommonControls.Textbox
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents txtContactNum As CommonControls.Textbox
    Friend WithEvents Label7 As CommonControls.Label
    Friend WithEvents txtPerson As CommonControls.Textbox
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents Label10 As CommonControls.Label
    Friend WithEvents Label9 As CommonControls.Label
    Friend WithEvents erp As System.Windows.Forms.ErrorProvider
    Friend WithEvents btnSend As CommonControls.Button
    Friend WithEvents AxMAPIMessages1 As AxMSMAPI.AxMAPIMessages
    Friend WithEvents AxMAPISession1 As AxMSMAPI.AxMAPISession
End Class
