' Shows and edits totalizer parameters for the selected device. On load, it takes the value,
' data-type and unit arrays from frmBSAPMain and fills each text box and unit label by an index
' parsed from the control's name. Apply compares the boxes with the stored values and sends the
' changed ones through a BSAP object over RMISMain.objComm in batches of five. It then reads the
' page again and redisplays it. While open, the form sets common.ischild and puts its caption into
' the RMISMain title, and it disables frmBSAPMain.trvNode during device traffic.
Imports MSCommLib
Public Class frmTotalizer
    Dim para_val(200) As String
    Dim msd_val(200) As String
    Dim signal_name(200) As String
    Dim unit_str(200) As String
    Dim total_para As Integer
    ''' <summary>
    ''' Builds the write request strings that btnApply_Click sends over the serial control.
    ''' </summary>
    Dim obj As New BSAP

    Private Sub frmTotalizer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Undoes what Load set: clears the child flag and restores the bare main-window title.
        common.ischild = False
        RMISMain.Text = "Remote Management Information System "
    End Sub

    Private Sub frmTotalizer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            common.ischild = True
            RMISMain.Text = "Remote Management Information System " + Me.Text
            ' These arrays are indexed by the number in each control's name, so the designer's
            ' control names must stay in step with the main form's parameter numbering.
            para_val = frmBSAPMain.para_val
            msd_val = frmBSAPMain.msd_val
            unit_str = frmBSAPMain.unit_str

            ' Fills the boxes before the AgaType check below; LoadTotalizer itself only fills
            ' TableLayoutPanel3 for types "7" and "9". Any other AgaType leaves panel 3 with its
            ' designer visibility.
            Call LoadTotalizer()
            If BSAPCommon.AgaType = "3" Then
                Me.TableLayoutPanel3.Visible = False
            ElseIf BSAPCommon.AgaType = "7" Or BSAPCommon.AgaType = "9" Then
                Me.TableLayoutPanel3.Visible = True
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmTotalizer_Load", Now)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Re-enables the main form, which is expected to have been disabled when this form was
        ' opened.
        frmBSAPMain.Enabled = True
        Me.Close()
    End Sub

    Sub LoadTotalizer()

        Dim ctl As Control
        Dim num As Integer
        Try
            For Each ctl In Me.TableLayoutPanel1.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    ' Mid from position 2 drops the first character of the name, for example "T87"
                    ' gives "87", which is implicitly converted to Integer. A name whose remainder
                    ' is not numeric throws, and the Throw below hands that to the caller.
                    num = Mid(ctl.Name, 2)
                    ctl.Text = para_val(num)
                End If
            Next
            For Each ctl In Me.TableLayoutPanel2.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    num = Mid(ctl.Name, 2)
                    ctl.Text = para_val(num)
                End If
            Next
            For Each ctl In Me.TableLayoutPanel1.Controls
                If TypeOf ctl Is CommonControls.Label Then
                    ' The length filter keeps short indexed labels such as "L87" and skips longer
                    ' names such as caption labels. Panel 3 below allows four characters so that
                    ' three-digit indexes like "L101" pass.
                    If Len(ctl.Name) <= 3 Then
                        num = Mid(ctl.Name, 2)
                        ctl.Text = unit_str(num)
                    End If
                End If
            Next
            For Each ctl In Me.TableLayoutPanel2.Controls
                If TypeOf ctl Is CommonControls.Label Then
                    If Len(ctl.Name) <= 3 Then
                        num = Mid(ctl.Name, 2)
                        ctl.Text = unit_str(num)
                    End If
                End If
            Next
            If BSAPCommon.AgaType = "7" Or BSAPCommon.AgaType = "9" Then
                For Each ctl In Me.TableLayoutPanel3.Controls
                    If TypeOf ctl Is CommonControls.Textbox Then
                        num = Mid(ctl.Name, 2)
                        ctl.Text = para_val(num)
                    End If
                Next

                For Each ctl In Me.TableLayoutPanel3.Controls
                    If TypeOf ctl Is CommonControls.Label Then
                        If Len(ctl.Name) <= 4 Then
                            num = Mid(ctl.Name, 2)
                            ctl.Text = unit_str(num)
                        End If
                    End If
                Next

            End If

        Catch ex As Exception
            ' Rethrows so that frmTotalizer_Load's handler logs the failure; the Apply and Auto
            ' handlers log it the same way.
            Throw
        End Try
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Dim number_change As Integer
        ' Collects the current text of every box, using the same name-to-index rule as
        ' LoadTotalizer.
        Dim para_arr(200) As String
        Dim ctl As Control
        Dim k As Integer
        Dim start_reg As Integer
        Dim no_of_reg_write As Integer
        Dim total_reg_write As Integer
        Dim write_count As Integer
        Dim obj_str As String
        Dim arr_str(200) As String
        Dim retstr As String
        Dim i As Integer
        Dim valid_arr(200) As String
        Dim datatype_arr(200) As String
        Dim msd_str As String
        Dim arraylen As Integer
        Dim paraname_arr(200) As String
        Try
            number_change = 0
            msd_str = ""
            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            ' Throughout this form, the bar advances by 20 and wraps to 0 whenever the next step
            ' would reach Maximum. This keeps the value in range no matter how many steps the
            ' batching takes.
            Prg1.Value = Prg1.Value + 20
            For Each ctl In Me.TableLayoutPanel1.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    k = Mid(ctl.Name, 2)
                    para_arr(k) = ctl.Text
                End If
            Next
            For Each ctl In Me.TableLayoutPanel2.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    k = Mid(ctl.Name, 2)
                    para_arr(k) = ctl.Text
                End If
            Next
            If BSAPCommon.AgaType = "7" Or BSAPCommon.AgaType = "9" Then
                For Each ctl In Me.TableLayoutPanel3.Controls
                    If TypeOf ctl Is CommonControls.Textbox Then
                        k = Mid(ctl.Name, 2)
                        para_arr(k) = ctl.Text
                    End If
                Next
            End If
            total_para = frmBSAPMain.end_count - frmBSAPMain.start_count
            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20
            ' Each index whose box text differs from the trimmed stored value is packed densely at
            ' position arraylen. The new text goes into valid_arr and its type, from msd_val, goes
            ' into datatype_arr. arraylen starts at 0 by default.
            For i = 1 To para_val.Length - 1
                If Not para_arr(i) = Trim(para_val(i)) Then
                    number_change = number_change + 1
                    paraname_arr(arraylen) = CStr(i)
                    valid_arr(arraylen) = para_arr(i)
                    datatype_arr(arraylen) = msd_val(i)
                    arraylen = arraylen + 1
                End If
            Next
            ' Batch size: at most five changed values go into one request.
            total_reg_write = 5
            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20
            If number_change <> 0 Then
                If connected = True Then
                    If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        frmBSAPMain.trvNode.Enabled = False
                        Application.DoEvents()
                        ' Example with 12 changes: batches start at 0, 5 and 10. The first two
                        ' write 5 values each. For the third, no_of_reg_write is 15, which exceeds
                        ' 12, so write_count becomes 2. no_of_reg_write is still passed as start
                        ' plus 5.
                        For i = 0 To number_change - 1 Step total_reg_write
                            start_reg = i
                            no_of_reg_write = start_reg + total_reg_write
                            write_count = total_reg_write
                            If no_of_reg_write > number_change Then
                                write_count = number_change - start_reg
                            End If
                            ' Loops until the timer helper returns True, spacing each request from
                            ' the previous traffic by common.wait_time.
                            Do While Timer.wait_for_milli_seconds(common.wait_time) = False
                            Loop

                            obj_str = obj.Write_Mul_value(BSAPCommon.slaveaddress, valid_arr, datatype_arr, 0, start_reg, no_of_reg_write, write_count)
                            If Prg1.Value + 20 >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20
                            LogGen(obj_str, "Change Totalizer Value Request")
                            ' Reading Input empties the MSComm receive buffer, so the reply read
                            ' after the wait below holds only the answer to this request.
                            retstr = RMISMain.objComm.Input
                            RMISMain.objComm.Output = obj_str
                            Do While Timer.wait_for_milli_seconds(common.wait_time) = False

                            Loop
                            retstr = ""
                            ' The reply is only logged; its content does not affect whether the
                            ' loop continues or "Changed" is shown.
                            retstr = RMISMain.objComm.Input
                            LogGen(retstr, "Reply")
                            If Prg1.Value + 20 >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20
                        Next
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        ' Reads the values back from the device so the boxes show what was
                        ' actually stored, not what was typed.
                        ReadPage()
                        ' connected is tested again after the read, and the page is only reloaded
                        ' and confirmed while it is still True.
                        If connected = True Then
                            If Prg1.Value + 20 >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20
                            Call LoadTotalizer()
                            If Prg1.Value + 20 >= Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 20
                            MsgBox("Changed")
                        End If
                    Else
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        ' When the user declines, reloading from the stored values discards the
                        ' edits in the boxes.
                        Call LoadTotalizer()

                    End If
                End If
            End If
            Prg1.Value = Prg1.Maximum
            Prg1.Visible = False
            Me.UseWaitCursor = False
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        ' These steps sit after the Try block, so the cursor and the main tree are restored even
        ' when an exception was logged.
        Me.UseWaitCursor = False
        frmBSAPMain.trvNode.Enabled = True
        Application.DoEvents()
    End Sub

    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            If connected = True Then
                Me.UseWaitCursor = True
                frmBSAPMain.trvNode.Enabled = False
                Application.DoEvents()
                Prg1.Visible = True
                Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                ' Refreshes from the device without writing anything, then redisplays the result
                ' through LoadTotalizer.
                ReadPage()
                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                Call LoadTotalizer()
                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False
                Me.UseWaitCursor = False

            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnAuto_Click", Now)
            ' Only the error path hides the bar here; the normal path hides it inside the If.
            Prg1.Visible = False
        End Try
        Me.UseWaitCursor = False
        frmBSAPMain.trvNode.Enabled = True
        Application.DoEvents()
    End Sub

    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T87.KeyPress, T88.KeyPress, T89.KeyPress, T90.KeyPress, T91.KeyPress, T92.KeyPress, T93.KeyPress, T94.KeyPress, T95.KeyPress, T96.KeyPress, T97.KeyPress, T98.KeyPress, T99.KeyPress, T100.KeyPress, T101.KeyPress, T102.KeyPress, T103.KeyPress, T104.KeyPress
        Try
            ' Replacing every typed character with Chr(0) discards the key press, so T87 to T104
            ' cannot be edited by typing and change only through LoadTotalizer.
            e.KeyChar = Chr(0)
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now)

        End Try
    End Sub

    ''' <summary>
    ''' Reads the page's values from the device again; the Tele page (frmTeleTotalizer) reads them
    ''' through SelectData_Tele.
    ''' </summary>
    Protected Overridable Sub ReadPage()
        ' Both Apply, after writing, and Auto call this, then call LoadTotalizer to show the
        ' refreshed para_val.
        frmBSAPMain.SelectData()
    End Sub

End Class
