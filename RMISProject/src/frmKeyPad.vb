' Shows a range of parameter values and their units in numbered text boxes and labels, lets the
' user edit them, and writes only the changed values back to a slave device over the serial port.
' On load it takes the value, msd and unit arrays from frmBSAPMain and fills the controls. Apply
' compares the boxes with the loaded values and sends the differences in packets of up to five,
' waiting between sends. After sending it asks frmBSAPMain to read the data again and redisplays
' it. While the form is open the shared ischild flag is set and the main window title names this
' form.
Imports System.Globalization.CultureInfo
Imports MSCommLib
Public Class frmKeyPad
    ''' <summary>
    ''' Last values read for each parameter, indexed by the number in a text box name; Apply
    ''' compares edits against these.
    ''' </summary>
    Dim para_val(200) As String
    ''' <summary>
    ''' Per-parameter values sent with each changed value in a write request.
    ''' </summary>
    Dim msd_val(200) As String
    Dim signal_name(200) As String
    Dim unit_str(200) As String
    ''' <summary>
    ''' Number of parameters in the selected range minus one, taken from frmBSAPMain on each Apply.
    ''' </summary>
    Dim total_para As Integer
    ''' <summary>
    ''' Builds the write request string that goes to the port.
    ''' </summary>
    Dim obj As New BSAP
    Dim collect_continue As Boolean
    Dim pending_real As Boolean

    ''' <summary>
    ''' Re-enables frmBSAPMain before closing.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        frmBSAPMain.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Restores the main title and clears ischild however the form is closed, so it also runs after
    ''' btnClose.
    ''' </summary>
    Private Sub frmKeyPad_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
        ischild = False
    End Sub

    Private Sub frmKeyPad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ischild = True
            RMISMain.Text = "Remote Management Information System " + Me.Text
            ' Arrays are taken from frmBSAPMain here, so the fills below show whatever that form
            ' last read.
            para_val = frmBSAPMain.para_val
            msd_val = frmBSAPMain.msd_val
            unit_str = frmBSAPMain.unit_str
            set_right()
            LoadKeypad()
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmKeyPad_Load", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Fills controls by the number after the first character of their name, so "T7" shows
    ''' para_val(7). Labels are filled only when the name is at most three characters, so "L12" gets
    ''' unit_str(12) and longer-named caption labels are left alone. A name whose tail is not a
    ''' number makes CInt fail, and the error goes back to the caller.
    ''' </summary>
    Public Sub LoadKeypad()
        Try
            Dim c As Control
            Dim j As Integer

            For Each c In Me.TableLayoutPanel1.Controls
                If TypeOf c Is CommonControls.Textbox Then
                    j = CInt(Mid(c.Name, 2))
                    c.Text = para_val(j)
                End If
            Next
            For Each c In Me.TableLayoutPanel2.Controls
                If TypeOf c Is CommonControls.Textbox Then
                    j = CInt(Mid(c.Name, 2))
                    c.Text = para_val(j)
                End If
            Next

            For Each c In Me.TableLayoutPanel1.Controls
                If TypeOf c Is CommonControls.Label AndAlso Len(c.Name) <= 3 Then
                    j = CInt(Mid(c.Name, 2))
                    c.Text = unit_str(j)
                End If
            Next

            For Each c In Me.TableLayoutPanel2.Controls
                If TypeOf c Is CommonControls.Label AndAlso Len(c.Name) <= 3 Then
                    j = CInt(Mid(c.Name, 2))
                    c.Text = unit_str(j)
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs compare, confirm, send in batches, then reread; the progress bar and cursor are reset
    ''' after the Try on every path.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Try
            Dim change_count As Integer
            Dim new_val(200) As String
            Dim i As Integer
            Dim str As String
            Dim ret_str As String
            Dim start_index, end_index As Integer
            Dim Total_One_Packet As Integer
            Dim packet_len As Integer
            Dim change_pos As Integer
            Dim change_index(200) As String
            Dim change_val(200) As String
            Dim change_msd(200) As String
            Dim c As Control
            Dim msd_string As String
            Dim j As Integer
            change_count = 0
            msd_string = ""
            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0
            ' Each step adds 20 but wraps to 0 first when that would reach Maximum, so with
            ' Maximum 100 a value of 80 goes to 20, not 100.
            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            For Each c In Me.TableLayoutPanel1.Controls
                If TypeOf c Is CommonControls.Textbox Then
                    j = CInt(Mid(c.Name, 2))
                    new_val(j) = c.Text
                End If
            Next

            For Each c In Me.TableLayoutPanel2.Controls
                If TypeOf c Is CommonControls.Textbox Then
                    j = CInt(Mid(c.Name, 2))
                    new_val(j) = c.Text
                End If
            Next

            ' The index range is 1 to end_count - start_count + 1; for example start 10 and end 21
            ' gives total_para 11 and checks boxes 1 to 12.
            total_para = frmBSAPMain.end_count - frmBSAPMain.start_count
            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            For i = 1 To total_para + 1
                ' Old values are trimmed before comparing, so a value that differs only by padding
                ' counts as unchanged; matches are packed from position 0 of the change arrays.
                If new_val(i) <> Trim(para_val(i)) Then
                    change_count = change_count + 1
                    change_index(change_pos) = i
                    change_val(change_pos) = new_val(i)
                    change_msd(change_pos) = msd_val(i)
                    change_pos += 1
                End If
            Next

            Total_One_Packet = 5
            If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
            Prg1.Value = Prg1.Value + 20
            ' Nothing is sent, and the boxes are left as typed, when there are no changes or the
            ' port is not connected.
            If change_count <> 0 AndAlso connected = True Then
                If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' The tree on the main form stays disabled while the writes run, so the
                    ' selection cannot change mid-send.
                    frmBSAPMain.trvNode.Enabled = False
                    System.Windows.Forms.Application.DoEvents()
                    ' Batches of five: with 12 changes index1 takes 0, 5 and 10, and the last
                    ' batch has end_index 15 but packet_len 12 - 10 = 2.
                    For index1 = 0 To change_count - 1 Step Total_One_Packet
                        start_index = index1
                        end_index = start_index + Total_One_Packet

                        packet_len = Total_One_Packet
                        If end_index > change_count Then
                            packet_len = change_count - (start_index)
                        End If

                        ' Blocks until the timer helper reports that wait_time has passed, giving
                        ' the device time between requests.
                        Do
                        Loop While Timer.wait_for_milli_seconds(wait_time) = False
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20

                        str = obj.Write_Mul_value(CInt(slaveaddress), change_val, change_msd, 0, start_index, end_index, packet_len)
                        LogGen(str, "Change keypad Value Request")
                        ' Reading Input empties the receive buffer, so the reply read after the
                        ' wait holds only the answer to this request.
                        ret_str = RMISMain.objComm.Input
                        RMISMain.objComm.Output = str
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        Do
                        Loop While Timer.wait_for_milli_seconds(wait_time) = False
                        ret_str = ""
                        ret_str = RMISMain.objComm.Input
                        LogGen(ret_str, "Reply")
                    Next
                    If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                    Prg1.Value = Prg1.Value + 20
                    ' Reads the values from the device again, so the boxes show what the device
                    ' now holds, not what was typed.
                    frmBSAPMain.SelectData()
                    If connected = True Then
                        If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 20
                        LoadKeypad()
                        MsgBox("Changed")
                    End If
                Else
                    If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                    Prg1.Value = Prg1.Value + 20
                    ' Declining the prompt redisplays the last read values and drops the edits.
                    LoadKeypad()
                End If
            End If

        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        frmBSAPMain.trvNode.Enabled = True
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Rereads and redisplays the values without writing anything; only runs while connected.
    ''' </summary>
    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            If connected = True Then
                Me.UseWaitCursor = True
                Prg1.Visible = True
                Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                frmBSAPMain.SelectData()
                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                LoadKeypad()
                If Prg1.Value + 20 >= Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 20
                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False
                Me.UseWaitCursor = False
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnAuto_Click", Now)
            Prg1.Visible = False
            Me.UseWaitCursor = False
        End Try
    End Sub

    ''' <summary>
    ''' Lets through digits, backspace (code 8), one "." and one "-" anywhere in the text; any other
    ''' key is swallowed by setting KeyChar to Chr(0). The counts come from the text before the key
    ''' is added.
    ''' </summary>
    Private Sub textbox_validation(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress


        Try
            Dim c() As Char
            Dim count As Integer
            Dim minus_count, dot_count As Integer
            c = CType(sender.text, Char())
            count = sender.text.length
            dot_count = 0
            minus_count = 0
            For i As Integer = 0 To count - 1
                If c(i) = "." Then
                    dot_count = dot_count + 1
                End If
            Next
            For i As Integer = 0 To count - 1
                If c(i) = "-" Then
                    minus_count = minus_count + 1
                End If
            Next

            If (e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9") Or Asc(e.KeyChar.ToString) = 8 Then
            ElseIf e.KeyChar = "." Then
                If dot_count >= 1 Then
                    e.KeyChar = Chr(0)
                End If
            ElseIf e.KeyChar = "-" Then
                If minus_count >= 1 Then
                    e.KeyChar = Chr(0)
                End If
            Else
                e.KeyChar = Chr(0)
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Apply stays enabled only for an administrator or a user holding right "01" on the keypad
    ''' screen.
    ''' </summary>
    Private Sub set_right()
        If G_IsAdmin = False And Check_Right(G_Keypad, "01") = False Then
            btnApply.Enabled = False
        End If
    End Sub

   
End Class
