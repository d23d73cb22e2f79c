<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewNode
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmViewNode))
        Me.Panel2 = New CommonControls.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lsvNode = New CommonControls.ListViewGrid(Me.components)
        Me.pk_node = New System.Windows.Forms.ColumnHeader()
        Me.SrNo = New System.Windows.Forms.ColumnHeader()
        Me.NodeName = New System.Windows.Forms.ColumnHeader()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtNode = New CommonControls.Textbox()
        Me.Label1 = New CommonControls.Label()
        Me.txtLA = New CommonControls.Textbox()
        Me.lblLA = New CommonControls.Label()
        Me.Label2 = New CommonControls.Label()
        Me.txtMake = New CommonControls.Textbox()
        Me.Label6 = New CommonControls.Label()
        Me.txtComport = New CommonControls.Textbox()
        Me.Label5 = New CommonControls.Label()
        Me.txtCommSetting = New CommonControls.Textbox()
        Me.txtProduct = New CommonControls.Textbox()
        Me.Label3 = New CommonControls.Label()
        Me.Label4 = New CommonControls.Label()
        Me.txtProtocol = New CommonControls.Textbox()
        Me.grp1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtSG = New CommonControls.Textbox()
        Me.txtSA = New CommonControls.Textbox()
        Me.txtDA = New CommonControls.Textbox()
        Me.Label9 = New CommonControls.Label()
        Me.Label7 = New CommonControls.Label()
        Me.Label10 = New CommonControls.Label()
        Me.txtDG = New CommonControls.Textbox()
        Me.Label8 = New CommonControls.Label()
        Me.NodeMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ConnectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ModifyNodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteNodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grp1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.NodeMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.SplitContainer1)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.ForeColor = System.Drawing.Color.Navy
        Me.Panel2.Location = New System.Drawing.Point(3, 7)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(999, 655)
        Me.Panel2.StatBar = Nothing
        Me.Panel2.StatText = Nothing
        Me.Panel2.TabIndex = 1
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.lsvNode)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.grp1)
        Me.SplitContainer1.Size = New System.Drawing.Size(997, 653)
        Me.SplitContainer1.SplitterDistance = 268
        Me.SplitContainer1.TabIndex = 0
        '
        'lsvNode
        '
        Me.lsvNode.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lsvNode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lsvNode.ColumnNames = Nothing
        Me.lsvNode.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.pk_node, Me.SrNo, Me.NodeName})
        Me.lsvNode.ColumnTitles = Nothing
        Me.lsvNode.ColumnWidths = Nothing
        Me.lsvNode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvNode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsvNode.ForeColor = System.Drawing.Color.Black
        Me.lsvNode.FullRowSelect = True
        Me.lsvNode.GridLines = True
        Me.lsvNode.HideSelection = False
        Me.lsvNode.Location = New System.Drawing.Point(0, 0)
        Me.lsvNode.MultiSelect = False
        Me.lsvNode.Name = "lsvNode"
        Me.lsvNode.Size = New System.Drawing.Size(266, 651)
        Me.lsvNode.TabIndex = 1
        Me.lsvNode.UseCompatibleStateImageBehavior = False
        Me.lsvNode.View = System.Windows.Forms.View.Details
        '
        'pk_node
        '
        Me.pk_node.Text = "Pk"
        Me.pk_node.Width = 0
        '
        'SrNo
        '
        Me.SrNo.Text = "Sr No"
        '
        'NodeName
        '
        Me.NodeName.Text = "Node Name"
        Me.NodeName.Width = 200
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 14)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(455, 126)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 76.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 97.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 179.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.txtNode, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLA, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblLA, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtMake, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtComport, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCommSetting, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtProduct, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtProtocol, 1, 3)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(445, 102)
        Me.TableLayoutPanel1.TabIndex = 12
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
        Me.txtNode.Enabled = False
        Me.txtNode.ErrorMessage = Nothing
        Me.txtNode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNode.Location = New System.Drawing.Point(79, 3)
        Me.txtNode.Name = "txtNode"
        Me.txtNode.ProperValue = True
        Me.txtNode.Required = False
        Me.txtNode.Size = New System.Drawing.Size(109, 21)
        Me.txtNode.StatBar = Nothing
        Me.txtNode.StatText = Nothing
        Me.txtNode.TabIndex = 4
        Me.txtNode.ValidationExpression = ""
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
        Me.Label1.Size = New System.Drawing.Size(70, 25)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Node Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.txtLA.Enabled = False
        Me.txtLA.ErrorMessage = Nothing
        Me.txtLA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLA.Location = New System.Drawing.Point(294, 79)
        Me.txtLA.Name = "txtLA"
        Me.txtLA.ProperValue = True
        Me.txtLA.Required = False
        Me.txtLA.Size = New System.Drawing.Size(28, 21)
        Me.txtLA.StatBar = Nothing
        Me.txtLA.StatText = Nothing
        Me.txtLA.TabIndex = 11
        Me.txtLA.ValidationExpression = ""
        '
        'lblLA
        '
        Me.lblLA.AutoSize = True
        Me.lblLA.BackColor = System.Drawing.Color.Transparent
        Me.lblLA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLA.ForeColor = System.Drawing.Color.Black
        Me.lblLA.Location = New System.Drawing.Point(197, 76)
        Me.lblLA.Name = "lblLA"
        Me.lblLA.Size = New System.Drawing.Size(91, 26)
        Me.lblLA.StatBar = Nothing
        Me.lblLA.StatText = Nothing
        Me.lblLA.TabIndex = 10
        Me.lblLA.Text = "Local Address"
        Me.lblLA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 25)
        Me.Label2.StatBar = Nothing
        Me.Label2.StatText = Nothing
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Make"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMake
        '
        Me.txtMake.Alpha = False
        Me.txtMake.BackColor = System.Drawing.Color.White
        Me.txtMake.BillingUse = True
        Me.txtMake.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMake.CheckField = Nothing
        Me.txtMake.CheckField1 = Nothing
        Me.txtMake.DisableSpecialCharacter = False
        Me.txtMake.Enabled = False
        Me.txtMake.ErrorMessage = Nothing
        Me.txtMake.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMake.Location = New System.Drawing.Point(79, 28)
        Me.txtMake.Name = "txtMake"
        Me.txtMake.ProperValue = True
        Me.txtMake.Required = False
        Me.txtMake.Size = New System.Drawing.Size(109, 21)
        Me.txtMake.StatBar = Nothing
        Me.txtMake.StatText = Nothing
        Me.txtMake.TabIndex = 5
        Me.txtMake.ValidationExpression = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(3, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 26)
        Me.Label6.StatBar = Nothing
        Me.Label6.StatText = Nothing
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Comport"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComport
        '
        Me.txtComport.Alpha = False
        Me.txtComport.BackColor = System.Drawing.Color.White
        Me.txtComport.BillingUse = True
        Me.txtComport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComport.CheckField = Nothing
        Me.txtComport.CheckField1 = Nothing
        Me.txtComport.DisableSpecialCharacter = False
        Me.txtComport.Enabled = False
        Me.txtComport.ErrorMessage = Nothing
        Me.txtComport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComport.Location = New System.Drawing.Point(79, 53)
        Me.txtComport.Name = "txtComport"
        Me.txtComport.ProperValue = True
        Me.txtComport.Required = False
        Me.txtComport.Size = New System.Drawing.Size(109, 21)
        Me.txtComport.StatBar = Nothing
        Me.txtComport.StatText = Nothing
        Me.txtComport.TabIndex = 13
        Me.txtComport.ValidationExpression = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(197, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 26)
        Me.Label5.StatBar = Nothing
        Me.Label5.StatText = Nothing
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "CommSettings"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCommSetting
        '
        Me.txtCommSetting.Alpha = False
        Me.txtCommSetting.BackColor = System.Drawing.Color.White
        Me.txtCommSetting.BillingUse = True
        Me.txtCommSetting.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCommSetting.CheckField = Nothing
        Me.txtCommSetting.CheckField1 = Nothing
        Me.txtCommSetting.DisableSpecialCharacter = False
        Me.txtCommSetting.Enabled = False
        Me.txtCommSetting.ErrorMessage = Nothing
        Me.txtCommSetting.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCommSetting.Location = New System.Drawing.Point(294, 53)
        Me.txtCommSetting.Name = "txtCommSetting"
        Me.txtCommSetting.ProperValue = True
        Me.txtCommSetting.Required = False
        Me.txtCommSetting.Size = New System.Drawing.Size(109, 21)
        Me.txtCommSetting.StatBar = Nothing
        Me.txtCommSetting.StatText = Nothing
        Me.txtCommSetting.TabIndex = 9
        Me.txtCommSetting.ValidationExpression = ""
        '
        'txtProduct
        '
        Me.txtProduct.Alpha = False
        Me.txtProduct.BackColor = System.Drawing.Color.White
        Me.txtProduct.BillingUse = True
        Me.txtProduct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProduct.CheckField = Nothing
        Me.txtProduct.CheckField1 = Nothing
        Me.txtProduct.DisableSpecialCharacter = False
        Me.txtProduct.Enabled = False
        Me.txtProduct.ErrorMessage = Nothing
        Me.txtProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProduct.Location = New System.Drawing.Point(294, 28)
        Me.txtProduct.Name = "txtProduct"
        Me.txtProduct.ProperValue = True
        Me.txtProduct.Required = False
        Me.txtProduct.Size = New System.Drawing.Size(109, 21)
        Me.txtProduct.StatBar = Nothing
        Me.txtProduct.StatText = Nothing
        Me.txtProduct.TabIndex = 6
        Me.txtProduct.ValidationExpression = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(197, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 25)
        Me.Label3.StatBar = Nothing
        Me.Label3.StatText = Nothing
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Product"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(3, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 26)
        Me.Label4.StatBar = Nothing
        Me.Label4.StatText = Nothing
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Protocol"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtProtocol
        '
        Me.txtProtocol.Alpha = False
        Me.txtProtocol.BackColor = System.Drawing.Color.White
        Me.txtProtocol.BillingUse = True
        Me.txtProtocol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProtocol.CheckField = Nothing
        Me.txtProtocol.CheckField1 = Nothing
        Me.txtProtocol.DisableSpecialCharacter = False
        Me.txtProtocol.Enabled = False
        Me.txtProtocol.ErrorMessage = Nothing
        Me.txtProtocol.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProtocol.Location = New System.Drawing.Point(79, 79)
        Me.txtProtocol.Name = "txtProtocol"
        Me.txtProtocol.ProperValue = True
        Me.txtProtocol.Required = False
        Me.txtProtocol.Size = New System.Drawing.Size(109, 21)
        Me.txtProtocol.StatBar = Nothing
        Me.txtProtocol.StatText = Nothing
        Me.txtProtocol.TabIndex = 7
        Me.txtProtocol.ValidationExpression = ""
        '
        'grp1
        '
        Me.grp1.Controls.Add(Me.TableLayoutPanel2)
        Me.grp1.Location = New System.Drawing.Point(12, 146)
        Me.grp1.Name = "grp1"
        Me.grp1.Size = New System.Drawing.Size(340, 76)
        Me.grp1.TabIndex = 10
        Me.grp1.TabStop = False
        Me.grp1.Text = "Address"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 107.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 103.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.txtSG, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtSA, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtDA, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtDG, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 0, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(327, 53)
        Me.TableLayoutPanel2.TabIndex = 12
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
        Me.txtSG.Enabled = False
        Me.txtSG.ErrorMessage = Nothing
        Me.txtSG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSG.Location = New System.Drawing.Point(270, 28)
        Me.txtSG.Name = "txtSG"
        Me.txtSG.ProperValue = True
        Me.txtSG.Required = False
        Me.txtSG.Size = New System.Drawing.Size(28, 21)
        Me.txtSG.StatBar = Nothing
        Me.txtSG.StatText = Nothing
        Me.txtSG.TabIndex = 13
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
        Me.txtSA.Enabled = False
        Me.txtSA.ErrorMessage = Nothing
        Me.txtSA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSA.Location = New System.Drawing.Point(270, 3)
        Me.txtSA.Name = "txtSA"
        Me.txtSA.ProperValue = True
        Me.txtSA.Required = False
        Me.txtSA.Size = New System.Drawing.Size(28, 21)
        Me.txtSA.StatBar = Nothing
        Me.txtSA.StatText = Nothing
        Me.txtSA.TabIndex = 17
        Me.txtSA.ValidationExpression = ""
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
        Me.txtDA.Enabled = False
        Me.txtDA.ErrorMessage = Nothing
        Me.txtDA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDA.Location = New System.Drawing.Point(110, 3)
        Me.txtDA.Name = "txtDA"
        Me.txtDA.ProperValue = True
        Me.txtDA.Required = False
        Me.txtDA.Size = New System.Drawing.Size(28, 21)
        Me.txtDA.StatBar = Nothing
        Me.txtDA.StatText = Nothing
        Me.txtDA.TabIndex = 19
        Me.txtDA.ValidationExpression = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(167, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(97, 25)
        Me.Label9.StatBar = Nothing
        Me.Label9.StatText = Nothing
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Source Address"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(167, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 28)
        Me.Label7.StatBar = Nothing
        Me.Label7.StatText = Nothing
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Source Group"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(3, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 25)
        Me.Label10.StatBar = Nothing
        Me.Label10.StatText = Nothing
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Device Address"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.txtDG.Enabled = False
        Me.txtDG.ErrorMessage = Nothing
        Me.txtDG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDG.Location = New System.Drawing.Point(110, 28)
        Me.txtDG.Name = "txtDG"
        Me.txtDG.ProperValue = True
        Me.txtDG.Required = False
        Me.txtDG.Size = New System.Drawing.Size(28, 21)
        Me.txtDG.StatBar = Nothing
        Me.txtDG.StatText = Nothing
        Me.txtDG.TabIndex = 15
        Me.txtDG.ValidationExpression = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(3, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(101, 28)
        Me.Label8.StatBar = Nothing
        Me.Label8.StatText = Nothing
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Device Group"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NodeMenu
        '
        Me.NodeMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConnectToolStripMenuItem, Me.ToolStripMenuItem1, Me.ModifyNodeToolStripMenuItem, Me.DeleteNodeToolStripMenuItem})
        Me.NodeMenu.Name = "ContextMenuStrip1"
        Me.NodeMenu.Size = New System.Drawing.Size(146, 76)
        '
        'ConnectToolStripMenuItem
        '
        Me.ConnectToolStripMenuItem.Name = "ConnectToolStripMenuItem"
        Me.ConnectToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.ConnectToolStripMenuItem.Text = "&Connect"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(142, 6)
        '
        'ModifyNodeToolStripMenuItem
        '
        Me.ModifyNodeToolStripMenuItem.Name = "ModifyNodeToolStripMenuItem"
        Me.ModifyNodeToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.ModifyNodeToolStripMenuItem.Text = "&Modify Node"
        '
        'DeleteNodeToolStripMenuItem
        '
        Me.DeleteNodeToolStripMenuItem.Name = "DeleteNodeToolStripMenuItem"
        Me.DeleteNodeToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.DeleteNodeToolStripMenuItem.Text = "&Delete Node"
        '
        'frmViewNode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1022, 676)
        Me.Controls.Add(Me.Panel2)
        Me.MinimizeBox = False
        Me.Name = "frmViewNode"
        Me.Text = "View Node"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.grp1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.NodeMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As CommonControls.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lsvNode As CommonControls.ListViewGrid
    Friend WithEvents pk_node As System.Windows.Forms.ColumnHeader
    Friend WithEvents SrNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents NodeName As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtMake As CommonControls.Textbox
    Friend WithEvents txtNode As CommonControls.Textbox
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents txtProtocol As CommonControls.Textbox
    Friend WithEvents txtProduct As CommonControls.Textbox
    Friend WithEvents txtCommSetting As CommonControls.Textbox
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtLA As CommonControls.Textbox
    Friend WithEvents lblLA As CommonControls.Label
    Friend WithEvents grp1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDA As CommonControls.Textbox
    Friend WithEvents Label10 As CommonControls.Label
    Friend WithEvents txtSA As CommonControls.Textbox
    Friend WithEvents Label9 As CommonControls.Label
    Friend WithEvents txtDG As CommonControls.Textbox
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents txtSG As CommonControls.Textbox
    Friend WithEvents Label7 As CommonControls.Label
    Friend WithEvents NodeMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ModifyNodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteNodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtComport As CommonControls.Textbox
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents ConnectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As CommonControls.Label
End Class
