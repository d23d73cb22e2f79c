Option Strict Off 
Option Explicit On 
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmNodeDirectory
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Declares a fixed-size node directory window with no control box: a grid listing node names
    ''' above a panel of six action buttons, a hidden message label, a hidden user name and password
    ''' panel that overlays the grid, and a one-minute timer. The fields hold per-form state (node
    ''' id, baud rate, port number, login and timeout flags), and one BSAP and one ROC object are
    ''' created along with each form.
    ''' </summary>
    Public node_id As Integer
    Dim baudrate As String
    Dim objbsap As New BSAP
    Dim obj As New ROC
    Dim LoginSucceed As Boolean
    Dim ComportNo As String
    Dim TimeOut As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run here so that every WithEvents control exists before any handler
    ''' can touch it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposes the components container only on an explicit Dispose; it owns Timer1 and
        ' NodeGrid, which were created with it.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNodeDirectory))
        Me.btnModify = New CommonControls.Button
        Me.Panel1 = New CommonControls.Panel
        Me.btnHistory = New CommonControls.Button
        Me.btnDisconnect = New CommonControls.Button
        Me.btnClose = New CommonControls.Button
        Me.btnConnect = New CommonControls.Button
        Me.btnDelete = New CommonControls.Button
        Me.NodeGrid = New CommonControls.ListViewGrid(Me.components)
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.lblmsg = New CommonControls.Label
        Me.Panel2 = New CommonControls.Panel
        Me.btnCancel = New CommonControls.Button
        Me.btnOk = New CommonControls.Button
        Me.txtPwd = New CommonControls.Textbox
        Me.txtUName = New CommonControls.Textbox
        Me.Label2 = New CommonControls.Label
        Me.Label1 = New CommonControls.Label
        Me.Panel3 = New CommonControls.Panel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnModify
        '
        Me.btnModify.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnModify.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModify.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModify.ForeColor = System.Drawing.Color.Black
        Me.btnModify.Location = New System.Drawing.Point(3, 3)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(77, 30)
        Me.btnModify.TabIndex = 1
        Me.btnModify.Text = "&Modify"
        Me.btnModify.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnHistory)
        Me.Panel1.Controls.Add(Me.btnDisconnect)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.btnConnect)
        Me.Panel1.Controls.Add(Me.btnDelete)
        Me.Panel1.Controls.Add(Me.btnModify)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(3, 264)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(280, 76)
        Me.Panel1.StatBar = Nothing
        Me.Panel1.StatText = Nothing
        Me.Panel1.TabIndex = 2
        '
        'btnHistory
        '
        Me.btnHistory.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnHistory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHistory.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHistory.ForeColor = System.Drawing.Color.Black
        Me.btnHistory.Location = New System.Drawing.Point(175, 39)
        Me.btnHistory.Name = "btnHistory"
        Me.btnHistory.Size = New System.Drawing.Size(77, 30)
        Me.btnHistory.TabIndex = 6
        Me.btnHistory.Text = "&History"
        Me.btnHistory.UseVisualStyleBackColor = True
        '
        'btnDisconnect
        '
        Me.btnDisconnect.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnDisconnect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisconnect.Enabled = False
        Me.btnDisconnect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisconnect.ForeColor = System.Drawing.Color.Black
        Me.btnDisconnect.Location = New System.Drawing.Point(89, 39)
        Me.btnDisconnect.Name = "btnDisconnect"
        Me.btnDisconnect.Size = New System.Drawing.Size(77, 30)
        Me.btnDisconnect.TabIndex = 5
        Me.btnDisconnect.Text = "D&isconnect"
        Me.btnDisconnect.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(175, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(77, 30)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "C&lose"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnConnect
        '
        Me.btnConnect.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnConnect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConnect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConnect.ForeColor = System.Drawing.Color.Black
        Me.btnConnect.Location = New System.Drawing.Point(3, 39)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(77, 30)
        Me.btnConnect.TabIndex = 3
        Me.btnConnect.Text = "&Connect"
        Me.btnConnect.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Black
        Me.btnDelete.Location = New System.Drawing.Point(89, 3)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(80, 30)
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'NodeGrid
        '
        Me.NodeGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.NodeGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NodeGrid.ColumnNames = Nothing
        Me.NodeGrid.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.NodeGrid.ColumnTitles = Nothing
        Me.NodeGrid.ColumnWidths = Nothing
        Me.NodeGrid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NodeGrid.ForeColor = System.Drawing.Color.Black
        Me.NodeGrid.FullRowSelect = True
        Me.NodeGrid.GridLines = True
        Me.NodeGrid.HideSelection = False
        Me.NodeGrid.Location = New System.Drawing.Point(3, 3)
        Me.NodeGrid.MultiSelect = False
        Me.NodeGrid.Name = "NodeGrid"
        Me.NodeGrid.Size = New System.Drawing.Size(280, 255)
        Me.NodeGrid.TabIndex = 3
        Me.NodeGrid.UseCompatibleStateImageBehavior = False
        Me.NodeGrid.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "number"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Node Name"
        Me.ColumnHeader2.Width = 280
        '
        'lblmsg
        '
        Me.lblmsg.BackColor = System.Drawing.Color.Khaki
        Me.lblmsg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmsg.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmsg.ForeColor = System.Drawing.Color.Indigo
        Me.lblmsg.Location = New System.Drawing.Point(3, 343)
        Me.lblmsg.Name = "lblmsg"
        Me.lblmsg.Size = New System.Drawing.Size(280, 16)
        Me.lblmsg.StatBar = Nothing
        Me.lblmsg.StatText = Nothing
        Me.lblmsg.TabIndex = 4
        Me.lblmsg.Text = "Label1"
        Me.lblmsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblmsg.Visible = False
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnOk)
        Me.Panel2.Controls.Add(Me.txtPwd)
        Me.Panel2.Controls.Add(Me.txtUName)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.ForeColor = System.Drawing.Color.Navy
        Me.Panel2.Location = New System.Drawing.Point(69, 60)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(138, 119)
        Me.Panel2.StatBar = Nothing
        Me.Panel2.StatText = Nothing
        Me.Panel2.TabIndex = 5
        Me.Panel2.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Location = New System.Drawing.Point(66, 91)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(57, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.ForeColor = System.Drawing.Color.Black
        Me.btnOk.Location = New System.Drawing.Point(3, 91)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(57, 23)
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'txtPwd
        '
        Me.txtPwd.Alpha = False
        Me.txtPwd.BackColor = System.Drawing.Color.White
        Me.txtPwd.BillingUse = True
        Me.txtPwd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPwd.CheckField = Nothing
        Me.txtPwd.CheckField1 = Nothing
        Me.txtPwd.DisableSpecialCharacter = False
        Me.txtPwd.ErrorMessage = Nothing
        Me.txtPwd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPwd.Location = New System.Drawing.Point(77, 51)
        Me.txtPwd.Name = "txtPwd"
        Me.txtPwd.ProperValue = True
        Me.txtPwd.Required = False
        Me.txtPwd.Size = New System.Drawing.Size(40, 21)
        Me.txtPwd.StatBar = Nothing
        Me.txtPwd.StatText = Nothing
        Me.txtPwd.TabIndex = 3
        Me.txtPwd.Text = "1000"
        Me.txtPwd.ValidationExpression = ""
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
        Me.txtUName.Location = New System.Drawing.Point(77, 21)
        Me.txtUName.Name = "txtUName"
        Me.txtUName.ProperValue = True
        Me.txtUName.Required = False
        Me.txtUName.Size = New System.Drawing.Size(40, 21)
        Me.txtUName.StatBar = Nothing
        Me.txtUName.StatText = Nothing
        Me.txtUName.TabIndex = 2
        Me.txtUName.Text = "LOI"
        Me.txtUName.ValidationExpression = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.StatBar = Nothing
        Me.Label2.StatText = Nothing
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Password"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.StatBar = Nothing
        Me.Label1.StatText = Nothing
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "User Name"
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.NodeGrid)
        Me.Panel3.Controls.Add(Me.lblmsg)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.ForeColor = System.Drawing.Color.Navy
        Me.Panel3.Location = New System.Drawing.Point(1, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(290, 366)
        Me.Panel3.StatBar = Nothing
        Me.Panel3.StatText = Nothing
        Me.Panel3.TabIndex = 6
        '
        'Timer1
        '
        Me.Timer1.Interval = 60000
        '
        'frmNodeDirectory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(294, 373)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmNodeDirectory"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Node Directory"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnModify As CommonControls.Button
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents btnConnect As CommonControls.Button
    Friend WithEvents btnDelete As CommonControls.Button
    ''' <summary>
    ''' The "number" column has width 0, so it stays hidden.
    ''' </summary>
    Friend WithEvents NodeGrid As CommonControls.ListViewGrid
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Starts hidden with placeholder text and sits below the button panel inside Panel3.
    ''' </summary>
    Friend WithEvents lblmsg As CommonControls.Label
    ''' <summary>
    ''' Of all the buttons, only this one starts disabled.
    ''' </summary>
    Friend WithEvents btnDisconnect As CommonControls.Button
    ''' <summary>
    ''' Added to the form before Panel3, so it draws on top of the grid when shown. It starts
    ''' hidden.
    ''' </summary>
    Friend WithEvents Panel2 As CommonControls.Panel
    ''' <summary>
    ''' The user name and password boxes start with preset text rather than empty.
    ''' </summary>
    Friend WithEvents txtUName As CommonControls.Textbox
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents btnOk As CommonControls.Button
    Friend WithEvents txtPwd As CommonControls.Textbox
    Friend WithEvents Panel3 As CommonControls.Panel
    Friend WithEvents btnHistory As CommonControls.Button
    Friend WithEvents btnCancel As CommonControls.Button
    ''' <summary>
    ''' Created with components, so Dispose frees it. Interval 60000 ms is one minute; Enabled is
    ''' not set, so it starts stopped.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
