<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUCommSettings
    Inherits BsapListPage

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

    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents T1 As CommonControls.Textbox
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents T2 As CommonControls.Textbox
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents T3 As CommonControls.Textbox
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents T4 As CommonControls.Textbox
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents T5 As CommonControls.Textbox
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents T6 As CommonControls.Textbox
    Friend WithEvents Label7 As CommonControls.Label
    Friend WithEvents B1 As CommonControls.Button
    Friend WithEvents GroupBox6 As CommonControls.GroupBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel8 = New CommonControls.Panel()
        Me.lblParameter = New CommonControls.Label()
        Me.cmbValue = New CommonControls.ComboBox()
        Me.btnOk = New CommonControls.Button()
        Me.btnCancel = New CommonControls.Button()
        Me.Panel1 = New CommonControls.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New CommonControls.Label()
        Me.T1 = New CommonControls.Textbox()
        Me.Label2 = New CommonControls.Label()
        Me.T2 = New CommonControls.Textbox()
        Me.Label3 = New CommonControls.Label()
        Me.T3 = New CommonControls.Textbox()
        Me.Label4 = New CommonControls.Label()
        Me.T4 = New CommonControls.Textbox()
        Me.Label5 = New CommonControls.Label()
        Me.T5 = New CommonControls.Textbox()
        Me.Label6 = New CommonControls.Label()
        Me.T6 = New CommonControls.Textbox()
        Me.GroupBox1 = New CommonControls.GroupBox()
        Me.Label7 = New CommonControls.Label()
        Me.B1 = New CommonControls.Button()
        Me.GroupBox6 = New CommonControls.GroupBox()
        Me.btnAuto = New CommonControls.Button()
        Me.btnApply = New CommonControls.Button()
        Me.btnClose = New CommonControls.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        Me.Panel8.Controls.Add(Me.lblParameter)
        Me.Panel8.Controls.Add(Me.cmbValue)
        Me.Panel8.Controls.Add(Me.btnOk)
        Me.Panel8.Controls.Add(Me.btnCancel)
        Me.Panel8.Location = New System.Drawing.Point(70, 40)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(240, 117)
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Visible = False
        Me.lblParameter.Location = New System.Drawing.Point(6, 6)
        Me.lblParameter.Name = "lblParameter"
        Me.lblParameter.Size = New System.Drawing.Size(220, 20)
        Me.lblParameter.Text = ""
        Me.cmbValue.Location = New System.Drawing.Point(6, 32)
        Me.cmbValue.Name = "cmbValue"
        Me.cmbValue.Size = New System.Drawing.Size(130, 21)
        Me.cmbValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.btnOk.Location = New System.Drawing.Point(6, 80)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(110, 25)
        Me.btnOk.Text = "&Ok"
        Me.btnCancel.Location = New System.Drawing.Point(122, 80)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(110, 25)
        Me.btnCancel.Text = "&Cancel"
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 258)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1)
        Me.TableLayoutPanel1.Controls.Add(Me.T1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2)
        Me.TableLayoutPanel1.Controls.Add(Me.T2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3)
        Me.TableLayoutPanel1.Controls.Add(Me.T3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4)
        Me.TableLayoutPanel1.Controls.Add(Me.T4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5)
        Me.TableLayoutPanel1.Controls.Add(Me.T5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6)
        Me.TableLayoutPanel1.Controls.Add(Me.T6)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(380, 168)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 20)
        Me.Label1.Text = "Local Address"
        Me.T1.Location = New System.Drawing.Point(0, 0)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(100, 21)
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 20)
        Me.Label2.Text = "Group Number"
        Me.T2.Location = New System.Drawing.Point(0, 0)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(100, 21)
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 20)
        Me.Label3.Text = "Port 1 Baud Rate"
        Me.T3.Location = New System.Drawing.Point(0, 0)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(100, 21)
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 20)
        Me.Label4.Text = "Port 2 Baud Rate"
        Me.T4.Location = New System.Drawing.Point(0, 0)
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(100, 21)
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 20)
        Me.Label5.Text = "Port 3 Baud Rate"
        Me.T5.Location = New System.Drawing.Point(0, 0)
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(100, 21)
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 20)
        Me.Label6.Text = "Reply Delay (ms)"
        Me.T6.Location = New System.Drawing.Point(0, 0)
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(100, 21)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.B1)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 174)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(374, 60)
        Me.GroupBox1.Text = "Ports"
        Me.Label7.Location = New System.Drawing.Point(10, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label7.Text = "Port 2"
        Me.B1.Location = New System.Drawing.Point(206, 20)
        Me.B1.Name = "B1"
        Me.B1.Size = New System.Drawing.Size(110, 25)
        Me.B1.Text = "???"
        Me.B1.Tag = "Port 2"
        Me.GroupBox6.Controls.Add(Me.btnAuto)
        Me.GroupBox6.Controls.Add(Me.btnApply)
        Me.GroupBox6.Controls.Add(Me.btnClose)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 270)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(400, 50)
        Me.GroupBox6.Text = ""
        Me.btnAuto.Location = New System.Drawing.Point(6, 18)
        Me.btnAuto.Name = "btnAuto"
        Me.btnAuto.Size = New System.Drawing.Size(110, 25)
        Me.btnAuto.Text = "&Refresh"
        Me.btnApply.Location = New System.Drawing.Point(122, 18)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(110, 25)
        Me.btnApply.Text = "&Apply Changes"
        Me.btnClose.Location = New System.Drawing.Point(238, 18)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(110, 25)
        Me.btnClose.Text = "&Close"
        '
        'frmUCommSettings
        '
        Me.ClientSize = New System.Drawing.Size(412, 328)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox6)
        Me.Name = "frmUCommSettings"
        Me.Text = "Communication Settings"
        Me.ResumeLayout(False)
    End Sub
End Class
