Imports CommonControls
''' <summary>
''' Live values screen. Each text box named T&lt;n&gt; shows para_val(n) as read from the device.
''' Timer2 re-reads the device every 10000 ms while connected.
''' </summary>
Public Class frmLiveIOValues
    ''' <summary>
    ''' Indexed by the number in a text box name, 0 to 200. LoadLiveIO replaces it with
    ''' frmBSAPMain.para_val on each call, and btnApply_Click compares every box against it to find
    ''' edits.
    ''' </summary>
    Dim para_val(200) As String
    ''' <summary>
    ''' Holds one entry per index, the same way para_val does. btnApply_Click copies msd_val(n) into
    ''' msd_addr beside the new text of box T&lt;n&gt;. LoadLiveIO also takes it from frmBSAPMain on
    ''' each call.
    ''' </summary>
    Dim msd_val(200) As String
    Dim signal_name(200) As String
    Dim unit_str(200) As String
    Dim para_val_55(200) As String
    Dim msd_val_55(200) As String
    Dim bool_val(200) As String
    Dim signal_name_55(200) As String
    Dim unit_str_55(200) As String
    Dim total_para As Integer

    ''' <summary>
    ''' Builds the outgoing write message in btnApply_Click. The reply is then read from
    ''' RMISMain.objComm, not from this object.
    ''' </summary>
    Dim obj As New BSAP

    Dim logical_on(50) As String
    Dim logical_off(50) As String
    Dim button As New Button

    Dim button_container As String
    Dim G_Response As String
    Dim button_num As Integer

    ''' <summary>
    ''' Timer1_Tick sets this flag. btnApply_Click clears it before each batch and stops polling for
    ''' a reply once it turns True.
    ''' </summary>
    Dim TimeOut As Boolean = False

    Dim TempText5 As String
    Dim TempText6 As String
    Dim TempText7 As String
    Dim to_stop As Boolean

    Private Sub frmLiveIOValues_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Restores the main window title that Load extended with this form's text.
        RMISMain.Text = "Remote Management Information System "
        ' Timer2_Tick checks this flag, so the timer is not started again once the form is
        ' closing.
        to_stop = True
        ischild = False
    End Sub

    Private Sub frmLiveIOValues_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ischild = True
            RMISMain.Text = "Remote Management Information System " & Me.Text
            Panel1.Enabled = True
            to_stop = False
            Me.UseWaitCursor = False
            set_Right()
            ' The boxes are filled once before Timer2 starts, so values appear at once. The first
            ' re-read follows 10000 ms later.
            LoadLiveIO()
            ' Timer1 works as a one-shot: its Tick sets TimeOut and stops it.
            Timer1.Interval = CInt(wait_time)
            ' Nothing else in this form starts Timer2. If an earlier step in this Try throws, the
            ' periodic refresh never begins, and only the buttons read the device again.
            Timer2.Start()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmConstants_Load", Now)
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Only btnApply_Click starts Timer1 and reads this flag, using it as a reply timeout.
        TimeOut = True
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Copies the value arrays from frmBSAPMain and writes para_val(n) into every direct child
    ''' control named T&lt;n&gt;.
    ''' </summary>
    Private Sub LoadLiveIO()
        Try
            Dim i As Integer
            ' The arrays are taken anew from frmBSAPMain on each call, so the boxes show whatever
            ' it holds at that moment.
            para_val = frmBSAPMain.para_val
            msd_val = frmBSAPMain.msd_val
            unit_str = frmBSAPMain.unit_str

            ' Only direct children of these thirteen group boxes are scanned, in this order. A box
            ' nested deeper, or in a group box not listed here, is never filled. btnApply_Click
            ' scans the same thirteen, so a new group box must be added in both places.
            For Each ctl As Control In GroupBox1.Controls
                ' The name after "T" must be a whole number within 0 to 200. Otherwise the
                ' conversion or the array index throws.
                If TypeOf ctl Is Textbox And Mid(ctl.Name, 1, 1) = "T" Then
                    ' The string is converted to Integer implicitly. A box named T12 gives Mid =
                    ' "12", so i = 12 and the box shows para_val(12).
                    i = Mid(ctl.Name, 2)
                    ctl.Text = para_val(i)
                End If
            Next ctl

            For Each ctl As Control In GroupBox2.Controls
                If TypeOf ctl Is Textbox And Mid(ctl.Name, 1, 1) = "T" Then
                    i = Mid(ctl.Name, 2)
                    ctl.Text = para_val(i)
                End If
            Next ctl

            For Each ctl As Control In GroupBox3.Controls
                If TypeOf ctl Is Textbox And Mid(ctl.Name, 1, 1) = "T" Then
                    i = Mid(ctl.Name, 2)
                    ctl.Text = para_val(i)
                End If
            Next ctl

            For Each ctl As Control In GroupBox4.Controls
                If TypeOf ctl Is Textbox And Mid(ctl.Name, 1, 1) = "T" Then
                    i = Mid(ctl.Name, 2)
                    ctl.Text = para_val(i)
                End If
            Next ctl

            For Each ctl As Control In GroupBox5.Controls
                If TypeOf ctl Is Textbox And Mid(ctl.Name, 1, 1) = "T" Then
                    i = Mid(ctl.Name, 2)
                    ctl.Text = para_val(i)
                End If
            Next ctl

            For Each ctl As Control In GroupBox6.Controls
                If TypeOf ctl Is Textbox And Mid(ctl.Name, 1, 1) = "T" Then
                    i = Mid(ctl.Name, 2)
                    ctl.Text = para_val(i)
                End If
            Next ctl

            For Each ctl As Control In GroupBox7.Controls
                If TypeOf ctl Is Textbox And Mid(ctl.Name, 1, 1) = "T" Then
                    i = Mid(ctl.Name, 2)
                    ctl.Text = para_val(i)
                End If
            Next ctl

            For Each ctl As Control In GroupBox9.Controls
                If TypeOf ctl Is Textbox And Mid(ctl.Name, 1, 1) = "T" Then
                    i = Mid(ctl.Name, 2)
                    ctl.Text = para_val(i)
                End If
            Next ctl

            For Each ctl As Control In GroupBox11.Controls
                If TypeOf ctl Is Textbox And Mid(ctl.Name, 1, 1) = "T" Then
                    i = Mid(ctl.Name, 2)
                    ctl.Text = para_val(i)
                End If
            Next ctl

            For Each ctl As Control In GroupBox12.Controls
                If TypeOf ctl Is Textbox And Mid(ctl.Name, 1, 1) = "T" Then
                    i = Mid(ctl.Name, 2)
                    ctl.Text = para_val(i)
                End If
            Next ctl

            For Each ctl As Control In GroupBox13.Controls
                If TypeOf ctl Is Textbox And Mid(ctl.Name, 1, 1) = "T" Then
                    i = Mid(ctl.Name, 2)
                    ctl.Text = para_val(i)
                End If
            Next ctl

            For Each ctl As Control In GroupBox14.Controls
                If TypeOf ctl Is Textbox And Mid(ctl.Name, 1, 1) = "T" Then
                    i = Mid(ctl.Name, 2)
                    ctl.Text = para_val(i)
                End If
            Next ctl

            For Each ctl As Control In GroupBox15.Controls
                If TypeOf ctl Is Textbox And Mid(ctl.Name, 1, 1) = "T" Then
                    i = Mid(ctl.Name, 2)
                    ctl.Text = para_val(i)
                End If
            Next ctl

        Catch ex As Exception
            ' Rethrown so that the caller, either Load or Timer2_Tick, logs the error.
            Throw
        End Try

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        Try
            ' The timer is stopped first, so the 10000 ms interval counts from the end of each
            ' refresh.
            Timer2.Stop()
            ' When not connected nothing is read, but the timer is still restarted below.
            If connected Then
                ' The cursor, the tree and the progress bar are set before the read. They are
                ' restored both at the end of this block and in the Catch, so a failed refresh
                ' leaves neither the tree disabled nor the bar visible.
                Me.UseWaitCursor = True
                frmBSAPMain.trvNode.Enabled = False
                prg1.Visible = True
                prg1.Value = 0
                prg1.Value = prg1.Value + 20
                ' LoadLiveIO runs only after SelectData returns, so the copy it takes from
                ' frmBSAPMain follows this read.
                frmBSAPMain.SelectData()

                ' Value must not exceed Maximum or the assignment throws. With the default Maximum
                ' of 100 the steps run 20, 40, 60.
                If prg1.Value + 20 >= prg1.Maximum Then
                    prg1.Value = 0
                End If
                prg1.Value = prg1.Value + 20

                LoadLiveIO()
                If prg1.Value + 20 >= prg1.Maximum Then
                    prg1.Value = 0
                End If
                prg1.Value = prg1.Value + 20
                ' The bar is forced to Maximum just before it is hidden, whatever value the steps
                ' reached.
                prg1.Value = prg1.Maximum
                prg1.Visible = False
                frmBSAPMain.trvNode.Enabled = True
                Me.UseWaitCursor = False
            End If

            ' Restarted only while the form is open. If the refresh throws, the Catch below
            ' restarts it.
            If Not to_stop Then Timer2.Start()
        Catch ex As Exception
            ' Logs the error, then undoes the busy state set at the top of the If block.
            SystemErrorLog(ex, Me.Name, "Timer2_Tick", Now)
            prg1.Visible = False
            frmBSAPMain.trvNode.Enabled = True
            Me.UseWaitCursor = False
            If Not to_stop Then Timer2.Start()
        End Try

    End Sub

    ''' <summary>
    ''' Sends the changed values in batches of five (Write_Mul_value), then reads the page again.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        ' new_val and msd_addr are packed lists. Entry k holds the text and msd_val of the k-th
        ' changed box in scan order, and change ends as their length. For example, if only T3 and
        ' T40 were edited, entries 0 and 1 hold them and change = 2.
        Dim new_val(200) As String
        Dim msd_addr(200) As String
        Dim change As Integer
        Dim index As Integer
        Try
            Me.UseWaitCursor = True
            prg1.Visible = True
            prg1.Value = 0
            prg1.Value += 20
            For Each container As Control In New Control() {GroupBox1, GroupBox2, GroupBox3, GroupBox4, GroupBox5, GroupBox6, GroupBox7, GroupBox9, GroupBox11, GroupBox12, GroupBox13, GroupBox14, GroupBox15}
                For Each ctl As Control In container.Controls
                    If TypeOf ctl Is CommonControls.Textbox And Mid(ctl.Name, 1, 1) = "T" Then
                        index = CInt(Mid(ctl.Name, 2))
                        ' A box counts as changed when its text differs from the stored value with
                        ' surrounding spaces trimmed.
                        If ctl.Text <> Trim(para_val(index)) Then
                            new_val(change) = ctl.Text
                            msd_addr(change) = msd_val(index)
                            change = change + 1
                        End If
                    End If
                Next
            Next
            ' Both conditions must hold. Otherwise nothing is sent and the edited text stays in
            ' the boxes until a later LoadLiveIO overwrites it.
            If change <> 0 And connected Then
                If MsgBox("Do you want to apply change?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    frmBSAPMain.trvNode.Enabled = False
                    Application.DoEvents()
                    Dim msg, reply As String
                    ' Sends at most five changes per message. With change = 12 the loop runs for
                    ' index 0, 5 and 10, passing counts Math.Min(5, 12 - 0) = 5, then 5, then
                    ' Math.Min(5, 2) = 2.
                    For index = 0 To change - 1 Step 5
                        ' Spins until wait_for_milli_seconds(wait_time) returns True before each
                        ' batch is written.
                        Do Until wait_for_milli_seconds(wait_time)
                        Loop
                        msg = obj.Write_Mul_value(slaveaddress, new_val, msd_addr, 0, index, index + 5, Math.Min(5, change - index))
                        LogGen(msg, "Change Value from Msd address" & index & " TO " & index + 5)
                        reply = RMISMain.objComm.Input
                        RMISMain.objComm.Output = msg
                        reply = ""
                        ' TimeOut is cleared before Timer1 starts, so a flag left from an earlier
                        ' batch cannot end this wait early.
                        TimeOut = False
                        Timer1.Start()
                        ' DoEvents lets Timer1.Tick run on this UI thread. Without it TimeOut
                        ' would never turn True, and the loop would wait for a reply indefinitely.
                        ' On timeout the reply stays empty and is logged, and the next batch is
                        ' still sent.
                        Do While Len(reply) <= 0 And Not TimeOut
                            Application.DoEvents()
                            reply = RMISMain.objComm.Input
                        Loop
                        ' After the first data arrives, loops until wait_for_milli_seconds(250)
                        ' returns True. It then appends whatever input has come since, so a reply
                        ' that arrives in pieces is logged as one.
                        Do
                        Loop Until wait_for_milli_seconds(250)
                        reply = reply & RMISMain.objComm.Input
                        TimeOut = False
                        Timer1.Stop()
                        LogGen(reply, "Reply")
                        ' The bar wraps instead of exceeding Maximum. With Maximum 100 it reads 20
                        ' before the first batch, then 40, 60 and 80. On the fourth batch 80 + 20
                        ' >= 100 resets it to 0 before adding, giving 20.
                        If prg1.Value + 20 >= prg1.Maximum Then prg1.Value = 0
                        prg1.Value += 20
                    Next
                    ' Reads the device again after all batches. The boxes are refilled and the
                    ' confirmation is shown only if the device is still connected.
                    frmBSAPMain.SelectData()
                    If connected Then
                        LoadLiveIO()
                        MsgBox("Changed")
                    End If
                Else
                    ' Answering No refills every box from para_val, discarding the edits.
                    LoadLiveIO()
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnApply_Click", Now)
        End Try
        ' Runs after the Try, so the bar, the cursor and the tree are reset whether or not an
        ' error was logged.
        prg1.Value = prg1.Maximum
        prg1.Visible = False
        Me.UseWaitCursor = False
        frmBSAPMain.trvNode.Enabled = True
        Application.DoEvents()
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' Uses the same read-then-copy order as Timer2_Tick, but without the progress bar and
        ' without disabling the tree. There is no Catch here, so an error from SelectData, or the
        ' rethrow in LoadLiveIO, propagates out of this handler.
        If connected Then
            Me.UseWaitCursor = True
            frmBSAPMain.SelectData()
            LoadLiveIO()
            Me.UseWaitCursor = False
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' frmBSAPMain is re-enabled only here. Closing the form by other means runs FormClosing,
        ' which stops Timer2 from restarting but does not run this line.
        frmBSAPMain.Enabled = True
        Me.Close()
    End Sub
End Class
