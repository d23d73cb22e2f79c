Partial Class frmTeleIO
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents btnAuto As CommonControls.Button
    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label13 As CommonControls.Label
    Friend WithEvents Label17 As CommonControls.Label
    Friend WithEvents T10 As CommonControls.Textbox
    Friend WithEvents T9 As CommonControls.Textbox
    Friend WithEvents T8 As CommonControls.Textbox
    Friend WithEvents T7 As CommonControls.Textbox
    Friend WithEvents T6 As CommonControls.Textbox
    Friend WithEvents T12 As CommonControls.Textbox
    Friend WithEvents T5 As CommonControls.Textbox
    Friend WithEvents T4 As CommonControls.Textbox
    Friend WithEvents T3 As CommonControls.Textbox
    Friend WithEvents T11 As CommonControls.Textbox
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents T2 As CommonControls.Textbox
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents T1 As CommonControls.Textbox
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents Label7 As CommonControls.Label
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents Label9 As CommonControls.Label
    Friend WithEvents Label10 As CommonControls.Label
    Friend WithEvents Label16 As CommonControls.Label
    Friend WithEvents Label11 As CommonControls.Label
    Friend WithEvents Label12 As CommonControls.Label
    Friend WithEvents T13 As CommonControls.Textbox
    Friend WithEvents T14 As CommonControls.Textbox
    Friend WithEvents T15 As CommonControls.Textbox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label14 As CommonControls.Label
    Friend WithEvents Label15 As CommonControls.Label
    Friend WithEvents Label18 As CommonControls.Label
    Friend WithEvents T18 As CommonControls.Textbox
    Friend WithEvents T16 As CommonControls.Textbox
    Friend WithEvents T17 As CommonControls.Textbox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label24 As CommonControls.Label
    Friend WithEvents Label19 As CommonControls.Label
    Friend WithEvents Label20 As CommonControls.Label
    Friend WithEvents Label21 As CommonControls.Label
    Friend WithEvents T21 As CommonControls.Textbox
    Friend WithEvents T19 As CommonControls.Textbox
    Friend WithEvents T20 As CommonControls.Textbox
    Friend WithEvents Label22 As CommonControls.Label
    Friend WithEvents Label23 As CommonControls.Label
    Friend WithEvents T22 As CommonControls.Textbox
    Friend WithEvents T23 As CommonControls.Textbox
    Friend WithEvents T24 As CommonControls.Textbox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox1 = New CommonControls.GroupBox()
        Me.btnAuto = New CommonControls.Button()
        Me.btnApply = New CommonControls.Button()
        Me.btnClose = New CommonControls.Button()
        Me.Panel1 = New CommonControls.Panel()
        Me.Prg1 = New System.Windows.Forms.ProgressBar()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label13 = New CommonControls.Label()
        Me.Label17 = New CommonControls.Label()
        Me.T10 = New CommonControls.Textbox()
        Me.T9 = New CommonControls.Textbox()
        Me.T8 = New CommonControls.Textbox()
        Me.T7 = New CommonControls.Textbox()
        Me.T6 = New CommonControls.Textbox()
        Me.T12 = New CommonControls.Textbox()
        Me.T5 = New CommonControls.Textbox()
        Me.T4 = New CommonControls.Textbox()
        Me.T3 = New CommonControls.Textbox()
        Me.T11 = New CommonControls.Textbox()
        Me.Label3 = New CommonControls.Label()
        Me.T2 = New CommonControls.Textbox()
        Me.Label2 = New CommonControls.Label()
        Me.Label1 = New CommonControls.Label()
        Me.T1 = New CommonControls.Textbox()
        Me.Label4 = New CommonControls.Label()
        Me.Label5 = New CommonControls.Label()
        Me.Label6 = New CommonControls.Label()
        Me.Label7 = New CommonControls.Label()
        Me.Label8 = New CommonControls.Label()
        Me.Label9 = New CommonControls.Label()
        Me.Label10 = New CommonControls.Label()
        Me.Label16 = New CommonControls.Label()
        Me.Label11 = New CommonControls.Label()
        Me.Label12 = New CommonControls.Label()
        Me.T13 = New CommonControls.Textbox()
        Me.T14 = New CommonControls.Textbox()
        Me.T15 = New CommonControls.Textbox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label14 = New CommonControls.Label()
        Me.Label15 = New CommonControls.Label()
        Me.Label18 = New CommonControls.Label()
        Me.T18 = New CommonControls.Textbox()
        Me.T16 = New CommonControls.Textbox()
        Me.T17 = New CommonControls.Textbox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label24 = New CommonControls.Label()
        Me.Label19 = New CommonControls.Label()
        Me.Label20 = New CommonControls.Label()
        Me.Label21 = New CommonControls.Label()
        Me.T21 = New CommonControls.Textbox()
        Me.T19 = New CommonControls.Textbox()
        Me.T20 = New CommonControls.Textbox()
        Me.Label22 = New CommonControls.Label()
        Me.Label23 = New CommonControls.Label()
        Me.T22 = New CommonControls.Textbox()
        Me.T23 = New CommonControls.Textbox()
        Me.T24 = New CommonControls.Textbox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label34 = New CommonControls.Label()
        Me.B6 = New CommonControls.Button()
        Me.B5 = New CommonControls.Button()
        Me.B4 = New CommonControls.Button()
        Me.B3 = New CommonControls.Button()
        Me.B2 = New CommonControls.Button()
        Me.Label25 = New CommonControls.Label()
        Me.Label26 = New CommonControls.Label()
        Me.Label27 = New CommonControls.Label()
        Me.Label28 = New CommonControls.Label()
        Me.Label29 = New CommonControls.Label()
        Me.Label30 = New CommonControls.Label()
        Me.B1 = New CommonControls.Button()
        Me.Label31 = New CommonControls.Label()
        Me.Label32 = New CommonControls.Label()
        Me.Label33 = New CommonControls.Label()
        Me.B7 = New CommonControls.Button()
        Me.B8 = New CommonControls.Button()
        Me.B9 = New CommonControls.Button()
        Me.B10 = New CommonControls.Button()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.B12 = New CommonControls.Button()
        Me.Label38 = New CommonControls.Label()
        Me.Label39 = New CommonControls.Label()
        Me.B11 = New CommonControls.Button()
        Me.Panel2 = New CommonControls.Panel()
        Me.btnCancel = New CommonControls.Button()
        Me.btnOk = New CommonControls.Button()
        Me.lblParameter = New CommonControls.Label()
        Me.cmbValue = New CommonControls.ComboBox()
        Me.txtValue = New CommonControls.Textbox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        Me.lblParameter.Location = New System.Drawing.Point(6, 6)
        Me.txtValue.Location = New System.Drawing.Point(6, 32)
        Me.cmbValue.Location = New System.Drawing.Point(6, 59)
        Me.btnOk.Location = New System.Drawing.Point(6, 86)
        Me.btnCancel.Location = New System.Drawing.Point(122, 86)
        Me.Panel2.Controls.Add(Me.lblParameter)
        Me.Panel2.Controls.Add(Me.txtValue)
        Me.Panel2.Controls.Add(Me.cmbValue)
        Me.Panel2.Controls.Add(Me.btnOk)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.RowCount = 15
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.T1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.T2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.T3, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.T4, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.T5, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.T6, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.T7, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.T8, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.T9, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.T10, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.T11, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.T12, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.T13, 1, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.T14, 1, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.T15, 1, 14)
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.Controls.Add(Me.Label14, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.T16, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label15, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.T17, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label18, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.T18, 1, 2)
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(278, 6)
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.RowCount = 6
        Me.TableLayoutPanel3.Controls.Add(Me.Label19, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.T19, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label20, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.T20, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label21, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.T21, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label22, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.T22, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label23, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.T23, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label24, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.T24, 1, 5)
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(550, 6)
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.RowCount = 10
        Me.TableLayoutPanel4.Controls.Add(Me.Label25, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.B1, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label26, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.B2, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label27, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.B3, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label28, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.B4, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label29, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.B5, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Label30, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.B6, 1, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Label31, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.B7, 1, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.Label32, 0, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.B8, 1, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.Label33, 0, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.B9, 1, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.Label34, 0, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.B10, 1, 9)
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.Controls.Add(Me.Label38, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.B11, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label39, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.B12, 1, 1)
        Me.TableLayoutPanel5.AutoSize = True
        Me.Prg1.Location = New System.Drawing.Point(6, 421)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(330, 6)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel4)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel5)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel1.Controls.Add(Me.Prg1)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.btnAuto.Location = New System.Drawing.Point(6, 18)
        Me.btnApply.Location = New System.Drawing.Point(122, 18)
        Me.btnClose.Location = New System.Drawing.Point(238, 18)
        Me.GroupBox1.Controls.Add(Me.btnAuto)
        Me.GroupBox1.Controls.Add(Me.btnApply)
        Me.GroupBox1.Controls.Add(Me.btnClose)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 454)
        Me.Panel2.Location = New System.Drawing.Point(220, 120)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(354, 49)
        Me.GroupBox1.Text = "Mix IO Slot-1"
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
        Me.Panel1.Size = New System.Drawing.Size(822, 442)
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(300, 15)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label13.Text = "AI-6"
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(150, 20)
        Me.Label17.Text = "Analog Input-4 Span"
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(100, 21)
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(100, 21)
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(100, 21)
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(100, 21)
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(100, 21)
        Me.T12.Name = "T12"
        Me.T12.Size = New System.Drawing.Size(100, 21)
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(100, 21)
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(100, 21)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(100, 21)
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(100, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.Text = "HSC-2"
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(100, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.Text = "HSC-1"
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.Text = "HSC-2"
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(100, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.Text = "HSC-1"
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.Text = "AI-4"
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.Text = "AI-3"
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label7.Text = "AI-2"
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label8.Text = "AI-1"
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.Label9.Text = "AI-4"
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label10.Text = "AI-3"
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 20)
        Me.Label16.Text = "Analog Input-4 Zero"
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.Label11.Text = "AI-2"
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.Label12.Text = "AI-1"
        Me.T13.Name = "T13"
        Me.T13.Size = New System.Drawing.Size(100, 21)
        Me.T14.Name = "T14"
        Me.T14.Size = New System.Drawing.Size(100, 21)
        Me.T15.Name = "T15"
        Me.T15.Size = New System.Drawing.Size(100, 21)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 20)
        Me.Label14.Text = "AI-5"
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 20)
        Me.Label15.Text = "HSC Input-2"
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 20)
        Me.Label18.Text = "HSC Input-3"
        Me.T18.Name = "T18"
        Me.T18.Size = New System.Drawing.Size(100, 21)
        Me.T16.Name = "T16"
        Me.T16.Size = New System.Drawing.Size(100, 21)
        Me.T17.Name = "T17"
        Me.T17.Size = New System.Drawing.Size(100, 21)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 20)
        Me.Label24.Text = "Analog Input-6 Span"
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 20)
        Me.Label19.Text = "Analog Input-5"
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 20)
        Me.Label20.Text = "Analog Input-5 Zero"
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 20)
        Me.Label21.Text = "Analog Input-5 Span"
        Me.T21.Name = "T21"
        Me.T21.Size = New System.Drawing.Size(100, 21)
        Me.T19.Name = "T19"
        Me.T19.Size = New System.Drawing.Size(100, 21)
        Me.T20.Name = "T20"
        Me.T20.Size = New System.Drawing.Size(100, 21)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(150, 20)
        Me.Label22.Text = "Analog Input-6"
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 20)
        Me.Label23.Text = "Analog Input-6 Zero"
        Me.T22.Name = "T22"
        Me.T22.Size = New System.Drawing.Size(100, 21)
        Me.T23.Name = "T23"
        Me.T23.Size = New System.Drawing.Size(100, 21)
        Me.T24.Name = "T24"
        Me.T24.Size = New System.Drawing.Size(100, 21)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(150, 20)
        Me.Label34.Text = "Digital Output-4"
        Me.B6.Name = "B6"
        Me.B6.Size = New System.Drawing.Size(110, 25)
        Me.B6.Text = "???"
        Me.B5.Name = "B5"
        Me.B5.Size = New System.Drawing.Size(110, 25)
        Me.B5.Text = "???"
        Me.B4.Name = "B4"
        Me.B4.Size = New System.Drawing.Size(110, 25)
        Me.B4.Text = "???"
        Me.B3.Name = "B3"
        Me.B3.Size = New System.Drawing.Size(110, 25)
        Me.B3.Text = "???"
        Me.B2.Name = "B2"
        Me.B2.Size = New System.Drawing.Size(110, 25)
        Me.B2.Text = "???"
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(150, 20)
        Me.Label25.Text = "Digital Input-1"
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(150, 20)
        Me.Label26.Text = "Digital Input-2"
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(150, 20)
        Me.Label27.Text = "Digital Input-3"
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(150, 20)
        Me.Label28.Text = "Digital Input-4"
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(150, 20)
        Me.Label29.Text = "Digital Input-5"
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(150, 20)
        Me.Label30.Text = "Digital Input-6"
        Me.B1.Name = "B1"
        Me.B1.Size = New System.Drawing.Size(110, 25)
        Me.B1.Text = "???"
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(150, 20)
        Me.Label31.Text = "Digital Output-1"
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(150, 20)
        Me.Label32.Text = "Digital Output-2"
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(150, 20)
        Me.Label33.Text = "Digital Output-3"
        Me.B7.Name = "B7"
        Me.B7.Size = New System.Drawing.Size(110, 25)
        Me.B7.Text = "???"
        Me.B8.Name = "B8"
        Me.B8.Size = New System.Drawing.Size(110, 25)
        Me.B8.Text = "???"
        Me.B9.Name = "B9"
        Me.B9.Size = New System.Drawing.Size(110, 25)
        Me.B9.Text = "???"
        Me.B10.Name = "B10"
        Me.B10.Size = New System.Drawing.Size(110, 25)
        Me.B10.Text = "???"
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.B12.Name = "B12"
        Me.B12.Size = New System.Drawing.Size(110, 25)
        Me.B12.Text = "???"
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(150, 20)
        Me.Label38.Text = "Digital Output-5"
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(150, 20)
        Me.Label39.Text = "Digital Output-6"
        Me.B11.Name = "B11"
        Me.B11.Size = New System.Drawing.Size(110, 25)
        Me.B11.Text = "???"
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(238, 117)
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
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Visible = False
        Me.GroupBox1.Text = ""
        Me.ClientSize = New System.Drawing.Size(834, 509)
        Me.Name = "frmTeleIO"
        Me.Text = "Analog Input/Analog Output"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
