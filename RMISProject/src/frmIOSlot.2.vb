' Shows and edits the points of one I/O slot, chosen by Node.Tag. On load it picks which table
' panel to show from frmBSAPMain.refno, the slot tag and AgaType, and LoadAIAO fills that panel's
' controls from arrays held by frmBSAPMain. Double-clicking a list row disables Panel1 and opens
' Panel2 to edit the value. OK sends a write request over RMISMain.objComm, reads the point back
' with retries and sets the text of `button` to match. Panel1 is enabled again on Cancel, after a
' read-back, or on a communication failure.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices
Imports MSMAPI
Imports CommonLib.DBDecimal
Partial Public Class frmIOSlot
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set while write_point runs. Its polling loops call Application.DoEvents, so a second OK
    ''' click could otherwise start a second exchange on the same port.
    ''' </summary>
    Private exchanging As Boolean = False

    ''' <summary>
    ''' Enables frmBSAPMain again before closing this form.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        frmBSAPMain.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Undoes what Load did: clears the slot name from RMISMain's title and resets ischild.
    ''' </summary>
    Private Sub frmIOSlot_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
        ischild = False
    End Sub

    ''' <summary>
    ''' Errors here are logged rather than raised, so the form can still open with its panels partly
    ''' set up.
    ''' </summary>
    Private Sub frmIOSlot_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ischild = True
            Me.Panel1.Enabled = True
            Me.Panel2.Visible = False
            Me.UseWaitCursor = False

            Me.Text = Node.Tag.ToString


            RMISMain.Text = "Remote Management Information System " & Me.Text
            Me.UseWaitCursor = False
            Me.Prg1.Visible = False



            ' refno 1 shows the value text boxes in panels 1 and 2 and the Apply button. refno 2
            ' hides Apply and shows a single panel of state buttons.
            If frmBSAPMain.refno = 1 Then
                Me.btnApply.Visible = True
                Me.TableLayoutPanel1.Visible = True
                Me.TableLayoutPanel2.Visible = True
                Me.TableLayoutPanel3.Visible = False
                Me.TableLayoutPanel4.Visible = False
                Me.TableLayoutPanel5.Visible = False
            ElseIf frmBSAPMain.refno = 2 Then

                Me.btnApply.Visible = False
                If Node.Tag.ToString = "DI/DO Slot-1" Then
                    Me.TableLayoutPanel1.Visible = False
                    Me.TableLayoutPanel2.Visible = False
                    Me.TableLayoutPanel3.Visible = True
                    Me.TableLayoutPanel4.Visible = False
                    Me.TableLayoutPanel5.Visible = False
                ElseIf Node.Tag.ToString = "DI/DO Slot-2" Then
                    ' AgaType "3" and "9" share panel 4, and "7" uses panel 5. Any other type
                    ' leaves every panel as the designer set it.
                    If AgaType = "3" Then
                        Me.TableLayoutPanel1.Visible = False
                        Me.TableLayoutPanel2.Visible = False
                        Me.TableLayoutPanel3.Visible = False
                        Me.TableLayoutPanel4.Visible = True
                        Me.TableLayoutPanel5.Visible = False
                    ElseIf AgaType = "7" Then
                        Me.TableLayoutPanel1.Visible = False
                        Me.TableLayoutPanel2.Visible = False
                        Me.TableLayoutPanel3.Visible = False
                        Me.TableLayoutPanel4.Visible = False
                        Me.TableLayoutPanel5.Visible = True
                    ElseIf AgaType = "9" Then
                        Me.TableLayoutPanel1.Visible = False
                        Me.TableLayoutPanel2.Visible = False
                        Me.TableLayoutPanel3.Visible = False
                        Me.TableLayoutPanel4.Visible = True
                        Me.TableLayoutPanel5.Visible = False
                    End If

                End If
            End If
            ' Must come after the panel visibility is set, because LoadAIAO fills only the same
            ' panel that was chosen here.
            set_right()
            Me.lsvIO.Items.Clear()
            LoadAIAO()
            Timer1.Interval = wait_time

        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "frmIOSlot_Load", Now)
        End Try
    End Sub
    ''' <summary>
    ''' Each exception is rethrown to the caller, so a failure during Load ends up in Load's error
    ''' log.
    ''' </summary>
    Public Sub LoadAIAO()
        Try
            Dim ctl As Control
            Dim ctrlname As Integer
            Dim start_count As Integer
            Dim end_count As Integer
            start_count = frmBSAPMain.start_count
            end_count = frmBSAPMain.end_count


            ' Assigns frmBSAPMain's arrays to the like-named variables. The double-click handler
            ' and write_point read those later, so this must run before any edit.
            If frmBSAPMain.refno = 1 Then
                para_val = frmBSAPMain.para_val
                msd_val = frmBSAPMain.msd_val
                unit_str = frmBSAPMain.unit_str
                signal_name = frmBSAPMain.signal_name
                For Each ctl In Me.TableLayoutPanel1.Controls
                    If TypeOf ctl Is CommonControls.Textbox Then
                        ' Drops the first character of the control name and parses the rest as the
                        ' array index. For example, a name like X12 reads para_val(12). A name
                        ' without digits after the first character throws.
                        ctrlname = CInt(Mid(ctl.Name, 2))
                        ctl.Text = para_val(ctrlname)
                    End If
                Next
                For Each ctl In Me.TableLayoutPanel2.Controls
                    If TypeOf ctl Is CommonControls.Textbox Then
                        ctrlname = CInt(Mid(ctl.Name, 2))
                        ctl.Text = para_val(ctrlname)
                    End If
                Next

            ElseIf frmBSAPMain.refno = 2 Then
                ' Besides the value arrays, this also takes the on/off label arrays and bool_val,
                ' which pick each button's caption.
                para_val_55 = frmBSAPMain.para_val_55
                msd_val_55 = frmBSAPMain.msd_val_55
                unit_str_55 = frmBSAPMain.unit_str_55
                signal_name_55 = frmBSAPMain.signal_name_55
                logical_on = frmBSAPMain.logicalOn
                logical_off = frmBSAPMain.logicalOff
                logical_arr = frmBSAPMain.logicalArr
                bool_val = frmBSAPMain.bool_val
                If Node.Tag.ToString = "DI/DO Slot-1" Then
                    For Each ctl In Me.TableLayoutPanel3.Controls
                        If TypeOf ctl Is CommonControls.Button Then
                            ctrlname = CInt(Mid(ctl.Name, 2))
                            ' A state of 1 shows the logical_on text. Any other value shows
                            ' logical_off.
                            If (bool_val(ctrlname)) = 1 Then
                                ctl.Text = Trim(logical_on(ctrlname))
                            Else
                                ctl.Text = Trim(logical_off(ctrlname))
                            End If
                        End If
                    Next
                End If
                If Node.Tag.ToString = "DI/DO Slot-2" Then
                    ' Uses the same AgaType-to-panel mapping as Load.
                    If AgaType = "3" Then
                        For Each ctl In Me.TableLayoutPanel4.Controls
                            If TypeOf ctl Is CommonControls.Button Then
                                ctrlname = CInt(Mid(ctl.Name, 2))
                                If (bool_val(ctrlname)) = 1 Then
                                    ctl.Text = Trim(logical_on(ctrlname))
                                Else
                                    ctl.Text = Trim(logical_off(ctrlname))
                                End If
                            End If
                        Next
                    ElseIf AgaType = "7" Then
                        For Each ctl In Me.TableLayoutPanel5.Controls
                            If TypeOf ctl Is CommonControls.Button Then
                                ctrlname = CInt(Mid(ctl.Name, 2))
                                If (bool_val(ctrlname)) = 1 Then
                                    ctl.Text = Trim(logical_on(ctrlname))
                                Else
                                    ctl.Text = Trim(logical_off(ctrlname))
                                End If
                            End If
                        Next
                    ElseIf AgaType = "9" Then
                        For Each ctl In Me.TableLayoutPanel4.Controls
                            If TypeOf ctl Is CommonControls.Button Then
                                ctrlname = CInt(Mid(ctl.Name, 2))
                                If (bool_val(ctrlname)) = 1 Then
                                    ctl.Text = Trim(logical_on(ctrlname))
                                Else
                                    ctl.Text = Trim(logical_off(ctrlname))
                                End If
                            End If
                        Next
                    End If


                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Panel2.Visible = False
        Me.Panel1.Enabled = True
    End Sub

    ''' <summary>
    ''' Row columns: 1 holds the address later parsed into msd, 2 the parameter name, 3 the current
    ''' value, and 4 the index into the logical arrays. With no row selected, SelectedIndices(0)
    ''' throws and the error is logged, but Panel1 has already been disabled.
    ''' </summary>
    Private Sub lsvIO_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvIO.DoubleClick
        Try
            Me.Panel1.Enabled = False
            Me.Panel2.Visible = True
            Me.txtValue.Focus()
            msd = CInt(lsvIO.Items(lsvIO.SelectedIndices(0)).SubItems(1).Text)
            Me.lblParameter.Text = lsvIO.Items(lsvIO.SelectedIndices(0)).SubItems(2).Text
            If frmBSAPMain.refno = 1 Then
                Me.txtValue.Visible = True
                Me.txtValue.Text = lsvIO.Items(lsvIO.SelectedIndices(0)).SubItems(3).Text

            ElseIf frmBSAPMain.refno = 2 Then
                ' The on text is added first and the off text second, and write_point depends on
                ' that order.
                cnt = CInt(lsvIO.Items(lsvIO.SelectedIndices(0)).SubItems(4).Text)
                Me.cmbValue.Items.Clear()
                Me.cmbValue.Items.Add(logical_on(cnt))
                Me.cmbValue.Items.Add(logical_off(cnt))
                Me.cmbValue.Visible = True
                Me.cmbValue.Text = lsvIO.Items(lsvIO.SelectedIndices(0)).SubItems(3).Text
            End If

        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "lsvIO_DoubleClick", Now)
        End Try
    End Sub

    ''' <summary>
    ''' The Finally clears the guard even when write_point throws.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If exchanging Then Exit Sub
        exchanging = True
        Try
            write_point()
        Finally
            exchanging = False
        End Try
    End Sub

    ''' <summary>
    ''' Sends one write, then reads the point back up to four times. k starts at 0, so attempts run
    ''' at k = 0, 1, 2 and 3, and at k = 4 it reports a failure and closes the port. Only the
    ''' read-back is retried; the write is never resent.
    ''' </summary>
    Private Sub write_point()
        Dim reqframe As String
        Dim cv_val As String
        Dim flag As Boolean
        Dim i As Integer
        Dim k As Integer
        Dim replystring As String
        Dim request As String
        Dim combineval As String
        Me.UseWaitCursor = True
        CoilLst = False
        ' Index 0 is the on entry and index 1 the off entry, so they become "1" and "0". With no
        ' selection (-1), whatever is in txtValue is sent.
        If cmbValue.SelectedIndex = 0 Then
            txtValue.Text = "1"
        ElseIf cmbValue.SelectedIndex = 1 Then
            txtValue.Text = "0"
        End If

        request = obj.Write_value(CInt(slaveaddress), txtValue.Text, CLng(msd_val_55(button_num)), 1)
        common.LogGen(request, "Write Value" & txtValue.Text)
        combineval = ""
        ' Reads and discards any pending input so that stale bytes are not taken as the reply.
        combineval = RMISMain.objComm.Input
        RMISMain.objComm.Output = request
        combineval = ""
        TimeOut = False
        Timer1.Start()
        ' Waits until any input arrives or TimeOut becomes true. Timer1 runs with the interval set
        ' from wait_time in Load.
        Do While Len(combineval) <= 0 And Not TimeOut
            Application.DoEvents()
            combineval = RMISMain.objComm.Input
        Loop
        ' Spins until wait_for_milli_seconds(250) returns true, then appends the input that
        ' arrived meanwhile, so a reply split across reads is joined.
        Do
        Loop While Not Timer.wait_for_milli_seconds(250)
        combineval = combineval & RMISMain.objComm.Input
        TimeOut = False
        Timer1.Stop()
        common.LogGen(combineval, "Write Value Reply")

        ' The read-back request is built once and the same frame is resent on every retry.
        reqframe = obj.get_by_address(CInt(slaveaddress), CLng(msd_val_55(button_num)))
        Do
            ' Before closing the port, the failure path restores the editing panels and marks the
            ' status OFF-LINE.
            If k > 3 Then
                MsgBox("Error occured in communication")
                common.connected = False
                Me.Panel1.Enabled = True
                Me.Panel2.Visible = False
                Me.UseWaitCursor = False
                RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                RMISMain.ToolStripStatusLabel3.BackColor = Color.GreenYellow
                If common.modem Then
                    If RMISMain.objComm.PortOpen Then

                        ' Hayes escape: "+++" with a 1.5-second guard wait puts the modem in
                        ' command mode, then ATH with a carriage return hangs up before the port
                        ' is closed.
                        RMISMain.objComm.Output = "+++"
                        Do
                        Loop While Not Timer.wait_for_milli_seconds(1500)
                        RMISMain.objComm.Output = "ath" & Chr(13)
                        RMISMain.objComm.PortOpen = False

                    End If
                Else
                    If RMISMain.objComm.PortOpen Then
                        RMISMain.objComm.PortOpen = False
                    End If
                End If
                Exit Sub
            Else
                common.LogGen(reqframe, "Read Data")
                combineval = ""
                combineval = RMISMain.objComm.Input
                RMISMain.objComm.Output = reqframe
                combineval = ""
                TimeOut = False
                Timer1.Start()
                Do While Len(combineval) <= 0 And Not TimeOut
                    Application.DoEvents()
                    combineval = RMISMain.objComm.Input
                Loop
                Do
                Loop While Not Timer.wait_for_milli_seconds(250)
                combineval = combineval & RMISMain.objComm.Input
                TimeOut = False
                Timer1.Stop()
                common.LogGen(combineval, "Reply Data")
                ' Each doubled DLE (Chr(16)) in the reply is collapsed to a single one.
                replystring = Chr(16) & Chr(16)
                combineval = Replace(combineval, replystring, Chr(16))
                flag = Check_NeedPoll(combineval)
                i = 0
                ' While Check_NeedPoll reports that another poll is needed, the reply is replaced
                ' by G_Response after UP_ACK_Routing, at most three times. i records how many
                ' replacements happened.
                While (flag = True And i < 3)
                    combineval = G_Response
                    UP_ACK_Routing()
                    flag = Check_NeedPoll(combineval)
                    i = i + 1
                End While

                replystring = Chr(16) & Chr(16)
                ' A reply of 18 characters or fewer counts as failed and is retried. The DLE
                ' collapse is repeated only when combineval was replaced by G_Response.
                If Len(combineval) > 18 Then
                    If i > 0 Then combineval = Replace(combineval, replystring, Chr(16))
                    cv_val = frmBSAPMain.MagnifyAddressResponse(combineval)

                    ' A read-back value of 1 shows the on text. Anything else shows the off text.
                    If cv_val = 1 Then
                        button.Text = Trim(logical_on(button_num))
                    Else
                        button.Text = Trim(logical_off(button_num))
                    End If
                    Exit Do
                End If
            End If
            ' Reached only when the reply was 18 characters or fewer, which counts as one failed
            ' attempt.
            k = k + 1
        Loop

        Me.Panel1.Enabled = True
        Me.Panel2.Visible = False
        Me.UseWaitCursor = False
    End Sub

End Class
