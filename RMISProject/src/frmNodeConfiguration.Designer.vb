<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNodeConfiguration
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNodeConfiguration))
        Me.Panel1 = New CommonControls.Panel()
        Me.GroupBox1 = New CommonControls.GroupBox()
        Me.btnSave = New CommonControls.Button()
        Me.btnClose = New CommonControls.Button()
        Me.lblNodeid = New CommonControls.Label()
        Me.Panel7 = New CommonControls.Panel()
        Me.grp1 = New System.Windows.Forms.GroupBox()
        Me.txtDG = New CommonControls.NumericTextBox(Me.components)
        Me.txtDA = New CommonControls.NumericTextBox(Me.components)
        Me.Label14 = New CommonControls.Label()
        Me.Label13 = New CommonControls.Label()
        Me.grp2 = New System.Windows.Forms.GroupBox()
        Me.txtSG = New CommonControls.NumericTextBox(Me.components)
        Me.txtSA = New CommonControls.NumericTextBox(Me.components)
        Me.Label16 = New CommonControls.Label()
        Me.Label15 = New CommonControls.Label()
        Me.grp3 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New CommonControls.Label()
        Me.txtLA = New CommonControls.NumericTextBox(Me.components)
        Me.Panel2 = New CommonControls.Panel()
        Me.lblversion = New CommonControls.Label()
        Me.cmbVersion = New CommonControls.ComboBox()
        Me.cmbProduct = New CommonControls.ComboBox()
        Me.cmbMake = New CommonControls.ComboBox()
        Me.txtNodeName = New CommonControls.Textbox()
        Me.lblProd = New CommonControls.Label()
        Me.Label2 = New CommonControls.Label()
        Me.Label1 = New CommonControls.Label()
        Me.Panel5 = New CommonControls.Panel()
        Me.txtPhoneNo = New CommonControls.Textbox()
        Me.Label18 = New CommonControls.Label()
        Me.txtInitString = New CommonControls.Textbox()
        Me.txtHang2 = New CommonControls.Textbox()
        Me.txtHang1 = New CommonControls.Textbox()
        Me.Label9 = New CommonControls.Label()
        Me.Label10 = New CommonControls.Label()
        Me.Label11 = New CommonControls.Label()
        Me.Panel3 = New CommonControls.Panel()
        Me.txtCommSett = New CommonControls.Textbox()
        Me.cmbCommType = New CommonControls.ComboBox()
        Me.cmbComm = New CommonControls.ComboBox()
        Me.lblCommSettings = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New CommonControls.Label()
        Me.Label4 = New CommonControls.Label()
        Me.Panel4 = New CommonControls.Panel()
        Me.txtTimeOut = New CommonControls.Textbox()
        Me.txtDelayTime = New CommonControls.Textbox()
        Me.txtRetries = New CommonControls.Textbox()
        Me.Label8 = New CommonControls.Label()
        Me.Label7 = New CommonControls.Label()
        Me.Label6 = New CommonControls.Label()
        Me.Panel6 = New CommonControls.Panel()
        Me.l4 = New CommonControls.Label()
        Me.l3 = New CommonControls.Label()
        Me.l2 = New CommonControls.Label()
        Me.cmbAga4 = New CommonControls.ComboBox()
        Me.cmbAga3 = New CommonControls.ComboBox()
        Me.cmbAga2 = New CommonControls.ComboBox()
        Me.cmbAga1 = New CommonControls.ComboBox()
        Me.cmbStream = New CommonControls.ComboBox()
        Me.l1 = New CommonControls.Label()
        Me.Label12 = New CommonControls.Label()
        Me.SerialPort = New System.IO.Ports.SerialPort(Me.components)
        Me.erp = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.grp1.SuspendLayout()
        Me.grp2.SuspendLayout()
        Me.grp3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.erp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.lblNodeid)
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(583, 438)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btnSave)
        Me.GroupBox1.Controls.Add(Me.btnClose)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(407, 382)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(152, 51)
        Me.GroupBox1.StatBar = Nothing
        Me.GroupBox1.StatText = Nothing
        Me.GroupBox1.TabIndex = 39
        Me.GroupBox1.TabStop = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Location = New System.Drawing.Point(6, 19)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(68, 26)
        Me.btnSave.TabIndex = 23
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(80, 17)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(68, 29)
        Me.btnClose.TabIndex = 24
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblNodeid
        '
        Me.lblNodeid.AutoSize = True
        Me.lblNodeid.BackColor = System.Drawing.Color.Transparent
        Me.lblNodeid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNodeid.ForeColor = System.Drawing.Color.Black
        Me.lblNodeid.Location = New System.Drawing.Point(168, 395)
        Me.lblNodeid.Name = "lblNodeid"
        Me.lblNodeid.Size = New System.Drawing.Size(58, 13)
        Me.lblNodeid.StatBar = Nothing
        Me.lblNodeid.StatText = Nothing
        Me.lblNodeid.TabIndex = 38
        Me.lblNodeid.Text = "lblNodeid"
        Me.lblNodeid.Visible = False
        '
        'Panel7
        '
        Me.Panel7.AutoScroll = True
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.grp1)
        Me.Panel7.Controls.Add(Me.grp2)
        Me.Panel7.Controls.Add(Me.grp3)
        Me.Panel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel7.ForeColor = System.Drawing.Color.Navy
        Me.Panel7.Location = New System.Drawing.Point(289, 95)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(282, 158)
        Me.Panel7.StatBar = Nothing
        Me.Panel7.StatText = Nothing
        Me.Panel7.TabIndex = 37
        '
        'grp1
        '
        Me.grp1.Controls.Add(Me.txtDG)
        Me.grp1.Controls.Add(Me.txtDA)
        Me.grp1.Controls.Add(Me.Label14)
        Me.grp1.Controls.Add(Me.Label13)
        Me.grp1.Location = New System.Drawing.Point(6, 78)
        Me.grp1.Name = "grp1"
        Me.grp1.Size = New System.Drawing.Size(182, 73)
        Me.grp1.TabIndex = 34
        Me.grp1.TabStop = False
        Me.grp1.Text = "Destination"
        Me.grp1.Visible = False
        '
        'txtDG
        '
        Me.txtDG.Alpha = False
        Me.txtDG.BackColor = System.Drawing.Color.White
        Me.txtDG.BillingUse = True
        Me.txtDG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDG.CheckField = Nothing
        Me.txtDG.CheckField1 = Nothing
        Me.txtDG.DisableSpecialCharacter = False
        Me.txtDG.ErrorMessage = Nothing
        Me.txtDG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDG.Location = New System.Drawing.Point(130, 42)
        Me.txtDG.Name = "txtDG"
        Me.txtDG.PrecisionLength = 0
        Me.txtDG.ProperValue = True
        Me.txtDG.Required = True
        Me.txtDG.Size = New System.Drawing.Size(45, 21)
        Me.txtDG.StatBar = Nothing
        Me.txtDG.StatText = Nothing
        Me.txtDG.TabIndex = 13
        Me.txtDG.Text = "0"
        Me.txtDG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDG.ValidationExpression = ""
        '
        'txtDA
        '
        Me.txtDA.Alpha = False
        Me.txtDA.BackColor = System.Drawing.Color.White
        Me.txtDA.BillingUse = True
        Me.txtDA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDA.CheckField = Nothing
        Me.txtDA.CheckField1 = Nothing
        Me.txtDA.DisableSpecialCharacter = False
        Me.txtDA.ErrorMessage = Nothing
        Me.txtDA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDA.Location = New System.Drawing.Point(130, 14)
        Me.txtDA.Name = "txtDA"
        Me.txtDA.PrecisionLength = 0
        Me.txtDA.ProperValue = True
        Me.txtDA.Required = True
        Me.txtDA.Size = New System.Drawing.Size(45, 21)
        Me.txtDA.StatBar = Nothing
        Me.txtDA.StatText = Nothing
        Me.txtDA.TabIndex = 12
        Me.txtDA.Text = "0"
        Me.txtDA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDA.ValidationExpression = ""
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(4, 44)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 13)
        Me.Label14.StatBar = Nothing
        Me.Label14.StatText = Nothing
        Me.Label14.TabIndex = 32
        Me.Label14.Text = "Device Group"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(4, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 13)
        Me.Label13.StatBar = Nothing
        Me.Label13.StatText = Nothing
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "Device Address"
        '
        'grp2
        '
        Me.grp2.Controls.Add(Me.txtSG)
        Me.grp2.Controls.Add(Me.txtSA)
        Me.grp2.Controls.Add(Me.Label16)
        Me.grp2.Controls.Add(Me.Label15)
        Me.grp2.Location = New System.Drawing.Point(5, -1)
        Me.grp2.Name = "grp2"
        Me.grp2.Size = New System.Drawing.Size(185, 73)
        Me.grp2.TabIndex = 35
        Me.grp2.TabStop = False
        Me.grp2.Text = "Source"
        Me.grp2.Visible = False
        '
        'txtSG
        '
        Me.txtSG.Alpha = False
        Me.txtSG.BackColor = System.Drawing.Color.White
        Me.txtSG.BillingUse = True
        Me.txtSG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSG.CheckField = Nothing
        Me.txtSG.CheckField1 = Nothing
        Me.txtSG.DisableSpecialCharacter = False
        Me.txtSG.ErrorMessage = Nothing
        Me.txtSG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSG.Location = New System.Drawing.Point(133, 41)
        Me.txtSG.Name = "txtSG"
        Me.txtSG.PrecisionLength = 0
        Me.txtSG.ProperValue = True
        Me.txtSG.Required = True
        Me.txtSG.Size = New System.Drawing.Size(45, 21)
        Me.txtSG.StatBar = Nothing
        Me.txtSG.StatText = Nothing
        Me.txtSG.TabIndex = 11
        Me.txtSG.Text = "1"
        Me.txtSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSG.ValidationExpression = ""
        '
        'txtSA
        '
        Me.txtSA.Alpha = False
        Me.txtSA.BackColor = System.Drawing.Color.White
        Me.txtSA.BillingUse = True
        Me.txtSA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSA.CheckField = Nothing
        Me.txtSA.CheckField1 = Nothing
        Me.txtSA.DisableSpecialCharacter = False
        Me.txtSA.ErrorMessage = Nothing
        Me.txtSA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSA.Location = New System.Drawing.Point(133, 14)
        Me.txtSA.Name = "txtSA"
        Me.txtSA.PrecisionLength = 0
        Me.txtSA.ProperValue = True
        Me.txtSA.Required = True
        Me.txtSA.Size = New System.Drawing.Size(45, 21)
        Me.txtSA.StatBar = Nothing
        Me.txtSA.StatText = Nothing
        Me.txtSA.TabIndex = 10
        Me.txtSA.Text = "1"
        Me.txtSA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSA.ValidationExpression = ""
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(7, 44)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(86, 13)
        Me.Label16.StatBar = Nothing
        Me.Label16.StatText = Nothing
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "Source Group"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(7, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(97, 13)
        Me.Label15.StatBar = Nothing
        Me.Label15.StatText = Nothing
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "Source Address"
        '
        'grp3
        '
        Me.grp3.Controls.Add(Me.Label17)
        Me.grp3.Controls.Add(Me.txtLA)
        Me.grp3.Location = New System.Drawing.Point(4, 3)
        Me.grp3.Name = "grp3"
        Me.grp3.Size = New System.Drawing.Size(182, 60)
        Me.grp3.TabIndex = 36
        Me.grp3.TabStop = False
        Me.grp3.Text = "Address"
        Me.grp3.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(4, 26)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(86, 13)
        Me.Label17.StatBar = Nothing
        Me.Label17.StatText = Nothing
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "Local Address"
        '
        'txtLA
        '
        Me.txtLA.Alpha = False
        Me.txtLA.BackColor = System.Drawing.Color.White
        Me.txtLA.BillingUse = True
        Me.txtLA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLA.CheckField = Nothing
        Me.txtLA.CheckField1 = Nothing
        Me.txtLA.DisableSpecialCharacter = False
        Me.txtLA.ErrorMessage = Nothing
        Me.txtLA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLA.Location = New System.Drawing.Point(130, 24)
        Me.txtLA.Name = "txtLA"
        Me.txtLA.PrecisionLength = 0
        Me.txtLA.ProperValue = True
        Me.txtLA.Required = True
        Me.txtLA.Size = New System.Drawing.Size(45, 21)
        Me.txtLA.StatBar = Nothing
        Me.txtLA.StatText = Nothing
        Me.txtLA.TabIndex = 10
        Me.txtLA.Text = "0"
        Me.txtLA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLA.ValidationExpression = ""
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblversion)
        Me.Panel2.Controls.Add(Me.cmbVersion)
        Me.Panel2.Controls.Add(Me.cmbProduct)
        Me.Panel2.Controls.Add(Me.cmbMake)
        Me.Panel2.Controls.Add(Me.txtNodeName)
        Me.Panel2.Controls.Add(Me.lblProd)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.ForeColor = System.Drawing.Color.Navy
        Me.Panel2.Location = New System.Drawing.Point(7, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(276, 118)
        Me.Panel2.StatBar = Nothing
        Me.Panel2.StatText = Nothing
        Me.Panel2.TabIndex = 1
        '
        'lblversion
        '
        Me.lblversion.AutoSize = True
        Me.lblversion.BackColor = System.Drawing.Color.Transparent
        Me.lblversion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblversion.ForeColor = System.Drawing.Color.Black
        Me.lblversion.Location = New System.Drawing.Point(5, 91)
        Me.lblversion.Name = "lblversion"
        Me.lblversion.Size = New System.Drawing.Size(42, 13)
        Me.lblversion.StatBar = Nothing
        Me.lblversion.StatText = Nothing
        Me.lblversion.TabIndex = 10
        Me.lblversion.Text = "Version"
        '
        'cmbVersion
        '
        Me.cmbVersion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVersion.ErrorMessage = Nothing
        Me.cmbVersion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbVersion.FormattingEnabled = True
        Me.cmbVersion.ItemHeight = 13
        Me.cmbVersion.Items.AddRange(New Object() {"Old", "New"})
        Me.cmbVersion.Location = New System.Drawing.Point(129, 88)
        Me.cmbVersion.Name = "cmbVersion"
        Me.cmbVersion.Required = True
        Me.cmbVersion.Size = New System.Drawing.Size(140, 21)
        Me.cmbVersion.StatBar = Nothing
        Me.cmbVersion.StatText = Nothing
        Me.cmbVersion.TabIndex = 15
        '
        'cmbProduct
        '
        Me.cmbProduct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProduct.ErrorMessage = Nothing
        Me.cmbProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbProduct.FormattingEnabled = True
        Me.cmbProduct.ItemHeight = 13
        Me.cmbProduct.Location = New System.Drawing.Point(129, 60)
        Me.cmbProduct.Name = "cmbProduct"
        Me.cmbProduct.Required = True
        Me.cmbProduct.Size = New System.Drawing.Size(140, 21)
        Me.cmbProduct.StatBar = Nothing
        Me.cmbProduct.StatText = Nothing
        Me.cmbProduct.TabIndex = 3
        '
        'cmbMake
        '
        Me.cmbMake.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMake.ErrorMessage = Nothing
        Me.cmbMake.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMake.FormattingEnabled = True
        Me.cmbMake.ItemHeight = 13
        Me.cmbMake.Location = New System.Drawing.Point(129, 32)
        Me.cmbMake.Name = "cmbMake"
        Me.cmbMake.Required = True
        Me.cmbMake.Size = New System.Drawing.Size(140, 21)
        Me.cmbMake.StatBar = Nothing
        Me.cmbMake.StatText = Nothing
        Me.cmbMake.TabIndex = 2
        '
        'txtNodeName
        '
        Me.txtNodeName.Alpha = False
        Me.txtNodeName.BackColor = System.Drawing.Color.White
        Me.txtNodeName.BillingUse = True
        Me.txtNodeName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNodeName.CheckField = Nothing
        Me.txtNodeName.CheckField1 = Nothing
        Me.txtNodeName.DisableSpecialCharacter = False
        Me.txtNodeName.ErrorMessage = Nothing
        Me.txtNodeName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNodeName.Location = New System.Drawing.Point(129, 6)
        Me.txtNodeName.Name = "txtNodeName"
        Me.txtNodeName.ProperValue = True
        Me.txtNodeName.Required = True
        Me.txtNodeName.Size = New System.Drawing.Size(140, 21)
        Me.txtNodeName.StatBar = Nothing
        Me.txtNodeName.StatText = Nothing
        Me.txtNodeName.TabIndex = 1
        Me.txtNodeName.ValidationExpression = ""
        '
        'lblProd
        '
        Me.lblProd.AutoSize = True
        Me.lblProd.BackColor = System.Drawing.Color.Transparent
        Me.lblProd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProd.ForeColor = System.Drawing.Color.Black
        Me.lblProd.Location = New System.Drawing.Point(3, 62)
        Me.lblProd.Name = "lblProd"
        Me.lblProd.Size = New System.Drawing.Size(44, 13)
        Me.lblProd.StatBar = Nothing
        Me.lblProd.StatText = Nothing
        Me.lblProd.TabIndex = 2
        Me.lblProd.Text = "Product"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.StatBar = Nothing
        Me.Label2.StatText = Nothing
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Make"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Node Name"
        '
        'Panel5
        '
        Me.Panel5.AutoScroll = True
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.txtPhoneNo)
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.txtInitString)
        Me.Panel5.Controls.Add(Me.txtHang2)
        Me.Panel5.Controls.Add(Me.txtHang1)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Panel5.ForeColor = System.Drawing.Color.Navy
        Me.Panel5.Location = New System.Drawing.Point(289, 259)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(282, 121)
        Me.Panel5.StatBar = Nothing
        Me.Panel5.StatText = Nothing
        Me.Panel5.TabIndex = 5
        Me.Panel5.Visible = False
        '
        'txtPhoneNo
        '
        Me.txtPhoneNo.Alpha = False
        Me.txtPhoneNo.BackColor = System.Drawing.Color.White
        Me.txtPhoneNo.BillingUse = True
        Me.txtPhoneNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPhoneNo.CheckField = Nothing
        Me.txtPhoneNo.CheckField1 = Nothing
        Me.txtPhoneNo.DisableSpecialCharacter = False
        Me.txtPhoneNo.ErrorMessage = Nothing
        Me.txtPhoneNo.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtPhoneNo.Location = New System.Drawing.Point(129, 91)
        Me.txtPhoneNo.Name = "txtPhoneNo"
        Me.txtPhoneNo.ProperValue = True
        Me.txtPhoneNo.Required = False
        Me.txtPhoneNo.Size = New System.Drawing.Size(101, 21)
        Me.txtPhoneNo.StatBar = Nothing
        Me.txtPhoneNo.StatText = Nothing
        Me.txtPhoneNo.TabIndex = 22
        Me.txtPhoneNo.ValidationExpression = ""
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(3, 93)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(61, 13)
        Me.Label18.StatBar = Nothing
        Me.Label18.StatText = Nothing
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "Phone No"
        '
        'txtInitString
        '
        Me.txtInitString.Alpha = False
        Me.txtInitString.BackColor = System.Drawing.Color.White
        Me.txtInitString.BillingUse = True
        Me.txtInitString.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInitString.CheckField = Nothing
        Me.txtInitString.CheckField1 = Nothing
        Me.txtInitString.DisableSpecialCharacter = False
        Me.txtInitString.ErrorMessage = Nothing
        Me.txtInitString.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtInitString.Location = New System.Drawing.Point(129, 6)
        Me.txtInitString.Name = "txtInitString"
        Me.txtInitString.ProperValue = True
        Me.txtInitString.Required = False
        Me.txtInitString.Size = New System.Drawing.Size(101, 21)
        Me.txtInitString.StatBar = Nothing
        Me.txtInitString.StatText = Nothing
        Me.txtInitString.TabIndex = 19
        Me.txtInitString.Text = "x3dt"
        Me.txtInitString.ValidationExpression = ""
        '
        'txtHang2
        '
        Me.txtHang2.Alpha = False
        Me.txtHang2.BackColor = System.Drawing.Color.White
        Me.txtHang2.BillingUse = True
        Me.txtHang2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHang2.CheckField = Nothing
        Me.txtHang2.CheckField1 = Nothing
        Me.txtHang2.DisableSpecialCharacter = False
        Me.txtHang2.ErrorMessage = Nothing
        Me.txtHang2.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtHang2.Location = New System.Drawing.Point(129, 60)
        Me.txtHang2.Name = "txtHang2"
        Me.txtHang2.ProperValue = True
        Me.txtHang2.Required = False
        Me.txtHang2.Size = New System.Drawing.Size(101, 21)
        Me.txtHang2.StatBar = Nothing
        Me.txtHang2.StatText = Nothing
        Me.txtHang2.TabIndex = 21
        Me.txtHang2.Text = "ATH"
        Me.txtHang2.ValidationExpression = ""
        '
        'txtHang1
        '
        Me.txtHang1.Alpha = False
        Me.txtHang1.BackColor = System.Drawing.Color.White
        Me.txtHang1.BillingUse = True
        Me.txtHang1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHang1.CheckField = Nothing
        Me.txtHang1.CheckField1 = Nothing
        Me.txtHang1.DisableSpecialCharacter = False
        Me.txtHang1.ErrorMessage = Nothing
        Me.txtHang1.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtHang1.Location = New System.Drawing.Point(129, 33)
        Me.txtHang1.Name = "txtHang1"
        Me.txtHang1.ProperValue = True
        Me.txtHang1.Required = False
        Me.txtHang1.Size = New System.Drawing.Size(101, 21)
        Me.txtHang1.StatBar = Nothing
        Me.txtHang1.StatText = Nothing
        Me.txtHang1.TabIndex = 20
        Me.txtHang1.Text = "+++"
        Me.txtHang1.ValidationExpression = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(3, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 13)
        Me.Label9.StatBar = Nothing
        Me.Label9.StatText = Nothing
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Hangup String2"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(3, 35)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(95, 13)
        Me.Label10.StatBar = Nothing
        Me.Label10.StatText = Nothing
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Hangup String1"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(6, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 13)
        Me.Label11.StatBar = Nothing
        Me.Label11.StatText = Nothing
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Init String"
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.txtCommSett)
        Me.Panel3.Controls.Add(Me.cmbCommType)
        Me.Panel3.Controls.Add(Me.cmbComm)
        Me.Panel3.Controls.Add(Me.lblCommSettings)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.ForeColor = System.Drawing.Color.Navy
        Me.Panel3.Location = New System.Drawing.Point(7, 127)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(276, 108)
        Me.Panel3.StatBar = Nothing
        Me.Panel3.StatText = Nothing
        Me.Panel3.TabIndex = 2
        '
        'txtCommSett
        '
        Me.txtCommSett.Alpha = False
        Me.txtCommSett.BackColor = System.Drawing.Color.White
        Me.txtCommSett.BillingUse = True
        Me.txtCommSett.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCommSett.CheckField = Nothing
        Me.txtCommSett.CheckField1 = Nothing
        Me.txtCommSett.DisableSpecialCharacter = False
        Me.txtCommSett.Enabled = False
        Me.txtCommSett.ErrorMessage = Nothing
        Me.txtCommSett.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCommSett.Location = New System.Drawing.Point(6, 78)
        Me.txtCommSett.Name = "txtCommSett"
        Me.txtCommSett.ProperValue = True
        Me.txtCommSett.Required = True
        Me.txtCommSett.Size = New System.Drawing.Size(140, 21)
        Me.txtCommSett.StatBar = Nothing
        Me.txtCommSett.StatText = Nothing
        Me.txtCommSett.TabIndex = 9
        Me.txtCommSett.ValidationExpression = ""
        '
        'cmbCommType
        '
        Me.cmbCommType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCommType.ErrorMessage = Nothing
        Me.cmbCommType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCommType.FormattingEnabled = True
        Me.cmbCommType.ItemHeight = 13
        Me.cmbCommType.Items.AddRange(New Object() {"DialUp Modem", "Direct Comport", "GSM Modem"})
        Me.cmbCommType.Location = New System.Drawing.Point(129, 38)
        Me.cmbCommType.Name = "cmbCommType"
        Me.cmbCommType.Required = True
        Me.cmbCommType.Size = New System.Drawing.Size(101, 21)
        Me.cmbCommType.StatBar = Nothing
        Me.cmbCommType.StatText = Nothing
        Me.cmbCommType.TabIndex = 8
        '
        'cmbComm
        '
        Me.cmbComm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbComm.ErrorMessage = Nothing
        Me.cmbComm.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComm.FormattingEnabled = True
        Me.cmbComm.ItemHeight = 13
        Me.cmbComm.Location = New System.Drawing.Point(129, 3)
        Me.cmbComm.Name = "cmbComm"
        Me.cmbComm.Required = True
        Me.cmbComm.Size = New System.Drawing.Size(101, 21)
        Me.cmbComm.StatBar = Nothing
        Me.cmbComm.StatText = Nothing
        Me.cmbComm.TabIndex = 7
        '
        'lblCommSettings
        '
        Me.lblCommSettings.AutoSize = True
        Me.lblCommSettings.Location = New System.Drawing.Point(3, 62)
        Me.lblCommSettings.Name = "lblCommSettings"
        Me.lblCommSettings.Size = New System.Drawing.Size(142, 13)
        Me.lblCommSettings.TabIndex = 2
        Me.lblCommSettings.TabStop = True
        Me.lblCommSettings.Text = "Communication Settings"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(3, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 13)
        Me.Label5.StatBar = Nothing
        Me.Label5.StatText = Nothing
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Communication Type"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(3, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 26)
        Me.Label4.StatBar = Nothing
        Me.Label4.StatText = Nothing
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Communication Port" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(PC side)"
        '
        'Panel4
        '
        Me.Panel4.AutoScroll = True
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.txtTimeOut)
        Me.Panel4.Controls.Add(Me.txtDelayTime)
        Me.Panel4.Controls.Add(Me.txtRetries)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.ForeColor = System.Drawing.Color.Navy
        Me.Panel4.Location = New System.Drawing.Point(289, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(282, 86)
        Me.Panel4.StatBar = Nothing
        Me.Panel4.StatText = Nothing
        Me.Panel4.TabIndex = 4
        '
        'txtTimeOut
        '
        Me.txtTimeOut.Alpha = False
        Me.txtTimeOut.BackColor = System.Drawing.Color.White
        Me.txtTimeOut.BillingUse = True
        Me.txtTimeOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTimeOut.CheckField = Nothing
        Me.txtTimeOut.CheckField1 = Nothing
        Me.txtTimeOut.DisableSpecialCharacter = False
        Me.txtTimeOut.ErrorMessage = Nothing
        Me.txtTimeOut.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtTimeOut.Location = New System.Drawing.Point(129, 60)
        Me.txtTimeOut.Name = "txtTimeOut"
        Me.txtTimeOut.ProperValue = True
        Me.txtTimeOut.Required = True
        Me.txtTimeOut.Size = New System.Drawing.Size(140, 21)
        Me.txtTimeOut.StatBar = Nothing
        Me.txtTimeOut.StatText = Nothing
        Me.txtTimeOut.TabIndex = 6
        Me.txtTimeOut.Text = "60"
        Me.txtTimeOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTimeOut.ValidationExpression = ""
        '
        'txtDelayTime
        '
        Me.txtDelayTime.Alpha = False
        Me.txtDelayTime.BackColor = System.Drawing.Color.White
        Me.txtDelayTime.BillingUse = True
        Me.txtDelayTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDelayTime.CheckField = Nothing
        Me.txtDelayTime.CheckField1 = Nothing
        Me.txtDelayTime.DisableSpecialCharacter = False
        Me.txtDelayTime.ErrorMessage = Nothing
        Me.txtDelayTime.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtDelayTime.Location = New System.Drawing.Point(129, 33)
        Me.txtDelayTime.Name = "txtDelayTime"
        Me.txtDelayTime.ProperValue = True
        Me.txtDelayTime.Required = True
        Me.txtDelayTime.Size = New System.Drawing.Size(140, 21)
        Me.txtDelayTime.StatBar = Nothing
        Me.txtDelayTime.StatText = Nothing
        Me.txtDelayTime.TabIndex = 5
        Me.txtDelayTime.Text = "500"
        Me.txtDelayTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDelayTime.ValidationExpression = ""
        '
        'txtRetries
        '
        Me.txtRetries.Alpha = False
        Me.txtRetries.BackColor = System.Drawing.Color.White
        Me.txtRetries.BillingUse = True
        Me.txtRetries.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRetries.CheckField = Nothing
        Me.txtRetries.CheckField1 = Nothing
        Me.txtRetries.DisableSpecialCharacter = False
        Me.txtRetries.ErrorMessage = Nothing
        Me.txtRetries.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtRetries.Location = New System.Drawing.Point(129, 6)
        Me.txtRetries.Name = "txtRetries"
        Me.txtRetries.ProperValue = True
        Me.txtRetries.Required = True
        Me.txtRetries.Size = New System.Drawing.Size(140, 21)
        Me.txtRetries.StatBar = Nothing
        Me.txtRetries.StatText = Nothing
        Me.txtRetries.TabIndex = 6
        Me.txtRetries.Text = "4"
        Me.txtRetries.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRetries.ValidationExpression = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(3, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 13)
        Me.Label8.StatBar = Nothing
        Me.Label8.StatText = Nothing
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Time Out(Secs)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(3, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.StatBar = Nothing
        Me.Label7.StatText = Nothing
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Retries"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(3, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(91, 13)
        Me.Label6.StatBar = Nothing
        Me.Label6.StatText = Nothing
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Delay Time(msec)"
        '
        'Panel6
        '
        Me.Panel6.AutoScroll = True
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.l4)
        Me.Panel6.Controls.Add(Me.l3)
        Me.Panel6.Controls.Add(Me.l2)
        Me.Panel6.Controls.Add(Me.cmbAga4)
        Me.Panel6.Controls.Add(Me.cmbAga3)
        Me.Panel6.Controls.Add(Me.cmbAga2)
        Me.Panel6.Controls.Add(Me.cmbAga1)
        Me.Panel6.Controls.Add(Me.cmbStream)
        Me.Panel6.Controls.Add(Me.l1)
        Me.Panel6.Controls.Add(Me.Label12)
        Me.Panel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel6.ForeColor = System.Drawing.Color.Navy
        Me.Panel6.Location = New System.Drawing.Point(7, 241)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(276, 40)
        Me.Panel6.StatBar = Nothing
        Me.Panel6.StatText = Nothing
        Me.Panel6.TabIndex = 6
        '
        'l4
        '
        Me.l4.AutoSize = True
        Me.l4.BackColor = System.Drawing.Color.Transparent
        Me.l4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l4.ForeColor = System.Drawing.Color.Black
        Me.l4.Location = New System.Drawing.Point(5, 132)
        Me.l4.Name = "l4"
        Me.l4.Size = New System.Drawing.Size(67, 13)
        Me.l4.StatBar = Nothing
        Me.l4.StatText = Nothing
        Me.l4.TabIndex = 12
        Me.l4.Text = "Stream No-4"
        Me.l4.Visible = False
        '
        'l3
        '
        Me.l3.AutoSize = True
        Me.l3.BackColor = System.Drawing.Color.Transparent
        Me.l3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l3.ForeColor = System.Drawing.Color.Black
        Me.l3.Location = New System.Drawing.Point(5, 105)
        Me.l3.Name = "l3"
        Me.l3.Size = New System.Drawing.Size(67, 13)
        Me.l3.StatBar = Nothing
        Me.l3.StatText = Nothing
        Me.l3.TabIndex = 11
        Me.l3.Text = "Stream No-3"
        Me.l3.Visible = False
        '
        'l2
        '
        Me.l2.AutoSize = True
        Me.l2.BackColor = System.Drawing.Color.Transparent
        Me.l2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l2.ForeColor = System.Drawing.Color.Black
        Me.l2.Location = New System.Drawing.Point(5, 75)
        Me.l2.Name = "l2"
        Me.l2.Size = New System.Drawing.Size(67, 13)
        Me.l2.StatBar = Nothing
        Me.l2.StatText = Nothing
        Me.l2.TabIndex = 10
        Me.l2.Text = "Stream No-2"
        Me.l2.Visible = False
        '
        'cmbAga4
        '
        Me.cmbAga4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAga4.ErrorMessage = Nothing
        Me.cmbAga4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAga4.FormattingEnabled = True
        Me.cmbAga4.ItemHeight = 13
        Me.cmbAga4.Location = New System.Drawing.Point(131, 124)
        Me.cmbAga4.Name = "cmbAga4"
        Me.cmbAga4.Required = True
        Me.cmbAga4.Size = New System.Drawing.Size(52, 21)
        Me.cmbAga4.StatBar = Nothing
        Me.cmbAga4.StatText = Nothing
        Me.cmbAga4.TabIndex = 18
        Me.cmbAga4.Visible = False
        '
        'cmbAga3
        '
        Me.cmbAga3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAga3.ErrorMessage = Nothing
        Me.cmbAga3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAga3.FormattingEnabled = True
        Me.cmbAga3.ItemHeight = 13
        Me.cmbAga3.Location = New System.Drawing.Point(131, 97)
        Me.cmbAga3.Name = "cmbAga3"
        Me.cmbAga3.Required = True
        Me.cmbAga3.Size = New System.Drawing.Size(52, 21)
        Me.cmbAga3.StatBar = Nothing
        Me.cmbAga3.StatText = Nothing
        Me.cmbAga3.TabIndex = 17
        Me.cmbAga3.Visible = False
        '
        'cmbAga2
        '
        Me.cmbAga2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAga2.ErrorMessage = Nothing
        Me.cmbAga2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAga2.FormattingEnabled = True
        Me.cmbAga2.ItemHeight = 13
        Me.cmbAga2.Location = New System.Drawing.Point(131, 67)
        Me.cmbAga2.Name = "cmbAga2"
        Me.cmbAga2.Required = True
        Me.cmbAga2.Size = New System.Drawing.Size(52, 21)
        Me.cmbAga2.StatBar = Nothing
        Me.cmbAga2.StatText = Nothing
        Me.cmbAga2.TabIndex = 16
        Me.cmbAga2.Visible = False
        '
        'cmbAga1
        '
        Me.cmbAga1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAga1.ErrorMessage = Nothing
        Me.cmbAga1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAga1.FormattingEnabled = True
        Me.cmbAga1.ItemHeight = 13
        Me.cmbAga1.Location = New System.Drawing.Point(131, 40)
        Me.cmbAga1.Name = "cmbAga1"
        Me.cmbAga1.Required = True
        Me.cmbAga1.Size = New System.Drawing.Size(52, 21)
        Me.cmbAga1.StatBar = Nothing
        Me.cmbAga1.StatText = Nothing
        Me.cmbAga1.TabIndex = 15
        Me.cmbAga1.Visible = False
        '
        'cmbStream
        '
        Me.cmbStream.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStream.ErrorMessage = Nothing
        Me.cmbStream.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStream.FormattingEnabled = True
        Me.cmbStream.ItemHeight = 13
        Me.cmbStream.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cmbStream.Location = New System.Drawing.Point(131, 8)
        Me.cmbStream.Name = "cmbStream"
        Me.cmbStream.Required = True
        Me.cmbStream.Size = New System.Drawing.Size(42, 21)
        Me.cmbStream.StatBar = Nothing
        Me.cmbStream.StatText = Nothing
        Me.cmbStream.TabIndex = 14
        '
        'l1
        '
        Me.l1.AutoSize = True
        Me.l1.BackColor = System.Drawing.Color.Transparent
        Me.l1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l1.ForeColor = System.Drawing.Color.Black
        Me.l1.Location = New System.Drawing.Point(3, 43)
        Me.l1.Name = "l1"
        Me.l1.Size = New System.Drawing.Size(67, 13)
        Me.l1.StatBar = Nothing
        Me.l1.StatText = Nothing
        Me.l1.TabIndex = 1
        Me.l1.Text = "Stream No-1"
        Me.l1.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(3, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 13)
        Me.Label12.StatBar = Nothing
        Me.Label12.StatText = Nothing
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Number of Stream"
        '
        'erp
        '
        Me.erp.ContainerControl = Me
        '
        'frmNodeConfiguration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(591, 446)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmNodeConfiguration"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Node Configuration"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.grp1.ResumeLayout(False)
        Me.grp1.PerformLayout()
        Me.grp2.ResumeLayout(False)
        Me.grp2.PerformLayout()
        Me.grp3.ResumeLayout(False)
        Me.grp3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.erp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents Panel3 As CommonControls.Panel
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents Panel2 As CommonControls.Panel
    Friend WithEvents lblProd As CommonControls.Label
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents lblCommSettings As System.Windows.Forms.LinkLabel
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents Panel6 As CommonControls.Panel
    Friend WithEvents Label12 As CommonControls.Label
    Friend WithEvents Panel5 As CommonControls.Panel
    Friend WithEvents txtInitString As CommonControls.Textbox
    Friend WithEvents txtHang2 As CommonControls.Textbox
    Friend WithEvents txtHang1 As CommonControls.Textbox
    Friend WithEvents Label9 As CommonControls.Label
    Friend WithEvents Label10 As CommonControls.Label
    Friend WithEvents Label11 As CommonControls.Label
    Friend WithEvents Panel4 As CommonControls.Panel
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents Label7 As CommonControls.Label
    Friend WithEvents l1 As CommonControls.Label
    Friend WithEvents cmbProduct As CommonControls.ComboBox
    Friend WithEvents cmbMake As CommonControls.ComboBox
    Friend WithEvents txtNodeName As CommonControls.Textbox
    Friend WithEvents cmbStream As CommonControls.ComboBox
    Friend WithEvents txtTimeOut As CommonControls.Textbox
    Friend WithEvents txtDelayTime As CommonControls.Textbox
    Friend WithEvents txtRetries As CommonControls.Textbox
    Friend WithEvents cmbAga4 As CommonControls.ComboBox
    Friend WithEvents cmbAga3 As CommonControls.ComboBox
    Friend WithEvents cmbAga2 As CommonControls.ComboBox
    Friend WithEvents cmbAga1 As CommonControls.ComboBox
    Friend WithEvents txtCommSett As CommonControls.Textbox
    Friend WithEvents cmbCommType As CommonControls.ComboBox
    Friend WithEvents cmbComm As CommonControls.ComboBox
    Friend WithEvents SerialPort As System.IO.Ports.SerialPort
    Friend WithEvents l4 As CommonControls.Label
    Friend WithEvents l3 As CommonControls.Label
    Friend WithEvents l2 As CommonControls.Label
    Friend WithEvents grp1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDG As CommonControls.NumericTextBox
    Friend WithEvents txtDA As CommonControls.NumericTextBox
    Friend WithEvents Label14 As CommonControls.Label
    Friend WithEvents Label13 As CommonControls.Label
    Friend WithEvents grp2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSG As CommonControls.NumericTextBox
    Friend WithEvents txtSA As CommonControls.NumericTextBox
    Friend WithEvents Label16 As CommonControls.Label
    Friend WithEvents Label15 As CommonControls.Label
    Friend WithEvents grp3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As CommonControls.Label
    Friend WithEvents txtLA As CommonControls.NumericTextBox
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents btnSave As CommonControls.Button
    Friend WithEvents Panel7 As CommonControls.Panel
    Friend WithEvents txtPhoneNo As CommonControls.Textbox
    Friend WithEvents Label18 As CommonControls.Label
    Friend WithEvents erp As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblNodeid As CommonControls.Label
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents lblversion As CommonControls.Label
    Friend WithEvents cmbVersion As CommonControls.ComboBox
End Class
