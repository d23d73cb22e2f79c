''' <summary>
''' Shows a keypad form of device parameters and writes the edited ones back over the main form's
''' communication link. On load it takes the current values, msd values and unit strings from
''' frmBSAPMain, then fills each textbox and short-named label by the number that follows the first
''' letter of its control name. Apply compares the textboxes with the loaded values and sends only
''' the changed entries, five per message, through the BSAP object. After a write, or on Auto, it
''' asks frmBSAPMain to reread the data and then refills the keypad from the arrays it copied at
''' load.
''' </summary>
Public Class frmTeleKeyPadAga7
    ''' <summary>
    ''' Parameter values as last read, indexed by the number in each textbox name; Apply compares
    ''' edits against these.
    ''' </summary>
    Dim para_val(200) As String
    Dim msd_val(200) As String
    Dim signal_name(200) As String
    Dim unit_str(200) As String
    Dim total_para As Integer
    ''' <summary>
    ''' Builds the write messages that Apply sends.
    ''' </summary>
    Dim obj As New BSAP
    Dim collect_continue As Boolean
    Dim pending_real As Boolean

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Re-enables the main BSAP form before closing.
        My.Forms.frmBSAPMain.Enabled = True
        Me.Close()
    End Sub

    Private Sub frmKeyPad_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Forms.RMISMain.Text = "Remote Management Information System "
        ischild = False
    End Sub

    Private Sub frmKeyPad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ischild = True
            My.Forms.RMISMain.Text = "Remote Management Information System " & Me.Text
            ' The arrays are taken from frmBSAPMain rather than copied element by element, so the
            ' keypad shows whatever that form holds after SelectData_Tele.
            para_val = frmBSAPMain.para_val
            msd_val = My.Forms.frmBSAPMain.msd_val
            unit_str = My.Forms.frmBSAPMain.unit_str
            Call set_right()

            LoadKeypad()
            Application.DoEvents()
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "frmKeyPad_Load", Now)
        End Try
    End Sub

    Public Sub LoadKeypad()
        Try
            For Each ctl As Control In TableLayoutPanel1.Controls
                If TypeOf ctl Is CommonControls.Textbox Then
                    Dim txtnumber As Integer
                    ' A textbox named T7 gives Mid = "7", implicitly converted to 7, so it shows
                    ' para_val(7); a name whose tail is not numeric throws and is rethrown to the
                    ' caller.
                    txtnumber = Mid(ctl.Name, 2)
                    ctl.Text = para_val(txtnumber)
                End If

                If TypeOf ctl Is CommonControls.Label Then

                    ' Only names of three characters or fewer, such as a letter and two digits,
                    ' are treated as unit labels; longer label names are left untouched.
                    If Len(ctl.Name) <= 3 Then
                        Dim txtnumber As Integer
                        txtnumber = Mid(ctl.Name, 2)
                        ctl.Text = unit_str(txtnumber)
                    End If

                End If

            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Try
            ' c starts at 0 and is used first as the write position for changed entries, then
            ' reused as the exclusive batch end.
            Dim i, count, c, l As Integer
            count = 0
            Dim msg As String = ""
            Me.UseWaitCursor = True
            Prg1.Visible = True
            Prg1.Value = 0

            Dim ch As Control
            Dim ind As Integer
            Dim val(200) As String
            Prg1.Value = Prg1.Value + 20

            For Each ch In TableLayoutPanel1.Controls
                If TypeOf ch Is CommonControls.Textbox Then
                    ind = Mid(ch.Name, 2)
                    val(ind) = ch.Text
                End If
            Next

            ' The bar advances in steps of 20 and drops back to 0 whenever the next step would
            ' reach Maximum, so it cycles during long writes.
            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20


            Dim reg_add(200) As String
            Dim reg_val(200) As String
            Dim r_msd_val(200) As String

            For i = 1 To para_val.Length - 1
                ' Index 0 is skipped; each entry whose edited text differs from the trimmed stored
                ' value is packed at the front of reg_val and r_msd_val in index order.
                If val(i) <> Trim(para_val(i)) Then
                    count = count + 1
                    reg_add(c) = CStr(i)
                    reg_val(c) = val(i)
                    r_msd_val(c) = msd_val(i)
                    c = c + 1
                End If
            Next i


            Dim ln_cnt As Integer
            ln_cnt = 5

            If Prg1.Value + 20 >= Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 20
            If count <> 0 AndAlso connected = True Then
                If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = vbYes Then
                    My.Forms.frmBSAPMain.trvNode.Enabled = False
                    Application.DoEvents()
                    ' Changes go out in batches of ln_cnt: with 12 changes the calls get (l, c,
                    ' ind) = (0,5,5), (5,10,5) and (10,15,2), the last ind being count - l.
                    For i = 0 To count - 1 Step ln_cnt
                        l = i
                        c = l + ln_cnt
                        ind = ln_cnt

                        If c > count Then
                            ind = count - l

                        End If
                        ' Busy-waits until wait_time has elapsed before each request is sent.
                        While (wait_for_milli_seconds(wait_time)) = False
                        End While
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        msg = obj.Write_Mul_value(slaveaddress, reg_val, r_msd_val, 0, l, c, ind)
                        LogGen(msg, "Change keypad Value Request")

                        Dim alarm As String = CStr(RMISMain.objComm.Input)

                        ' Setting Output sends the built message; the second wait gives the device
                        ' time to answer before Input is read and logged as the reply.
                        RMISMain.objComm.Output = msg
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20

                        While (wait_for_milli_seconds(wait_time)) = False
                        End While

                        alarm = ""
                        alarm = RMISMain.objComm.Input
                        LogGen(alarm, "Reply")
                    Next
                    If Prg1.Value + 20 >= Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 20
                    ' Rereads the device so the keypad shows the values actually stored, not the
                    ' typed ones; the refill happens only if the link is still connected.
                    My.Forms.frmBSAPMain.SelectData_Tele()
                    If connected = True Then
                        If Prg1.Value + 20 >= Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 20
                        LoadKeypad()
                        MsgBox("Changed")
                    End If
                Else
                    If Prg1.Value + 20 >= Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 20
                    ' Declining the prompt reloads the stored values, discarding the typed edits.
                    LoadKeypad()

                End If


            End If

        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try


        ' Runs after both success and a logged exception, so the wait cursor and progress bar are
        ' always cleared and the tree is re-enabled.
        Prg1.Value = Prg1.Maximum
        Prg1.Visible = False
        Me.UseWaitCursor = False
        My.Forms.frmBSAPMain.trvNode.Enabled = True
        Application.DoEvents()
    End Sub

    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            If connected = True Then
                Me.UseWaitCursor = True
                Prg1.Visible = True
                Prg1.Value = 0

                Prg1.Value = Prg1.Value + 20
                ' Auto refreshes from the device without writing anything.
                My.Forms.frmBSAPMain.SelectData_Tele()
                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                LoadKeypad()

                If Prg1.Value + 20 >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20


                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False
                Me.UseWaitCursor = False
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnAuto_Click", Now)
            Prg1.Visible = False
            Me.UseWaitCursor = False
        End Try
    End Sub


    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
       T1.KeyPress, T3.KeyPress, T4.KeyPress, T7.KeyPress, T5.KeyPress, T6.KeyPress, T8.KeyPress, T9.KeyPress
        Try
            ' Counts the dots and dashes already in the box so that a second one of either can be
            ' rejected.
            Dim ch As Char() = sender.text
            Dim l As Integer = sender.text.length

            Dim i As Integer
            Dim dotcount As Integer = 0
            Dim dashcount As Integer = 0
            For i = 0 To l - 1
                If ch(i) = "." Then dotcount += 1
            Next
            For i = 0 To l - 1
                If ch(i) = "-" Then dashcount += 1
            Next
            ' Digits and backspace (code 8) always pass; one dot and one dash are allowed anywhere
            ' in the text, and any other key is swallowed by setting KeyChar to 0.
            If (e.KeyChar.ToString() >= "0" And e.KeyChar.ToString() <= "9") Or Asc(e.KeyChar.ToString()) = 8 Then
            Else
                If e.KeyChar = "." Then
                    If dotcount >= 1 Then
                        e.KeyChar = ChrW(0)
                    End If
                ElseIf e.KeyChar = "-" Then
                    If dashcount >= 1 Then
                        e.KeyChar = ChrW(0)
                    End If
                Else
                    e.KeyChar = ChrW(0)
                End If
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub

    Private Sub set_right()
        ' Apply stays enabled for administrators or for users holding right "01" on the keypad;
        ' otherwise it is disabled.
        If G_IsAdmin = False And Check_Right(G_Keypad, "01") = False Then
            btnApply.Enabled = False
        End If

    End Sub
End Class
