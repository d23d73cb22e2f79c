<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBarGraph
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBarGraph))
        Me.AxMSChart1 = New AxMSChart20Lib.AxMSChart
        Me.TabControlEX1 = New CommonControls.TabControlEX
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.TabControlEX2 = New CommonControls.TabControlEX
        Me.TabPage13 = New System.Windows.Forms.TabPage
        Me.TabPage14 = New System.Windows.Forms.TabPage
        Me.TabPage15 = New System.Windows.Forms.TabPage
        Me.TabPage16 = New System.Windows.Forms.TabPage
        Me.TabPage17 = New System.Windows.Forms.TabPage
        Me.TabPage18 = New System.Windows.Forms.TabPage
        Me.TabPage19 = New System.Windows.Forms.TabPage
        Me.TabPage20 = New System.Windows.Forms.TabPage
        Me.TabPage21 = New System.Windows.Forms.TabPage
        Me.TabPage22 = New System.Windows.Forms.TabPage
        Me.TabPage23 = New System.Windows.Forms.TabPage
        Me.TabPage24 = New System.Windows.Forms.TabPage
        Me.TabPage25 = New System.Windows.Forms.TabPage
        Me.TabPage26 = New System.Windows.Forms.TabPage
        Me.TabPage27 = New System.Windows.Forms.TabPage
        Me.TabPage28 = New System.Windows.Forms.TabPage
        Me.TabPage29 = New System.Windows.Forms.TabPage
        Me.TabPage30 = New System.Windows.Forms.TabPage
        Me.TabPage31 = New System.Windows.Forms.TabPage
        Me.TabPage32 = New System.Windows.Forms.TabPage
        Me.TabPage33 = New System.Windows.Forms.TabPage
        Me.TabPage34 = New System.Windows.Forms.TabPage
        Me.TabPage35 = New System.Windows.Forms.TabPage
        Me.TabPage36 = New System.Windows.Forms.TabPage
        Me.TabPage37 = New System.Windows.Forms.TabPage
        Me.TabPage38 = New System.Windows.Forms.TabPage
        Me.TabPage39 = New System.Windows.Forms.TabPage
        Me.TabPage40 = New System.Windows.Forms.TabPage
        Me.TabPage41 = New System.Windows.Forms.TabPage
        Me.TabPage42 = New System.Windows.Forms.TabPage
        Me.TabPage43 = New System.Windows.Forms.TabPage
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tcmbParameter = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tcmbYear = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tCmbGraphType = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbStream = New System.Windows.Forms.ToolStripLabel
        Me.cmbStream = New System.Windows.Forms.ToolStripComboBox
        CType(Me.AxMSChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlEX1.SuspendLayout()
        Me.TabControlEX2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'AxMSChart1
        '
        Me.AxMSChart1.DataSource = Nothing
        Me.AxMSChart1.Location = New System.Drawing.Point(2, 28)
        Me.AxMSChart1.Name = "AxMSChart1"
        Me.AxMSChart1.OcxState = CType(resources.GetObject("AxMSChart1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxMSChart1.Size = New System.Drawing.Size(1011, 498)
        Me.AxMSChart1.TabIndex = 5
        '
        'TabControlEX1
        '
        Me.TabControlEX1.Controls.Add(Me.TabPage1)
        Me.TabControlEX1.Controls.Add(Me.TabPage2)
        Me.TabControlEX1.Controls.Add(Me.TabPage3)
        Me.TabControlEX1.Controls.Add(Me.TabPage4)
        Me.TabControlEX1.Controls.Add(Me.TabPage5)
        Me.TabControlEX1.Controls.Add(Me.TabPage6)
        Me.TabControlEX1.Controls.Add(Me.TabPage7)
        Me.TabControlEX1.Controls.Add(Me.TabPage8)
        Me.TabControlEX1.Controls.Add(Me.TabPage9)
        Me.TabControlEX1.Controls.Add(Me.TabPage10)
        Me.TabControlEX1.Controls.Add(Me.TabPage11)
        Me.TabControlEX1.Controls.Add(Me.TabPage12)
        Me.TabControlEX1.Location = New System.Drawing.Point(2, 571)
        Me.TabControlEX1.Name = "TabControlEX1"
        Me.TabControlEX1.SelectedIndex = 0
        Me.TabControlEX1.Size = New System.Drawing.Size(507, 22)
        Me.TabControlEX1.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(499, 0)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "JAN"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(499, 0)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "FEB"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(499, 0)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "MAR"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(499, 0)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "APR"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(499, 0)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "MAY"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(499, 0)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "JUN"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(499, 0)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "JULY"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(499, 0)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "AUG"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(499, 0)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "SEP"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'TabPage10
        '
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(499, 0)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "OCT"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'TabPage11
        '
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(499, 0)
        Me.TabPage11.TabIndex = 10
        Me.TabPage11.Text = "NOV"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'TabPage12
        '
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(499, 0)
        Me.TabPage12.TabIndex = 11
        Me.TabPage12.Text = "DEC"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'TabControlEX2
        '
        Me.TabControlEX2.Controls.Add(Me.TabPage13)
        Me.TabControlEX2.Controls.Add(Me.TabPage14)
        Me.TabControlEX2.Controls.Add(Me.TabPage15)
        Me.TabControlEX2.Controls.Add(Me.TabPage16)
        Me.TabControlEX2.Controls.Add(Me.TabPage17)
        Me.TabControlEX2.Controls.Add(Me.TabPage18)
        Me.TabControlEX2.Controls.Add(Me.TabPage19)
        Me.TabControlEX2.Controls.Add(Me.TabPage20)
        Me.TabControlEX2.Controls.Add(Me.TabPage21)
        Me.TabControlEX2.Controls.Add(Me.TabPage22)
        Me.TabControlEX2.Controls.Add(Me.TabPage23)
        Me.TabControlEX2.Controls.Add(Me.TabPage24)
        Me.TabControlEX2.Controls.Add(Me.TabPage25)
        Me.TabControlEX2.Controls.Add(Me.TabPage26)
        Me.TabControlEX2.Controls.Add(Me.TabPage27)
        Me.TabControlEX2.Controls.Add(Me.TabPage28)
        Me.TabControlEX2.Controls.Add(Me.TabPage29)
        Me.TabControlEX2.Controls.Add(Me.TabPage30)
        Me.TabControlEX2.Controls.Add(Me.TabPage31)
        Me.TabControlEX2.Controls.Add(Me.TabPage32)
        Me.TabControlEX2.Controls.Add(Me.TabPage33)
        Me.TabControlEX2.Controls.Add(Me.TabPage34)
        Me.TabControlEX2.Controls.Add(Me.TabPage35)
        Me.TabControlEX2.Controls.Add(Me.TabPage36)
        Me.TabControlEX2.Controls.Add(Me.TabPage37)
        Me.TabControlEX2.Controls.Add(Me.TabPage38)
        Me.TabControlEX2.Controls.Add(Me.TabPage39)
        Me.TabControlEX2.Controls.Add(Me.TabPage40)
        Me.TabControlEX2.Controls.Add(Me.TabPage41)
        Me.TabControlEX2.Controls.Add(Me.TabPage42)
        Me.TabControlEX2.Controls.Add(Me.TabPage43)
        Me.TabControlEX2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TabControlEX2.Location = New System.Drawing.Point(2, 549)
        Me.TabControlEX2.Name = "TabControlEX2"
        Me.TabControlEX2.SelectedIndex = 0
        Me.TabControlEX2.Size = New System.Drawing.Size(1003, 19)
        Me.TabControlEX2.TabIndex = 7
        '
        'TabPage13
        '
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(995, 0)
        Me.TabPage13.TabIndex = 0
        Me.TabPage13.Text = "1"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'TabPage14
        '
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage14.Size = New System.Drawing.Size(995, 0)
        Me.TabPage14.TabIndex = 1
        Me.TabPage14.Text = "2"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'TabPage15
        '
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Size = New System.Drawing.Size(995, 0)
        Me.TabPage15.TabIndex = 2
        Me.TabPage15.Text = "3"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'TabPage16
        '
        Me.TabPage16.Location = New System.Drawing.Point(4, 22)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Size = New System.Drawing.Size(995, 0)
        Me.TabPage16.TabIndex = 3
        Me.TabPage16.Text = "4"
        Me.TabPage16.UseVisualStyleBackColor = True
        '
        'TabPage17
        '
        Me.TabPage17.Location = New System.Drawing.Point(4, 22)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Size = New System.Drawing.Size(995, 0)
        Me.TabPage17.TabIndex = 4
        Me.TabPage17.Text = "5"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'TabPage18
        '
        Me.TabPage18.Location = New System.Drawing.Point(4, 22)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Size = New System.Drawing.Size(995, 0)
        Me.TabPage18.TabIndex = 5
        Me.TabPage18.Text = "6"
        Me.TabPage18.UseVisualStyleBackColor = True
        '
        'TabPage19
        '
        Me.TabPage19.Location = New System.Drawing.Point(4, 22)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Size = New System.Drawing.Size(995, 0)
        Me.TabPage19.TabIndex = 6
        Me.TabPage19.Text = "7"
        Me.TabPage19.UseVisualStyleBackColor = True
        '
        'TabPage20
        '
        Me.TabPage20.Location = New System.Drawing.Point(4, 22)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Size = New System.Drawing.Size(995, 0)
        Me.TabPage20.TabIndex = 7
        Me.TabPage20.Text = "8"
        Me.TabPage20.UseVisualStyleBackColor = True
        '
        'TabPage21
        '
        Me.TabPage21.Location = New System.Drawing.Point(4, 22)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.Size = New System.Drawing.Size(995, 0)
        Me.TabPage21.TabIndex = 8
        Me.TabPage21.Text = "9"
        Me.TabPage21.UseVisualStyleBackColor = True
        '
        'TabPage22
        '
        Me.TabPage22.Location = New System.Drawing.Point(4, 22)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.Size = New System.Drawing.Size(995, 0)
        Me.TabPage22.TabIndex = 9
        Me.TabPage22.Text = "10"
        Me.TabPage22.UseVisualStyleBackColor = True
        '
        'TabPage23
        '
        Me.TabPage23.Location = New System.Drawing.Point(4, 22)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.Size = New System.Drawing.Size(995, 0)
        Me.TabPage23.TabIndex = 10
        Me.TabPage23.Text = "11"
        Me.TabPage23.UseVisualStyleBackColor = True
        '
        'TabPage24
        '
        Me.TabPage24.Location = New System.Drawing.Point(4, 22)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.Size = New System.Drawing.Size(995, 0)
        Me.TabPage24.TabIndex = 11
        Me.TabPage24.Text = "12"
        Me.TabPage24.UseVisualStyleBackColor = True
        '
        'TabPage25
        '
        Me.TabPage25.Location = New System.Drawing.Point(4, 22)
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.Size = New System.Drawing.Size(995, 0)
        Me.TabPage25.TabIndex = 12
        Me.TabPage25.Text = "13"
        Me.TabPage25.UseVisualStyleBackColor = True
        '
        'TabPage26
        '
        Me.TabPage26.Location = New System.Drawing.Point(4, 22)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.Size = New System.Drawing.Size(995, 0)
        Me.TabPage26.TabIndex = 13
        Me.TabPage26.Text = "14"
        Me.TabPage26.UseVisualStyleBackColor = True
        '
        'TabPage27
        '
        Me.TabPage27.Location = New System.Drawing.Point(4, 22)
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.Size = New System.Drawing.Size(995, 0)
        Me.TabPage27.TabIndex = 14
        Me.TabPage27.Text = "15"
        Me.TabPage27.UseVisualStyleBackColor = True
        '
        'TabPage28
        '
        Me.TabPage28.Location = New System.Drawing.Point(4, 22)
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.Size = New System.Drawing.Size(995, 0)
        Me.TabPage28.TabIndex = 15
        Me.TabPage28.Text = "16"
        Me.TabPage28.UseVisualStyleBackColor = True
        '
        'TabPage29
        '
        Me.TabPage29.Location = New System.Drawing.Point(4, 22)
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.Size = New System.Drawing.Size(995, 0)
        Me.TabPage29.TabIndex = 16
        Me.TabPage29.Text = "17"
        Me.TabPage29.UseVisualStyleBackColor = True
        '
        'TabPage30
        '
        Me.TabPage30.Location = New System.Drawing.Point(4, 22)
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.Size = New System.Drawing.Size(995, 0)
        Me.TabPage30.TabIndex = 17
        Me.TabPage30.Text = "18"
        Me.TabPage30.UseVisualStyleBackColor = True
        '
        'TabPage31
        '
        Me.TabPage31.Location = New System.Drawing.Point(4, 22)
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.Size = New System.Drawing.Size(995, 0)
        Me.TabPage31.TabIndex = 18
        Me.TabPage31.Text = "19"
        Me.TabPage31.UseVisualStyleBackColor = True
        '
        'TabPage32
        '
        Me.TabPage32.Location = New System.Drawing.Point(4, 22)
        Me.TabPage32.Name = "TabPage32"
        Me.TabPage32.Size = New System.Drawing.Size(995, 0)
        Me.TabPage32.TabIndex = 19
        Me.TabPage32.Text = "20"
        Me.TabPage32.UseVisualStyleBackColor = True
        '
        'TabPage33
        '
        Me.TabPage33.Location = New System.Drawing.Point(4, 22)
        Me.TabPage33.Name = "TabPage33"
        Me.TabPage33.Size = New System.Drawing.Size(995, 0)
        Me.TabPage33.TabIndex = 20
        Me.TabPage33.Text = "21"
        Me.TabPage33.UseVisualStyleBackColor = True
        '
        'TabPage34
        '
        Me.TabPage34.Location = New System.Drawing.Point(4, 22)
        Me.TabPage34.Name = "TabPage34"
        Me.TabPage34.Size = New System.Drawing.Size(995, 0)
        Me.TabPage34.TabIndex = 21
        Me.TabPage34.Text = "22"
        Me.TabPage34.UseVisualStyleBackColor = True
        '
        'TabPage35
        '
        Me.TabPage35.Location = New System.Drawing.Point(4, 22)
        Me.TabPage35.Name = "TabPage35"
        Me.TabPage35.Size = New System.Drawing.Size(995, 0)
        Me.TabPage35.TabIndex = 22
        Me.TabPage35.Text = "23"
        Me.TabPage35.UseVisualStyleBackColor = True
        '
        'TabPage36
        '
        Me.TabPage36.Location = New System.Drawing.Point(4, 22)
        Me.TabPage36.Name = "TabPage36"
        Me.TabPage36.Size = New System.Drawing.Size(995, 0)
        Me.TabPage36.TabIndex = 23
        Me.TabPage36.Text = "24"
        Me.TabPage36.UseVisualStyleBackColor = True
        '
        'TabPage37
        '
        Me.TabPage37.Location = New System.Drawing.Point(4, 22)
        Me.TabPage37.Name = "TabPage37"
        Me.TabPage37.Size = New System.Drawing.Size(995, 0)
        Me.TabPage37.TabIndex = 24
        Me.TabPage37.Text = "25"
        Me.TabPage37.UseVisualStyleBackColor = True
        '
        'TabPage38
        '
        Me.TabPage38.Location = New System.Drawing.Point(4, 22)
        Me.TabPage38.Name = "TabPage38"
        Me.TabPage38.Size = New System.Drawing.Size(995, 0)
        Me.TabPage38.TabIndex = 25
        Me.TabPage38.Text = "26"
        Me.TabPage38.UseVisualStyleBackColor = True
        '
        'TabPage39
        '
        Me.TabPage39.Location = New System.Drawing.Point(4, 22)
        Me.TabPage39.Name = "TabPage39"
        Me.TabPage39.Size = New System.Drawing.Size(995, 0)
        Me.TabPage39.TabIndex = 26
        Me.TabPage39.Text = "27"
        Me.TabPage39.UseVisualStyleBackColor = True
        '
        'TabPage40
        '
        Me.TabPage40.Location = New System.Drawing.Point(4, 22)
        Me.TabPage40.Name = "TabPage40"
        Me.TabPage40.Size = New System.Drawing.Size(995, 0)
        Me.TabPage40.TabIndex = 27
        Me.TabPage40.Text = "28"
        Me.TabPage40.UseVisualStyleBackColor = True
        '
        'TabPage41
        '
        Me.TabPage41.Location = New System.Drawing.Point(4, 22)
        Me.TabPage41.Name = "TabPage41"
        Me.TabPage41.Size = New System.Drawing.Size(995, 0)
        Me.TabPage41.TabIndex = 28
        Me.TabPage41.Text = "29"
        Me.TabPage41.UseVisualStyleBackColor = True
        '
        'TabPage42
        '
        Me.TabPage42.Location = New System.Drawing.Point(4, 22)
        Me.TabPage42.Name = "TabPage42"
        Me.TabPage42.Size = New System.Drawing.Size(995, 0)
        Me.TabPage42.TabIndex = 29
        Me.TabPage42.Text = "30"
        Me.TabPage42.UseVisualStyleBackColor = True
        '
        'TabPage43
        '
        Me.TabPage43.Location = New System.Drawing.Point(4, 22)
        Me.TabPage43.Name = "TabPage43"
        Me.TabPage43.Size = New System.Drawing.Size(995, 0)
        Me.TabPage43.TabIndex = 30
        Me.TabPage43.Text = "31"
        Me.TabPage43.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tcmbParameter, Me.ToolStripSeparator1, Me.tcmbYear, Me.ToolStripButton1, Me.ToolStripSeparator4, Me.ToolStripButton2, Me.ToolStripSeparator2, Me.tCmbGraphType, Me.ToolStripSeparator3, Me.ToolStripButton3, Me.lbStream, Me.cmbStream})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1020, 25)
        Me.ToolStrip1.TabIndex = 8
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tcmbParameter
        '
        Me.tcmbParameter.AutoSize = False
        Me.tcmbParameter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tcmbParameter.Name = "tcmbParameter"
        Me.tcmbParameter.Size = New System.Drawing.Size(250, 21)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tcmbYear
        '
        Me.tcmbYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tcmbYear.Items.AddRange(New Object() {"2003", "2004", "2005", "2006", "2007", "2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020"})
        Me.tcmbYear.Name = "tcmbYear"
        Me.tcmbYear.Size = New System.Drawing.Size(121, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(37, 22)
        Me.ToolStripButton1.Text = "&Close"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(44, 22)
        Me.ToolStripButton2.Text = "&Scaling"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tCmbGraphType
        '
        Me.tCmbGraphType.AutoSize = False
        Me.tCmbGraphType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tCmbGraphType.Items.AddRange(New Object() {"2D Bar", "2D Line"})
        Me.tCmbGraphType.Name = "tCmbGraphType"
        Me.tCmbGraphType.Size = New System.Drawing.Size(121, 21)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "A"
        Me.ToolStripButton3.ToolTipText = "Color"
        '
        'HScrollBar1
        '
        Me.HScrollBar1.Location = New System.Drawing.Point(2, 529)
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(1011, 17)
        Me.HScrollBar1.TabIndex = 9
        Me.HScrollBar1.Visible = False
        '
        'lbStream
        '
        Me.lbStream.AutoSize = False
        Me.lbStream.Name = "lbStream"
        Me.lbStream.Size = New System.Drawing.Size(60, 22)
        Me.lbStream.Text = "Stream :"
        '
        'cmbStream
        '
        Me.cmbStream.AutoSize = False
        Me.cmbStream.DropDownWidth = 75
        Me.cmbStream.Name = "cmbStream"
        Me.cmbStream.Size = New System.Drawing.Size(40, 25)
        '
        'frmBarGraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1020, 701)
        Me.Controls.Add(Me.HScrollBar1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TabControlEX2)
        Me.Controls.Add(Me.TabControlEX1)
        Me.Controls.Add(Me.AxMSChart1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBarGraph"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bar Graph"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.AxMSChart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlEX1.ResumeLayout(False)
        Me.TabControlEX2.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AxMSChart1 As AxMSChart20Lib.AxMSChart
    Friend WithEvents TabControlEX1 As CommonControls.TabControlEX
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents TabControlEX2 As CommonControls.TabControlEX
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage18 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage19 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage20 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage21 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage22 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage23 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage24 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage25 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage26 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage27 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage28 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage29 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage30 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage31 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage32 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage33 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage34 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage35 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage36 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage37 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage38 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage39 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage40 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage41 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage42 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage43 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tcmbParameter As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tcmbYear As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tCmbGraphType As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lbStream As ToolStripLabel
    Friend WithEvents cmbStream As System.Windows.Forms.ToolStripComboBox
End Class
