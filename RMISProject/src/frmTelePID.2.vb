' Shows PID parameter values, unit captions and two-state settings taken from frmBSAPMain, and
' lets the user edit parameters and write the changes back through RMISMain.objComm. Load marks
' the form as a child and titles the main window, then LoadPID fills text boxes and labels and
' LoadBoolean fills buttons. Each control finds its array index in the digits after the first
' character of its name. btnApply_Click compares the text boxes with para_val, sends the
' differences in batches of five, waits for a reply to each batch, then refreshes through
' frmBSAPMain.SelectData_Tele and LoadPID. B1 and B3 open Panel8 with a choice between that
' button's on and off captions.
Partial Public Class frmTelePID
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True while btnApply_Click runs, so a second click delivered during its Application.DoEvents
    ''' calls returns at once instead of starting another write.
    ''' </summary>
    Private applying As Boolean

    ''' <summary>
    ''' Undoes what Load set: the main window title loses this form's caption and ischild is
    ''' cleared.
    ''' </summary>
    Private Sub frmBsapPID_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
        ischild = False
    End Sub

    Private Sub frmBsapPID_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ischild = True
            RMISMain.Text = "Remote Management Information System " & Me.Text
            Panel1.Enabled = True
            ' Panel8 is the value picker that changeBoolVal shows; it starts hidden with Panel1
            ' usable.
            Panel8.Visible = False
            Me.UseWaitCursor = False
            Me.set_right()

            ' Both loaders rethrow, so any failure while filling controls ends up logged by the
            ' Catch below.
            LoadPID()
            LoadBoolean()


            ' wait_time also sets the pause before each batch in btnApply_Click, where Timer1 runs
            ' while a reply is awaited.
            Timer1.Interval = wait_time
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmBsapPID_Load", Now)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            ' frmBSAPMain is re-enabled before this form closes.
            frmBSAPMain.Enabled = True

            Me.Close()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnClose_Click", Now)
        End Try
    End Sub

    Public Sub LoadPID()
        Try
            Dim ctrl As Control
            Dim ctrl_no As Integer
            ' Shared arrays are assigned here from frmBSAPMain; btnApply_Click compares against
            ' para_val and addresses writes with msd_val.
            para_val = frmBSAPMain.para_val
            msd_val = frmBSAPMain.msd_val
            unit_str = frmBSAPMain.unit_str

            For Each ctrl In TableLayoutPanel1.Controls
                If TypeOf (ctrl) Is CommonControls.Textbox Then
                    ' Mid drops the first character and the rest converts implicitly to Integer.
                    ' For example, a box named "T12" shows para_val(12). A name whose remainder is
                    ' not numeric throws.
                    ctrl_no = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(ctrl_no)
                End If

                If TypeOf (ctrl) Is CommonControls.Label Then
                    ' Only labels with names of up to three characters, such as "L7" or "L12", get
                    ' unit text. Longer label names keep their own captions.
                    If Len(ctrl.Name) <= 3 Then
                        ctrl_no = Mid(ctrl.Name, 2)
                        ctrl.Text = unit_str(ctrl_no)
                    End If
                End If
            Next

            ' The second panel uses the same index space, so numbers must not repeat across the
            ' two panels.
            For Each ctrl In TableLayoutPanel2.Controls
                If TypeOf (ctrl) Is CommonControls.Textbox Then
                    ctrl_no = Mid(ctrl.Name, 2)
                    ctrl.Text = para_val(ctrl_no)
                End If

                If TypeOf (ctrl) Is CommonControls.Label Then
                    If Len(ctrl.Name) <= 3 Then
                        ctrl_no = Mid(ctrl.Name, 2)
                        ctrl.Text = unit_str(ctrl_no)
                    End If
                End If
            Next

        Catch ex As Exception
            Throw
        End Try
    End Sub
    Public Sub LoadBoolean()
        Try
            Dim ctrl As New Control
            Dim ctrl_no As Integer

            para_val_55 = frmBSAPMain.para_val_55
            msd_val_55 = frmBSAPMain.msd_val_55
            unit_str_55 = frmBSAPMain.unit_str_55

            ' A bool_val entry of 1 shows the logical_on caption. Any other value shows
            ' logical_off.
            bool_val = frmBSAPMain.bool_val

            logical_on = frmBSAPMain.logicalOn
            logical_off = frmBSAPMain.logicalOff

            ' The same mapping is repeated for five group boxes. For example, a button "B3" reads
            ' bool_val(3), logical_on(3) and logical_off(3).
            For Each ctrl In GroupBox1.Controls
                If TypeOf (ctrl) Is CommonControls.Button Then
                    ctrl_no = Mid(ctrl.Name, 2)
                    If bool_val(ctrl_no) = 1 Then
                        ' Trim removes padding around the stored caption, so the text matches the
                        ' picker items built in changeBoolVal.
                        ctrl.Text = Trim(logical_on(ctrl_no))
                    Else
                        ctrl.Text = Trim(logical_off(ctrl_no))
                    End If
                End If
            Next


            For Each ctrl In GroupBox2.Controls
                If TypeOf (ctrl) Is CommonControls.Button Then
                    ctrl_no = Mid(ctrl.Name, 2)
                    If bool_val(ctrl_no) = 1 Then
                        ctrl.Text = Trim(logical_on(ctrl_no))
                    Else
                        ctrl.Text = Trim(logical_off(ctrl_no))
                    End If
                End If
            Next

            For Each ctrl In GroupBox4.Controls
                If TypeOf (ctrl) Is CommonControls.Button Then
                    ctrl_no = Mid(ctrl.Name, 2)
                    If bool_val(ctrl_no) = 1 Then
                        ctrl.Text = Trim(logical_on(ctrl_no))
                    Else
                        ctrl.Text = Trim(logical_off(ctrl_no))
                    End If
                End If
            Next

            For Each ctrl In GroupBox5.Controls
                If TypeOf (ctrl) Is CommonControls.Button Then
                    ctrl_no = Mid(ctrl.Name, 2)
                    If bool_val(ctrl_no) = 1 Then
                        ctrl.Text = Trim(logical_on(ctrl_no))
                    Else
                        ctrl.Text = Trim(logical_off(ctrl_no))
                    End If
                End If
            Next

            For Each ctrl In GroupBox6.Controls
                If TypeOf (ctrl) Is CommonControls.Button Then
                    ctrl_no = Mid(ctrl.Name, 2)
                    If bool_val(ctrl_no) = 1 Then
                        ctrl.Text = Trim(logical_on(ctrl_no))
                    Else
                        ctrl.Text = Trim(logical_off(ctrl_no))
                    End If
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If applying Then Exit Sub
        applying = True
        Try
            Dim i, ii As Integer
            Dim cntrl As Control
            ' These arrays are indexed by control number, so text box numbers must stay within 0
            ' to 200.
            Dim frompara(200), topara(200) As String
            Dim data_from_db(50) As String
            Dim data_in_text(50) As String
            Dim data_loc(50) As String
            Dim fromloc As Integer
            Dim filstr As String
            Dim j, k, itmp As Integer
            Dim tmpstr As String
            Dim phasize As Integer
            ' A compact list of changes: entry n holds the parameter number, the new text and its
            ' msd_val address.
            Dim from_loc_change(200) As String
            Dim data_to_change(200), data_loc_change(200) As String
            i = 0
            tmpstr = ""
            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            ' The progress bar advances by 20 and is reset to 0 whenever the next step would reach
            ' Maximum, so it cycles rather than overflowing.
            Prg1.Value = Prg1.Value + 20

            For Each cntrl In TableLayoutPanel1.Controls
                If TypeOf (cntrl) Is CommonControls.Textbox Then
                    j = Mid(cntrl.Name, 2)
                    frompara(j) = cntrl.Text
                End If
            Next
            For Each cntrl In TableLayoutPanel2.Controls
                If TypeOf (cntrl) Is CommonControls.Textbox Then
                    j = Mid(cntrl.Name, 2)
                    frompara(j) = cntrl.Text
                End If
            Next

            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20
            ' Index 0 is never compared. The stored value is trimmed but the text box text is not.
            ' Both i and itmp count changes, and itmp starts at 0.
            For j = 1 To para_val.Length - 1
                If frompara(j) <> Trim(para_val(j)) Then
                    i += 1
                    from_loc_change(itmp) = CStr(j)
                    data_to_change(itmp) = frompara(j)
                    data_loc_change(itmp) = msd_val(j)

                    itmp += 1


                End If

            Next
            phasize = 5
            If i <> 0 Then
                If common.connected = True Then
                    If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        frmBSAPMain.trvNode.Enabled = False
                        Application.DoEvents()
                        ' Worked example with i = 12 changes: j=0 gives ii=5 and k=5; j=5 gives
                        ' ii=10 and k=5; j=10 gives ii=15, which is over 12, so k=2.
                        For j = 0 To i - 1 Step phasize
                            filstr = ""
                            fromloc = j

                            ii = j + phasize
                            k = phasize
                            If ii > i Then
                                k = i - j
                            End If

                            ' Busy-waits until wait_for_milli_seconds reports that wait_time has
                            ' passed, spacing the batches apart.
                            While Not (wait_for_milli_seconds(wait_time))
                            End While
                            If Prg1.Value + 20 >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If

                            Prg1.Value = Prg1.Value + 20
                            ' The full change arrays are passed with start fromloc, end ii and
                            ' count k. The returned string is the frame that gets logged and sent.
                            filstr = obj.Write_Mul_value(slaveaddress, data_to_change, data_loc_change, 0, fromloc, ii, k)
                            LogGen(filstr, "Change Value from Msd address" & fromloc & " TO " & ii)
                            If Prg1.Value + 20 >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20

                            ' Reading Input before writing Output takes any pending data, so the
                            ' reply collected below belongs to this batch.
                            tmpstr = RMISMain.objComm.Input
                            RMISMain.objComm.Output = filstr
                            tmpstr = ""
                            TimeOut = False
                            Timer1.Start()
                            ' Polls until input arrives or TimeOut turns true. DoEvents keeps the
                            ' form responsive while it waits.
                            While Len(tmpstr) <= 0 And TimeOut = False
                                Application.DoEvents()
                                tmpstr = RMISMain.objComm.Input
                            End While
                            ' Waits a further 250 ms and appends whatever arrived in the meantime,
                            ' for replies that come in pieces.
                            While Not (wait_for_milli_seconds(250))
                            End While
                            tmpstr = tmpstr & RMISMain.objComm.Input
                            TimeOut = False
                            Timer1.Stop()
                            LogGen(tmpstr, "Reply")
                            ' An empty reply abandons the remaining batches and the refresh. Exit
                            ' Try still reaches the cleanup after End Try.
                            If Len(tmpstr) <= 0 Then
                                MsgBox("No reply from device")
                                Exit Try
                            End If
                        Next
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If

                        Prg1.Value = Prg1.Value + 20
                        ' Reloads the values held by frmBSAPMain, then LoadPID shows them in the
                        ' text boxes.
                        frmBSAPMain.SelectData_Tele()

                        If common.connected = True Then
                            If common.connected = True Then
                                If Prg1.Value + 20 >= Prg1.Maximum Then
                                    Prg1.Value = 0
                                End If
                                Prg1.Value = Prg1.Value + 20
                                LoadPID()
                                MsgBox("Changed")
                            End If
                        End If
                    Else
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        ' If the user answers No, LoadPID restores the text boxes to the stored
                        ' values and the edits are discarded.
                        LoadPID()
                    End If

                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)

        End Try
        ' Runs on every path, including exceptions, Exit Try, no changes and not connected. It
        ' hides the bar, re-enables trvNode and clears applying.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        frmBSAPMain.trvNode.Enabled = True
        Application.DoEvents()
        applying = False
    End Sub

    Private Sub B1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B1.Click
        Try

            ' Admins pass this check. Others need Check_Right to be true for "01" on G_PIDStatus.
            ' Because And does not short-circuit, Check_Right is called for admins too.
            If Not G_IsAdmin And Check_Right(G_PIDStatus, "01") = False Then Exit Sub

            If connected Then
                Dim buton_num As Integer
                buton_num = Mid(B1.Name, 2)

                ' The shared variables button, button_container and button_num record which button
                ' the picker is editing.
                button = B1
                button_container = "PID Output"
                button_num = buton_num
                changeBoolVal()
            End If

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B1_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Disables Panel1 and shows Panel8 offering the on caption first and the off caption second.
    ''' The current button text is preselected, and nothing is written to the device here.
    ''' </summary>
    Private Sub changeBoolVal()
        Try


            Panel1.Enabled = False
            Panel8.Visible = True
            lblParameter.Text = button_container
            cmbValue.Items.Clear()
            cmbValue.Items.Add(Trim(logical_on(button_num)))
            cmbValue.Items.Add(Trim(logical_off(button_num)))
            cmbValue.Text = button.Text
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Works as B1_Click does, except that the picker heading reads "PID Control".
    ''' </summary>
    Private Sub B3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B3.Click
        Try
            If Not G_IsAdmin And Check_Right(G_PIDStatus, "01") = False Then Exit Sub
            If connected Then
                Dim buton_num As Integer
                buton_num = Mid(B3.Name, 2)

                button = B3
                button_container = "PID Control"
                button_num = buton_num
                changeBoolVal()

            End If

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "B3_Click", Now)
        End Try
    End Sub
End Class
