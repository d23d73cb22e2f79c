Partial Class frmIOSelection
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents GroupBox5 As CommonControls.GroupBox
    Friend WithEvents btnUpdate As CommonControls.Button
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox3 As CommonControls.GroupBox
    Friend WithEvents GroupBox4 As CommonControls.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents B1 As CommonControls.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents B5 As CommonControls.Button
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents B4 As CommonControls.Button
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents B3 As CommonControls.Button
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents B2 As CommonControls.Button
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents T14 As CommonControls.NumericTextBox
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents T15 As CommonControls.NumericTextBox
    Friend WithEvents Label7 As CommonControls.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents T13 As CommonControls.NumericTextBox
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents B6 As CommonControls.Button
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As CommonControls.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As CommonControls.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As CommonControls.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents T16 As CommonControls.NumericTextBox
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As CommonControls.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As CommonControls.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As CommonControls.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As CommonControls.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As CommonControls.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents T7 As CommonControls.NumericTextBox
    Friend WithEvents Label20 As CommonControls.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents T6 As CommonControls.NumericTextBox
    Friend WithEvents Label9 As CommonControls.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents T5 As CommonControls.NumericTextBox
    Friend WithEvents Label13 As CommonControls.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents T4 As CommonControls.NumericTextBox
    Friend WithEvents Label14 As CommonControls.Label
    Friend WithEvents T3 As CommonControls.NumericTextBox
    Friend WithEvents T2 As CommonControls.NumericTextBox
    Friend WithEvents T1 As CommonControls.NumericTextBox
    Friend WithEvents T12 As CommonControls.NumericTextBox
    Friend WithEvents T11 As CommonControls.NumericTextBox
    Friend WithEvents T10 As CommonControls.NumericTextBox
    Friend WithEvents T9 As CommonControls.NumericTextBox
    Friend WithEvents T8 As CommonControls.NumericTextBox
    Friend WithEvents GroupBox6 As CommonControls.GroupBox
    Friend WithEvents GroupBox2 As CommonControls.GroupBox
    Friend WithEvents GroupBox7 As CommonControls.GroupBox
    Friend WithEvents GroupBox9 As CommonControls.GroupBox
    Friend WithEvents GroupBox10 As CommonControls.GroupBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.T18 = New CommonControls.NumericTextBox()
        Me.Label21 = New CommonControls.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.T20 = New CommonControls.NumericTextBox()
        Me.Label22 = New CommonControls.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.T19 = New CommonControls.NumericTextBox()
        Me.Label26 = New CommonControls.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.T17 = New CommonControls.NumericTextBox()
        Me.Label27 = New CommonControls.Label()
        Me.GroupBox11 = New CommonControls.GroupBox()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.B8 = New CommonControls.Button()
        Me.Label28 = New CommonControls.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.B10 = New CommonControls.Button()
        Me.Label29 = New CommonControls.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.B9 = New CommonControls.Button()
        Me.Label30 = New CommonControls.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.B7 = New CommonControls.Button()
        Me.Label31 = New CommonControls.Label()
        Me.GroupBox8 = New CommonControls.GroupBox()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label23 = New CommonControls.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label24 = New CommonControls.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label25 = New CommonControls.Label()
        Me.T27 = New CommonControls.NumericTextBox()
        Me.T26 = New CommonControls.NumericTextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.B12 = New CommonControls.Button()
        Me.B11 = New CommonControls.Button()
        Me.Panel33 = New CommonControls.Panel()
        Me.btnCancel = New CommonControls.Button()
        Me.btnOk = New CommonControls.Button()
        Me.lblParameter = New CommonControls.Label()
        Me.cmbValue = New CommonControls.ComboBox()
        Me.txtValue = New CommonControls.Textbox()
        Me.Panel1 = New CommonControls.Panel()
        Me.GroupBox5 = New CommonControls.GroupBox()
        Me.btnUpdate = New CommonControls.Button()
        Me.btnClose = New CommonControls.Button()
        Me.btnApply = New CommonControls.Button()
        Me.Prg1 = New System.Windows.Forms.ProgressBar()
        Me.GroupBox3 = New CommonControls.GroupBox()
        Me.GroupBox4 = New CommonControls.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New CommonControls.Label()
        Me.B1 = New CommonControls.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.B5 = New CommonControls.Button()
        Me.Label4 = New CommonControls.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.B4 = New CommonControls.Button()
        Me.Label3 = New CommonControls.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.B3 = New CommonControls.Button()
        Me.Label2 = New CommonControls.Label()
        Me.B2 = New CommonControls.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.T14 = New CommonControls.NumericTextBox()
        Me.Label6 = New CommonControls.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.T15 = New CommonControls.NumericTextBox()
        Me.Label7 = New CommonControls.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.T13 = New CommonControls.NumericTextBox()
        Me.Label5 = New CommonControls.Label()
        Me.B6 = New CommonControls.Button()
        Me.GroupBox1 = New CommonControls.GroupBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label10 = New CommonControls.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label11 = New CommonControls.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label12 = New CommonControls.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.T16 = New CommonControls.NumericTextBox()
        Me.Label8 = New CommonControls.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label15 = New CommonControls.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label16 = New CommonControls.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label17 = New CommonControls.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label18 = New CommonControls.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label19 = New CommonControls.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.T7 = New CommonControls.NumericTextBox()
        Me.Label20 = New CommonControls.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.T6 = New CommonControls.NumericTextBox()
        Me.Label9 = New CommonControls.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.T5 = New CommonControls.NumericTextBox()
        Me.Label13 = New CommonControls.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.T4 = New CommonControls.NumericTextBox()
        Me.Label14 = New CommonControls.Label()
        Me.T3 = New CommonControls.NumericTextBox()
        Me.T2 = New CommonControls.NumericTextBox()
        Me.T1 = New CommonControls.NumericTextBox()
        Me.T12 = New CommonControls.NumericTextBox()
        Me.T11 = New CommonControls.NumericTextBox()
        Me.T10 = New CommonControls.NumericTextBox()
        Me.T9 = New CommonControls.NumericTextBox()
        Me.T8 = New CommonControls.NumericTextBox()
        Me.GroupBox6 = New CommonControls.GroupBox()
        Me.GroupBox2 = New CommonControls.GroupBox()
        Me.GroupBox7 = New CommonControls.GroupBox()
        Me.GroupBox9 = New CommonControls.GroupBox()
        Me.GroupBox10 = New CommonControls.GroupBox()
        Me.SuspendLayout()
        Me.lblParameter.Location = New System.Drawing.Point(6, 6)
        Me.txtValue.Location = New System.Drawing.Point(6, 32)
        Me.cmbValue.Location = New System.Drawing.Point(6, 59)
        Me.btnOk.Location = New System.Drawing.Point(6, 86)
        Me.btnCancel.Location = New System.Drawing.Point(122, 86)
        Me.Panel33.Controls.Add(Me.lblParameter)
        Me.Panel33.Controls.Add(Me.txtValue)
        Me.Panel33.Controls.Add(Me.cmbValue)
        Me.Panel33.Controls.Add(Me.btnOk)
        Me.Panel33.Controls.Add(Me.btnCancel)
        Me.Label12.Location = New System.Drawing.Point(6, 6)
        Me.T1.Location = New System.Drawing.Point(162, 6)
        Me.Panel13.Controls.Add(Me.Label12)
        Me.Panel13.Controls.Add(Me.T1)
        Me.Panel13.Location = New System.Drawing.Point(6, 18)
        Me.Label11.Location = New System.Drawing.Point(6, 6)
        Me.T2.Location = New System.Drawing.Point(162, 6)
        Me.Panel12.Controls.Add(Me.Label11)
        Me.Panel12.Controls.Add(Me.T2)
        Me.Panel12.Location = New System.Drawing.Point(6, 58)
        Me.Label10.Location = New System.Drawing.Point(6, 6)
        Me.T3.Location = New System.Drawing.Point(162, 6)
        Me.Panel11.Controls.Add(Me.Label10)
        Me.Panel11.Controls.Add(Me.T3)
        Me.Panel11.Location = New System.Drawing.Point(6, 98)
        Me.Label14.Location = New System.Drawing.Point(6, 6)
        Me.T4.Location = New System.Drawing.Point(162, 6)
        Me.Panel15.Controls.Add(Me.Label14)
        Me.Panel15.Controls.Add(Me.T4)
        Me.Panel15.Location = New System.Drawing.Point(6, 138)
        Me.Label13.Location = New System.Drawing.Point(6, 6)
        Me.T5.Location = New System.Drawing.Point(162, 6)
        Me.Panel14.Controls.Add(Me.Label13)
        Me.Panel14.Controls.Add(Me.T5)
        Me.Panel14.Location = New System.Drawing.Point(6, 178)
        Me.Label9.Location = New System.Drawing.Point(6, 6)
        Me.T6.Location = New System.Drawing.Point(162, 6)
        Me.Panel10.Controls.Add(Me.Label9)
        Me.Panel10.Controls.Add(Me.T6)
        Me.Panel10.Location = New System.Drawing.Point(6, 218)
        Me.B6.Location = New System.Drawing.Point(6, 258)
        Me.B12.Location = New System.Drawing.Point(6, 289)
        Me.GroupBox1.Controls.Add(Me.Panel13)
        Me.GroupBox1.Controls.Add(Me.Panel12)
        Me.GroupBox1.Controls.Add(Me.Panel11)
        Me.GroupBox1.Controls.Add(Me.Panel15)
        Me.GroupBox1.Controls.Add(Me.Panel14)
        Me.GroupBox1.Controls.Add(Me.Panel10)
        Me.GroupBox1.Controls.Add(Me.B6)
        Me.GroupBox1.Controls.Add(Me.B12)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.Label20.Location = New System.Drawing.Point(6, 6)
        Me.T7.Location = New System.Drawing.Point(162, 6)
        Me.Panel21.Controls.Add(Me.Label20)
        Me.Panel21.Controls.Add(Me.T7)
        Me.Panel21.Location = New System.Drawing.Point(6, 18)
        Me.Label19.Location = New System.Drawing.Point(6, 6)
        Me.T8.Location = New System.Drawing.Point(162, 6)
        Me.Panel20.Controls.Add(Me.Label19)
        Me.Panel20.Controls.Add(Me.T8)
        Me.Panel20.Location = New System.Drawing.Point(6, 58)
        Me.Label18.Location = New System.Drawing.Point(6, 6)
        Me.T9.Location = New System.Drawing.Point(162, 6)
        Me.Panel19.Controls.Add(Me.Label18)
        Me.Panel19.Controls.Add(Me.T9)
        Me.Panel19.Location = New System.Drawing.Point(6, 98)
        Me.Label17.Location = New System.Drawing.Point(6, 6)
        Me.T10.Location = New System.Drawing.Point(162, 6)
        Me.Panel18.Controls.Add(Me.Label17)
        Me.Panel18.Controls.Add(Me.T10)
        Me.Panel18.Location = New System.Drawing.Point(6, 138)
        Me.Label16.Location = New System.Drawing.Point(6, 6)
        Me.T11.Location = New System.Drawing.Point(162, 6)
        Me.Panel17.Controls.Add(Me.Label16)
        Me.Panel17.Controls.Add(Me.T11)
        Me.Panel17.Location = New System.Drawing.Point(6, 178)
        Me.Label15.Location = New System.Drawing.Point(6, 6)
        Me.T12.Location = New System.Drawing.Point(162, 6)
        Me.Panel16.Controls.Add(Me.Label15)
        Me.Panel16.Controls.Add(Me.T12)
        Me.Panel16.Location = New System.Drawing.Point(6, 218)
        Me.GroupBox7.Controls.Add(Me.Panel21)
        Me.GroupBox7.Controls.Add(Me.Panel20)
        Me.GroupBox7.Controls.Add(Me.Panel19)
        Me.GroupBox7.Controls.Add(Me.Panel18)
        Me.GroupBox7.Controls.Add(Me.Panel17)
        Me.GroupBox7.Controls.Add(Me.Panel16)
        Me.GroupBox7.Location = New System.Drawing.Point(312, 6)
        Me.Label5.Location = New System.Drawing.Point(6, 6)
        Me.T13.Location = New System.Drawing.Point(162, 6)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Controls.Add(Me.T13)
        Me.Panel6.Location = New System.Drawing.Point(6, 18)
        Me.Label6.Location = New System.Drawing.Point(6, 6)
        Me.T14.Location = New System.Drawing.Point(162, 6)
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Controls.Add(Me.T14)
        Me.Panel7.Location = New System.Drawing.Point(6, 58)
        Me.Label7.Location = New System.Drawing.Point(6, 6)
        Me.T15.Location = New System.Drawing.Point(162, 6)
        Me.Panel8.Controls.Add(Me.Label7)
        Me.Panel8.Controls.Add(Me.T15)
        Me.Panel8.Location = New System.Drawing.Point(6, 98)
        Me.Label8.Location = New System.Drawing.Point(6, 6)
        Me.T16.Location = New System.Drawing.Point(162, 6)
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Controls.Add(Me.T16)
        Me.Panel9.Location = New System.Drawing.Point(6, 138)
        Me.GroupBox2.Controls.Add(Me.Panel6)
        Me.GroupBox2.Controls.Add(Me.Panel7)
        Me.GroupBox2.Controls.Add(Me.Panel8)
        Me.GroupBox2.Controls.Add(Me.Panel9)
        Me.GroupBox2.Location = New System.Drawing.Point(618, 6)
        Me.Label27.Location = New System.Drawing.Point(6, 6)
        Me.T17.Location = New System.Drawing.Point(162, 6)
        Me.Panel28.Controls.Add(Me.Label27)
        Me.Panel28.Controls.Add(Me.T17)
        Me.Panel28.Location = New System.Drawing.Point(6, 18)
        Me.Label21.Location = New System.Drawing.Point(6, 6)
        Me.T18.Location = New System.Drawing.Point(162, 6)
        Me.Panel22.Controls.Add(Me.Label21)
        Me.Panel22.Controls.Add(Me.T18)
        Me.Panel22.Location = New System.Drawing.Point(6, 58)
        Me.Label26.Location = New System.Drawing.Point(6, 6)
        Me.T19.Location = New System.Drawing.Point(162, 6)
        Me.Panel27.Controls.Add(Me.Label26)
        Me.Panel27.Controls.Add(Me.T19)
        Me.Panel27.Location = New System.Drawing.Point(6, 98)
        Me.Label22.Location = New System.Drawing.Point(6, 6)
        Me.T20.Location = New System.Drawing.Point(162, 6)
        Me.Panel23.Controls.Add(Me.Label22)
        Me.Panel23.Controls.Add(Me.T20)
        Me.Panel23.Location = New System.Drawing.Point(6, 138)
        Me.GroupBox6.Controls.Add(Me.Panel28)
        Me.GroupBox6.Controls.Add(Me.Panel22)
        Me.GroupBox6.Controls.Add(Me.Panel27)
        Me.GroupBox6.Controls.Add(Me.Panel23)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 332)
        Me.Label23.Location = New System.Drawing.Point(6, 6)
        Me.B11.Location = New System.Drawing.Point(162, 6)
        Me.Panel24.Controls.Add(Me.Label23)
        Me.Panel24.Controls.Add(Me.B11)
        Me.Panel24.Location = New System.Drawing.Point(6, 18)
        Me.Label24.Location = New System.Drawing.Point(6, 6)
        Me.T26.Location = New System.Drawing.Point(162, 6)
        Me.Panel25.Controls.Add(Me.Label24)
        Me.Panel25.Controls.Add(Me.T26)
        Me.Panel25.Location = New System.Drawing.Point(6, 61)
        Me.Label25.Location = New System.Drawing.Point(6, 6)
        Me.T27.Location = New System.Drawing.Point(162, 6)
        Me.Panel26.Controls.Add(Me.Label25)
        Me.Panel26.Controls.Add(Me.T27)
        Me.Panel26.Location = New System.Drawing.Point(6, 101)
        Me.GroupBox8.Controls.Add(Me.Panel24)
        Me.GroupBox8.Controls.Add(Me.Panel25)
        Me.GroupBox8.Controls.Add(Me.Panel26)
        Me.GroupBox8.Location = New System.Drawing.Point(312, 332)
        Me.Label1.Location = New System.Drawing.Point(6, 6)
        Me.B1.Location = New System.Drawing.Point(162, 6)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.B1)
        Me.Panel2.Location = New System.Drawing.Point(6, 18)
        Me.Label2.Location = New System.Drawing.Point(6, 6)
        Me.B3.Location = New System.Drawing.Point(162, 6)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.B3)
        Me.Panel3.Location = New System.Drawing.Point(6, 18)
        Me.Label3.Location = New System.Drawing.Point(6, 6)
        Me.B4.Location = New System.Drawing.Point(162, 6)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.B4)
        Me.Panel4.Location = New System.Drawing.Point(6, 61)
        Me.Label4.Location = New System.Drawing.Point(6, 6)
        Me.B5.Location = New System.Drawing.Point(162, 6)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.B5)
        Me.Panel5.Location = New System.Drawing.Point(6, 104)
        Me.B2.Location = New System.Drawing.Point(6, 147)
        Me.GroupBox4.Controls.Add(Me.Panel3)
        Me.GroupBox4.Controls.Add(Me.Panel4)
        Me.GroupBox4.Controls.Add(Me.Panel5)
        Me.GroupBox4.Controls.Add(Me.B2)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 61)
        Me.GroupBox3.Controls.Add(Me.Panel2)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox9.Controls.Add(Me.GroupBox3)
        Me.GroupBox9.Location = New System.Drawing.Point(618, 332)
        Me.Label31.Location = New System.Drawing.Point(6, 6)
        Me.B7.Location = New System.Drawing.Point(162, 6)
        Me.Panel32.Controls.Add(Me.Label31)
        Me.Panel32.Controls.Add(Me.B7)
        Me.Panel32.Location = New System.Drawing.Point(6, 18)
        Me.Label28.Location = New System.Drawing.Point(6, 6)
        Me.B8.Location = New System.Drawing.Point(162, 6)
        Me.Panel29.Controls.Add(Me.Label28)
        Me.Panel29.Controls.Add(Me.B8)
        Me.Panel29.Location = New System.Drawing.Point(6, 61)
        Me.Label30.Location = New System.Drawing.Point(6, 6)
        Me.B9.Location = New System.Drawing.Point(162, 6)
        Me.Panel31.Controls.Add(Me.Label30)
        Me.Panel31.Controls.Add(Me.B9)
        Me.Panel31.Location = New System.Drawing.Point(6, 104)
        Me.Label29.Location = New System.Drawing.Point(6, 6)
        Me.B10.Location = New System.Drawing.Point(162, 6)
        Me.Panel30.Controls.Add(Me.Label29)
        Me.Panel30.Controls.Add(Me.B10)
        Me.Panel30.Location = New System.Drawing.Point(6, 147)
        Me.GroupBox11.Controls.Add(Me.Panel32)
        Me.GroupBox11.Controls.Add(Me.Panel29)
        Me.GroupBox11.Controls.Add(Me.Panel31)
        Me.GroupBox11.Controls.Add(Me.Panel30)
        Me.GroupBox11.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox10.Controls.Add(Me.GroupBox11)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 607)
        Me.Prg1.Location = New System.Drawing.Point(6, 827)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Controls.Add(Me.GroupBox8)
        Me.Panel1.Controls.Add(Me.GroupBox9)
        Me.Panel1.Controls.Add(Me.GroupBox10)
        Me.Panel1.Controls.Add(Me.Prg1)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.btnUpdate.Location = New System.Drawing.Point(6, 18)
        Me.btnApply.Location = New System.Drawing.Point(122, 18)
        Me.btnClose.Location = New System.Drawing.Point(238, 18)
        Me.GroupBox5.Controls.Add(Me.btnUpdate)
        Me.GroupBox5.Controls.Add(Me.btnApply)
        Me.GroupBox5.Controls.Add(Me.btnClose)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 860)
        Me.Panel33.Location = New System.Drawing.Point(260, 140)
        Me.Controls.Add(Me.Panel33)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(288, 34)
        Me.T18.Name = "T18"
        Me.T18.Size = New System.Drawing.Size(120, 22)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 20)
        Me.Label21.Text = "Parameter 18"
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(288, 34)
        Me.T20.Name = "T20"
        Me.T20.Size = New System.Drawing.Size(120, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(150, 20)
        Me.Label22.Text = "Parameter 20"
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(288, 34)
        Me.T19.Name = "T19"
        Me.T19.Size = New System.Drawing.Size(120, 22)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(150, 20)
        Me.Label26.Text = "Parameter 19"
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(288, 34)
        Me.T17.Name = "T17"
        Me.T17.Size = New System.Drawing.Size(120, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(150, 20)
        Me.Label27.Text = "Parameter 17"
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(290, 190)
        Me.GroupBox11.Text = ""
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(278, 37)
        Me.B8.Name = "B8"
        Me.B8.Size = New System.Drawing.Size(110, 25)
        Me.B8.Text = "???"
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(150, 20)
        Me.Label28.Text = "AO Action"
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(278, 37)
        Me.B10.Name = "B10"
        Me.B10.Size = New System.Drawing.Size(110, 25)
        Me.B10.Text = "???"
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(150, 20)
        Me.Label29.Text = "USM Method Select Stream-2"
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(278, 37)
        Me.B9.Name = "B9"
        Me.B9.Size = New System.Drawing.Size(110, 25)
        Me.B9.Text = "???"
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(150, 20)
        Me.Label30.Text = "USM Method Select Stream-1"
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(278, 37)
        Me.B7.Name = "B7"
        Me.B7.Size = New System.Drawing.Size(110, 25)
        Me.B7.Text = "???"
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(150, 20)
        Me.Label31.Text = "Mixed I/O"
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(300, 141)
        Me.GroupBox8.Text = "GroupBox8"
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(278, 37)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 20)
        Me.Label23.Text = "USM Method Select Stream-3"
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(288, 34)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 20)
        Me.Label24.Text = "Parameter 26"
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(288, 34)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(150, 20)
        Me.Label25.Text = "Parameter 27"
        Me.T27.Name = "T27"
        Me.T27.Size = New System.Drawing.Size(120, 22)
        Me.T26.Name = "T26"
        Me.T26.Size = New System.Drawing.Size(120, 22)
        Me.B12.Name = "B12"
        Me.B12.Size = New System.Drawing.Size(110, 25)
        Me.B12.Text = "???"
        Me.B11.Name = "B11"
        Me.B11.Size = New System.Drawing.Size(110, 25)
        Me.B11.Text = "???"
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(238, 117)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(110, 25)
        Me.btnCancel.Text = "&Cancel"
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(110, 25)
        Me.btnOk.Text = "&Ok"
        Me.lblParameter.Name = "lblParameter"
        Me.lblParameter.Size = New System.Drawing.Size(150, 20)
        Me.lblParameter.Text = ""
        Me.cmbValue.Name = "cmbValue"
        Me.cmbValue.Size = New System.Drawing.Size(130, 21)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(100, 21)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(938, 848)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(354, 49)
        Me.GroupBox5.Text = ""
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(110, 25)
        Me.btnUpdate.Text = "&Refresh"
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(110, 25)
        Me.btnClose.Text = "&Close"
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(110, 25)
        Me.btnApply.Text = "&Apply Changes"
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(300, 15)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(302, 245)
        Me.GroupBox3.Text = "MVT"
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(290, 178)
        Me.GroupBox4.Text = "Strem-1 MVT"
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(278, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.Text = "MVT"
        Me.B1.Name = "B1"
        Me.B1.Size = New System.Drawing.Size(110, 25)
        Me.B1.Text = "???"
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(278, 37)
        Me.B5.Name = "B5"
        Me.B5.Size = New System.Drawing.Size(110, 25)
        Me.B5.Text = "???"
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.Text = "Strem-4 MVT"
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(278, 37)
        Me.B4.Name = "B4"
        Me.B4.Size = New System.Drawing.Size(110, 25)
        Me.B4.Text = "???"
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.Text = "Strem-3 MVT"
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(278, 37)
        Me.B3.Name = "B3"
        Me.B3.Size = New System.Drawing.Size(110, 25)
        Me.B3.Text = "???"
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.Text = "Strem-2 MVT"
        Me.B2.Name = "B2"
        Me.B2.Size = New System.Drawing.Size(110, 25)
        Me.B2.Text = "???"
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(288, 34)
        Me.T14.Name = "T14"
        Me.T14.Size = New System.Drawing.Size(120, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.Text = "Parameter 14"
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(288, 34)
        Me.T15.Name = "T15"
        Me.T15.Size = New System.Drawing.Size(120, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label7.Text = "Parameter 15"
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(288, 34)
        Me.T13.Name = "T13"
        Me.T13.Size = New System.Drawing.Size(120, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.Text = "Parameter 13"
        Me.B6.Name = "B6"
        Me.B6.Size = New System.Drawing.Size(110, 25)
        Me.B6.Text = "???"
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 320)
        Me.GroupBox1.Text = "3808 External Transmitter / USM Method Select Stream-4"
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(288, 34)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label10.Text = "Parameter 3"
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(288, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.Label11.Text = "Parameter 2"
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(288, 34)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.Label12.Text = "Parameter 1"
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(288, 34)
        Me.T16.Name = "T16"
        Me.T16.Size = New System.Drawing.Size(120, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label8.Text = "Parameter 16"
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(288, 34)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 20)
        Me.Label15.Text = "Parameter 12"
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(288, 34)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 20)
        Me.Label16.Text = "Parameter 11"
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(288, 34)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(150, 20)
        Me.Label17.Text = "Parameter 10"
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(288, 34)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 20)
        Me.Label18.Text = "Parameter 9"
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(288, 34)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 20)
        Me.Label19.Text = "Parameter 8"
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(288, 34)
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(120, 22)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 20)
        Me.Label20.Text = "Parameter 7"
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(288, 34)
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(120, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.Label9.Text = "Parameter 6"
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(288, 34)
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(120, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label13.Text = "Parameter 5"
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(288, 34)
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(120, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 20)
        Me.Label14.Text = "Parameter 4"
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(120, 22)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(120, 22)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(120, 22)
        Me.T12.Name = "T12"
        Me.T12.Size = New System.Drawing.Size(120, 22)
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(120, 22)
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(120, 22)
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(120, 22)
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(120, 22)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(300, 178)
        Me.GroupBox6.Text = "GroupBox6"
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(300, 178)
        Me.GroupBox2.Text = "GroupBox2"
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(300, 258)
        Me.GroupBox7.Text = "GroupBox7"
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(314, 269)
        Me.GroupBox9.Text = "GroupBox9"
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(302, 214)
        Me.GroupBox10.Text = "GroupBox10"
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Visible = False
        Me.ClientSize = New System.Drawing.Size(950, 915)
        Me.Name = "frmIOSelection"
        Me.Text = "I/O Selection"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
