<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNode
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNode))
        Me.erp = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.btnCancel = New CommonControls.Button()
        Me.btnNext = New CommonControls.Button()
        Me.btnBack = New CommonControls.Button()
        Me.Panel1 = New CommonControls.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmbMake = New CommonControls.ComboBox()
        Me.cmbProtocol = New CommonControls.ComboBox()
        Me.Label6 = New CommonControls.Label()
        Me.cmbProduct = New CommonControls.ComboBox()
        Me.Label1 = New CommonControls.Label()
        Me.Label3 = New CommonControls.Label()
        Me.Label2 = New CommonControls.Label()
        Me.txtNode = New CommonControls.Textbox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel4 = New CommonControls.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.grp2 = New System.Windows.Forms.GroupBox()
        Me.txtSG = New CommonControls.NumericTextBox(Me.components)
        Me.txtSA = New CommonControls.NumericTextBox(Me.components)
        Me.Label16 = New CommonControls.Label()
        Me.Label15 = New CommonControls.Label()
        Me.grp1 = New System.Windows.Forms.GroupBox()
        Me.txtDG = New CommonControls.NumericTextBox(Me.components)
        Me.txtDA = New CommonControls.NumericTextBox(Me.components)
        Me.Label14 = New CommonControls.Label()
        Me.Label13 = New CommonControls.Label()
        Me.grp3 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New CommonControls.Label()
        Me.txtLA = New CommonControls.NumericTextBox(Me.components)
        Me.Panel2 = New CommonControls.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label4 = New CommonControls.Label()
        Me.btnCommSetting = New CommonControls.Button()
        Me.txtPhoneNo = New CommonControls.Textbox()
        Me.Label10 = New CommonControls.Label()
        Me.cmbComport = New CommonControls.ComboBox()
        Me.lblPh = New CommonControls.Label()
        Me.txtCommsettings = New CommonControls.Textbox()
        Me.lblNodeID = New CommonControls.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        CType(Me.erp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp2.SuspendLayout()
        Me.grp1.SuspendLayout()
        Me.grp3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'erp
        '
        Me.erp.ContainerControl = Me
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Location = New System.Drawing.Point(325, 206)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(74, 25)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.ForeColor = System.Drawing.Color.Black
        Me.btnNext.Location = New System.Drawing.Point(245, 206)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(74, 25)
        Me.btnNext.TabIndex = 2
        Me.btnNext.Text = "Next>>"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnBack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBack.Enabled = False
        Me.btnBack.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ForeColor = System.Drawing.Color.Black
        Me.btnBack.Location = New System.Drawing.Point(165, 206)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(74, 25)
        Me.btnBack.TabIndex = 1
        Me.btnBack.Text = "Back<<"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(7, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(398, 171)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 81.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 131.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.cmbMake, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbProtocol, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbProduct, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.txtNode, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(112, 9)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(212, 107)
        Me.TableLayoutPanel2.TabIndex = 7
        '
        'cmbMake
        '
        Me.cmbMake.ErrorMessage = Nothing
        Me.cmbMake.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMake.FormattingEnabled = True
        Me.cmbMake.ItemHeight = 13
        Me.cmbMake.Location = New System.Drawing.Point(84, 30)
        Me.cmbMake.Name = "cmbMake"
        Me.cmbMake.Required = False
        Me.cmbMake.Size = New System.Drawing.Size(111, 21)
        Me.cmbMake.StatBar = Nothing
        Me.cmbMake.StatText = Nothing
        Me.cmbMake.TabIndex = 8
        '
        'cmbProtocol
        '
        Me.cmbProtocol.ErrorMessage = Nothing
        Me.cmbProtocol.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbProtocol.FormattingEnabled = True
        Me.cmbProtocol.ItemHeight = 13
        Me.cmbProtocol.Location = New System.Drawing.Point(84, 82)
        Me.cmbProtocol.Name = "cmbProtocol"
        Me.cmbProtocol.Required = False
        Me.cmbProtocol.Size = New System.Drawing.Size(111, 21)
        Me.cmbProtocol.StatBar = Nothing
        Me.cmbProtocol.StatText = Nothing
        Me.cmbProtocol.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(3, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 27)
        Me.Label6.StatBar = Nothing
        Me.Label6.StatText = Nothing
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Make"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbProduct
        '
        Me.cmbProduct.ErrorMessage = Nothing
        Me.cmbProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbProduct.FormattingEnabled = True
        Me.cmbProduct.ItemHeight = 13
        Me.cmbProduct.Location = New System.Drawing.Point(84, 57)
        Me.cmbProduct.Name = "cmbProduct"
        Me.cmbProduct.Required = False
        Me.cmbProduct.Size = New System.Drawing.Size(111, 21)
        Me.cmbProduct.StatBar = Nothing
        Me.cmbProduct.StatText = Nothing
        Me.cmbProduct.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 27)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Node Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(3, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 25)
        Me.Label3.StatBar = Nothing
        Me.Label3.StatText = Nothing
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Product"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 28)
        Me.Label2.StatBar = Nothing
        Me.Label2.StatText = Nothing
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Protocol"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNode
        '
        Me.txtNode.Alpha = False
        Me.txtNode.BackColor = System.Drawing.Color.White
        Me.txtNode.BillingUse = True
        Me.txtNode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNode.CheckField = Nothing
        Me.txtNode.CheckField1 = Nothing
        Me.txtNode.DisableSpecialCharacter = False
        Me.txtNode.ErrorMessage = Nothing
        Me.txtNode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNode.Location = New System.Drawing.Point(84, 3)
        Me.txtNode.Name = "txtNode"
        Me.txtNode.ProperValue = True
        Me.txtNode.Required = True
        Me.txtNode.Size = New System.Drawing.Size(111, 21)
        Me.txtNode.StatBar = Nothing
        Me.txtNode.StatText = Nothing
        Me.txtNode.TabIndex = 1
        Me.txtNode.ValidationExpression = ""
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(10, 15)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(75, 73)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.AutoScroll = True
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.PictureBox3)
        Me.Panel4.Controls.Add(Me.grp2)
        Me.Panel4.Controls.Add(Me.grp3)
        Me.Panel4.Controls.Add(Me.grp1)
        Me.Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.ForeColor = System.Drawing.Color.Navy
        Me.Panel4.Location = New System.Drawing.Point(7, 8)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(398, 171)
        Me.Panel4.StatBar = Nothing
        Me.Panel4.StatText = Nothing
        Me.Panel4.TabIndex = 6
        Me.Panel4.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(10, 17)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(75, 67)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 5
        Me.PictureBox3.TabStop = False
        '
        'grp2
        '
        Me.grp2.Controls.Add(Me.txtSG)
        Me.grp2.Controls.Add(Me.txtSA)
        Me.grp2.Controls.Add(Me.Label16)
        Me.grp2.Controls.Add(Me.Label15)
        Me.grp2.Location = New System.Drawing.Point(99, 95)
        Me.grp2.Name = "grp2"
        Me.grp2.Size = New System.Drawing.Size(277, 72)
        Me.grp2.TabIndex = 34
        Me.grp2.TabStop = False
        Me.grp2.Text = "Source"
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
        Me.txtSG.Location = New System.Drawing.Point(138, 44)
        Me.txtSG.Name = "txtSG"
        Me.txtSG.PrecisionLength = 0
        Me.txtSG.ProperValue = True
        Me.txtSG.Required = False
        Me.txtSG.Size = New System.Drawing.Size(45, 21)
        Me.txtSG.StatBar = Nothing
        Me.txtSG.StatText = Nothing
        Me.txtSG.TabIndex = 36
        Me.txtSG.Text = "0"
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
        Me.txtSA.Location = New System.Drawing.Point(138, 14)
        Me.txtSA.Name = "txtSA"
        Me.txtSA.PrecisionLength = 0
        Me.txtSA.ProperValue = True
        Me.txtSA.Required = False
        Me.txtSA.Size = New System.Drawing.Size(45, 21)
        Me.txtSA.StatBar = Nothing
        Me.txtSA.StatText = Nothing
        Me.txtSA.TabIndex = 35
        Me.txtSA.Text = "0"
        Me.txtSA.ValidationExpression = ""
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(19, 39)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(95, 13)
        Me.Label16.StatBar = Nothing
        Me.Label16.StatText = Nothing
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "Source Group"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(19, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(109, 13)
        Me.Label15.StatBar = Nothing
        Me.Label15.StatText = Nothing
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "Source Address"
        '
        'grp1
        '
        Me.grp1.Controls.Add(Me.txtDG)
        Me.grp1.Controls.Add(Me.txtDA)
        Me.grp1.Controls.Add(Me.Label14)
        Me.grp1.Controls.Add(Me.Label13)
        Me.grp1.Location = New System.Drawing.Point(99, 10)
        Me.grp1.Name = "grp1"
        Me.grp1.Size = New System.Drawing.Size(277, 72)
        Me.grp1.TabIndex = 33
        Me.grp1.TabStop = False
        Me.grp1.Text = "Destination"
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
        Me.txtDG.Location = New System.Drawing.Point(138, 44)
        Me.txtDG.Name = "txtDG"
        Me.txtDG.PrecisionLength = 0
        Me.txtDG.ProperValue = True
        Me.txtDG.Required = False
        Me.txtDG.Size = New System.Drawing.Size(45, 21)
        Me.txtDG.StatBar = Nothing
        Me.txtDG.StatText = Nothing
        Me.txtDG.TabIndex = 34
        Me.txtDG.Text = "0"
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
        Me.txtDA.Location = New System.Drawing.Point(138, 14)
        Me.txtDA.Name = "txtDA"
        Me.txtDA.PrecisionLength = 0
        Me.txtDA.ProperValue = True
        Me.txtDA.Required = False
        Me.txtDA.Size = New System.Drawing.Size(45, 21)
        Me.txtDA.StatBar = Nothing
        Me.txtDA.StatText = Nothing
        Me.txtDA.TabIndex = 33
        Me.txtDA.Text = "0"
        Me.txtDA.ValidationExpression = ""
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(15, 44)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(94, 13)
        Me.Label14.StatBar = Nothing
        Me.Label14.StatText = Nothing
        Me.Label14.TabIndex = 32
        Me.Label14.Text = "Device Group"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(15, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(108, 13)
        Me.Label13.StatBar = Nothing
        Me.Label13.StatText = Nothing
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "Device Address"
        '
        'grp3
        '
        Me.grp3.Controls.Add(Me.Label12)
        Me.grp3.Controls.Add(Me.txtLA)
        Me.grp3.Location = New System.Drawing.Point(99, 10)
        Me.grp3.Name = "grp3"
        Me.grp3.Size = New System.Drawing.Size(277, 72)
        Me.grp3.TabIndex = 35
        Me.grp3.TabStop = False
        Me.grp3.Text = "Address"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(19, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(98, 13)
        Me.Label12.StatBar = Nothing
        Me.Label12.StatText = Nothing
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "Local Address"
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
        Me.txtLA.Location = New System.Drawing.Point(138, 26)
        Me.txtLA.Name = "txtLA"
        Me.txtLA.PrecisionLength = 0
        Me.txtLA.ProperValue = True
        Me.txtLA.Required = False
        Me.txtLA.Size = New System.Drawing.Size(45, 21)
        Me.txtLA.StatBar = Nothing
        Me.txtLA.StatText = Nothing
        Me.txtLA.TabIndex = 34
        Me.txtLA.Text = "0"
        Me.txtLA.ValidationExpression = ""
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel2.Controls.Add(Me.lblNodeID)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.ForeColor = System.Drawing.Color.Navy
        Me.Panel2.Location = New System.Drawing.Point(7, 8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(398, 171)
        Me.Panel2.StatBar = Nothing
        Me.Panel2.StatText = Nothing
        Me.Panel2.TabIndex = 4
        Me.Panel2.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 101.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCommSetting, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPhoneNo, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbComport, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPh, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCommsettings, 1, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(105, 10)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(263, 83)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 26)
        Me.Label4.StatBar = Nothing
        Me.Label4.StatText = Nothing
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Comport"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCommSetting
        '
        Me.btnCommSetting.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnCommSetting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCommSetting.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCommSetting.ForeColor = System.Drawing.Color.Black
        Me.btnCommSetting.Location = New System.Drawing.Point(226, 29)
        Me.btnCommSetting.Name = "btnCommSetting"
        Me.btnCommSetting.Size = New System.Drawing.Size(34, 20)
        Me.btnCommSetting.TabIndex = 31
        Me.btnCommSetting.Text = "..."
        Me.btnCommSetting.UseVisualStyleBackColor = True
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
        Me.txtPhoneNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhoneNo.Location = New System.Drawing.Point(104, 55)
        Me.txtPhoneNo.Name = "txtPhoneNo"
        Me.txtPhoneNo.ProperValue = True
        Me.txtPhoneNo.Required = False
        Me.txtPhoneNo.Size = New System.Drawing.Size(111, 21)
        Me.txtPhoneNo.StatBar = Nothing
        Me.txtPhoneNo.StatText = Nothing
        Me.txtPhoneNo.TabIndex = 32
        Me.txtPhoneNo.ValidationExpression = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(3, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(95, 26)
        Me.Label10.StatBar = Nothing
        Me.Label10.StatText = Nothing
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Comm Settings"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbComport
        '
        Me.cmbComport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbComport.ErrorMessage = Nothing
        Me.cmbComport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComport.FormattingEnabled = True
        Me.cmbComport.ItemHeight = 13
        Me.cmbComport.Location = New System.Drawing.Point(104, 3)
        Me.cmbComport.Name = "cmbComport"
        Me.cmbComport.Required = False
        Me.cmbComport.Size = New System.Drawing.Size(111, 21)
        Me.cmbComport.StatBar = Nothing
        Me.cmbComport.StatText = Nothing
        Me.cmbComport.TabIndex = 9
        '
        'lblPh
        '
        Me.lblPh.AutoSize = True
        Me.lblPh.BackColor = System.Drawing.Color.Transparent
        Me.lblPh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPh.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPh.ForeColor = System.Drawing.Color.Black
        Me.lblPh.Location = New System.Drawing.Point(3, 52)
        Me.lblPh.Name = "lblPh"
        Me.lblPh.Size = New System.Drawing.Size(95, 31)
        Me.lblPh.StatBar = Nothing
        Me.lblPh.StatText = Nothing
        Me.lblPh.TabIndex = 28
        Me.lblPh.Text = "Phone No"
        Me.lblPh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCommsettings
        '
        Me.txtCommsettings.Alpha = False
        Me.txtCommsettings.BackColor = System.Drawing.Color.White
        Me.txtCommsettings.BillingUse = True
        Me.txtCommsettings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCommsettings.CheckField = Nothing
        Me.txtCommsettings.CheckField1 = Nothing
        Me.txtCommsettings.DisableSpecialCharacter = False
        Me.txtCommsettings.Enabled = False
        Me.txtCommsettings.ErrorMessage = Nothing
        Me.txtCommsettings.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCommsettings.Location = New System.Drawing.Point(104, 29)
        Me.txtCommsettings.Name = "txtCommsettings"
        Me.txtCommsettings.ProperValue = True
        Me.txtCommsettings.Required = False
        Me.txtCommsettings.Size = New System.Drawing.Size(111, 21)
        Me.txtCommsettings.StatBar = Nothing
        Me.txtCommsettings.StatText = Nothing
        Me.txtCommsettings.TabIndex = 30
        Me.txtCommsettings.ValidationExpression = ""
        '
        'lblNodeID
        '
        Me.lblNodeID.AutoSize = True
        Me.lblNodeID.BackColor = System.Drawing.Color.Transparent
        Me.lblNodeID.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNodeID.ForeColor = System.Drawing.Color.Black
        Me.lblNodeID.Location = New System.Drawing.Point(44, 139)
        Me.lblNodeID.Name = "lblNodeID"
        Me.lblNodeID.Size = New System.Drawing.Size(71, 13)
        Me.lblNodeID.StatBar = Nothing
        Me.lblNodeID.StatText = Nothing
        Me.lblNodeID.TabIndex = 33
        Me.lblNodeID.Text = "lblNodeID"
        Me.lblNodeID.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(10, 17)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(75, 67)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'frmNode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(413, 234)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmNode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Node Configuration"
        CType(Me.erp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp2.ResumeLayout(False)
        Me.grp2.PerformLayout()
        Me.grp1.ResumeLayout(False)
        Me.grp1.PerformLayout()
        Me.grp3.ResumeLayout(False)
        Me.grp3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents cmbProtocol As CommonControls.ComboBox
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents txtNode As CommonControls.Textbox
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnBack As CommonControls.Button
    Friend WithEvents btnNext As CommonControls.Button
    Friend WithEvents btnCancel As CommonControls.Button
    Friend WithEvents Panel2 As CommonControls.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents cmbProduct As CommonControls.ComboBox
    Friend WithEvents cmbComport As CommonControls.ComboBox
    Friend WithEvents txtCommsettings As CommonControls.Textbox
    Friend WithEvents Label10 As CommonControls.Label
    Friend WithEvents lblPh As CommonControls.Label
    Friend WithEvents btnCommSetting As CommonControls.Button
    Friend WithEvents Panel4 As CommonControls.Panel
    Friend WithEvents grp1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents grp2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As CommonControls.Label
    Friend WithEvents txtSG As CommonControls.NumericTextBox
    Friend WithEvents txtSA As CommonControls.NumericTextBox
    Friend WithEvents Label16 As CommonControls.Label
    Friend WithEvents Label15 As CommonControls.Label
    Friend WithEvents txtDG As CommonControls.NumericTextBox
    Friend WithEvents txtDA As CommonControls.NumericTextBox
    Friend WithEvents Label14 As CommonControls.Label
    Friend WithEvents erp As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents cmbMake As CommonControls.ComboBox
    Friend WithEvents grp3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As CommonControls.Label
    Friend WithEvents txtLA As CommonControls.NumericTextBox
    Friend WithEvents txtPhoneNo As CommonControls.Textbox
    Friend WithEvents lblNodeID As CommonControls.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
End Class
