Partial Class frmUAlarmConfig
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox6 As CommonControls.GroupBox
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents btnAuto As CommonControls.Button
    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents TabControlEX1 As CommonControls.TabControlEX
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label28 As CommonControls.Label
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents B1 As CommonControls.Button
    Friend WithEvents T7 As CommonControls.Textbox
    Friend WithEvents T6 As CommonControls.Textbox
    Friend WithEvents T5 As CommonControls.Textbox
    Friend WithEvents T4 As CommonControls.Textbox
    Friend WithEvents T3 As CommonControls.Textbox
    Friend WithEvents T2 As CommonControls.Textbox
    Friend WithEvents T1 As CommonControls.Textbox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label29 As CommonControls.Label
    Friend WithEvents T14 As CommonControls.Textbox
    Friend WithEvents T13 As CommonControls.Textbox
    Friend WithEvents T12 As CommonControls.Textbox
    Friend WithEvents T11 As CommonControls.Textbox
    Friend WithEvents T10 As CommonControls.Textbox
    Friend WithEvents T9 As CommonControls.Textbox
    Friend WithEvents T8 As CommonControls.Textbox
    Friend WithEvents Label7 As CommonControls.Label
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents Label9 As CommonControls.Label
    Friend WithEvents Label10 As CommonControls.Label
    Friend WithEvents Label11 As CommonControls.Label
    Friend WithEvents Label12 As CommonControls.Label
    Friend WithEvents GroupBox2 As CommonControls.GroupBox
    Friend WithEvents B2 As CommonControls.Button
    Friend WithEvents Label13 As CommonControls.Label
    Friend WithEvents T21 As CommonControls.Textbox
    Friend WithEvents T20 As CommonControls.Textbox
    Friend WithEvents T19 As CommonControls.Textbox
    Friend WithEvents T18 As CommonControls.Textbox
    Friend WithEvents T17 As CommonControls.Textbox
    Friend WithEvents T16 As CommonControls.Textbox
    Friend WithEvents T15 As CommonControls.Textbox
    Friend WithEvents Label14 As CommonControls.Label
    Friend WithEvents Label15 As CommonControls.Label
    Friend WithEvents Label16 As CommonControls.Label
    Friend WithEvents Label17 As CommonControls.Label
    Friend WithEvents Label18 As CommonControls.Label
    Friend WithEvents Label19 As CommonControls.Label
    Friend WithEvents GroupBox3 As CommonControls.GroupBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel8 = New CommonControls.Panel()
        Me.lblParameter = New CommonControls.Label()
        Me.txtValue = New CommonControls.Textbox()
        Me.cmbValue = New CommonControls.ComboBox()
        Me.btnOk = New CommonControls.Button()
        Me.btnCancel = New CommonControls.Button()
        Me.Panel1 = New CommonControls.Panel()
        Me.TabControlEX1 = New CommonControls.TabControlEX()
        Me.GroupBox11 = New CommonControls.GroupBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label72 = New CommonControls.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label73 = New CommonControls.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label74 = New CommonControls.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label76 = New CommonControls.Label()
        Me.Prg1 = New System.Windows.Forms.ProgressBar()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label28 = New CommonControls.Label()
        Me.T1 = New CommonControls.Textbox()
        Me.l1 = New CommonControls.Label()
        Me.Label1 = New CommonControls.Label()
        Me.T2 = New CommonControls.Textbox()
        Me.Label2 = New CommonControls.Label()
        Me.T3 = New CommonControls.Textbox()
        Me.Label3 = New CommonControls.Label()
        Me.T4 = New CommonControls.Textbox()
        Me.Label4 = New CommonControls.Label()
        Me.T5 = New CommonControls.Textbox()
        Me.Label5 = New CommonControls.Label()
        Me.T6 = New CommonControls.Textbox()
        Me.Label6 = New CommonControls.Label()
        Me.T7 = New CommonControls.Textbox()
        Me.GroupBox1 = New CommonControls.GroupBox()
        Me.B1 = New CommonControls.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label29 = New CommonControls.Label()
        Me.T8 = New CommonControls.Textbox()
        Me.l8 = New CommonControls.Label()
        Me.Label7 = New CommonControls.Label()
        Me.T9 = New CommonControls.Textbox()
        Me.Label8 = New CommonControls.Label()
        Me.T10 = New CommonControls.Textbox()
        Me.Label9 = New CommonControls.Label()
        Me.T11 = New CommonControls.Textbox()
        Me.Label10 = New CommonControls.Label()
        Me.T12 = New CommonControls.Textbox()
        Me.Label11 = New CommonControls.Label()
        Me.T13 = New CommonControls.Textbox()
        Me.Label12 = New CommonControls.Label()
        Me.T14 = New CommonControls.Textbox()
        Me.GroupBox2 = New CommonControls.GroupBox()
        Me.B2 = New CommonControls.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label13 = New CommonControls.Label()
        Me.T15 = New CommonControls.Textbox()
        Me.l15 = New CommonControls.Label()
        Me.Label14 = New CommonControls.Label()
        Me.T16 = New CommonControls.Textbox()
        Me.Label15 = New CommonControls.Label()
        Me.T17 = New CommonControls.Textbox()
        Me.Label16 = New CommonControls.Label()
        Me.T18 = New CommonControls.Textbox()
        Me.Label17 = New CommonControls.Label()
        Me.T19 = New CommonControls.Textbox()
        Me.Label18 = New CommonControls.Label()
        Me.T20 = New CommonControls.Textbox()
        Me.Label19 = New CommonControls.Label()
        Me.T21 = New CommonControls.Textbox()
        Me.GroupBox3 = New CommonControls.GroupBox()
        Me.B3 = New CommonControls.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label20 = New CommonControls.Label()
        Me.T22 = New CommonControls.Textbox()
        Me.l22 = New CommonControls.Label()
        Me.Label21 = New CommonControls.Label()
        Me.T23 = New CommonControls.Textbox()
        Me.Label22 = New CommonControls.Label()
        Me.T24 = New CommonControls.Textbox()
        Me.Label23 = New CommonControls.Label()
        Me.T25 = New CommonControls.Textbox()
        Me.Label24 = New CommonControls.Label()
        Me.T26 = New CommonControls.Textbox()
        Me.Label25 = New CommonControls.Label()
        Me.T27 = New CommonControls.Textbox()
        Me.Label26 = New CommonControls.Label()
        Me.T28 = New CommonControls.Textbox()
        Me.GroupBox4 = New CommonControls.GroupBox()
        Me.B4 = New CommonControls.Button()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label27 = New CommonControls.Label()
        Me.T29 = New CommonControls.Textbox()
        Me.l29 = New CommonControls.Label()
        Me.Label30 = New CommonControls.Label()
        Me.T30 = New CommonControls.Textbox()
        Me.Label31 = New CommonControls.Label()
        Me.T31 = New CommonControls.Textbox()
        Me.Label32 = New CommonControls.Label()
        Me.T32 = New CommonControls.Textbox()
        Me.Label33 = New CommonControls.Label()
        Me.T33 = New CommonControls.Textbox()
        Me.Label34 = New CommonControls.Label()
        Me.T34 = New CommonControls.Textbox()
        Me.Label35 = New CommonControls.Label()
        Me.T35 = New CommonControls.Textbox()
        Me.GroupBox5 = New CommonControls.GroupBox()
        Me.B5 = New CommonControls.Button()
        Me.GroupBox6 = New CommonControls.GroupBox()
        Me.btnAuto = New CommonControls.Button()
        Me.btnApply = New CommonControls.Button()
        Me.btnClose = New CommonControls.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        Me.Panel8.Controls.Add(Me.lblParameter)
        Me.Panel8.Controls.Add(Me.txtValue)
        Me.Panel8.Controls.Add(Me.cmbValue)
        Me.Panel8.Controls.Add(Me.btnOk)
        Me.Panel8.Controls.Add(Me.btnCancel)
        Me.Panel8.Location = New System.Drawing.Point(160, 110)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(240, 117)
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Visible = False
        Me.lblParameter.Location = New System.Drawing.Point(6, 6)
        Me.lblParameter.Name = "lblParameter"
        Me.lblParameter.Size = New System.Drawing.Size(220, 20)
        Me.lblParameter.Text = ""
        Me.txtValue.Location = New System.Drawing.Point(6, 32)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(100, 21)
        Me.txtValue.Visible = False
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
        Me.Panel1.Controls.Add(Me.TabControlEX1)
        Me.Panel1.Controls.Add(Me.GroupBox11)
        Me.Panel1.Controls.Add(Me.Prg1)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(548, 330)
        Me.TabControlEX1.Controls.Add(Me.TabPage1)
        Me.TabControlEX1.Controls.Add(Me.TabPage2)
        Me.TabControlEX1.Controls.Add(Me.TabPage3)
        Me.TabControlEX1.Controls.Add(Me.TabPage4)
        Me.TabControlEX1.Controls.Add(Me.TabPage6)
        Me.TabControlEX1.Location = New System.Drawing.Point(6, 6)
        Me.TabControlEX1.Name = "TabControlEX1"
        Me.TabControlEX1.Size = New System.Drawing.Size(536, 236)
        Me.GroupBox11.Controls.Add(Me.PictureBox5)
        Me.GroupBox11.Controls.Add(Me.Label72)
        Me.GroupBox11.Controls.Add(Me.PictureBox6)
        Me.GroupBox11.Controls.Add(Me.Label73)
        Me.GroupBox11.Controls.Add(Me.PictureBox7)
        Me.GroupBox11.Controls.Add(Me.Label74)
        Me.GroupBox11.Controls.Add(Me.PictureBox8)
        Me.GroupBox11.Controls.Add(Me.Label76)
        Me.GroupBox11.Location = New System.Drawing.Point(6, 248)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(536, 50)
        Me.GroupBox11.Text = "Legend"
        Me.PictureBox5.Location = New System.Drawing.Point(10, 22)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox5.BackColor = System.Drawing.Color.HotPink
        Me.Label72.Location = New System.Drawing.Point(30, 22)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(100, 20)
        Me.Label72.Text = "Hi Hi Alarm"
        Me.PictureBox6.Location = New System.Drawing.Point(140, 22)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox6.BackColor = System.Drawing.Color.Pink
        Me.Label73.Location = New System.Drawing.Point(160, 22)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(100, 20)
        Me.Label73.Text = "Hi Alarm"
        Me.PictureBox7.Location = New System.Drawing.Point(270, 22)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox7.BackColor = System.Drawing.Color.PaleGreen
        Me.Label74.Location = New System.Drawing.Point(290, 22)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(100, 20)
        Me.Label74.Text = "Lo Alarm"
        Me.PictureBox8.Location = New System.Drawing.Point(400, 22)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox8.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Label76.Location = New System.Drawing.Point(420, 22)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(100, 20)
        Me.Label76.Text = "Lo Lo Alarm"
        Me.Prg1.Location = New System.Drawing.Point(6, 306)
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(536, 15)
        Me.Prg1.Visible = False
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.T1)
        Me.TabPage1.Controls.Add(Me.l1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.T2)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.T3)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.T4)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.T5)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.T6)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.T7)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(528, 210)
        Me.TabPage1.Text = "DP"
        Me.Label28.Location = New System.Drawing.Point(6, 10)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(150, 20)
        Me.Label28.Text = "Differential Pressure"
        Me.T1.Location = New System.Drawing.Point(162, 10)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(100, 21)
        Me.l1.Location = New System.Drawing.Point(268, 10)
        Me.l1.Name = "l1"
        Me.l1.Size = New System.Drawing.Size(60, 20)
        Me.l1.Text = ""
        Me.Label1.Location = New System.Drawing.Point(6, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.Text = "Hi Hi Limit"
        Me.T2.Location = New System.Drawing.Point(162, 37)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(100, 21)
        Me.Label2.Location = New System.Drawing.Point(6, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.Text = "Hi Limit"
        Me.T3.Location = New System.Drawing.Point(162, 64)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(100, 21)
        Me.Label3.Location = New System.Drawing.Point(6, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.Text = "Deadband"
        Me.T4.Location = New System.Drawing.Point(162, 91)
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(100, 21)
        Me.Label4.Location = New System.Drawing.Point(6, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.Text = "Rate Limit"
        Me.T5.Location = New System.Drawing.Point(162, 118)
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(100, 21)
        Me.Label5.Location = New System.Drawing.Point(6, 145)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.Text = "Lo Limit"
        Me.T6.Location = New System.Drawing.Point(162, 145)
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(100, 21)
        Me.Label6.Location = New System.Drawing.Point(6, 172)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.Text = "Lo Lo Limit"
        Me.T7.Location = New System.Drawing.Point(162, 172)
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(100, 21)
        Me.GroupBox1.Controls.Add(Me.B1)
        Me.GroupBox1.Location = New System.Drawing.Point(340, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(170, 55)
        Me.GroupBox1.Text = "DP Alarm"
        Me.B1.Location = New System.Drawing.Point(10, 20)
        Me.B1.Name = "B1"
        Me.B1.Size = New System.Drawing.Size(110, 25)
        Me.B1.Text = "???"
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.T8)
        Me.TabPage2.Controls.Add(Me.l8)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.T9)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.T10)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.T11)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.T12)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.T13)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.T14)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(528, 210)
        Me.TabPage2.Text = "SP"
        Me.Label29.Location = New System.Drawing.Point(6, 10)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(150, 20)
        Me.Label29.Text = "Static Pressure"
        Me.T8.Location = New System.Drawing.Point(162, 10)
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(100, 21)
        Me.l8.Location = New System.Drawing.Point(268, 10)
        Me.l8.Name = "l8"
        Me.l8.Size = New System.Drawing.Size(60, 20)
        Me.l8.Text = ""
        Me.Label7.Location = New System.Drawing.Point(6, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label7.Text = "Hi Hi Limit"
        Me.T9.Location = New System.Drawing.Point(162, 37)
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(100, 21)
        Me.Label8.Location = New System.Drawing.Point(6, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label8.Text = "Hi Limit"
        Me.T10.Location = New System.Drawing.Point(162, 64)
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(100, 21)
        Me.Label9.Location = New System.Drawing.Point(6, 91)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.Label9.Text = "Deadband"
        Me.T11.Location = New System.Drawing.Point(162, 91)
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(100, 21)
        Me.Label10.Location = New System.Drawing.Point(6, 118)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label10.Text = "Rate Limit"
        Me.T12.Location = New System.Drawing.Point(162, 118)
        Me.T12.Name = "T12"
        Me.T12.Size = New System.Drawing.Size(100, 21)
        Me.Label11.Location = New System.Drawing.Point(6, 145)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.Label11.Text = "Lo Limit"
        Me.T13.Location = New System.Drawing.Point(162, 145)
        Me.T13.Name = "T13"
        Me.T13.Size = New System.Drawing.Size(100, 21)
        Me.Label12.Location = New System.Drawing.Point(6, 172)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.Label12.Text = "Lo Lo Limit"
        Me.T14.Location = New System.Drawing.Point(162, 172)
        Me.T14.Name = "T14"
        Me.T14.Size = New System.Drawing.Size(100, 21)
        Me.GroupBox2.Controls.Add(Me.B2)
        Me.GroupBox2.Location = New System.Drawing.Point(340, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(170, 55)
        Me.GroupBox2.Text = "SP Alarm"
        Me.B2.Location = New System.Drawing.Point(10, 20)
        Me.B2.Name = "B2"
        Me.B2.Size = New System.Drawing.Size(110, 25)
        Me.B2.Text = "???"
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.T15)
        Me.TabPage3.Controls.Add(Me.l15)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.T16)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.T17)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.T18)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.T19)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.T20)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.T21)
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(528, 210)
        Me.TabPage3.Text = "Temperature"
        Me.Label13.Location = New System.Drawing.Point(6, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label13.Text = "Temperature"
        Me.T15.Location = New System.Drawing.Point(162, 10)
        Me.T15.Name = "T15"
        Me.T15.Size = New System.Drawing.Size(100, 21)
        Me.l15.Location = New System.Drawing.Point(268, 10)
        Me.l15.Name = "l15"
        Me.l15.Size = New System.Drawing.Size(60, 20)
        Me.l15.Text = ""
        Me.Label14.Location = New System.Drawing.Point(6, 37)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 20)
        Me.Label14.Text = "Hi Hi Limit"
        Me.T16.Location = New System.Drawing.Point(162, 37)
        Me.T16.Name = "T16"
        Me.T16.Size = New System.Drawing.Size(100, 21)
        Me.Label15.Location = New System.Drawing.Point(6, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 20)
        Me.Label15.Text = "Hi Limit"
        Me.T17.Location = New System.Drawing.Point(162, 64)
        Me.T17.Name = "T17"
        Me.T17.Size = New System.Drawing.Size(100, 21)
        Me.Label16.Location = New System.Drawing.Point(6, 91)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 20)
        Me.Label16.Text = "Deadband"
        Me.T18.Location = New System.Drawing.Point(162, 91)
        Me.T18.Name = "T18"
        Me.T18.Size = New System.Drawing.Size(100, 21)
        Me.Label17.Location = New System.Drawing.Point(6, 118)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(150, 20)
        Me.Label17.Text = "Rate Limit"
        Me.T19.Location = New System.Drawing.Point(162, 118)
        Me.T19.Name = "T19"
        Me.T19.Size = New System.Drawing.Size(100, 21)
        Me.Label18.Location = New System.Drawing.Point(6, 145)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 20)
        Me.Label18.Text = "Lo Limit"
        Me.T20.Location = New System.Drawing.Point(162, 145)
        Me.T20.Name = "T20"
        Me.T20.Size = New System.Drawing.Size(100, 21)
        Me.Label19.Location = New System.Drawing.Point(6, 172)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 20)
        Me.Label19.Text = "Lo Lo Limit"
        Me.T21.Location = New System.Drawing.Point(162, 172)
        Me.T21.Name = "T21"
        Me.T21.Size = New System.Drawing.Size(100, 21)
        Me.GroupBox3.Controls.Add(Me.B3)
        Me.GroupBox3.Location = New System.Drawing.Point(340, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(170, 55)
        Me.GroupBox3.Text = "TEMP Alarm"
        Me.B3.Location = New System.Drawing.Point(10, 20)
        Me.B3.Name = "B3"
        Me.B3.Size = New System.Drawing.Size(110, 25)
        Me.B3.Text = "???"
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.T22)
        Me.TabPage4.Controls.Add(Me.l22)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.T23)
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Controls.Add(Me.T24)
        Me.TabPage4.Controls.Add(Me.Label23)
        Me.TabPage4.Controls.Add(Me.T25)
        Me.TabPage4.Controls.Add(Me.Label24)
        Me.TabPage4.Controls.Add(Me.T26)
        Me.TabPage4.Controls.Add(Me.Label25)
        Me.TabPage4.Controls.Add(Me.T27)
        Me.TabPage4.Controls.Add(Me.Label26)
        Me.TabPage4.Controls.Add(Me.T28)
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(528, 210)
        Me.TabPage4.Text = "Flow Rate"
        Me.Label20.Location = New System.Drawing.Point(6, 10)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 20)
        Me.Label20.Text = "Flow Rate"
        Me.T22.Location = New System.Drawing.Point(162, 10)
        Me.T22.Name = "T22"
        Me.T22.Size = New System.Drawing.Size(100, 21)
        Me.l22.Location = New System.Drawing.Point(268, 10)
        Me.l22.Name = "l22"
        Me.l22.Size = New System.Drawing.Size(60, 20)
        Me.l22.Text = ""
        Me.Label21.Location = New System.Drawing.Point(6, 37)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 20)
        Me.Label21.Text = "Hi Hi Limit"
        Me.T23.Location = New System.Drawing.Point(162, 37)
        Me.T23.Name = "T23"
        Me.T23.Size = New System.Drawing.Size(100, 21)
        Me.Label22.Location = New System.Drawing.Point(6, 64)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(150, 20)
        Me.Label22.Text = "Hi Limit"
        Me.T24.Location = New System.Drawing.Point(162, 64)
        Me.T24.Name = "T24"
        Me.T24.Size = New System.Drawing.Size(100, 21)
        Me.Label23.Location = New System.Drawing.Point(6, 91)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 20)
        Me.Label23.Text = "Deadband"
        Me.T25.Location = New System.Drawing.Point(162, 91)
        Me.T25.Name = "T25"
        Me.T25.Size = New System.Drawing.Size(100, 21)
        Me.Label24.Location = New System.Drawing.Point(6, 118)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 20)
        Me.Label24.Text = "Rate Limit"
        Me.T26.Location = New System.Drawing.Point(162, 118)
        Me.T26.Name = "T26"
        Me.T26.Size = New System.Drawing.Size(100, 21)
        Me.Label25.Location = New System.Drawing.Point(6, 145)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(150, 20)
        Me.Label25.Text = "Lo Limit"
        Me.T27.Location = New System.Drawing.Point(162, 145)
        Me.T27.Name = "T27"
        Me.T27.Size = New System.Drawing.Size(100, 21)
        Me.Label26.Location = New System.Drawing.Point(6, 172)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(150, 20)
        Me.Label26.Text = "Lo Lo Limit"
        Me.T28.Location = New System.Drawing.Point(162, 172)
        Me.T28.Name = "T28"
        Me.T28.Size = New System.Drawing.Size(100, 21)
        Me.GroupBox4.Controls.Add(Me.B4)
        Me.GroupBox4.Location = New System.Drawing.Point(340, 10)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(170, 55)
        Me.GroupBox4.Text = "Flow Rate Alarm"
        Me.B4.Location = New System.Drawing.Point(10, 20)
        Me.B4.Name = "B4"
        Me.B4.Size = New System.Drawing.Size(110, 25)
        Me.B4.Text = "???"
        Me.TabPage6.Controls.Add(Me.Label27)
        Me.TabPage6.Controls.Add(Me.T29)
        Me.TabPage6.Controls.Add(Me.l29)
        Me.TabPage6.Controls.Add(Me.Label30)
        Me.TabPage6.Controls.Add(Me.T30)
        Me.TabPage6.Controls.Add(Me.Label31)
        Me.TabPage6.Controls.Add(Me.T31)
        Me.TabPage6.Controls.Add(Me.Label32)
        Me.TabPage6.Controls.Add(Me.T32)
        Me.TabPage6.Controls.Add(Me.Label33)
        Me.TabPage6.Controls.Add(Me.T33)
        Me.TabPage6.Controls.Add(Me.Label34)
        Me.TabPage6.Controls.Add(Me.T34)
        Me.TabPage6.Controls.Add(Me.Label35)
        Me.TabPage6.Controls.Add(Me.T35)
        Me.TabPage6.Controls.Add(Me.GroupBox5)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(528, 210)
        Me.TabPage6.Text = "Frequency"
        Me.Label27.Location = New System.Drawing.Point(6, 10)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(150, 20)
        Me.Label27.Text = "Frequency"
        Me.T29.Location = New System.Drawing.Point(162, 10)
        Me.T29.Name = "T29"
        Me.T29.Size = New System.Drawing.Size(100, 21)
        Me.l29.Location = New System.Drawing.Point(268, 10)
        Me.l29.Name = "l29"
        Me.l29.Size = New System.Drawing.Size(60, 20)
        Me.l29.Text = ""
        Me.Label30.Location = New System.Drawing.Point(6, 37)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(150, 20)
        Me.Label30.Text = "Hi Hi Limit"
        Me.T30.Location = New System.Drawing.Point(162, 37)
        Me.T30.Name = "T30"
        Me.T30.Size = New System.Drawing.Size(100, 21)
        Me.Label31.Location = New System.Drawing.Point(6, 64)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(150, 20)
        Me.Label31.Text = "Hi Limit"
        Me.T31.Location = New System.Drawing.Point(162, 64)
        Me.T31.Name = "T31"
        Me.T31.Size = New System.Drawing.Size(100, 21)
        Me.Label32.Location = New System.Drawing.Point(6, 91)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(150, 20)
        Me.Label32.Text = "Deadband"
        Me.T32.Location = New System.Drawing.Point(162, 91)
        Me.T32.Name = "T32"
        Me.T32.Size = New System.Drawing.Size(100, 21)
        Me.Label33.Location = New System.Drawing.Point(6, 118)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(150, 20)
        Me.Label33.Text = "Rate Limit"
        Me.T33.Location = New System.Drawing.Point(162, 118)
        Me.T33.Name = "T33"
        Me.T33.Size = New System.Drawing.Size(100, 21)
        Me.Label34.Location = New System.Drawing.Point(6, 145)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(150, 20)
        Me.Label34.Text = "Lo Limit"
        Me.T34.Location = New System.Drawing.Point(162, 145)
        Me.T34.Name = "T34"
        Me.T34.Size = New System.Drawing.Size(100, 21)
        Me.Label35.Location = New System.Drawing.Point(6, 172)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(150, 20)
        Me.Label35.Text = "Lo Lo Limit"
        Me.T35.Location = New System.Drawing.Point(162, 172)
        Me.T35.Name = "T35"
        Me.T35.Size = New System.Drawing.Size(100, 21)
        Me.GroupBox5.Controls.Add(Me.B5)
        Me.GroupBox5.Location = New System.Drawing.Point(340, 10)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(170, 55)
        Me.GroupBox5.Text = "Frequency Alarm"
        Me.B5.Location = New System.Drawing.Point(10, 20)
        Me.B5.Name = "B5"
        Me.B5.Size = New System.Drawing.Size(110, 25)
        Me.B5.Text = "???"
        Me.GroupBox6.Controls.Add(Me.btnAuto)
        Me.GroupBox6.Controls.Add(Me.btnApply)
        Me.GroupBox6.Controls.Add(Me.btnClose)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 340)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(548, 50)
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
        'frmUAlarmConfig
        '
        Me.ClientSize = New System.Drawing.Size(560, 400)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox6)
        Me.Name = "frmUAlarmConfig"
        Me.Text = "Alarm Configuration"
        Me.ResumeLayout(False)
    End Sub
End Class
