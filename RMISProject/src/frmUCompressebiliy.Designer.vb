Partial Class frmUCompressebiliy
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As CommonControls.Panel
    Friend WithEvents GroupBox6 As CommonControls.GroupBox
    Friend WithEvents btnClose As CommonControls.Button
    Friend WithEvents btnApply As CommonControls.Button
    Friend WithEvents btnAuto As CommonControls.Button
    Friend WithEvents Prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label41 As CommonControls.Label
    Friend WithEvents Label40 As CommonControls.Label
    Friend WithEvents Label39 As CommonControls.Label
    Friend WithEvents Label38 As CommonControls.Label
    Friend WithEvents Label37 As CommonControls.Label
    Friend WithEvents Label36 As CommonControls.Label
    Friend WithEvents Label35 As CommonControls.Label
    Friend WithEvents Label34 As CommonControls.Label
    Friend WithEvents Label33 As CommonControls.Label
    Friend WithEvents Label32 As CommonControls.Label
    Friend WithEvents Label31 As CommonControls.Label
    Friend WithEvents T7 As CommonControls.Textbox
    Friend WithEvents T17 As CommonControls.Textbox
    Friend WithEvents T16 As CommonControls.Textbox
    Friend WithEvents T15 As CommonControls.Textbox
    Friend WithEvents T14 As CommonControls.Textbox
    Friend WithEvents T13 As CommonControls.Textbox
    Friend WithEvents T12 As CommonControls.Textbox
    Friend WithEvents T11 As CommonControls.Textbox
    Friend WithEvents T10 As CommonControls.Textbox
    Friend WithEvents T9 As CommonControls.Textbox
    Friend WithEvents T8 As CommonControls.Textbox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label42 As CommonControls.Label
    Friend WithEvents T28 As CommonControls.Textbox
    Friend WithEvents Label43 As CommonControls.Label
    Friend WithEvents T27 As CommonControls.Textbox
    Friend WithEvents Label44 As CommonControls.Label
    Friend WithEvents T24 As CommonControls.Textbox
    Friend WithEvents Label45 As CommonControls.Label
    Friend WithEvents T23 As CommonControls.Textbox
    Friend WithEvents Label46 As CommonControls.Label
    Friend WithEvents T22 As CommonControls.Textbox
    Friend WithEvents Label47 As CommonControls.Label
    Friend WithEvents T21 As CommonControls.Textbox
    Friend WithEvents Label48 As CommonControls.Label
    Friend WithEvents T20 As CommonControls.Textbox
    Friend WithEvents Label49 As CommonControls.Label
    Friend WithEvents T26 As CommonControls.Textbox
    Friend WithEvents Label50 As CommonControls.Label
    Friend WithEvents T25 As CommonControls.Textbox
    Friend WithEvents Label51 As CommonControls.Label
    Friend WithEvents T19 As CommonControls.Textbox
    Friend WithEvents Label52 As CommonControls.Label
    Friend WithEvents T18 As CommonControls.Textbox
    Friend WithEvents Panel2 As CommonControls.Panel
    Friend WithEvents Label3 As CommonControls.Label
    Friend WithEvents Label2 As CommonControls.Label
    Friend WithEvents T4 As CommonControls.Textbox
    Friend WithEvents T3 As CommonControls.Textbox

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
        Me.GroupBox2 = New CommonControls.GroupBox()
        Me.C1 = New CommonControls.ComboBox()
        Me.GroupBox3 = New CommonControls.GroupBox()
        Me.B1 = New CommonControls.Button()
        Me.Panel2 = New CommonControls.Panel()
        Me.Label2 = New CommonControls.Label()
        Me.T3 = New CommonControls.Textbox()
        Me.Label3 = New CommonControls.Label()
        Me.T4 = New CommonControls.Textbox()
        Me.GroupBox1 = New CommonControls.GroupBox()
        Me.Label1 = New CommonControls.Label()
        Me.T2 = New CommonControls.Textbox()
        Me.Label4 = New CommonControls.Label()
        Me.T5 = New CommonControls.Textbox()
        Me.Label5 = New CommonControls.Label()
        Me.T6 = New CommonControls.Textbox()
        Me.Label6 = New CommonControls.Label()
        Me.T29 = New CommonControls.Textbox()
        Me.Label7 = New CommonControls.Label()
        Me.T30 = New CommonControls.Textbox()
        Me.Label8 = New CommonControls.Label()
        Me.T31 = New CommonControls.Textbox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label31 = New CommonControls.Label()
        Me.T7 = New CommonControls.Textbox()
        Me.Label32 = New CommonControls.Label()
        Me.T8 = New CommonControls.Textbox()
        Me.Label33 = New CommonControls.Label()
        Me.T9 = New CommonControls.Textbox()
        Me.Label34 = New CommonControls.Label()
        Me.T10 = New CommonControls.Textbox()
        Me.Label35 = New CommonControls.Label()
        Me.T11 = New CommonControls.Textbox()
        Me.Label36 = New CommonControls.Label()
        Me.T12 = New CommonControls.Textbox()
        Me.Label37 = New CommonControls.Label()
        Me.T13 = New CommonControls.Textbox()
        Me.Label38 = New CommonControls.Label()
        Me.T14 = New CommonControls.Textbox()
        Me.Label39 = New CommonControls.Label()
        Me.T15 = New CommonControls.Textbox()
        Me.Label40 = New CommonControls.Label()
        Me.T16 = New CommonControls.Textbox()
        Me.Label41 = New CommonControls.Label()
        Me.T17 = New CommonControls.Textbox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label42 = New CommonControls.Label()
        Me.T18 = New CommonControls.Textbox()
        Me.Label43 = New CommonControls.Label()
        Me.T19 = New CommonControls.Textbox()
        Me.Label44 = New CommonControls.Label()
        Me.T20 = New CommonControls.Textbox()
        Me.Label45 = New CommonControls.Label()
        Me.T21 = New CommonControls.Textbox()
        Me.Label46 = New CommonControls.Label()
        Me.T22 = New CommonControls.Textbox()
        Me.Label47 = New CommonControls.Label()
        Me.T23 = New CommonControls.Textbox()
        Me.Label48 = New CommonControls.Label()
        Me.T24 = New CommonControls.Textbox()
        Me.Label49 = New CommonControls.Label()
        Me.T25 = New CommonControls.Textbox()
        Me.Label50 = New CommonControls.Label()
        Me.T26 = New CommonControls.Textbox()
        Me.Label51 = New CommonControls.Label()
        Me.T27 = New CommonControls.Textbox()
        Me.Label52 = New CommonControls.Label()
        Me.T28 = New CommonControls.Textbox()
        Me.Prg1 = New System.Windows.Forms.ProgressBar()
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
        Me.Panel8.Location = New System.Drawing.Point(200, 200)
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
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Controls.Add(Me.Prg1)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(640, 550)
        Me.GroupBox2.Controls.Add(Me.C1)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(300, 50)
        Me.GroupBox2.Text = "Compressibility Method"
        Me.C1.Location = New System.Drawing.Point(10, 20)
        Me.C1.Name = "C1"
        Me.C1.Size = New System.Drawing.Size(180, 21)
        Me.C1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GroupBox3.Controls.Add(Me.B1)
        Me.GroupBox3.Location = New System.Drawing.Point(312, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(170, 50)
        Me.GroupBox3.Text = "Gross Mode"
        Me.B1.Location = New System.Drawing.Point(10, 18)
        Me.B1.Name = "B1"
        Me.B1.Size = New System.Drawing.Size(110, 25)
        Me.B1.Text = "???"
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.T3)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.T4)
        Me.Panel2.Location = New System.Drawing.Point(6, 62)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(300, 60)
        Me.Label2.Location = New System.Drawing.Point(6, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.Text = "Base Pressure"
        Me.T3.Location = New System.Drawing.Point(162, 6)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(100, 21)
        Me.Label3.Location = New System.Drawing.Point(6, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.Text = "Base Temperature"
        Me.T4.Location = New System.Drawing.Point(162, 33)
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(100, 21)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.T2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.T5)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.T6)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.T29)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.T30)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.T31)
        Me.GroupBox1.Location = New System.Drawing.Point(312, 62)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(320, 190)
        Me.GroupBox1.Text = "Gross Method Inputs"
        Me.Label1.Location = New System.Drawing.Point(10, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.Text = "Heating Value"
        Me.T2.Location = New System.Drawing.Point(166, 20)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(100, 21)
        Me.Label4.Location = New System.Drawing.Point(10, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.Text = "Specific Gravity"
        Me.T5.Location = New System.Drawing.Point(166, 47)
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(100, 21)
        Me.Label5.Location = New System.Drawing.Point(10, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.Text = "CO2 (mol %)"
        Me.T6.Location = New System.Drawing.Point(166, 74)
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(100, 21)
        Me.Label6.Location = New System.Drawing.Point(10, 101)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.Text = "N2 (mol %)"
        Me.T29.Location = New System.Drawing.Point(166, 101)
        Me.T29.Name = "T29"
        Me.T29.Size = New System.Drawing.Size(100, 21)
        Me.Label7.Location = New System.Drawing.Point(10, 128)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label7.Text = "H2 (mol %)"
        Me.T30.Location = New System.Drawing.Point(166, 128)
        Me.T30.Name = "T30"
        Me.T30.Size = New System.Drawing.Size(100, 21)
        Me.Label8.Location = New System.Drawing.Point(10, 155)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label8.Text = "CO (mol %)"
        Me.T31.Location = New System.Drawing.Point(166, 155)
        Me.T31.Name = "T31"
        Me.T31.Size = New System.Drawing.Size(100, 21)
        Me.TableLayoutPanel1.Controls.Add(Me.Label31)
        Me.TableLayoutPanel1.Controls.Add(Me.T7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label32)
        Me.TableLayoutPanel1.Controls.Add(Me.T8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label33)
        Me.TableLayoutPanel1.Controls.Add(Me.T9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label34)
        Me.TableLayoutPanel1.Controls.Add(Me.T10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label35)
        Me.TableLayoutPanel1.Controls.Add(Me.T11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label36)
        Me.TableLayoutPanel1.Controls.Add(Me.T12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label37)
        Me.TableLayoutPanel1.Controls.Add(Me.T13)
        Me.TableLayoutPanel1.Controls.Add(Me.Label38)
        Me.TableLayoutPanel1.Controls.Add(Me.T14)
        Me.TableLayoutPanel1.Controls.Add(Me.Label39)
        Me.TableLayoutPanel1.Controls.Add(Me.T15)
        Me.TableLayoutPanel1.Controls.Add(Me.Label40)
        Me.TableLayoutPanel1.Controls.Add(Me.T16)
        Me.TableLayoutPanel1.Controls.Add(Me.Label41)
        Me.TableLayoutPanel1.Controls.Add(Me.T17)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 258)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(300, 260)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.RowCount = 11
        Me.TableLayoutPanel1.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(0, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(150, 20)
        Me.Label31.Text = "Methane (mol %)"
        Me.T7.Location = New System.Drawing.Point(0, 0)
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(100, 21)
        Me.Label32.Location = New System.Drawing.Point(0, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(150, 20)
        Me.Label32.Text = "Nitrogen (mol %)"
        Me.T8.Location = New System.Drawing.Point(0, 0)
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(100, 21)
        Me.Label33.Location = New System.Drawing.Point(0, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(150, 20)
        Me.Label33.Text = "Carbon Dioxide (mol %)"
        Me.T9.Location = New System.Drawing.Point(0, 0)
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(100, 21)
        Me.Label34.Location = New System.Drawing.Point(0, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(150, 20)
        Me.Label34.Text = "Ethane (mol %)"
        Me.T10.Location = New System.Drawing.Point(0, 0)
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(100, 21)
        Me.Label35.Location = New System.Drawing.Point(0, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(150, 20)
        Me.Label35.Text = "Propane (mol %)"
        Me.T11.Location = New System.Drawing.Point(0, 0)
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(100, 21)
        Me.Label36.Location = New System.Drawing.Point(0, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(150, 20)
        Me.Label36.Text = "Water (mol %)"
        Me.T12.Location = New System.Drawing.Point(0, 0)
        Me.T12.Name = "T12"
        Me.T12.Size = New System.Drawing.Size(100, 21)
        Me.Label37.Location = New System.Drawing.Point(0, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(150, 20)
        Me.Label37.Text = "Hydrogen Sulfide (mol %)"
        Me.T13.Location = New System.Drawing.Point(0, 0)
        Me.T13.Name = "T13"
        Me.T13.Size = New System.Drawing.Size(100, 21)
        Me.Label38.Location = New System.Drawing.Point(0, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(150, 20)
        Me.Label38.Text = "Hydrogen (mol %)"
        Me.T14.Location = New System.Drawing.Point(0, 0)
        Me.T14.Name = "T14"
        Me.T14.Size = New System.Drawing.Size(100, 21)
        Me.Label39.Location = New System.Drawing.Point(0, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(150, 20)
        Me.Label39.Text = "Carbon Monoxide (mol %)"
        Me.T15.Location = New System.Drawing.Point(0, 0)
        Me.T15.Name = "T15"
        Me.T15.Size = New System.Drawing.Size(100, 21)
        Me.Label40.Location = New System.Drawing.Point(0, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(150, 20)
        Me.Label40.Text = "Oxygen (mol %)"
        Me.T16.Location = New System.Drawing.Point(0, 0)
        Me.T16.Name = "T16"
        Me.T16.Size = New System.Drawing.Size(100, 21)
        Me.Label41.Location = New System.Drawing.Point(0, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(150, 20)
        Me.Label41.Text = "i-Butane (mol %)"
        Me.T17.Location = New System.Drawing.Point(0, 0)
        Me.T17.Name = "T17"
        Me.T17.Size = New System.Drawing.Size(100, 21)
        Me.TableLayoutPanel2.Controls.Add(Me.Label42)
        Me.TableLayoutPanel2.Controls.Add(Me.T18)
        Me.TableLayoutPanel2.Controls.Add(Me.Label43)
        Me.TableLayoutPanel2.Controls.Add(Me.T19)
        Me.TableLayoutPanel2.Controls.Add(Me.Label44)
        Me.TableLayoutPanel2.Controls.Add(Me.T20)
        Me.TableLayoutPanel2.Controls.Add(Me.Label45)
        Me.TableLayoutPanel2.Controls.Add(Me.T21)
        Me.TableLayoutPanel2.Controls.Add(Me.Label46)
        Me.TableLayoutPanel2.Controls.Add(Me.T22)
        Me.TableLayoutPanel2.Controls.Add(Me.Label47)
        Me.TableLayoutPanel2.Controls.Add(Me.T23)
        Me.TableLayoutPanel2.Controls.Add(Me.Label48)
        Me.TableLayoutPanel2.Controls.Add(Me.T24)
        Me.TableLayoutPanel2.Controls.Add(Me.Label49)
        Me.TableLayoutPanel2.Controls.Add(Me.T25)
        Me.TableLayoutPanel2.Controls.Add(Me.Label50)
        Me.TableLayoutPanel2.Controls.Add(Me.T26)
        Me.TableLayoutPanel2.Controls.Add(Me.Label51)
        Me.TableLayoutPanel2.Controls.Add(Me.T27)
        Me.TableLayoutPanel2.Controls.Add(Me.Label52)
        Me.TableLayoutPanel2.Controls.Add(Me.T28)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(320, 258)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(300, 260)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.RowCount = 11
        Me.TableLayoutPanel2.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(0, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(150, 20)
        Me.Label42.Text = "n-Butane (mol %)"
        Me.T18.Location = New System.Drawing.Point(0, 0)
        Me.T18.Name = "T18"
        Me.T18.Size = New System.Drawing.Size(100, 21)
        Me.Label43.Location = New System.Drawing.Point(0, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(150, 20)
        Me.Label43.Text = "i-Pentane (mol %)"
        Me.T19.Location = New System.Drawing.Point(0, 0)
        Me.T19.Name = "T19"
        Me.T19.Size = New System.Drawing.Size(100, 21)
        Me.Label44.Location = New System.Drawing.Point(0, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(150, 20)
        Me.Label44.Text = "n-Pentane (mol %)"
        Me.T20.Location = New System.Drawing.Point(0, 0)
        Me.T20.Name = "T20"
        Me.T20.Size = New System.Drawing.Size(100, 21)
        Me.Label45.Location = New System.Drawing.Point(0, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(150, 20)
        Me.Label45.Text = "n-Hexane (mol %)"
        Me.T21.Location = New System.Drawing.Point(0, 0)
        Me.T21.Name = "T21"
        Me.T21.Size = New System.Drawing.Size(100, 21)
        Me.Label46.Location = New System.Drawing.Point(0, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(150, 20)
        Me.Label46.Text = "n-Heptane (mol %)"
        Me.T22.Location = New System.Drawing.Point(0, 0)
        Me.T22.Name = "T22"
        Me.T22.Size = New System.Drawing.Size(100, 21)
        Me.Label47.Location = New System.Drawing.Point(0, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(150, 20)
        Me.Label47.Text = "n-Octane (mol %)"
        Me.T23.Location = New System.Drawing.Point(0, 0)
        Me.T23.Name = "T23"
        Me.T23.Size = New System.Drawing.Size(100, 21)
        Me.Label48.Location = New System.Drawing.Point(0, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(150, 20)
        Me.Label48.Text = "n-Nonane (mol %)"
        Me.T24.Location = New System.Drawing.Point(0, 0)
        Me.T24.Name = "T24"
        Me.T24.Size = New System.Drawing.Size(100, 21)
        Me.Label49.Location = New System.Drawing.Point(0, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(150, 20)
        Me.Label49.Text = "n-Decane (mol %)"
        Me.T25.Location = New System.Drawing.Point(0, 0)
        Me.T25.Name = "T25"
        Me.T25.Size = New System.Drawing.Size(100, 21)
        Me.Label50.Location = New System.Drawing.Point(0, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(150, 20)
        Me.Label50.Text = "Helium (mol %)"
        Me.T26.Location = New System.Drawing.Point(0, 0)
        Me.T26.Name = "T26"
        Me.T26.Size = New System.Drawing.Size(100, 21)
        Me.Label51.Location = New System.Drawing.Point(0, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(150, 20)
        Me.Label51.Text = "Argon (mol %)"
        Me.T27.Location = New System.Drawing.Point(0, 0)
        Me.T27.Name = "T27"
        Me.T27.Size = New System.Drawing.Size(100, 21)
        Me.Label52.Location = New System.Drawing.Point(0, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(150, 20)
        Me.Label52.Text = "Total (mol %)"
        Me.T28.Location = New System.Drawing.Point(0, 0)
        Me.T28.Name = "T28"
        Me.T28.Size = New System.Drawing.Size(100, 21)
        Me.Prg1.Location = New System.Drawing.Point(6, 528)
        Me.Prg1.Name = "Prg1"
        Me.Prg1.Size = New System.Drawing.Size(626, 15)
        Me.Prg1.Visible = False
        Me.GroupBox6.Controls.Add(Me.btnAuto)
        Me.GroupBox6.Controls.Add(Me.btnApply)
        Me.GroupBox6.Controls.Add(Me.btnClose)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 562)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(640, 50)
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
        'frmUCompressebiliy
        '
        Me.ClientSize = New System.Drawing.Size(652, 620)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox6)
        Me.Name = "frmUCompressebiliy"
        Me.Text = "Compressibility Setup"
        Me.ResumeLayout(False)
    End Sub
End Class
