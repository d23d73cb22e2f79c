' Form that copies values from frmusBSAPMain's shared arrays into its text boxes, combo boxes and
' button captions, and lets the user write one two-state value back to a remote unit over
' RMISMain.objComm. On load it builds the method table, binds it to C1, fills the controls through
' loadGC and loadBoolean, and sets Timer1's interval from wait_time. btnAuto refreshes by calling
' frmusBSAPMain.SelectData and then running both loaders again. A write goes from btnOk to
' pending_request, which sends the value and reads it back, using Check_NeedPoll and
' UP_ACK_Routing when replies come back short. It then either updates the button caption or takes
' the link off-line.
Partial Public Class frmUCompressebiliy
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set while btnOk's exchange runs. pending_request calls DoEvents, so without this flag a
    ''' second OK click could start a nested exchange on the same port.
    ''' </summary>
    Private exchanging As Boolean = False

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmUCompressebiliy_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Restores the main window title that the load handler extended with the node name, and
        ' clears ischild.
        RMISMain.Text = "Remote Management Information System "
        ischild = False
    End Sub

    ''' <summary>
    ''' Order matters: makeDt must build dtMethod before fillcombo binds it to C1, and C1 must be
    ''' bound before loadGC sets its SelectedValue. Any failure is logged, and the form stays open
    ''' with whatever was filled so far.
    ''' </summary>
    Private Sub frmUCompressebiliy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            RMISMain.Text = "Remote Management Information System " & Node.Text
            ischild = True
            makeDt()
            fillcombo(C1, dtMethod, "desc", "number")

            set_right()
            loadGC()
            loadBoolean()
            Timer1.Interval = wait_time

        Catch ex As Exception
            SystemErrorLog(ex, Name, "frmUCompressebiliy_Load", Now)

        End Try


    End Sub

    ''' <summary>
    ''' Each text box in the four containers, and each combo in GroupBox2, is filled from para_val.
    ''' The index comes from the control name with its first character dropped, so C1 reads
    ''' para_val(1). A name whose remainder is not numeric makes CInt throw, and the error is passed
    ''' on to the caller.
    ''' </summary>
    Private Sub loadGC()
        Try
            para_val = frmusBSAPMain.para_val
            msd_val = frmusBSAPMain.msd_val
            unit_str = frmusBSAPMain.unit_str
            For Each Tbox As Control In TableLayoutPanel1.Controls
                If TypeOf (Tbox) Is CommonControls.Textbox Then
                    Dim index As Integer
                    index = CInt(Mid(Tbox.Name, 2))
                    Tbox.Text = para_val(index)
                End If
            Next

            For Each Tbox As Control In TableLayoutPanel2.Controls
                If TypeOf (Tbox) Is CommonControls.Textbox Then
                    Dim index As Integer
                    index = CInt(Mid(Tbox.Name, 2))
                    Tbox.Text = para_val(index)
                End If
            Next

            For Each Tbox As Control In Panel2.Controls
                If TypeOf (Tbox) Is CommonControls.Textbox Then
                    Dim index As Integer
                    index = CInt(Mid(Tbox.Name, 2))
                    Tbox.Text = para_val(index)
                End If
            Next

            For Each Tbox As Control In GroupBox1.Controls
                If TypeOf (Tbox) Is CommonControls.Textbox Then
                    Dim index As Integer
                    index = CInt(Mid(Tbox.Name, 2))
                    Tbox.Text = para_val(index)
                End If
            Next

            ' For C1, SelectedValue is matched against dtMethod's "number" column, which holds
            ' strings because the columns were added without a type.
            For Each cmb As Control In GroupBox2.Controls
                If TypeOf (cmb) Is CommonControls.ComboBox Then
                    Dim cmb1 As CommonControls.ComboBox
                    Dim index As Integer
                    index = CInt(Mid(cmb.Name, 2))
                    cmb1 = cmb
                    cmb1.SelectedValue = para_val(index)
                End If
            Next


        Catch ex As Exception

            Throw

        End Try

    End Sub

    ''' <summary>
    ''' A GroupBox3 button shows the logicalon text when bool_val at its name-derived index is 1,
    ''' and the logicaloff text for any other value. Names are parsed the same way as in loadGC.
    ''' </summary>
    Private Sub loadBoolean()

        Try
            para_val_55 = frmusBSAPMain.para_val_55
            msd_val_55 = frmusBSAPMain.msd_val_55
            unit_str_55 = frmusBSAPMain.unit_str_55
            bool_val = frmusBSAPMain.bool_val
            logicalon = frmusBSAPMain.logicalOn
            logicaloff = frmusBSAPMain.logicalOff

            For Each Tbox As Control In GroupBox3.Controls
                If TypeOf (Tbox) Is CommonControls.Button Then
                    Dim index As Integer
                    index = CInt(Mid(Tbox.Name, 2))
                    If bool_val(index) = 1 Then
                        Tbox.Text = Trim(logicalon(index))
                    Else
                        Tbox.Text = Trim(logicaloff(index))
                    End If

                End If
            Next
        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Builds a new three-row lookup whose numbers 0 to 2 become C1's values and whose descriptions
    ''' are shown.
    ''' </summary>
    Private Sub makeDt()

        Try
            dtMethod = New DataTable

            dtMethod.Columns.Add("number")
            dtMethod.Columns.Add("desc")

            Dim row As Data.DataRow
            row = dtMethod.NewRow()
            row(0) = 0
            row(1) = "NX-19"
            dtMethod.Rows.Add(row)

            row = dtMethod.NewRow()
            row(0) = 1
            row(1) = "AGA8 Detail"
            dtMethod.Rows.Add(row)

            row = dtMethod.NewRow()
            row(0) = 2
            row(1) = "AGA8 Gross"
            dtMethod.Rows.Add(row)


        Catch ex As Exception
            Throw

        End Try


    End Sub

    ''' <summary>
    ''' DataSource is cleared first so the new display and value members are set while nothing is
    ''' bound, and only then is the table attached. item1 defaults to empty, which leaves
    ''' ValueMember empty.
    ''' </summary>
    Private Sub fillcombo(ByVal cmb As CommonControls.ComboBox, ByVal dt As DataTable, ByVal item As String, Optional ByVal item1 As String = "")
        Try

            cmb.DataSource = Nothing
            cmb.DisplayMember = item
            cmb.ValueMember = item1
            cmb.DataSource = dt
        Catch ex As Exception
            Throw

        End Try

    End Sub

    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try

            ' Does nothing when not connected.
            If connected = True Then

                Me.UseWaitCursor = True
                Prg1.Visible = True
                Prg1.Value = 0

                ' With a Maximum of 100 the bar steps 20, 40, 60 and then jumps to 100 before
                ' being hidden. The resets to 0 only fire for a small Maximum, for example 40 or
                ' less at the first check.
                Prg1.Value = Prg1.Value + 20
                frmusBSAPMain.SelectData()

                If (Prg1.Value + 20) >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                loadGC()
                loadBoolean()
                If (Prg1.Value + 20) >= Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 20
                Prg1.Value = Prg1.Maximum
                Prg1.Visible = False


                Me.UseWaitCursor = False

            End If

        Catch ex As Exception
            ' Restores the cursor and hides the bar, which the success path would otherwise have
            ' done.
            SystemErrorLog(ex, Me.Name, "btnAuto_Click", Now)
            Prg1.Visible = False
            Me.UseWaitCursor = False
        End Try

    End Sub
    ''' <summary>
    ''' Writes txtValue to the point at msd_val_55(button_num), then reads the point back and shows
    ''' the matching on or off text on the button. On repeated failure it takes the link off-line.
    ''' Errors reset the UI and are rethrown to btnOk.
    ''' </summary>
    Public Sub pending_request()
        Dim returnmessage As String
        Dim Response As String
        Dim Rep_Flag As Boolean
        Dim j As Integer
        Dim My_Index As Integer
        Dim rep As String
        Dim Flg As String
        My_Index = 0

        Try
            Me.UseWaitCursor = True
            ' Items 0 and 1 are the on and off texts added by changeBoolVal, so "on" writes 1 and
            ' "off" writes 0. Any other selection keeps whatever txtValue already holds.
            If cmbValue.SelectedIndex = 0 Then
                txtValue.Text = "1"
            ElseIf cmbValue.SelectedIndex = 1 Then
                txtValue.Text = "0"

            End If

            returnmessage = obj.Write_value(slaveaddress, txtValue.Text, msd_val_55(button_num), 1)
            LogGen(returnmessage, "Write Value" & txtValue.Text)
            Response = ""
            ' Reading Input before sending drains leftover bytes so they are not taken as part of
            ' this reply.
            Response = RMISMain.objComm.Input

            RMISMain.objComm.Output = returnmessage

            Response = ""

            TimeOut = False
            Timer1.Start()

            ' Waits until the first bytes arrive or TimeOut becomes True. DoEvents keeps the form
            ' and Timer1 running during the wait.
            While Len(Response) <= 0 And TimeOut = False

                System.Windows.Forms.Application.DoEvents()

                Response = RMISMain.objComm.Input()
            End While
            ' After the first bytes, a further 250 ms wait and one more read append the rest of a
            ' reply that arrived in pieces.
            Do While Timer.wait_for_milli_seconds(250) = False
            Loop
            Response = Response & RMISMain.objComm.Input()

            TimeOut = False
            Timer1.Stop()

            LogGen(Response, "Write Value Reply")

            ' Allows up to four read-back attempts. A reply of 18 characters or fewer counts as
            ' failed and increments My_Index, so after the fourth failure it is 4 and the off-line
            ' path below runs.
            Do While (My_Index <= 3)

                returnmessage = obj.get_by_address(slaveaddress, msd_val_55(button_num))
                LogGen(returnmessage, "Read Data")

                Response = ""
                Response = RMISMain.objComm.Input()

                RMISMain.objComm.Output = returnmessage

                Response = ""

                TimeOut = False
                Timer1.Start()

                While Len(Response) <= 0 And TimeOut = False

                    System.Windows.Forms.Application.DoEvents()
                    Response = RMISMain.objComm.Input()
                End While
                Do While Timer.wait_for_milli_seconds(250) = False
                Loop
                Response = Response & RMISMain.objComm.Input()

                TimeOut = False
                Timer1.Stop()

                LogGen(Response, "Reply Data")

                ' Collapses each doubled DLE pair into a single DLE before the length checks.
                rep = Chr(DLE) & Chr(DLE)
                Response = Replace(Response, rep, Chr(DLE))

                Rep_Flag = Check_NeedPoll(Response)
                ' While Check_NeedPoll reports a short reply, each of up to three rounds takes the
                ' polled reply from G_Response and sends an up-acknowledge. j ends at 0 if the
                ' first reply was long enough, at the round where a good reply appeared, or at 3
                ' after all three rounds.
                For j = 0 To 2
                    If Rep_Flag = True Then

                        Response = G_Response
                        UP_ACK_Routing()

                        Rep_Flag = Check_NeedPoll(Response)

                    Else
                        Exit For
                    End If

                Next

                rep = Chr(DLE) & Chr(DLE)
                If Len(Response) > 18 Then
                    ' Polled replies have not been through the DLE collapse above, so it is
                    ' repeated only when at least one poll round ran.
                    If j > 0 Then Response = Replace(Response, rep, Chr(DLE))
                    Flg = frmusBSAPMain.MagnifyAddressResponse(Response)
                    ' Any result other than 1 shows the off text.
                    If Flg = 1 Then
                        button.Text = Trim(logicalon(button_num))
                    Else
                        button.Text = Trim(logicaloff(button_num))
                    End If
                    Exit Do
                Else
                    My_Index = My_Index + 1
                End If
            Loop

            ' Reached only after four failed read-backs. It re-enables the panel, marks the status
            ' OFF-LINE, and closes the port.
            If My_Index > 3 Then
                MsgBox("Error occured in communication", MsgBoxStyle.OkOnly)
                connected = False
                Panel1.Enabled = True
                Panel8.Visible = False
                Me.UseWaitCursor = False
                RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                RMISMain.ToolStripStatusLabel3.BackColor = Color.Red
                If modem = True Then
                    If RMISMain.objComm.PortOpen = True Then
                        ' "+++" followed by a 1500 ms pause and then "ath" are the Hayes escape
                        ' and hang-up commands, so the modem call is dropped before the port
                        ' closes.
                        RMISMain.objComm.Output = "+++"
                        Do While Timer.wait_for_milli_seconds(1500) = False
                        Loop
                        RMISMain.objComm.Output = "ath" & vbCr
                        RMISMain.objComm.PortOpen = False
                    End If
                Else
                    If RMISMain.objComm.PortOpen = True Then
                        RMISMain.objComm.PortOpen = False
                    End If
                End If
                Exit Sub
            End If

            Panel1.Enabled = True
            Panel8.Visible = False
            Me.UseWaitCursor = False

            Exit Sub

        Catch ex As Exception
            ' Stops the timer and restores the panels and cursor before rethrowing, so btnOk can
            ' log the error.
            Timer1.Stop()
            TimeOut = False
            Panel1.Enabled = True
            Panel8.Visible = False
            Me.UseWaitCursor = False
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' A reply of 11 to 25 characters is treated as needing a poll. The method sends POLL_RTU_New,
    ''' waits a fixed wait_time rather than watching for input, and leaves the reply in G_Response,
    ''' because the change to the ByVal Response parameter is not seen by the caller. Any other
    ''' length, including empty, returns False.
    ''' </summary>
    Public Function Check_NeedPoll(ByVal Response As String) As Boolean
        Dim returnmessage As String

        Try

            If Len(Response) > 10 And Len(Response) < 26 Then

                returnmessage = obj.POLL_RTU_New(slaveaddress)
                LogGen(returnmessage, "Check need Pol Req")

                RMISMain.objComm.Output = returnmessage
                Response = ""

                Do While Timer.wait_for_milli_seconds(wait_time) = False
                Loop
                Response = RMISMain.objComm.Input()
                LogGen(Response, "Check need Pol Response")
                G_Response = Response

                Return True
            Else
                Return False
            End If

        Catch ex As Exception

            Throw
        End Try

    End Function

    ''' <summary>
    ''' Sends the up-acknowledge poll and waits wait_time. The reply is only logged, never returned
    ''' or checked.
    ''' </summary>
    Public Sub UP_ACK_Routing()
        Dim returnmessage As String
        Dim Response As String

        Try
            returnmessage = obj.POLL_RTU_UpAck(slaveaddress)
            LogGen(returnmessage, "Up Ack Request")
            RMISMain.objComm.Output = returnmessage
            Response = ""
            Do While Timer.wait_for_milli_seconds(wait_time) = False
            Loop
            Response = RMISMain.objComm.Input()
            LogGen(Response, "Up Ack Response")

        Catch ex As Exception
            Throw
        End Try


    End Sub


    ''' <summary>
    ''' Opens the edit panel for the current button. It lists the on text first so that the item
    ''' indexes match the 1/0 mapping in pending_request. button, button_num and button_container
    ''' are only read here.
    ''' </summary>
    Private Sub changeBoolVal()

        Try
            Panel1.Enabled = False
            Panel8.Visible = True
            lblParameter.Text = button_container
            cmbValue.Items.Clear()
            cmbValue.Items.Add(Trim(logicalon(button_num)))
            cmbValue.Items.Add(Trim(logicaloff(button_num)))
            cmbValue.Text = button.Text
        Catch ex As Exception
            Throw

        End Try


    End Sub

    ''' <summary>
    ''' Closes the edit panel without writing anything.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Panel1.Enabled = True
        Panel8.Visible = False

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Ignores clicks that arrive through DoEvents while an exchange is already running.
        ' Finally always clears the flag, even when pending_request throws.
        If exchanging Then
            Exit Sub
        End If
        exchanging = True
        Try
            pending_request()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnOk_Click", Now)

        Finally
            exchanging = False
        End Try
    End Sub

End Class
