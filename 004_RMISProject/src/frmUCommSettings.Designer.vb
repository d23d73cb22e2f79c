<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUCommSettings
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

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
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
    Friend WithEvents GroupBox6 As CommonControls.GroupBox
    Friend WithEvents btnAuto As CommonControls.Button
    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Me.GroupBox6 = New CommonControls.GroupBox()
        Me.btnAuto = New CommonControls.Button()
        Me.btnApply = New CommonControls.Button()
        Me.btnClose = New CommonControls.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(368, 174)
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
        Me.GroupBox6.Controls.Add(Me.btnAuto)
        Me.GroupBox6.Controls.Add(Me.btnApply)
        Me.GroupBox6.Controls.Add(Me.btnClose)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 186)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(368, 50)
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
        Me.ClientSize = New System.Drawing.Size(380, 244)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox6)
        Me.Name = "frmUCommSettings"
        Me.Text = "Communication Settings"
        Me.ResumeLayout(False)
    End Sub
End Class
