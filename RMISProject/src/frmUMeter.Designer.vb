Partial Class frmUMeter
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents TabControlEX1 As CommonControls.TabControlEX
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As CommonControls.GroupBox
    Friend WithEvents lbl234 As CommonControls.Label
    Friend WithEvents lbl123 As CommonControls.Label
    Friend WithEvents Label1 As CommonControls.Label
    Friend WithEvents GroupBox10 As CommonControls.GroupBox
    Friend WithEvents lblDP As CommonControls.Label
    Friend WithEvents Label65 As CommonControls.Label
    Friend WithEvents Label66 As CommonControls.Label
    Friend WithEvents GroupBox2 As CommonControls.GroupBox
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents Label4 As CommonControls.Label
    Friend WithEvents G4 As CommonControls.GroupBox
    Friend WithEvents G3 As CommonControls.GroupBox
    Friend WithEvents Label63 As CommonControls.Label
    Friend WithEvents L18 As CommonControls.Label
    Friend WithEvents Label60 As CommonControls.Label
    Friend WithEvents lblViscosity As CommonControls.Label
    Friend WithEvents Label17 As CommonControls.Label
    Friend WithEvents Label16 As CommonControls.Label
    Friend WithEvents Label18 As CommonControls.Label
    Friend WithEvents Label19 As CommonControls.Label
    Friend WithEvents Label20 As CommonControls.Label
    Friend WithEvents Panel5 As CommonControls.Panel
    Friend WithEvents lbl4 As CommonControls.Label
    Friend WithEvents Label64 As CommonControls.Label
    Friend WithEvents Panel2 As CommonControls.Panel
    Friend WithEvents Label5 As CommonControls.Label
    Friend WithEvents Label7 As CommonControls.Label
    Friend WithEvents Label8 As CommonControls.Label
    Friend WithEvents Label21 As CommonControls.Label
    Friend WithEvents Label22 As CommonControls.Label
    Friend WithEvents Label23 As CommonControls.Label
    Friend WithEvents Label24 As CommonControls.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents G1 As CommonControls.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label26 As CommonControls.Label
    Friend WithEvents Label6 As CommonControls.Label
    Friend WithEvents Label9 As CommonControls.Label
    Friend WithEvents Label10 As CommonControls.Label
    Friend WithEvents Label11 As CommonControls.Label
    Friend WithEvents Label12 As CommonControls.Label
    Friend WithEvents Label13 As CommonControls.Label
    Friend WithEvents Label14 As CommonControls.Label
    Friend WithEvents Label15 As CommonControls.Label
    Friend WithEvents T3 As CommonControls.Textbox
    Friend WithEvents T5 As CommonControls.Textbox
    Friend WithEvents T16 As CommonControls.Textbox
    Friend WithEvents T9 As CommonControls.Textbox
    Friend WithEvents T11 As CommonControls.Textbox
    Friend WithEvents T10 As CommonControls.Textbox
    Friend WithEvents T7 As CommonControls.Textbox
    Friend WithEvents T36 As CommonControls.Textbox
    Friend WithEvents T14 As CommonControls.Textbox
    Friend WithEvents T12 As CommonControls.Textbox
    Friend WithEvents T35 As CommonControls.Textbox
    Friend WithEvents T17 As CommonControls.Textbox
    Friend WithEvents T28 As CommonControls.Textbox
    Friend WithEvents T29 As CommonControls.Textbox
    Friend WithEvents T20 As CommonControls.Textbox
    Friend WithEvents T21 As CommonControls.Textbox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New CommonControls.Panel()
        Me.TabControlEX1 = New CommonControls.TabControlEX()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New CommonControls.GroupBox()
        Me.lbl234 = New CommonControls.Label()
        Me.lbl123 = New CommonControls.Label()
        Me.Label1 = New CommonControls.Label()
        Me.GroupBox10 = New CommonControls.GroupBox()
        Me.lblDP = New CommonControls.Label()
        Me.Label65 = New CommonControls.Label()
        Me.Label66 = New CommonControls.Label()
        Me.GroupBox2 = New CommonControls.GroupBox()
        Me.Label2 = New CommonControls.Label()
        Me.Label3 = New CommonControls.Label()
        Me.Label4 = New CommonControls.Label()
        Me.G4 = New CommonControls.GroupBox()
        Me.G3 = New CommonControls.GroupBox()
        Me.Label63 = New CommonControls.Label()
        Me.L18 = New CommonControls.Label()
        Me.Label60 = New CommonControls.Label()
        Me.lblViscosity = New CommonControls.Label()
        Me.Label17 = New CommonControls.Label()
        Me.Label16 = New CommonControls.Label()
        Me.Label18 = New CommonControls.Label()
        Me.Label19 = New CommonControls.Label()
        Me.Label20 = New CommonControls.Label()
        Me.Panel5 = New CommonControls.Panel()
        Me.lbl4 = New CommonControls.Label()
        Me.Label64 = New CommonControls.Label()
        Me.Panel2 = New CommonControls.Panel()
        Me.Label5 = New CommonControls.Label()
        Me.Label7 = New CommonControls.Label()
        Me.Label8 = New CommonControls.Label()
        Me.Label21 = New CommonControls.Label()
        Me.Label22 = New CommonControls.Label()
        Me.Label23 = New CommonControls.Label()
        Me.Label24 = New CommonControls.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.G1 = New CommonControls.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label26 = New CommonControls.Label()
        Me.Label6 = New CommonControls.Label()
        Me.Label9 = New CommonControls.Label()
        Me.Label10 = New CommonControls.Label()
        Me.Label11 = New CommonControls.Label()
        Me.Label12 = New CommonControls.Label()
        Me.Label13 = New CommonControls.Label()
        Me.Label14 = New CommonControls.Label()
        Me.Label15 = New CommonControls.Label()
        Me.T3 = New CommonControls.Textbox()
        Me.T5 = New CommonControls.Textbox()
        Me.T16 = New CommonControls.Textbox()
        Me.T9 = New CommonControls.Textbox()
        Me.T11 = New CommonControls.Textbox()
        Me.T10 = New CommonControls.Textbox()
        Me.T7 = New CommonControls.Textbox()
        Me.T36 = New CommonControls.Textbox()
        Me.T14 = New CommonControls.Textbox()
        Me.T12 = New CommonControls.Textbox()
        Me.T35 = New CommonControls.Textbox()
        Me.T17 = New CommonControls.Textbox()
        Me.T28 = New CommonControls.Textbox()
        Me.T29 = New CommonControls.Textbox()
        Me.T20 = New CommonControls.Textbox()
        Me.T21 = New CommonControls.Textbox()
        Me.T22 = New CommonControls.Textbox()
        Me.T23 = New CommonControls.Textbox()
        Me.T30 = New CommonControls.Textbox()
        Me.T31 = New CommonControls.Textbox()
        Me.T32 = New CommonControls.Textbox()
        Me.T27 = New CommonControls.Textbox()
        Me.T18 = New CommonControls.Textbox()
        Me.T19 = New CommonControls.Textbox()
        Me.T24 = New CommonControls.Textbox()
        Me.T25 = New CommonControls.Textbox()
        Me.T33 = New CommonControls.Textbox()
        Me.T34 = New CommonControls.Textbox()
        Me.T26 = New CommonControls.Textbox()
        Me.GroupBox6 = New CommonControls.GroupBox()
        Me.btnClose = New CommonControls.Button()
        Me.btnApply = New CommonControls.Button()
        Me.btnAuto = New CommonControls.Button()
        Me.Prg1 = New System.Windows.Forms.ProgressBar()
        Me.B2 = New CommonControls.Button()
        Me.B5 = New CommonControls.Button()
        Me.B4 = New CommonControls.Button()
        Me.GroupBox3 = New CommonControls.GroupBox()
        Me.T2 = New CommonControls.Textbox()
        Me.B1 = New CommonControls.Button()
        Me.G6 = New CommonControls.GroupBox()
        Me.B3 = New CommonControls.Button()
        Me.Panel8 = New CommonControls.Panel()
        Me.btnCancel = New CommonControls.Button()
        Me.btnOk = New CommonControls.Button()
        Me.lblParameter = New CommonControls.Label()
        Me.cmbValue = New CommonControls.ComboBox()
        Me.txtValue = New CommonControls.Textbox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.l16 = New CommonControls.Label()
        Me.l9 = New CommonControls.Label()
        Me.l11 = New CommonControls.Label()
        Me.l10 = New CommonControls.Label()
        Me.l4 = New CommonControls.Label()
        Me.L6 = New CommonControls.Label()
        Me.l8 = New CommonControls.Label()
        Me.l13 = New CommonControls.Label()
        Me.l15 = New CommonControls.Label()
        Me.l37 = New CommonControls.Label()
        Me.l38 = New CommonControls.Label()
        Me.c1 = New CommonControls.ComboBox()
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
        Me.lbl123.Location = New System.Drawing.Point(6, 18)
        Me.T3.Location = New System.Drawing.Point(162, 18)
        Me.l4.Location = New System.Drawing.Point(268, 18)
        Me.lbl234.Location = New System.Drawing.Point(6, 45)
        Me.T5.Location = New System.Drawing.Point(162, 45)
        Me.L6.Location = New System.Drawing.Point(268, 45)
        Me.Label1.Location = New System.Drawing.Point(6, 72)
        Me.T16.Location = New System.Drawing.Point(162, 72)
        Me.l16.Location = New System.Drawing.Point(268, 72)
        Me.GroupBox1.Controls.Add(Me.lbl123)
        Me.GroupBox1.Controls.Add(Me.T3)
        Me.GroupBox1.Controls.Add(Me.l4)
        Me.GroupBox1.Controls.Add(Me.lbl234)
        Me.GroupBox1.Controls.Add(Me.T5)
        Me.GroupBox1.Controls.Add(Me.L6)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.T16)
        Me.GroupBox1.Controls.Add(Me.l16)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.lblDP.Location = New System.Drawing.Point(6, 18)
        Me.T9.Location = New System.Drawing.Point(162, 18)
        Me.l9.Location = New System.Drawing.Point(268, 18)
        Me.Label65.Location = New System.Drawing.Point(6, 45)
        Me.T10.Location = New System.Drawing.Point(162, 45)
        Me.l10.Location = New System.Drawing.Point(268, 45)
        Me.Label66.Location = New System.Drawing.Point(6, 72)
        Me.T11.Location = New System.Drawing.Point(162, 72)
        Me.l11.Location = New System.Drawing.Point(268, 72)
        Me.Label17.Location = New System.Drawing.Point(6, 99)
        Me.L18.Location = New System.Drawing.Point(162, 99)
        Me.GroupBox10.Controls.Add(Me.lblDP)
        Me.GroupBox10.Controls.Add(Me.T9)
        Me.GroupBox10.Controls.Add(Me.l9)
        Me.GroupBox10.Controls.Add(Me.Label65)
        Me.GroupBox10.Controls.Add(Me.T10)
        Me.GroupBox10.Controls.Add(Me.l10)
        Me.GroupBox10.Controls.Add(Me.Label66)
        Me.GroupBox10.Controls.Add(Me.T11)
        Me.GroupBox10.Controls.Add(Me.l11)
        Me.GroupBox10.Controls.Add(Me.Label17)
        Me.GroupBox10.Controls.Add(Me.L18)
        Me.GroupBox10.Location = New System.Drawing.Point(436, 6)
        Me.T2.Location = New System.Drawing.Point(6, 18)
        Me.B1.Location = New System.Drawing.Point(112, 18)
        Me.GroupBox3.Controls.Add(Me.T2)
        Me.GroupBox3.Controls.Add(Me.B1)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 137)
        Me.c1.Location = New System.Drawing.Point(6, 18)
        Me.B2.Location = New System.Drawing.Point(142, 18)
        Me.G1.Controls.Add(Me.c1)
        Me.G1.Controls.Add(Me.B2)
        Me.G1.Location = New System.Drawing.Point(240, 137)
        Me.B3.Location = New System.Drawing.Point(6, 18)
        Me.G6.Controls.Add(Me.B3)
        Me.G6.Location = New System.Drawing.Point(504, 137)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox10)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.G1)
        Me.TabPage1.Controls.Add(Me.G6)
        Me.lbl4.Location = New System.Drawing.Point(6, 6)
        Me.T7.Location = New System.Drawing.Point(162, 6)
        Me.l8.Location = New System.Drawing.Point(268, 6)
        Me.Label64.Location = New System.Drawing.Point(6, 33)
        Me.T12.Location = New System.Drawing.Point(162, 33)
        Me.l13.Location = New System.Drawing.Point(268, 33)
        Me.Label63.Location = New System.Drawing.Point(6, 60)
        Me.T14.Location = New System.Drawing.Point(162, 60)
        Me.l15.Location = New System.Drawing.Point(268, 60)
        Me.Label60.Location = New System.Drawing.Point(6, 87)
        Me.T35.Location = New System.Drawing.Point(162, 87)
        Me.l37.Location = New System.Drawing.Point(268, 87)
        Me.lblViscosity.Location = New System.Drawing.Point(6, 114)
        Me.T36.Location = New System.Drawing.Point(162, 114)
        Me.l38.Location = New System.Drawing.Point(268, 114)
        Me.Panel5.Controls.Add(Me.lbl4)
        Me.Panel5.Controls.Add(Me.T7)
        Me.Panel5.Controls.Add(Me.l8)
        Me.Panel5.Controls.Add(Me.Label64)
        Me.Panel5.Controls.Add(Me.T12)
        Me.Panel5.Controls.Add(Me.l13)
        Me.Panel5.Controls.Add(Me.Label63)
        Me.Panel5.Controls.Add(Me.T14)
        Me.Panel5.Controls.Add(Me.l15)
        Me.Panel5.Controls.Add(Me.Label60)
        Me.Panel5.Controls.Add(Me.T35)
        Me.Panel5.Controls.Add(Me.l37)
        Me.Panel5.Controls.Add(Me.lblViscosity)
        Me.Panel5.Controls.Add(Me.T36)
        Me.Panel5.Controls.Add(Me.l38)
        Me.Panel5.Location = New System.Drawing.Point(6, 6)
        Me.Label2.Location = New System.Drawing.Point(6, 18)
        Me.B4.Location = New System.Drawing.Point(6, 18)
        Me.G3.Controls.Add(Me.B4)
        Me.G3.Location = New System.Drawing.Point(162, 18)
        Me.Label3.Location = New System.Drawing.Point(6, 73)
        Me.B5.Location = New System.Drawing.Point(6, 18)
        Me.G4.Controls.Add(Me.B5)
        Me.G4.Location = New System.Drawing.Point(162, 73)
        Me.Label4.Location = New System.Drawing.Point(6, 128)
        Me.Label19.Location = New System.Drawing.Point(6, 154)
        Me.Label20.Location = New System.Drawing.Point(6, 180)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.G3)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.G4)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 153)
        Me.TabPage2.Controls.Add(Me.Panel5)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.RowCount = 9
        Me.TableLayoutPanel1.Controls.Add(Me.Label26, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.T17, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.T18, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.T19, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.T20, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.T21, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.T22, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.T23, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.T24, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.T25, 1, 8)
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.RowCount = 9
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.T26, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.T27, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.T28, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label21, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.T29, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label22, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.T30, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label23, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.T31, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label24, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.T32, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label16, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.T33, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label18, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.T34, 1, 8)
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(278, 6)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel2.Location = New System.Drawing.Point(6, 6)
        Me.TabPage3.Controls.Add(Me.Panel2)
        Me.TabControlEX1.Controls.Add(Me.TabPage1)
        Me.TabControlEX1.Controls.Add(Me.TabPage2)
        Me.TabControlEX1.Controls.Add(Me.TabPage3)
        Me.TabControlEX1.Location = New System.Drawing.Point(6, 6)
        Me.Prg1.Location = New System.Drawing.Point(6, 403)
        Me.Panel1.Controls.Add(Me.TabControlEX1)
        Me.Panel1.Controls.Add(Me.Prg1)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.btnAuto.Location = New System.Drawing.Point(6, 18)
        Me.btnApply.Location = New System.Drawing.Point(122, 18)
        Me.btnClose.Location = New System.Drawing.Point(238, 18)
        Me.GroupBox6.Controls.Add(Me.btnAuto)
        Me.GroupBox6.Controls.Add(Me.btnApply)
        Me.GroupBox6.Controls.Add(Me.btnClose)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 436)
        Me.Panel8.Location = New System.Drawing.Point(220, 120)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(886, 424)
        Me.TabControlEX1.Name = "TabControlEX1"
        Me.TabControlEX1.Size = New System.Drawing.Size(874, 391)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(866, 365)
        Me.TabPage1.Text = "General"
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(866, 365)
        Me.TabPage2.Text = "Advanced"
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(866, 365)
        Me.TabPage3.Text = "GC Properties"
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(424, 99)
        Me.GroupBox1.Text = "Meter Run"
        Me.lbl234.Name = "lbl234"
        Me.lbl234.Size = New System.Drawing.Size(150, 20)
        Me.lbl234.Text = "Orifice Diameter"
        Me.lbl123.Name = "lbl123"
        Me.lbl123.Size = New System.Drawing.Size(150, 20)
        Me.lbl123.Text = "Pipe Diameter"
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.Text = "Parameter 16"
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(424, 125)
        Me.GroupBox10.Text = "Differential Pressure"
        Me.lblDP.Name = "lblDP"
        Me.lblDP.Size = New System.Drawing.Size(150, 20)
        Me.lblDP.Text = "Parameter 9"
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(150, 20)
        Me.Label65.Text = "Parameter 10"
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(150, 20)
        Me.Label66.Text = "Parameter 11"
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(290, 206)
        Me.GroupBox2.Text = "Materials"
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.Text = "Orifice Material"
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.Text = "Pipe Material"
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.Text = ""
        Me.G4.Name = "G4"
        Me.G4.Size = New System.Drawing.Size(122, 49)
        Me.G4.Text = "Pipe Material"
        Me.G3.Name = "G3"
        Me.G3.Size = New System.Drawing.Size(122, 49)
        Me.G3.Text = "Orifice Material"
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(150, 20)
        Me.Label63.Text = "Base Pressure"
        Me.L18.Name = "L18"
        Me.L18.Size = New System.Drawing.Size(150, 20)
        Me.L18.Text = ""
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(150, 20)
        Me.Label60.Text = "Parameter 35"
        Me.lblViscosity.Name = "lblViscosity"
        Me.lblViscosity.Size = New System.Drawing.Size(150, 20)
        Me.lblViscosity.Text = "Viscosity"
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(150, 20)
        Me.Label17.Text = ""
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 20)
        Me.Label16.Text = "Component 17"
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 20)
        Me.Label18.Text = "Component 18"
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 20)
        Me.Label19.Text = ""
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 20)
        Me.Label20.Text = ""
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(424, 141)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(150, 20)
        Me.lbl4.Text = "Parameter 7"
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(150, 20)
        Me.Label64.Text = "Base Temperature"
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(550, 259)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.Text = "Component 10"
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label7.Text = "Component 11"
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label8.Text = "Component 12"
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 20)
        Me.Label21.Text = "Component 13"
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(150, 20)
        Me.Label22.Text = "Component 14"
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 20)
        Me.Label23.Text = "Component 15"
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 20)
        Me.Label24.Text = "Component 16"
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.G1.Name = "G1"
        Me.G1.Size = New System.Drawing.Size(258, 49)
        Me.G1.Text = "Tap Location"
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(150, 20)
        Me.Label26.Text = "Component 1"
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.Text = "Component 2"
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.Label9.Text = "Component 3"
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label10.Text = "Component 4"
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.Label11.Text = "Component 5"
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.Label12.Text = "Component 6"
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label13.Text = "Component 7"
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 20)
        Me.Label14.Text = "Component 8"
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 20)
        Me.Label15.Text = "Component 9"
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(100, 21)
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(100, 21)
        Me.T16.Name = "T16"
        Me.T16.Size = New System.Drawing.Size(100, 21)
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(100, 21)
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(100, 21)
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(100, 21)
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(100, 21)
        Me.T36.Name = "T36"
        Me.T36.Size = New System.Drawing.Size(100, 21)
        Me.T14.Name = "T14"
        Me.T14.Size = New System.Drawing.Size(100, 21)
        Me.T12.Name = "T12"
        Me.T12.Size = New System.Drawing.Size(100, 21)
        Me.T35.Name = "T35"
        Me.T35.Size = New System.Drawing.Size(100, 21)
        Me.T17.Name = "T17"
        Me.T17.Size = New System.Drawing.Size(100, 21)
        Me.T28.Name = "T28"
        Me.T28.Size = New System.Drawing.Size(100, 21)
        Me.T29.Name = "T29"
        Me.T29.Size = New System.Drawing.Size(100, 21)
        Me.T20.Name = "T20"
        Me.T20.Size = New System.Drawing.Size(100, 21)
        Me.T21.Name = "T21"
        Me.T21.Size = New System.Drawing.Size(100, 21)
        Me.T22.Name = "T22"
        Me.T22.Size = New System.Drawing.Size(100, 21)
        Me.T23.Name = "T23"
        Me.T23.Size = New System.Drawing.Size(100, 21)
        Me.T30.Name = "T30"
        Me.T30.Size = New System.Drawing.Size(100, 21)
        Me.T31.Name = "T31"
        Me.T31.Size = New System.Drawing.Size(100, 21)
        Me.T32.Name = "T32"
        Me.T32.Size = New System.Drawing.Size(100, 21)
        Me.T27.Name = "T27"
        Me.T27.Size = New System.Drawing.Size(100, 21)
        Me.T18.Name = "T18"
        Me.T18.Size = New System.Drawing.Size(100, 21)
        Me.T19.Name = "T19"
        Me.T19.Size = New System.Drawing.Size(100, 21)
        Me.T24.Name = "T24"
        Me.T24.Size = New System.Drawing.Size(100, 21)
        Me.T25.Name = "T25"
        Me.T25.Size = New System.Drawing.Size(100, 21)
        Me.T33.Name = "T33"
        Me.T33.Size = New System.Drawing.Size(100, 21)
        Me.T34.Name = "T34"
        Me.T34.Size = New System.Drawing.Size(100, 21)
        Me.T26.Name = "T26"
        Me.T26.Size = New System.Drawing.Size(100, 21)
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
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(300, 15)
        Me.B2.Name = "B2"
        Me.B2.Size = New System.Drawing.Size(110, 25)
        Me.B2.Text = "???"
        Me.B5.Name = "B5"
        Me.B5.Size = New System.Drawing.Size(110, 25)
        Me.B5.Text = "???"
        Me.B4.Name = "B4"
        Me.B4.Size = New System.Drawing.Size(110, 25)
        Me.B4.Text = "???"
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(228, 49)
        Me.GroupBox3.Text = "Flow Cutoff"
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(100, 21)
        Me.B1.Name = "B1"
        Me.B1.Size = New System.Drawing.Size(110, 25)
        Me.B1.Text = "???"
        Me.G6.Name = "G6"
        Me.G6.Size = New System.Drawing.Size(122, 49)
        Me.G6.Text = "Calculation Standards"
        Me.B3.Name = "B3"
        Me.B3.Size = New System.Drawing.Size(110, 25)
        Me.B3.Text = "???"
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
        Me.l16.Name = "l16"
        Me.l16.Size = New System.Drawing.Size(150, 20)
        Me.l16.Text = ""
        Me.l9.Name = "l9"
        Me.l9.Size = New System.Drawing.Size(150, 20)
        Me.l9.Text = ""
        Me.l11.Name = "l11"
        Me.l11.Size = New System.Drawing.Size(150, 20)
        Me.l11.Text = ""
        Me.l10.Name = "l10"
        Me.l10.Size = New System.Drawing.Size(150, 20)
        Me.l10.Text = ""
        Me.l4.Name = "l4"
        Me.l4.Size = New System.Drawing.Size(150, 20)
        Me.l4.Text = ""
        Me.L6.Name = "L6"
        Me.L6.Size = New System.Drawing.Size(150, 20)
        Me.L6.Text = ""
        Me.l8.Name = "l8"
        Me.l8.Size = New System.Drawing.Size(150, 20)
        Me.l8.Text = ""
        Me.l13.Name = "l13"
        Me.l13.Size = New System.Drawing.Size(150, 20)
        Me.l13.Text = ""
        Me.l15.Name = "l15"
        Me.l15.Size = New System.Drawing.Size(150, 20)
        Me.l15.Text = ""
        Me.l37.Name = "l37"
        Me.l37.Size = New System.Drawing.Size(150, 20)
        Me.l37.Text = ""
        Me.l38.Name = "l38"
        Me.l38.Size = New System.Drawing.Size(150, 20)
        Me.l38.Text = ""
        Me.c1.Name = "c1"
        Me.c1.Size = New System.Drawing.Size(130, 21)
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Visible = False
        Me.c1.Items.AddRange(New Object() {"Upstream", "Downstream"})
        Me.ClientSize = New System.Drawing.Size(898, 491)
        Me.Name = "frmUMeter"
        Me.Text = "Meter Setup"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
