' Fills a parameter form from the shared para_val array and rearranges its panels to match the
' selected mode. LoadPara copies values into text boxes whose names end in their array index,
' divides a few by 20, maps "L" flags to combo box choices, and reads single digits of para_val(1)
' to set pairs of radio buttons. Checking those radio buttons fires the CheckedChanged handlers,
' which show, hide and move Panel3 between GroupBox5 and GroupBox7 and relabel the outputs.
' btnUpdate_Click calls frmmain.openMenu and then LoadPara behind a progress bar, and the TLP
' buttons hand a target text box and a list of point types to frmTLP.
Partial Public Class frmPID407
    Inherits System.Windows.Forms.Form

#Region "Load Parameter"

    ''' <summary>
    ''' Stops at the first bad value, for example a control name whose part after the first
    ''' character is not numeric; the catch rethrows so the caller does the logging.
    ''' </summary>
    Public Sub LoadPara()

        Try
            T0.Text = para_val(0)
            T2.Text = para_val(2) 'Instance
            ' para_val(3) and para_val(25) are shown divided by 20, so a stored 100 appears as 5.
            T3.Text = para_val(3) / 20
            T25.Text = para_val(25) / 20

            ' Each text box takes its index from its own name: Mid(name, 2) drops the first
            ' character, so T16 reads para_val(16). A text box added to any of these containers
            ' needs a name of this form.
            For Each ctrl As System.Windows.Forms.Control In TableLayoutPanel1.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    Dim index As Integer = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(index)
                End If
            Next

            ' T16 is scaled only after the loop has filled it, reading its text back with Val;
            ' moving this line above the loop would let the loop overwrite the scaled value.
            T16.Text = Val(T16.Text) / 20
            'Group Box Controls
            For Each ctrl As System.Windows.Forms.Control In GroupBox7.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    Dim index As Integer = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(index)
                End If
            Next

            For Each ctrl As System.Windows.Forms.Control In Panel2.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    Dim index As Integer = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(index)
                End If
            Next

            For Each ctrl As System.Windows.Forms.Control In GroupBox6.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    Dim index As Integer = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(index)
                End If
            Next


            ' Combo boxes hold a two-way flag: a stored "L" selects the first item, and any other
            ' value, including empty, selects the second, so each box needs at least two items.
            For Each ctrl As System.Windows.Forms.Control In GroupBox6.Controls
                If TypeOf ctrl Is CommonControls.ComboBox Then
                    Dim cmb As CommonControls.ComboBox
                    cmb = ctrl
                    Dim index As Integer = Mid(cmb.Name, 2)
                    If para_val(index) = "L" Then
                        cmb.Text = cmb.Items(0)
                    Else
                        cmb.Text = cmb.Items(1)
                    End If
                End If
            Next

            For Each ctrl As System.Windows.Forms.Control In GroupBox5.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    Dim index As Integer = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(index)
                End If
            Next

            For Each ctrl As System.Windows.Forms.Control In Panel3.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    Dim index As Integer = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(index)
                End If
            Next

            For Each ctrl As System.Windows.Forms.Control In Panel4.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    Dim index As Integer = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(index)
                End If
            Next

            ' Same "L"-or-other mapping as for GroupBox6.
            For Each ctrl As System.Windows.Forms.Control In Panel4.Controls
                If TypeOf ctrl Is CommonControls.ComboBox Then
                    Dim cmb As CommonControls.ComboBox
                    cmb = ctrl
                    Dim index As Integer = Mid(cmb.Name, 2)
                    If para_val(index) = "L" Then
                        cmb.Text = cmb.Items(0)
                    Else
                        cmb.Text = cmb.Items(1)
                    End If
                End If
            Next

            For Each ctrl As System.Windows.Forms.Control In Panel5.Controls
                If TypeOf ctrl Is CommonControls.Textbox Then
                    Dim index As Integer = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(index)
                End If
            Next

            ' Like T16, T28 is scaled after the loops above have filled it.
            T28.Text = Val(T28.Text) / 20

            Dim hexval As String

            ' para_val(1) is read as a string of single digits, of which positions 7, 6, 8, 1, 2
            ' and 4 are used. Each Mid result is compared numerically with 0, so "0" picks the
            ' first button of a pair and any other digit the second.
            hexval = para_val(1)

            ' The R110/R111 pair must be set before the R1_2 pair: a change on R110 fires its
            ' handler, which forces R1_2_0 checked, so setting R1_2 afterwards keeps the loaded
            ' value.
            If Mid(hexval, 7, 1) = 0 Then
                R110.Checked = True
            Else
                R111.Checked = True
            End If

            If Mid(hexval, 6, 1) = 0 Then
                R1_2_0.Checked = True
            Else
                R1_2_1.Checked = True
            End If

            If Mid(hexval, 8, 1) = 0 Then
                R100.Checked = True
            Else
                R101.Checked = True
            End If

            If Mid(hexval, 1, 1) = 0 Then
                R170.Checked = True
            Else
                R171.Checked = True
            End If

            If Mid(hexval, 2, 1) = 0 Then
                R160.Checked = True
            Else
                R161.Checked = True
            End If

            If Mid(hexval, 4, 1) = 0 Then
                R140.Checked = True
            Else
                R141.Checked = True
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Switches the layout on R110's state. When it is checked, GroupBox6 and Panel5 are hidden and
    ''' R1_2_1 is offered; otherwise they are shown, R1_2_1 is disabled and Panel3 goes back into
    ''' GroupBox5. Both branches set R1_2_0 checked, which fires R1_2_0_CheckedChanged if it was not
    ''' already checked.
    ''' </summary>
    Private Sub R110_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles R110.CheckedChanged

        Dim p1 As System.Drawing.Point
        If R110.Checked = True Then
            GroupBox6.Visible = False
            Panel5.Visible = False
            R1_2_1.Enabled = True
            R1_2_0.Checked = True
            If R1_2_0.Checked = True Then
                Label15.Text = "Primary output:"
                Panel3.Visible = False
                Panel4.Visible = False
                Panel2.Visible = False
            ElseIf R1_2_1.Checked = True Then
                Panel3.Visible = True
                p1.X = 6
                p1.Y = 60
                ' Panel3 is moved rather than copied: it is removed from GroupBox5, added to
                ' GroupBox7 and then positioned, because Location is relative to the new parent.
                GroupBox5.Controls.Remove(Panel3)
                GroupBox7.Controls.Add(Panel3)
                Panel3.Location = New System.Drawing.Point(p1.X, p1.Y)
                Label15.Text = "DO open pt:"
                Label5.Text = "DO close pt:"
                T24.Visible = False
            End If
        Else
            GroupBox6.Visible = True
            Panel5.Visible = True
            R1_2_1.Enabled = False
            R1_2_0.Checked = True
            Panel3.Visible = True
            T24.Visible = True
            p1.X = 9
            p1.Y = 88
            ' Reverse move: Panel3 returns to GroupBox5 at (9, 88) and Panel4 and Panel2 are shown
            ' again.
            GroupBox7.Controls.Remove(Panel3)
            GroupBox5.Controls.Add(Panel3)
            Panel3.Location = New System.Drawing.Point(p1.X, p1.Y)
            Panel4.Visible = True
            Panel2.Visible = True
            Label15.Text = "Primary output:"
        End If

    End Sub

    ''' <summary>
    ''' With R1_2_0 checked, Panel3, Panel4 and Panel2 are hidden; with R1_2_1 checked, Panel3 moves
    ''' into GroupBox7 at (11, 60) and the labels switch to DO open and close points.
    ''' </summary>
    Private Sub R1_2_0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles R1_2_0.CheckedChanged
        Dim p1 As System.Drawing.Point

        If R1_2_0.Checked = True Then
            Label15.Text = "Primary output:"
            Panel3.Visible = False
            Panel4.Visible = False
            Panel2.Visible = False
        ElseIf R1_2_1.Checked = True Then
            Panel3.Visible = True
            p1.X = 11
            p1.Y = 60
            GroupBox5.Controls.Remove(Panel3)
            GroupBox7.Controls.Add(Panel3)
            Panel3.Location = New System.Drawing.Point(p1.X, p1.Y)
            Label15.Text = "DO open pt:"
            Label5.Text = "DO close pt:"
        End If
    End Sub

    ''' <summary>
    ''' Refreshes only while connected is true; otherwise only the cursor and tree view restore at
    ''' the end runs.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        Try
            If connected Then
                Me.UseWaitCursor = True
                ' The main form's tree view is locked during the refresh, and DoEvents lets the
                ' wait cursor and progress bar paint before the blocking calls.
                frmmain.trvNode.Enabled = False
                Application.DoEvents()
                Prg1.Visible = True
                Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                frmmain.openMenu()

                ' ProgressBar.Value throws when set above Maximum. With Maximum 100 and value 20,
                ' the next step gives 40; with Maximum 40, 20 + 20 reaches the limit, so the bar
                ' restarts at 0 and shows 20.
                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                LoadPara()
                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False
                Me.UseWaitCursor = False
            End If
        Catch ex As Exception
            ' Exceptions from openMenu or from LoadPara, which rethrows, are logged here with the
            ' form and handler names.
            SystemErrorLog(ex, Me.Name, "btnUpdate_Click", Now)
        End Try
        ' These lines run both after success and after a caught exception, so a failed refresh
        ' does not leave the wait cursor on or the tree view locked.
        Me.UseWaitCursor = False
        frmmain.trvNode.Enabled = True
        Application.DoEvents()
    End Sub

#Region "Input #"

    ''' <summary>
    ''' Prepares frmTLP to pick a point for T4 from four point types, with ptCount giving how many
    ''' para entries are filled. This form is disabled and frmTLP is shown non-modally, so Show
    ''' returns at once while this form stays disabled.
    ''' </summary>
    Private Sub btnTlp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTlp.Click
        Try
            frmTLP.ptCount = 4
            frmTLP.para(0) = "AIN"
            frmTLP.para(1) = "PIN"
            frmTLP.para(2) = "FLW"
            frmTLP.para(3) = "MVS"
            frmTLP.frm = Me
            frmTLP.txt = T4
            Me.Enabled = False
            frmTLP.Show()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnTLP_Click", Now)
        End Try

    End Sub

    ''' <summary>
    ''' Same setup as btnTlp_Click, with T7 as the target.
    ''' </summary>
    Private Sub btnTLP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTLP1.Click
        Try
            frmTLP.ptCount = 4
            frmTLP.para(0) = "AIN"
            frmTLP.para(1) = "PIN"
            frmTLP.para(2) = "FLW"
            frmTLP.para(3) = "MVS"
            frmTLP.frm = Me
            frmTLP.txt = T7
            Me.Enabled = False
            frmTLP.Show()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnTLP1_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Same setup, with T9 as the target.
    ''' </summary>
    Private Sub btnTLP2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTLP2.Click
        Try
            frmTLP.ptCount = 4
            frmTLP.para(0) = "AIN"
            frmTLP.para(1) = "PIN"
            frmTLP.para(2) = "FLW"
            frmTLP.para(3) = "MVS"
            frmTLP.frm = Me
            frmTLP.txt = T9
            Me.Enabled = False
            frmTLP.Show()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnTLP2_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Same setup, with T12 as the target.
    ''' </summary>
    Private Sub btnTLP3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTLP3.Click
        Try
            frmTLP.ptCount = 4
            frmTLP.para(0) = "AIN"
            frmTLP.para(1) = "PIN"
            frmTLP.para(2) = "FLW"
            frmTLP.para(3) = "MVS"
            frmTLP.frm = Me
            frmTLP.txt = T12
            Me.Enabled = False
            frmTLP.Show()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnTLP3_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Output picker with one point type, so ptCount is 1 and only para(0) is set; para(1) to
    ''' para(3) are not cleared and keep what an earlier input button stored.
    ''' </summary>
    Private Sub btnTLP4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTLP4.Click
        Try
            frmTLP.ptCount = 1
            frmTLP.para(0) = "AOU"
            frmTLP.frm = Me
            frmTLP.txt = T5
            Me.Enabled = False
            frmTLP.Show()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnTLP4_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Same single-type setup, with T10 as the target.
    ''' </summary>
    Private Sub btnTLP5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTLP5.Click
        Try
            frmTLP.ptCount = 1
            frmTLP.para(0) = "AOU"
            frmTLP.frm = Me
            frmTLP.txt = T10
            Me.Enabled = False
            frmTLP.Show()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnTLP5_Click", Now)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Same layout switch as R110_CheckedChanged and still keyed on R110.Checked, so the result
    ''' follows R110 whichever button of the pair raises the event. In the other mode, this version
    ''' places Panel3 at (10, 88) and also resets Label5 to Primary Switch PV.
    ''' </summary>
    Private Sub R111_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles R111.CheckedChanged

        Dim p1 As System.Drawing.Point
        If R110.Checked = True Then
            GroupBox6.Visible = False
            Panel5.Visible = False
            R1_2_1.Enabled = True
            R1_2_0.Checked = True
            If R1_2_0.Checked = True Then
                Label15.Text = "Primary output:"
                Panel3.Visible = False
                Panel4.Visible = False
                Panel2.Visible = False
            ElseIf R1_2_1.Checked = True Then
                Panel3.Visible = True
                p1.X = 6
                p1.Y = 60
                GroupBox5.Controls.Remove(Panel3)
                GroupBox7.Controls.Add(Panel3)
                Panel3.Location = New System.Drawing.Point(p1.X, p1.Y)
                Label15.Text = "DO open pt:"
                Label5.Text = "DO close pt:"
                T24.Visible = False
            End If
        Else
            GroupBox6.Visible = True
            Panel5.Visible = True
            R1_2_1.Enabled = False
            R1_2_0.Checked = True
            Panel3.Visible = True
            T24.Visible = True
            p1.X = 10
            p1.Y = 88
            GroupBox7.Controls.Remove(Panel3)
            GroupBox5.Controls.Add(Panel3)
            Panel3.Location = New System.Drawing.Point(p1.X, p1.Y)
            Panel4.Visible = True
            Panel2.Visible = True
            Label15.Text = "Primary output:"
            Label5.Text = "Primary Switch PV"
        End If
    End Sub

    ''' <summary>
    ''' Same logic as R1_2_0_CheckedChanged, keyed on which button of the pair is checked, so an
    ''' event from either button gives the same layout.
    ''' </summary>
    Private Sub R1_2_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles R1_2_1.CheckedChanged
        Dim p1 As System.Drawing.Point

        If R1_2_0.Checked = True Then
            Label15.Text = "Primary output:"
            Panel3.Visible = False
            Panel4.Visible = False
            Panel2.Visible = False
        ElseIf R1_2_1.Checked = True Then
            Panel3.Visible = True
            p1.X = 11
            p1.Y = 60
            GroupBox5.Controls.Remove(Panel3)
            GroupBox7.Controls.Add(Panel3)
            Panel3.Location = New System.Drawing.Point(p1.X, p1.Y)
            Label15.Text = "DO open pt:"
            Label5.Text = "DO close pt:"
        End If
    End Sub

End Class
