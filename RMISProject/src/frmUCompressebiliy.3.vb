' Event handlers for a form that edits meter parameters and writes them to a slave device over an
' MSComm serial link. The apply handler gathers values from text boxes and combo boxes, whose name
' suffix is the parameter index, and compares them with para_val. It sends only the changed ones
' to the device in batches of five, logging each request and reply. Replies are polled until data
' arrives or Timer1_Tick raises the shared TimeOut flag. The exchanging flag blocks a second apply
' while one is running, and both the button handler and set_right use the same admin-or-right "01"
' test.
Imports System.Threading
Imports MSCommLib
Partial Public Class frmUCompressebiliy
    Inherits System.Windows.Forms.Form

    Private Sub B1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B1.Click
        Try
            If (connected) Then
                ' Users who are not admins need right "01" in G_GCStatus, or the click does
                ' nothing.
                If G_IsAdmin = False And Check_Right(G_GCStatus, "01") = False Then Exit Sub
                ' The button's name suffix is its parameter number, so "B1" gives 1.
                Dim num As Integer = CInt(Mid(B1.Name, 2))
                ' These shared fields are set before changeBoolVal, which takes no arguments.
                button = B1
                button_container = "Gross Mode"
                button_num = num
                Call changeBoolVal()
            End If

        Catch ex As Exception
            Call SystemErrorLog(ex, Me.Name, "B1_Click", Now)
        End Try
    End Sub
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click

        ' The loops below call DoEvents, so a second click could get back in here; this flag turns
        ' that click away.
        If exchanging Then Exit Sub
        exchanging = True
        Try
            Dim changed_count As Integer = 0
            Dim Ans As String = ""
            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            Dim value(200) As String
            For Each ctrl As Control In TableLayoutPanel1.Controls
                If TypeOf (ctrl) Is CommonControls.Textbox Then
                    ' A text box named "T7" stores its text in value(7); the array holds indexes
                    ' up to 200.
                    Dim num As Integer = CInt(Mid(ctrl.Name, 2))
                    value(num) = ctrl.Text
                End If
            Next ctrl
            For Each ctrl As Control In TableLayoutPanel2.Controls
                If TypeOf (ctrl) Is CommonControls.Textbox Then
                    Dim num As Integer = CInt(Mid(ctrl.Name, 2))
                    value(num) = ctrl.Text
                End If
            Next ctrl
            For Each ctrl As Control In Panel2.Controls
                If TypeOf (ctrl) Is CommonControls.Textbox Then
                    Dim num As Integer = CInt(Mid(ctrl.Name, 2))
                    value(num) = ctrl.Text
                End If
            Next ctrl
            For Each ctrl As Control In GroupBox1.Controls
                If TypeOf (ctrl) Is CommonControls.Textbox Then
                    Dim num As Integer = CInt(Mid(ctrl.Name, 2))
                    value(num) = ctrl.Text
                End If
            Next ctrl
            For Each ctrl As Control In GroupBox2.Controls
                If TypeOf (ctrl) Is CommonControls.ComboBox Then
                    Dim num As Integer = CInt(Mid(ctrl.Name, 2))
                    Dim temp_ctrl As CommonControls.ComboBox = CType(ctrl, CommonControls.ComboBox)
                    ' Combo boxes supply their SelectedValue rather than their displayed text.
                    value(num) = temp_ctrl.SelectedValue
                End If
            Next ctrl

            ' The progress bar goes back to 0 instead of passing Maximum, so it can keep stepping
            ' through any number of batches.
            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20

            ' For example, start_count 1 and end_count 31 give 31 parameters, indexed from 1.
            total_para = frmusBSAPMain.end_count - frmusBSAPMain.start_count + 1

            For i = 1 To total_para
                ' In VB a string equals Nothing when it is empty, so both unset slots and cleared
                ' boxes take the stored value and do not count as changes.
                If value(i) = Nothing Then
                    value(i) = Trim(para_val(i))
                End If
            Next i

            Dim serial As Integer
            Dim changed_para(200), para_changed_val(200), msd_changed_val(200) As String
            For i = 1 To total_para
                ' Changed values go into parallel arrays packed from index 0, and serial is the
                ' next free slot.
                If value(i) <> Trim(para_val(i)) Then  'Searching changed value index
                    changed_count = changed_count + 1
                    changed_para(serial) = i
                    para_changed_val(serial) = value(i)
                    msd_changed_val(serial) = msd_val(i)
                    serial = serial + 1
                End If
            Next i
            Dim sizing As Integer = 5
            Dim freq As Integer
            Dim data As String
            Dim cmd As String
            Dim start_para As Integer
            Dim end_para As Integer

            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            If changed_count <> 0 Then
                If connected Then
                    If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then 'On yes 
                        frmusBSAPMain.trvNode.Enabled = False
                        Application.DoEvents()
                        ' Batches of five: with 12 changes, i is 0, 5 and 10; the last batch has
                        ' end_para 15 > 12, so freq becomes 12 - 10 = 2.
                        For i = 0 To changed_count - 1 Step sizing
                            start_para = i
                            end_para = start_para + sizing
                            freq = sizing
                            If end_para > changed_count Then
                                freq = changed_count - start_para
                            End If

                            ' This spins until wait_for_milli_seconds returns True, spacing the
                            ' commands wait_time apart.
                            Do While wait_for_milli_seconds(wait_time) = False
                            Loop
                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value = Prg1.Value + 20
                            cmd = obj.Write_Mul_value(slaveaddress, para_changed_val, msd_changed_val, 0, start_para, end_para, freq) 'Making data request
                            Call LogGen(cmd, "Change meter Value Request")

                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value = Prg1.Value + 20

                            ' Input is read once before sending, so bytes already waiting are not
                            ' taken as the reply.
                            data = objComm.Input
                            objComm.Output = cmd 'Sending Command

                            data = ""
                            TimeOut = False
                            Timer1.Start()
                            ' Polls until the first bytes arrive or Timer1 sets TimeOut. After
                            ' that a 250 ms pause lets the rest of the reply come in before it is
                            ' appended.
                            Do While Len(data) <= 0 And TimeOut = False
                                Application.DoEvents()
                                data = objComm.Input
                            Loop
                            Do While wait_for_milli_seconds(250) = False
                            Loop
                            data &= objComm.Input
                            TimeOut = False
                            Timer1.Stop()
                            Call LogGen(data, "Reply")
                        Next
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        ' After all batches are sent, the main form re-reads the data, and this
                        ' form reloads only if the link is still connected.
                        frmusBSAPMain.SelectData()

                        If connected Then
                            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                            Prg1.Value = Prg1.Value + 20
                            loadGC()
                            MsgBox("Changed")
                        End If
                    Else
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        loadGC()
                    End If
                End If
            End If
        Catch ex As Exception
            Call SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        ' This runs after both success and exceptions, so the cursor, tree view and exchanging
        ' flag are always restored.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        frmusBSAPMain.trvNode.Enabled = True
        Application.DoEvents()
        exchanging = False
    End Sub
    ''' <summary>
    ''' Allows digits, backspace (code 8), and at most one "." and one "-" in the current text. Any
    ''' other key is cancelled by setting KeyChar to Chr(0).
    ''' </summary>
    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T7.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T16.KeyPress, T17.KeyPress, T18.KeyPress, T19.KeyPress, T20.KeyPress, T21.KeyPress, T22.KeyPress, T23.KeyPress, T24.KeyPress, T25.KeyPress, T26.KeyPress, T27.KeyPress, T28.KeyPress, T29.KeyPress, T30.KeyPress, T31.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress
        Try
            Dim txtArray() As Char = sender.text
            Dim strLen As Integer = sender.text.length

            Dim i As Integer
            Dim numPoint As Integer = 0
            Dim numMinu As Integer = 0
            For i = 0 To strLen - 1
                ' These counts cover the existing text only, so with "-1.5" already entered, a
                ' further "." or "-" is rejected.
                If txtArray(i) = "." Then numPoint += 1
            Next
            For i = 0 To strLen - 1
                If txtArray(i) = "-" Then numMinu += 1
            Next

            If ((e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9") Or Asc(e.KeyChar.ToString) = 8) Then
                Exit Sub
            Else
                If e.KeyChar = "." Then
                    If numPoint >= 1 Then
                        e.KeyChar = Chr(0)
                        Exit Sub
                    End If
                Else
                    If e.KeyChar = "-" Then
                        If numMinu >= 1 Then
                            e.KeyChar = Chr(0)
                            Exit Sub
                        End If
                    Else
                        e.KeyChar = Chr(0)
                        Exit Sub
                    End If
                End If
                Exit Sub
            End If
        Catch ex As Exception
            Call SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub

    Private Sub set_right()
        ' This is the same permission test as B1_Click. Here a failed test disables Apply for the
        ' whole form.
        If G_IsAdmin = False And Check_Right(G_GCStatus, "01") = False Then

            btnApply.Enabled = False
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer fires once for each reply wait, ending the polling loop in btnApply_Click.
        TimeOut = True
        Timer1.Stop()
    End Sub
End Class
