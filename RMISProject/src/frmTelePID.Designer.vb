Partial Class frmTelePID
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox3 As CommonControls.GroupBox
    Friend WithEvents btnAuto As CommonControls.Button
    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel8 As CommonControls.Panel
    Friend WithEvents btnCancel As CommonControls.Button
    Friend WithEvents btnOk As CommonControls.Button
    Friend WithEvents lblParameter As CommonControls.Label
    Friend WithEvents cmbValue As CommonControls.ComboBox
    Friend WithEvents txtValue As CommonControls.Textbox
    Friend WithEvents GroupBox5 As CommonControls.GroupBox
    Friend WithEvents B5 As CommonControls.Button
    Friend WithEvents GroupBox4 As CommonControls.GroupBox
    Friend WithEvents B4 As CommonControls.Button
    Friend WithEvents GroupBox2 As CommonControls.GroupBox
    Friend WithEvents B1 As CommonControls.Button
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents B3 As CommonControls.Button
    Friend WithEvents GroupBox6 As CommonControls.GroupBox
    Friend WithEvents B6 As CommonControls.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents L7 As CommonControls.Label
    Friend WithEvents L6 As CommonControls.Label
    Friend WithEvents L5 As CommonControls.Label
    Friend WithEvents L4 As CommonControls.Label
    Friend WithEvents L3 As CommonControls.Label
    Friend WithEvents L2 As CommonControls.Label
    Friend WithEvents L1 As CommonControls.Label
    Friend WithEvents Label37 As CommonControls.Label
    Friend WithEvents T7 As CommonControls.Textbox
    Friend WithEvents Label36 As CommonControls.Label
    Friend WithEvents T6 As CommonControls.Textbox
    Friend WithEvents Label35 As CommonControls.Label
    Friend WithEvents T5 As CommonControls.Textbox
    Friend WithEvents Label34 As CommonControls.Label
    Friend WithEvents T4 As CommonControls.Textbox
    Friend WithEvents Label33 As CommonControls.Label
    Friend WithEvents T3 As CommonControls.Textbox
    Friend WithEvents Label32 As CommonControls.Label
    Friend WithEvents T2 As CommonControls.Textbox
    Friend WithEvents Label31 As CommonControls.Label
    Friend WithEvents T1 As CommonControls.Textbox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents T16 As CommonControls.Textbox
    Friend WithEvents Label9 As CommonControls.Label
    Friend WithEvents T15 As CommonControls.Textbox
    Friend WithEvents Label10 As CommonControls.Label
    Friend WithEvents T14 As CommonControls.Textbox
    Friend WithEvents Label11 As CommonControls.Label
    Friend WithEvents T13 As CommonControls.Textbox
    Friend WithEvents Label12 As CommonControls.Label
    Friend WithEvents T12 As CommonControls.Textbox
    Friend WithEvents Label13 As CommonControls.Label
    Friend WithEvents T11 As CommonControls.Textbox
    Friend WithEvents Label14 As CommonControls.Label
    Friend WithEvents T10 As CommonControls.Textbox
    Friend WithEvents L10 As CommonControls.Label
    Friend WithEvents L11 As CommonControls.Label
    Friend WithEvents L12 As CommonControls.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.L13 = New CommonControls.Label()
        Me.L14 = New CommonControls.Label()
        Me.L15 = New CommonControls.Label()
        Me.L16 = New CommonControls.Label()
        Me.Label1 = New CommonControls.Label()
        Me.T17 = New CommonControls.Textbox()
        Me.L17 = New CommonControls.Label()
        Me.Label2 = New CommonControls.Label()
        Me.T23 = New CommonControls.Textbox()
        Me.T24 = New CommonControls.Textbox()
        Me.Label3 = New CommonControls.Label()
        Me.L23 = New CommonControls.Label()
        Me.L24 = New CommonControls.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox3 = New CommonControls.GroupBox()
        Me.btnAuto = New CommonControls.Button()
        Me.btnApply = New CommonControls.Button()
        Me.btnClose = New CommonControls.Button()
        Me.Panel1 = New CommonControls.Panel()
        Me.Prg1 = New System.Windows.Forms.ProgressBar()
        Me.Panel8 = New CommonControls.Panel()
        Me.btnCancel = New CommonControls.Button()
        Me.btnOk = New CommonControls.Button()
        Me.lblParameter = New CommonControls.Label()
        Me.cmbValue = New CommonControls.ComboBox()
        Me.txtValue = New CommonControls.Textbox()
        Me.GroupBox5 = New CommonControls.GroupBox()
        Me.B5 = New CommonControls.Button()
        Me.GroupBox4 = New CommonControls.GroupBox()
        Me.B4 = New CommonControls.Button()
        Me.GroupBox2 = New CommonControls.GroupBox()
        Me.B1 = New CommonControls.Button()
        Me.GroupBox1 = New CommonControls.GroupBox()
        Me.B3 = New CommonControls.Button()
        Me.GroupBox6 = New CommonControls.GroupBox()
        Me.B6 = New CommonControls.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.L7 = New CommonControls.Label()
        Me.L6 = New CommonControls.Label()
        Me.L5 = New CommonControls.Label()
        Me.L4 = New CommonControls.Label()
        Me.L3 = New CommonControls.Label()
        Me.L2 = New CommonControls.Label()
        Me.L1 = New CommonControls.Label()
        Me.Label37 = New CommonControls.Label()
        Me.T7 = New CommonControls.Textbox()
        Me.Label36 = New CommonControls.Label()
        Me.T6 = New CommonControls.Textbox()
        Me.Label35 = New CommonControls.Label()
        Me.T5 = New CommonControls.Textbox()
        Me.Label34 = New CommonControls.Label()
        Me.T4 = New CommonControls.Textbox()
        Me.Label33 = New CommonControls.Label()
        Me.T3 = New CommonControls.Textbox()
        Me.Label32 = New CommonControls.Label()
        Me.T2 = New CommonControls.Textbox()
        Me.Label31 = New CommonControls.Label()
        Me.T1 = New CommonControls.Textbox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label8 = New CommonControls.Label()
        Me.T16 = New CommonControls.Textbox()
        Me.Label9 = New CommonControls.Label()
        Me.T15 = New CommonControls.Textbox()
        Me.Label10 = New CommonControls.Label()
        Me.T14 = New CommonControls.Textbox()
        Me.Label11 = New CommonControls.Label()
        Me.T13 = New CommonControls.Textbox()
        Me.Label12 = New CommonControls.Label()
        Me.T12 = New CommonControls.Textbox()
        Me.Label13 = New CommonControls.Label()
        Me.T11 = New CommonControls.Textbox()
        Me.Label14 = New CommonControls.Label()
        Me.T10 = New CommonControls.Textbox()
        Me.L10 = New CommonControls.Label()
        Me.L11 = New CommonControls.Label()
        Me.L12 = New CommonControls.Label()
        Me.SuspendLayout()
        Me.lblParameter.Location = New System.Drawing.Point(6, 6)
        Me.txtValue.Location = New System.Drawing.Point(6, 32)
        Me.cmbValue.Location = New System.Drawing.Point(6, 59)
        Me.btnOk.Location = New System.Drawing.Point(6, 86)
        Me.btnCancel.Location = New System.Drawing.Point(122, 86)
        Me.Panel8.Controls.Add(Me.lblParameter)
        Me.Panel8.Controls.Add(Me.txtValue)
        Me.Panel8.Controls.Add(Me.cmbValue)
        Me.Panel8.Controls.Add(Me.btnOk)
        Me.Panel8.Controls.Add(Me.btnCancel)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.RowCount = 9
        Me.TableLayoutPanel1.Controls.Add(Me.Label31, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.T1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.L1, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label32, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.T2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.L2, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label33, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.T3, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.L3, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label34, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.T4, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.L4, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label35, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.T5, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.L5, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label36, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.T6, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.L6, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label37, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.T7, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.L7, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.T23, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.L23, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.T24, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.L24, 2, 8)
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.RowCount = 8
        Me.TableLayoutPanel2.Controls.Add(Me.Label14, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.T10, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.L10, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label13, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.T11, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.L11, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label12, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.T12, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.L12, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.T13, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.L13, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.T14, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.L14, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.T15, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.L15, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.T16, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.L16, 2, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.T17, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.L17, 2, 7)
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(434, 6)
        Me.B3.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox1.Controls.Add(Me.B3)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 259)
        Me.B1.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox2.Controls.Add(Me.B1)
        Me.GroupBox2.Location = New System.Drawing.Point(134, 259)
        Me.B4.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox4.Controls.Add(Me.B4)
        Me.GroupBox4.Location = New System.Drawing.Point(262, 259)
        Me.B5.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox5.Controls.Add(Me.B5)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 314)
        Me.B6.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox6.Controls.Add(Me.B6)
        Me.GroupBox6.Location = New System.Drawing.Point(134, 314)
        Me.Prg1.Location = New System.Drawing.Point(6, 369)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Controls.Add(Me.Prg1)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.btnAuto.Location = New System.Drawing.Point(6, 18)
        Me.btnApply.Location = New System.Drawing.Point(122, 18)
        Me.btnClose.Location = New System.Drawing.Point(238, 18)
        Me.GroupBox3.Controls.Add(Me.btnAuto)
        Me.GroupBox3.Controls.Add(Me.btnApply)
        Me.GroupBox3.Controls.Add(Me.btnClose)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 402)
        Me.Panel8.Location = New System.Drawing.Point(220, 120)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox3)
        Me.L13.Name = "L13"
        Me.L13.Size = New System.Drawing.Size(150, 20)
        Me.L13.Text = ""
        Me.L14.Name = "L14"
        Me.L14.Size = New System.Drawing.Size(150, 20)
        Me.L14.Text = ""
        Me.L15.Name = "L15"
        Me.L15.Size = New System.Drawing.Size(150, 20)
        Me.L15.Text = ""
        Me.L16.Name = "L16"
        Me.L16.Size = New System.Drawing.Size(150, 20)
        Me.L16.Text = ""
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.Text = "Parameter 17"
        Me.T17.Name = "T17"
        Me.T17.Size = New System.Drawing.Size(100, 21)
        Me.L17.Name = "L17"
        Me.L17.Size = New System.Drawing.Size(150, 20)
        Me.L17.Text = ""
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.Text = "Parameter 23"
        Me.T23.Name = "T23"
        Me.T23.Size = New System.Drawing.Size(100, 21)
        Me.T24.Name = "T24"
        Me.T24.Size = New System.Drawing.Size(100, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.Text = "Parameter 24"
        Me.L23.Name = "L23"
        Me.L23.Size = New System.Drawing.Size(150, 20)
        Me.L23.Text = ""
        Me.L24.Name = "L24"
        Me.L24.Size = New System.Drawing.Size(150, 20)
        Me.L24.Text = ""
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(354, 49)
        Me.GroupBox3.Text = "GroupBox3"
        Me.btnAuto.Name = "btnAuto"
        Me.btnAuto.Size = New System.Drawing.Size(110, 25)
        Me.btnAuto.Text = "&Refresh"
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(110, 25)
        Me.btnApply.Text = "&Apply Changes"
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(110, 25)
        Me.btnClose.Text = "&Close"
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(862, 390)
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(300, 15)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(238, 117)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(110, 25)
        Me.btnCancel.Text = "&Cancel"
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(110, 25)
        Me.btnOk.Text = "&Ok"
        Me.lblParameter.Name = "lblParameter"
        Me.lblParameter.Size = New System.Drawing.Size(150, 20)
        Me.lblParameter.Text = "Label1"
        Me.cmbValue.Name = "cmbValue"
        Me.cmbValue.Size = New System.Drawing.Size(130, 21)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(100, 21)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(122, 49)
        Me.GroupBox5.Text = "Uncorr. Sampler"
        Me.B5.Name = "B5"
        Me.B5.Size = New System.Drawing.Size(110, 25)
        Me.B5.Text = "???"
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(122, 49)
        Me.GroupBox4.Text = "Sampler Function"
        Me.B4.Name = "B4"
        Me.B4.Size = New System.Drawing.Size(110, 25)
        Me.B4.Text = "???"
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(122, 49)
        Me.GroupBox2.Text = "PID Output"
        Me.B1.Name = "B1"
        Me.B1.Size = New System.Drawing.Size(110, 25)
        Me.B1.Text = "???"
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(122, 49)
        Me.GroupBox1.Text = "PID Control"
        Me.B3.Name = "B3"
        Me.B3.Size = New System.Drawing.Size(110, 25)
        Me.B3.Text = "???"
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(122, 49)
        Me.GroupBox6.Text = "Tap Location"
        Me.B6.Name = "B6"
        Me.B6.Size = New System.Drawing.Size(110, 25)
        Me.B6.Text = "???"
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.L7.Name = "L7"
        Me.L7.Size = New System.Drawing.Size(150, 20)
        Me.L7.Text = ""
        Me.L6.Name = "L6"
        Me.L6.Size = New System.Drawing.Size(150, 20)
        Me.L6.Text = ""
        Me.L5.Name = "L5"
        Me.L5.Size = New System.Drawing.Size(150, 20)
        Me.L5.Text = ""
        Me.L4.Name = "L4"
        Me.L4.Size = New System.Drawing.Size(150, 20)
        Me.L4.Text = ""
        Me.L3.Name = "L3"
        Me.L3.Size = New System.Drawing.Size(150, 20)
        Me.L3.Text = ""
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(150, 20)
        Me.L2.Text = ""
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(150, 20)
        Me.L1.Text = ""
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(150, 20)
        Me.Label37.Text = "Derivative gain(D)"
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(100, 21)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(150, 20)
        Me.Label36.Text = "Integral Gain(I)"
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(100, 21)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(150, 20)
        Me.Label35.Text = "Propotion Gain(P)"
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(100, 21)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(150, 20)
        Me.Label34.Text = "Setpoint"
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(100, 21)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(150, 20)
        Me.Label33.Text = "Setpoint Low Limit"
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(100, 21)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(150, 20)
        Me.Label32.Text = "Setpoint High Limit"
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(100, 21)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(150, 20)
        Me.Label31.Text = "Process value"
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(100, 21)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label8.Text = "Parameter 16"
        Me.T16.Name = "T16"
        Me.T16.Size = New System.Drawing.Size(100, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.Label9.Text = "Parameter 15"
        Me.T15.Name = "T15"
        Me.T15.Size = New System.Drawing.Size(100, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label10.Text = "Parameter 14"
        Me.T14.Name = "T14"
        Me.T14.Size = New System.Drawing.Size(100, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.Label11.Text = "Parameter 13"
        Me.T13.Name = "T13"
        Me.T13.Size = New System.Drawing.Size(100, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.Label12.Text = "Parameter 12"
        Me.T12.Name = "T12"
        Me.T12.Size = New System.Drawing.Size(100, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label13.Text = "Parameter 11"
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(100, 21)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 20)
        Me.Label14.Text = "Parameter 10"
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(100, 21)
        Me.L10.Name = "L10"
        Me.L10.Size = New System.Drawing.Size(150, 20)
        Me.L10.Text = ""
        Me.L11.Name = "L11"
        Me.L11.Size = New System.Drawing.Size(150, 20)
        Me.L11.Text = ""
        Me.L12.Name = "L12"
        Me.L12.Size = New System.Drawing.Size(150, 20)
        Me.L12.Text = ""
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Visible = False
        Me.GroupBox3.Text = ""
        Me.ClientSize = New System.Drawing.Size(874, 457)
        Me.Name = "frmTelePID"
        Me.Text = "PID"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
