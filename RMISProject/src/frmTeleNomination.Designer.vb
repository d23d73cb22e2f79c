Partial Class frmTeleNomination
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox3 As CommonControls.GroupBox
    Friend WithEvents btnAuto As CommonControls.Button
    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents Panel1 As CommonControls.Panel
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
    Friend WithEvents T8 As CommonControls.Textbox
    Friend WithEvents T9 As CommonControls.Textbox
    Friend WithEvents T10 As CommonControls.Textbox
    Friend WithEvents L8 As CommonControls.Label
    Friend WithEvents L9 As CommonControls.Label
    Friend WithEvents L10 As CommonControls.Label
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents L19 As CommonControls.Label
    Friend WithEvents L18 As CommonControls.Label
    Friend WithEvents L17 As CommonControls.Label
    Friend WithEvents L16 As CommonControls.Label
    Friend WithEvents L15 As CommonControls.Label
    Friend WithEvents L13 As CommonControls.Label
    Friend WithEvents L12 As CommonControls.Label
    Friend WithEvents Label12 As CommonControls.Label
    Friend WithEvents T19 As CommonControls.Textbox
    Friend WithEvents Label13 As CommonControls.Label
    Friend WithEvents T18 As CommonControls.Textbox
    Friend WithEvents Label14 As CommonControls.Label
    Friend WithEvents T17 As CommonControls.Textbox
    Friend WithEvents Label15 As CommonControls.Label
    Friend WithEvents T16 As CommonControls.Textbox
    Friend WithEvents Label16 As CommonControls.Label
    Friend WithEvents T15 As CommonControls.Textbox
    Friend WithEvents Label17 As CommonControls.Label
    Friend WithEvents T13 As CommonControls.Textbox
    Friend WithEvents Label18 As CommonControls.Label
    Friend WithEvents T12 As CommonControls.Textbox
    Friend WithEvents T20 As CommonControls.Textbox
    Friend WithEvents T21 As CommonControls.Textbox
    Friend WithEvents T22 As CommonControls.Textbox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox3 = New CommonControls.GroupBox()
        Me.btnAuto = New CommonControls.Button()
        Me.btnApply = New CommonControls.Button()
        Me.btnClose = New CommonControls.Button()
        Me.Panel1 = New CommonControls.Panel()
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
        Me.T8 = New CommonControls.Textbox()
        Me.T9 = New CommonControls.Textbox()
        Me.T10 = New CommonControls.Textbox()
        Me.L8 = New CommonControls.Label()
        Me.L9 = New CommonControls.Label()
        Me.L10 = New CommonControls.Label()
        Me.Label3 = New CommonControls.Label()
        Me.Label1 = New CommonControls.Label()
        Me.Label2 = New CommonControls.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label4 = New CommonControls.Label()
        Me.L19 = New CommonControls.Label()
        Me.L18 = New CommonControls.Label()
        Me.L17 = New CommonControls.Label()
        Me.L16 = New CommonControls.Label()
        Me.L15 = New CommonControls.Label()
        Me.L13 = New CommonControls.Label()
        Me.L12 = New CommonControls.Label()
        Me.Label12 = New CommonControls.Label()
        Me.T19 = New CommonControls.Textbox()
        Me.Label13 = New CommonControls.Label()
        Me.T18 = New CommonControls.Textbox()
        Me.Label14 = New CommonControls.Label()
        Me.T17 = New CommonControls.Textbox()
        Me.Label15 = New CommonControls.Label()
        Me.T16 = New CommonControls.Textbox()
        Me.Label16 = New CommonControls.Label()
        Me.T15 = New CommonControls.Textbox()
        Me.Label17 = New CommonControls.Label()
        Me.T13 = New CommonControls.Textbox()
        Me.Label18 = New CommonControls.Label()
        Me.T12 = New CommonControls.Textbox()
        Me.T20 = New CommonControls.Textbox()
        Me.T21 = New CommonControls.Textbox()
        Me.T22 = New CommonControls.Textbox()
        Me.L20 = New CommonControls.Label()
        Me.L21 = New CommonControls.Label()
        Me.L22 = New CommonControls.Label()
        Me.Label22 = New CommonControls.Label()
        Me.Label23 = New CommonControls.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel8 = New CommonControls.Panel()
        Me.btnCancel = New CommonControls.Button()
        Me.btnOk = New CommonControls.Button()
        Me.lblParameter = New CommonControls.Label()
        Me.cmbValue = New CommonControls.ComboBox()
        Me.txtValue = New CommonControls.Textbox()
        Me.GroupBox6 = New CommonControls.GroupBox()
        Me.B6 = New CommonControls.Button()
        Me.GroupBox5 = New CommonControls.GroupBox()
        Me.B5 = New CommonControls.Button()
        Me.GroupBox4 = New CommonControls.GroupBox()
        Me.B4 = New CommonControls.Button()
        Me.GroupBox2 = New CommonControls.GroupBox()
        Me.B1 = New CommonControls.Button()
        Me.GroupBox1 = New CommonControls.GroupBox()
        Me.B3 = New CommonControls.Button()
        Me.GroupBox8 = New CommonControls.GroupBox()
        Me.B7 = New CommonControls.Button()
        Me.GroupBox7 = New CommonControls.GroupBox()
        Me.B2 = New CommonControls.Button()
        Me.Prg1 = New System.Windows.Forms.ProgressBar()
        Me.Label5 = New CommonControls.Label()
        Me.L11 = New CommonControls.Label()
        Me.T11 = New CommonControls.Textbox()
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
        Me.TableLayoutPanel1.RowCount = 10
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
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.T8, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.L8, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.T9, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.L9, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.T10, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.L10, 2, 9)
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.RowCount = 11
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.T11, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.L11, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label18, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.T12, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.L12, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label17, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.T13, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.L13, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label16, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.T15, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.L15, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label15, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.T16, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.L16, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label14, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.T17, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.L17, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label13, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.T18, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.L18, 2, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label12, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.T19, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.L19, 2, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.T20, 1, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.L20, 2, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label22, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.T21, 1, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.L21, 2, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label23, 0, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.T22, 1, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.L22, 2, 10)
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(434, 6)
        Me.B1.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox2.Controls.Add(Me.B1)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 313)
        Me.B2.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox7.Controls.Add(Me.B2)
        Me.GroupBox7.Location = New System.Drawing.Point(134, 313)
        Me.B3.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox1.Controls.Add(Me.B3)
        Me.GroupBox1.Location = New System.Drawing.Point(262, 313)
        Me.B4.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox4.Controls.Add(Me.B4)
        Me.GroupBox4.Location = New System.Drawing.Point(390, 313)
        Me.B5.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox5.Controls.Add(Me.B5)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 368)
        Me.B6.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox6.Controls.Add(Me.B6)
        Me.GroupBox6.Location = New System.Drawing.Point(134, 368)
        Me.B7.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox8.Controls.Add(Me.B7)
        Me.GroupBox8.Location = New System.Drawing.Point(262, 368)
        Me.Prg1.Location = New System.Drawing.Point(6, 423)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Controls.Add(Me.GroupBox8)
        Me.Panel1.Controls.Add(Me.Prg1)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.btnAuto.Location = New System.Drawing.Point(6, 18)
        Me.btnApply.Location = New System.Drawing.Point(122, 18)
        Me.btnClose.Location = New System.Drawing.Point(238, 18)
        Me.GroupBox3.Controls.Add(Me.btnAuto)
        Me.GroupBox3.Controls.Add(Me.btnApply)
        Me.GroupBox3.Controls.Add(Me.btnClose)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 456)
        Me.Panel8.Location = New System.Drawing.Point(220, 120)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox3)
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
        Me.Panel1.Size = New System.Drawing.Size(862, 444)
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
        Me.Label37.Text = "Parameter 7"
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(100, 21)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(150, 20)
        Me.Label36.Text = "Parameter 6"
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(100, 21)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(150, 20)
        Me.Label35.Text = "Parameter 5"
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(100, 21)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(150, 20)
        Me.Label34.Text = "Parameter 4"
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(100, 21)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(150, 20)
        Me.Label33.Text = "Parameter 3"
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(100, 21)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(150, 20)
        Me.Label32.Text = "Parameter 2"
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(100, 21)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(150, 20)
        Me.Label31.Text = "Parameter 1"
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(100, 21)
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(100, 21)
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(100, 21)
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(100, 21)
        Me.L8.Name = "L8"
        Me.L8.Size = New System.Drawing.Size(150, 20)
        Me.L8.Text = ""
        Me.L9.Name = "L9"
        Me.L9.Size = New System.Drawing.Size(150, 20)
        Me.L9.Text = ""
        Me.L10.Name = "L10"
        Me.L10.Size = New System.Drawing.Size(150, 20)
        Me.L10.Text = ""
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.Text = "Parameter 10"
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.Text = "Parameter 8"
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.Text = "Parameter 9"
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.Text = "Parameter 20"
        Me.L19.Name = "L19"
        Me.L19.Size = New System.Drawing.Size(150, 20)
        Me.L19.Text = ""
        Me.L18.Name = "L18"
        Me.L18.Size = New System.Drawing.Size(150, 20)
        Me.L18.Text = ""
        Me.L17.Name = "L17"
        Me.L17.Size = New System.Drawing.Size(150, 20)
        Me.L17.Text = ""
        Me.L16.Name = "L16"
        Me.L16.Size = New System.Drawing.Size(150, 20)
        Me.L16.Text = ""
        Me.L15.Name = "L15"
        Me.L15.Size = New System.Drawing.Size(150, 20)
        Me.L15.Text = ""
        Me.L13.Name = "L13"
        Me.L13.Size = New System.Drawing.Size(150, 20)
        Me.L13.Text = ""
        Me.L12.Name = "L12"
        Me.L12.Size = New System.Drawing.Size(150, 20)
        Me.L12.Text = ""
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.Label12.Text = "Parameter 19"
        Me.T19.Name = "T19"
        Me.T19.Size = New System.Drawing.Size(100, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label13.Text = "Parameter 18"
        Me.T18.Name = "T18"
        Me.T18.Size = New System.Drawing.Size(100, 21)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 20)
        Me.Label14.Text = "Parameter 17"
        Me.T17.Name = "T17"
        Me.T17.Size = New System.Drawing.Size(100, 21)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 20)
        Me.Label15.Text = "Parameter 16"
        Me.T16.Name = "T16"
        Me.T16.Size = New System.Drawing.Size(100, 21)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 20)
        Me.Label16.Text = "Parameter 15"
        Me.T15.Name = "T15"
        Me.T15.Size = New System.Drawing.Size(100, 21)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(150, 20)
        Me.Label17.Text = "Parameter 13"
        Me.T13.Name = "T13"
        Me.T13.Size = New System.Drawing.Size(100, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 20)
        Me.Label18.Text = "Parameter 12"
        Me.T12.Name = "T12"
        Me.T12.Size = New System.Drawing.Size(100, 21)
        Me.T20.Name = "T20"
        Me.T20.Size = New System.Drawing.Size(100, 21)
        Me.T21.Name = "T21"
        Me.T21.Size = New System.Drawing.Size(100, 21)
        Me.T22.Name = "T22"
        Me.T22.Size = New System.Drawing.Size(100, 21)
        Me.L20.Name = "L20"
        Me.L20.Size = New System.Drawing.Size(150, 20)
        Me.L20.Text = ""
        Me.L21.Name = "L21"
        Me.L21.Size = New System.Drawing.Size(150, 20)
        Me.L21.Text = ""
        Me.L22.Name = "L22"
        Me.L22.Size = New System.Drawing.Size(150, 20)
        Me.L22.Text = ""
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(150, 20)
        Me.Label22.Text = "Parameter 21"
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 20)
        Me.Label23.Text = "Parameter 22"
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
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(122, 49)
        Me.GroupBox6.Text = "Status"
        Me.B6.Name = "B6"
        Me.B6.Size = New System.Drawing.Size(110, 25)
        Me.B6.Text = "???"
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(122, 49)
        Me.GroupBox5.Text = "Mode Selection"
        Me.B5.Name = "B5"
        Me.B5.Size = New System.Drawing.Size(110, 25)
        Me.B5.Text = "???"
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(122, 49)
        Me.GroupBox4.Text = "Daily Nomination"
        Me.B4.Name = "B4"
        Me.B4.Size = New System.Drawing.Size(110, 25)
        Me.B4.Text = "???"
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(122, 49)
        Me.GroupBox2.Text = "Nomination Function"
        Me.B1.Name = "B1"
        Me.B1.Size = New System.Drawing.Size(110, 25)
        Me.B1.Text = "???"
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(122, 49)
        Me.GroupBox1.Text = "Unit Selection"
        Me.B3.Name = "B3"
        Me.B3.Size = New System.Drawing.Size(110, 25)
        Me.B3.Text = "???"
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(122, 49)
        Me.GroupBox8.Text = "Alarm"
        Me.B7.Name = "B7"
        Me.B7.Size = New System.Drawing.Size(110, 25)
        Me.B7.Text = "???"
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(122, 49)
        Me.GroupBox7.Text = "Stop Mode"
        Me.B2.Name = "B2"
        Me.B2.Size = New System.Drawing.Size(110, 25)
        Me.B2.Text = "???"
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(300, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.Text = "Parameter 11"
        Me.L11.Name = "L11"
        Me.L11.Size = New System.Drawing.Size(150, 20)
        Me.L11.Text = ""
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(100, 21)
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Visible = False
        Me.GroupBox3.Text = ""
        Me.ClientSize = New System.Drawing.Size(874, 511)
        Me.Name = "frmTeleNomination"
        Me.Text = "Nomination"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
