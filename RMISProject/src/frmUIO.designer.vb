Partial Class frmUIO
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents GroupBox6 As CommonControls.GroupBox
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents btnAuto As CommonControls.Button
    Friend WithEvents TabControlEX1 As CommonControls.TabControlEX
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents C2 As CommonControls.ComboBox
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents T1 As CommonControls.Textbox
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents C4 As CommonControls.ComboBox
    Friend WithEvents C6 As CommonControls.ComboBox
    Friend WithEvents C5 As CommonControls.ComboBox
    Friend WithEvents T3 As CommonControls.Textbox
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents Label7 As CommonControls.Label
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents Label9 As CommonControls.Label
    Friend WithEvents Label10 As CommonControls.Label
    Friend WithEvents C10 As CommonControls.ComboBox
    Friend WithEvents Label11 As CommonControls.Label
    Friend WithEvents C8 As CommonControls.ComboBox
    Friend WithEvents Label12 As CommonControls.Label
    Friend WithEvents C12 As CommonControls.ComboBox
    Friend WithEvents C11 As CommonControls.ComboBox
    Friend WithEvents T9 As CommonControls.Textbox
    Friend WithEvents T7 As CommonControls.Textbox
    Friend WithEvents C18 As CommonControls.ComboBox
    Friend WithEvents C17 As CommonControls.ComboBox
    Friend WithEvents T15 As CommonControls.Textbox
    Friend WithEvents T13 As CommonControls.Textbox
    Friend WithEvents Label13 As CommonControls.Label
    Friend WithEvents Label14 As CommonControls.Label
    Friend WithEvents Label15 As CommonControls.Label
    Friend WithEvents Label16 As CommonControls.Label
    Friend WithEvents C16 As CommonControls.ComboBox
    Friend WithEvents Label17 As CommonControls.Label
    Friend WithEvents C14 As CommonControls.ComboBox
    Friend WithEvents Label18 As CommonControls.Label
    Friend WithEvents T20 As CommonControls.Textbox
    Friend WithEvents T19 As CommonControls.Textbox
    Friend WithEvents Label20 As CommonControls.Label
    Friend WithEvents Label21 As CommonControls.Label
    Friend WithEvents C21 As CommonControls.ComboBox
    Friend WithEvents Label19 As CommonControls.Label
    Friend WithEvents G6 As CommonControls.GroupBox
    Friend WithEvents B4 As CommonControls.Button
    Friend WithEvents T24 As CommonControls.Textbox
    Friend WithEvents Label22 As CommonControls.Label
    Friend WithEvents T22 As CommonControls.Textbox
    Friend WithEvents Label25 As CommonControls.Label
    Friend WithEvents C25 As CommonControls.ComboBox
    Friend WithEvents Label26 As CommonControls.Label
    Friend WithEvents C23 As CommonControls.ComboBox
    Friend WithEvents Label27 As CommonControls.Label
    Friend WithEvents T27 As CommonControls.Textbox
    Friend WithEvents Label24 As CommonControls.Label
    Friend WithEvents T26 As CommonControls.Textbox
    Friend WithEvents Label23 As CommonControls.Label
    Friend WithEvents GroupBox1 As CommonControls.GroupBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.B1 = New CommonControls.Button()
        Me.GroupBox2 = New CommonControls.GroupBox()
        Me.B2 = New CommonControls.Button()
        Me.GroupBox3 = New CommonControls.GroupBox()
        Me.B3 = New CommonControls.Button()
        Me.GroupBox4 = New CommonControls.GroupBox()
        Me.B5 = New CommonControls.Button()
        Me.Panel8 = New CommonControls.Panel()
        Me.btnCancel = New CommonControls.Button()
        Me.btnOk = New CommonControls.Button()
        Me.lblParameter = New CommonControls.Label()
        Me.cmbValue = New CommonControls.ComboBox()
        Me.txtValue = New CommonControls.Textbox()
        Me.Prg1 = New System.Windows.Forms.ProgressBar()
        Me.l1 = New CommonControls.Label()
        Me.L7 = New CommonControls.Label()
        Me.l13 = New CommonControls.Label()
        Me.l19 = New CommonControls.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.L3 = New CommonControls.Label()
        Me.L9 = New CommonControls.Label()
        Me.L15 = New CommonControls.Label()
        Me.L20 = New CommonControls.Label()
        Me.l28 = New CommonControls.Label()
        Me.L29 = New CommonControls.Label()
        Me.Label28 = New CommonControls.Label()
        Me.l31 = New CommonControls.Label()
        Me.Panel1 = New CommonControls.Panel()
        Me.GroupBox6 = New CommonControls.GroupBox()
        Me.btnClose = New CommonControls.Button()
        Me.btnApply = New CommonControls.Button()
        Me.btnAuto = New CommonControls.Button()
        Me.TabControlEX1 = New CommonControls.TabControlEX()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label1 = New CommonControls.Label()
        Me.Label2 = New CommonControls.Label()
        Me.C2 = New CommonControls.ComboBox()
        Me.Label5 = New CommonControls.Label()
        Me.Label4 = New CommonControls.Label()
        Me.T1 = New CommonControls.Textbox()
        Me.Label3 = New CommonControls.Label()
        Me.C4 = New CommonControls.ComboBox()
        Me.C6 = New CommonControls.ComboBox()
        Me.C5 = New CommonControls.ComboBox()
        Me.T3 = New CommonControls.Textbox()
        Me.Label6 = New CommonControls.Label()
        Me.Label7 = New CommonControls.Label()
        Me.Label8 = New CommonControls.Label()
        Me.Label9 = New CommonControls.Label()
        Me.Label10 = New CommonControls.Label()
        Me.C10 = New CommonControls.ComboBox()
        Me.Label11 = New CommonControls.Label()
        Me.C8 = New CommonControls.ComboBox()
        Me.Label12 = New CommonControls.Label()
        Me.C12 = New CommonControls.ComboBox()
        Me.C11 = New CommonControls.ComboBox()
        Me.T9 = New CommonControls.Textbox()
        Me.T7 = New CommonControls.Textbox()
        Me.C18 = New CommonControls.ComboBox()
        Me.C17 = New CommonControls.ComboBox()
        Me.T15 = New CommonControls.Textbox()
        Me.T13 = New CommonControls.Textbox()
        Me.Label13 = New CommonControls.Label()
        Me.Label14 = New CommonControls.Label()
        Me.Label15 = New CommonControls.Label()
        Me.Label16 = New CommonControls.Label()
        Me.C16 = New CommonControls.ComboBox()
        Me.Label17 = New CommonControls.Label()
        Me.C14 = New CommonControls.ComboBox()
        Me.Label18 = New CommonControls.Label()
        Me.T20 = New CommonControls.Textbox()
        Me.T19 = New CommonControls.Textbox()
        Me.Label20 = New CommonControls.Label()
        Me.Label21 = New CommonControls.Label()
        Me.C21 = New CommonControls.ComboBox()
        Me.Label19 = New CommonControls.Label()
        Me.G6 = New CommonControls.GroupBox()
        Me.B4 = New CommonControls.Button()
        Me.T24 = New CommonControls.Textbox()
        Me.Label22 = New CommonControls.Label()
        Me.T22 = New CommonControls.Textbox()
        Me.Label25 = New CommonControls.Label()
        Me.C25 = New CommonControls.ComboBox()
        Me.Label26 = New CommonControls.Label()
        Me.C23 = New CommonControls.ComboBox()
        Me.Label27 = New CommonControls.Label()
        Me.T27 = New CommonControls.Textbox()
        Me.Label24 = New CommonControls.Label()
        Me.T26 = New CommonControls.Textbox()
        Me.Label23 = New CommonControls.Label()
        Me.GroupBox1 = New CommonControls.GroupBox()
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
        Me.Label1.Location = New System.Drawing.Point(6, 6)
        Me.T1.Location = New System.Drawing.Point(162, 6)
        Me.l1.Location = New System.Drawing.Point(268, 6)
        Me.Label2.Location = New System.Drawing.Point(6, 33)
        Me.C2.Location = New System.Drawing.Point(162, 33)
        Me.Label3.Location = New System.Drawing.Point(6, 60)
        Me.T3.Location = New System.Drawing.Point(162, 60)
        Me.L3.Location = New System.Drawing.Point(268, 60)
        Me.Label4.Location = New System.Drawing.Point(6, 87)
        Me.C4.Location = New System.Drawing.Point(162, 87)
        Me.Label5.Location = New System.Drawing.Point(6, 114)
        Me.C5.Location = New System.Drawing.Point(162, 114)
        Me.Label6.Location = New System.Drawing.Point(6, 141)
        Me.C6.Location = New System.Drawing.Point(162, 141)
        Me.B1.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox1.Controls.Add(Me.B1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 168)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.T1)
        Me.TabPage1.Controls.Add(Me.l1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.C2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.T3)
        Me.TabPage1.Controls.Add(Me.L3)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.C4)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.C5)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.C6)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.Label7.Location = New System.Drawing.Point(6, 6)
        Me.T7.Location = New System.Drawing.Point(162, 6)
        Me.L7.Location = New System.Drawing.Point(268, 6)
        Me.Label8.Location = New System.Drawing.Point(6, 33)
        Me.C8.Location = New System.Drawing.Point(162, 33)
        Me.Label9.Location = New System.Drawing.Point(6, 60)
        Me.T9.Location = New System.Drawing.Point(162, 60)
        Me.L9.Location = New System.Drawing.Point(268, 60)
        Me.Label10.Location = New System.Drawing.Point(6, 87)
        Me.C10.Location = New System.Drawing.Point(162, 87)
        Me.Label11.Location = New System.Drawing.Point(6, 114)
        Me.C11.Location = New System.Drawing.Point(162, 114)
        Me.Label12.Location = New System.Drawing.Point(6, 141)
        Me.C12.Location = New System.Drawing.Point(162, 141)
        Me.B2.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox2.Controls.Add(Me.B2)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 168)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.T7)
        Me.TabPage2.Controls.Add(Me.L7)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.C8)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.T9)
        Me.TabPage2.Controls.Add(Me.L9)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.C10)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.C11)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.C12)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.Label13.Location = New System.Drawing.Point(6, 6)
        Me.T13.Location = New System.Drawing.Point(162, 6)
        Me.l13.Location = New System.Drawing.Point(268, 6)
        Me.Label14.Location = New System.Drawing.Point(6, 33)
        Me.C14.Location = New System.Drawing.Point(162, 33)
        Me.Label15.Location = New System.Drawing.Point(6, 60)
        Me.T15.Location = New System.Drawing.Point(162, 60)
        Me.L15.Location = New System.Drawing.Point(268, 60)
        Me.Label16.Location = New System.Drawing.Point(6, 87)
        Me.C16.Location = New System.Drawing.Point(162, 87)
        Me.Label17.Location = New System.Drawing.Point(6, 114)
        Me.C17.Location = New System.Drawing.Point(162, 114)
        Me.Label18.Location = New System.Drawing.Point(6, 141)
        Me.C18.Location = New System.Drawing.Point(162, 141)
        Me.B3.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox3.Controls.Add(Me.B3)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 168)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.T13)
        Me.TabPage3.Controls.Add(Me.l13)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.C14)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.T15)
        Me.TabPage3.Controls.Add(Me.L15)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.C16)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.C17)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.C18)
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.Label19.Location = New System.Drawing.Point(6, 6)
        Me.T19.Location = New System.Drawing.Point(162, 6)
        Me.l19.Location = New System.Drawing.Point(268, 6)
        Me.Label20.Location = New System.Drawing.Point(6, 33)
        Me.T20.Location = New System.Drawing.Point(162, 33)
        Me.L20.Location = New System.Drawing.Point(268, 33)
        Me.Label21.Location = New System.Drawing.Point(6, 60)
        Me.C21.Location = New System.Drawing.Point(162, 60)
        Me.Label22.Location = New System.Drawing.Point(6, 87)
        Me.T22.Location = New System.Drawing.Point(162, 87)
        Me.Label23.Location = New System.Drawing.Point(6, 114)
        Me.C23.Location = New System.Drawing.Point(162, 114)
        Me.Label24.Location = New System.Drawing.Point(6, 141)
        Me.T24.Location = New System.Drawing.Point(162, 141)
        Me.B4.Location = New System.Drawing.Point(6, 18)
        Me.G6.Controls.Add(Me.B4)
        Me.G6.Location = New System.Drawing.Point(6, 168)
        Me.TabPage4.Controls.Add(Me.Label19)
        Me.TabPage4.Controls.Add(Me.T19)
        Me.TabPage4.Controls.Add(Me.l19)
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.T20)
        Me.TabPage4.Controls.Add(Me.L20)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.C21)
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Controls.Add(Me.T22)
        Me.TabPage4.Controls.Add(Me.Label23)
        Me.TabPage4.Controls.Add(Me.C23)
        Me.TabPage4.Controls.Add(Me.Label24)
        Me.TabPage4.Controls.Add(Me.T24)
        Me.TabPage4.Controls.Add(Me.G6)
        Me.Label25.Location = New System.Drawing.Point(6, 6)
        Me.C25.Location = New System.Drawing.Point(162, 6)
        Me.Label26.Location = New System.Drawing.Point(6, 33)
        Me.T26.Location = New System.Drawing.Point(162, 33)
        Me.Label27.Location = New System.Drawing.Point(6, 60)
        Me.T27.Location = New System.Drawing.Point(162, 60)
        Me.Label28.Location = New System.Drawing.Point(6, 87)
        Me.l28.Location = New System.Drawing.Point(162, 87)
        Me.L29.Location = New System.Drawing.Point(318, 87)
        Me.l31.Location = New System.Drawing.Point(6, 113)
        Me.B5.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox4.Controls.Add(Me.B5)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 139)
        Me.TabPage6.Controls.Add(Me.Label25)
        Me.TabPage6.Controls.Add(Me.C25)
        Me.TabPage6.Controls.Add(Me.Label26)
        Me.TabPage6.Controls.Add(Me.T26)
        Me.TabPage6.Controls.Add(Me.Label27)
        Me.TabPage6.Controls.Add(Me.T27)
        Me.TabPage6.Controls.Add(Me.Label28)
        Me.TabPage6.Controls.Add(Me.l28)
        Me.TabPage6.Controls.Add(Me.L29)
        Me.TabPage6.Controls.Add(Me.l31)
        Me.TabPage6.Controls.Add(Me.GroupBox4)
        Me.TabControlEX1.Controls.Add(Me.TabPage1)
        Me.TabControlEX1.Controls.Add(Me.TabPage2)
        Me.TabControlEX1.Controls.Add(Me.TabPage3)
        Me.TabControlEX1.Controls.Add(Me.TabPage4)
        Me.TabControlEX1.Controls.Add(Me.TabPage6)
        Me.TabControlEX1.Location = New System.Drawing.Point(6, 6)
        Me.Prg1.Location = New System.Drawing.Point(6, 261)
        Me.Panel1.Controls.Add(Me.TabControlEX1)
        Me.Panel1.Controls.Add(Me.Prg1)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.btnAuto.Location = New System.Drawing.Point(6, 18)
        Me.btnApply.Location = New System.Drawing.Point(122, 18)
        Me.btnClose.Location = New System.Drawing.Point(238, 18)
        Me.GroupBox6.Controls.Add(Me.btnAuto)
        Me.GroupBox6.Controls.Add(Me.btnApply)
        Me.GroupBox6.Controls.Add(Me.btnClose)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 294)
        Me.Panel8.Location = New System.Drawing.Point(220, 120)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox6)
        Me.B1.Name = "B1"
        Me.B1.Size = New System.Drawing.Size(110, 25)
        Me.B1.Text = "???"
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(122, 49)
        Me.GroupBox2.Text = "Input Control"
        Me.B2.Name = "B2"
        Me.B2.Size = New System.Drawing.Size(110, 25)
        Me.B2.Text = "???"
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(122, 49)
        Me.GroupBox3.Text = "Input Control"
        Me.B3.Name = "B3"
        Me.B3.Size = New System.Drawing.Size(110, 25)
        Me.B3.Text = "???"
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(122, 49)
        Me.GroupBox4.Text = "Input Control"
        Me.B5.Name = "B5"
        Me.B5.Size = New System.Drawing.Size(110, 25)
        Me.B5.Text = "???"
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
        Me.lblParameter.Text = ""
        Me.cmbValue.Name = "cmbValue"
        Me.cmbValue.Size = New System.Drawing.Size(130, 21)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(100, 21)
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(300, 15)
        Me.l1.Name = "l1"
        Me.l1.Size = New System.Drawing.Size(150, 20)
        Me.l1.Text = ""
        Me.L7.Name = "L7"
        Me.L7.Size = New System.Drawing.Size(150, 20)
        Me.L7.Text = ""
        Me.l13.Name = "l13"
        Me.l13.Size = New System.Drawing.Size(150, 20)
        Me.l13.Text = ""
        Me.l19.Name = "l19"
        Me.l19.Size = New System.Drawing.Size(150, 20)
        Me.l19.Text = ""
        Me.L3.Name = "L3"
        Me.L3.Size = New System.Drawing.Size(150, 20)
        Me.L3.Text = ""
        Me.L9.Name = "L9"
        Me.L9.Size = New System.Drawing.Size(150, 20)
        Me.L9.Text = ""
        Me.L15.Name = "L15"
        Me.L15.Size = New System.Drawing.Size(150, 20)
        Me.L15.Text = ""
        Me.L20.Name = "L20"
        Me.L20.Size = New System.Drawing.Size(150, 20)
        Me.L20.Text = ""
        Me.l28.Name = "l28"
        Me.l28.Size = New System.Drawing.Size(150, 20)
        Me.l28.Text = ""
        Me.L29.Name = "L29"
        Me.L29.Size = New System.Drawing.Size(150, 20)
        Me.L29.Text = ""
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(150, 20)
        Me.Label28.Text = "Energy Units"
        Me.l31.Name = "l31"
        Me.l31.Size = New System.Drawing.Size(150, 20)
        Me.l31.Text = ""
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(494, 282)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(354, 49)
        Me.GroupBox6.Text = ""
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(110, 25)
        Me.btnClose.Text = "&Close"
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(110, 25)
        Me.btnApply.Text = "&Apply Changes"
        Me.btnAuto.Name = "btnAuto"
        Me.btnAuto.Size = New System.Drawing.Size(110, 25)
        Me.btnAuto.Text = "&Refresh"
        Me.TabControlEX1.Name = "TabControlEX1"
        Me.TabControlEX1.Size = New System.Drawing.Size(482, 249)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(474, 223)
        Me.TabPage1.Text = "Differential Pressure"
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(474, 223)
        Me.TabPage2.Text = "Static Pressure"
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(474, 223)
        Me.TabPage3.Text = "Temperature"
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(474, 223)
        Me.TabPage4.Text = "Heating Value"
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(474, 223)
        Me.TabPage6.Text = "Energy"
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.Text = "Value"
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.Text = "Source"
        Me.C2.Name = "C2"
        Me.C2.Size = New System.Drawing.Size(130, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.Text = "Parameter 5"
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.Text = "Parameter 4"
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(100, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.Text = "Keypad Value"
        Me.C4.Name = "C4"
        Me.C4.Size = New System.Drawing.Size(130, 21)
        Me.C6.Name = "C6"
        Me.C6.Size = New System.Drawing.Size(130, 21)
        Me.C5.Name = "C5"
        Me.C5.Size = New System.Drawing.Size(130, 21)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(100, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.Text = "Parameter 6"
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label7.Text = "Value"
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label8.Text = "Source"
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.Label9.Text = "Keypad Value"
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label10.Text = "Parameter 10"
        Me.C10.Name = "C10"
        Me.C10.Size = New System.Drawing.Size(130, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.Label11.Text = "Parameter 11"
        Me.C8.Name = "C8"
        Me.C8.Size = New System.Drawing.Size(130, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.Label12.Text = "Parameter 12"
        Me.C12.Name = "C12"
        Me.C12.Size = New System.Drawing.Size(130, 21)
        Me.C11.Name = "C11"
        Me.C11.Size = New System.Drawing.Size(130, 21)
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(100, 21)
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(100, 21)
        Me.C18.Name = "C18"
        Me.C18.Size = New System.Drawing.Size(130, 21)
        Me.C17.Name = "C17"
        Me.C17.Size = New System.Drawing.Size(130, 21)
        Me.T15.Name = "T15"
        Me.T15.Size = New System.Drawing.Size(100, 21)
        Me.T13.Name = "T13"
        Me.T13.Size = New System.Drawing.Size(100, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label13.Text = "Value"
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 20)
        Me.Label14.Text = "Source"
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 20)
        Me.Label15.Text = "Keypad Value"
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 20)
        Me.Label16.Text = "Parameter 16"
        Me.C16.Name = "C16"
        Me.C16.Size = New System.Drawing.Size(130, 21)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(150, 20)
        Me.Label17.Text = "Parameter 17"
        Me.C14.Name = "C14"
        Me.C14.Size = New System.Drawing.Size(130, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 20)
        Me.Label18.Text = "Parameter 18"
        Me.T20.Name = "T20"
        Me.T20.Size = New System.Drawing.Size(100, 21)
        Me.T19.Name = "T19"
        Me.T19.Size = New System.Drawing.Size(100, 21)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 20)
        Me.Label20.Text = "Parameter 20"
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 20)
        Me.Label21.Text = "Parameter 21"
        Me.C21.Name = "C21"
        Me.C21.Size = New System.Drawing.Size(130, 21)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 20)
        Me.Label19.Text = "Parameter 19"
        Me.G6.Name = "G6"
        Me.G6.Size = New System.Drawing.Size(122, 49)
        Me.G6.Text = "Source"
        Me.B4.Name = "B4"
        Me.B4.Size = New System.Drawing.Size(110, 25)
        Me.B4.Text = "???"
        Me.T24.Name = "T24"
        Me.T24.Size = New System.Drawing.Size(100, 21)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(150, 20)
        Me.Label22.Text = "Parameter 22"
        Me.T22.Name = "T22"
        Me.T22.Size = New System.Drawing.Size(100, 21)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(150, 20)
        Me.Label25.Text = "Parameter 25"
        Me.C25.Name = "C25"
        Me.C25.Size = New System.Drawing.Size(130, 21)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(150, 20)
        Me.Label26.Text = "Parameter 26"
        Me.C23.Name = "C23"
        Me.C23.Size = New System.Drawing.Size(130, 21)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(150, 20)
        Me.Label27.Text = "Parameter 27"
        Me.T27.Name = "T27"
        Me.T27.Size = New System.Drawing.Size(100, 21)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 20)
        Me.Label24.Text = "Parameter 24"
        Me.T26.Name = "T26"
        Me.T26.Size = New System.Drawing.Size(100, 21)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 20)
        Me.Label23.Text = "Heating Value"
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(122, 49)
        Me.GroupBox1.Text = "Input Control"
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Visible = False
        Me.ClientSize = New System.Drawing.Size(506, 349)
        Me.Name = "frmUIO"
        Me.Text = "I/O"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
