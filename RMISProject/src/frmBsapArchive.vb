' Collects daily, hourly or minutely archive records from a remote unit over the serial port held
' in RMISMain.objComm, shows them in lsvArchive, and can store them in the database or write them
' to a tab-separated file. A collection first asks for the archive's sequence range, then pages
' through the field definition to build the grid columns, then pages through the data records
' newest-first or oldest-first, turning each record into a grid row through fill_data_grid. Each
' request is written to objComm.Output and its reply is read by wait_function; Check_NeedPoll and
' UP_ACK_Routing may then exchange extra frames and leave the final reply in G_Response. The
' shared flags isDaily, isHourly and isMinutely select both the archive number and the history
' type. to_be_stop, raised by the Stop button while Application.DoEvents runs inside the paging
' loops, ends a collection early.
Imports MSCommLib
Imports System.Threading.Thread
Public Class frmBsapArchive
    ''' <summary>
    ''' Raised by btnStop_Click and cleared at the start of each collect method. The paging loops
    ''' test it, and it can change during a collection only because those loops call
    ''' Application.DoEvents, which lets the Stop click run.
    ''' </summary>
    Dim to_be_stop As Boolean
    ''' <summary>
    ''' Shared so other code can set them before the form opens. Each radio handler sets one flag
    ''' True and the other two False. The flags pick the archive number (1, 2 or 3 within a stream)
    ''' and the history type id used by the load handler and SaveArchive. If none is True, archiveNo
    ''' stays 0.
    ''' </summary>
    Public Shared isDaily As Boolean
    Public Shared isHourly As Boolean
    Public Shared isMinutely As Boolean
    ''' <summary>
    ''' Builds every outgoing command frame and decodes the four-byte analog values in archive
    ''' records.
    ''' </summary>
    Dim obj As New BSAP
    ''' <summary>
    ''' Result of the most recent Check_NeedPoll call; the callers' up-ack loops test it.
    ''' </summary>
    Dim Poll_Bool As Boolean
    ''' <summary>
    ''' Latest reply from the unit. Check_NeedPoll replaces it with the poll reply when a poll is
    ''' needed, and each caller reads the reply back from here, not from its own variable.
    ''' </summary>
    Dim G_Response, File_name As String
    ''' <summary>
    ''' no_of_field is the total field count reported by the definition replies. TotalSeqNo is ASEQ
    ''' minus OSEQ, the number of records a collection tries to fetch.
    ''' </summary>
    Dim no_of_field, TotalSeqNo As Integer
    ''' <summary>
    ''' record_length is the byte size of one archive record, no_of_res is the record count in the
    ''' latest data reply, and Ano is how many of those records were turned into rows.
    ''' </summary>
    Dim record_length, no_of_res, Ano As Integer
    ''' <summary>
    ''' Field names from the definition replies, stored from index 0 in the order received. The
    ''' array grows with ReDim Preserve once an archive has more than 71 fields.
    ''' </summary>
    Dim Field_name(70), arrivdata(10) As String
    Dim lsvgrid As CommonControls.ListViewGrid
    ''' <summary>
    ''' The row currently being built. Callers create a new item before each fill_data_grid call,
    ''' because fill_data_grid adds its sub-items to this field.
    ''' </summary>
    Dim LsvItem, LsvItem1 As CommonControls.ListViewItem
    ''' <summary>
    ''' Holds the rows of one data reply at indexes 1 to no_of_res, so they can be added to the grid
    ''' in forward or reverse order. Index 0 is never filled.
    ''' </summary>
    Dim tempLsvItem(10) As CommonControls.ListViewItem
    ''' <summary>
    ''' Set True by Timer2_Tick.
    ''' </summary>
    Dim TimeOut As Boolean = False
#Region "Constant Control's Code"
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Starts a collection only when common.connected is True. It disables Collect, Save, Close and
    ''' the new-first box and enables Stop for the duration. Failures inside collection are rethrown
    ''' up to here, so the Catch logs them and puts the buttons and labels back into their idle
    ''' state.
    ''' </summary>
    Private Sub btnCollect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollect.Click
        Dim ex As Exception
        Try


            If common.connected = True Then
                btnCollect.Enabled = False
                btnStop.Enabled = True
                btnSave.Enabled = False
                btnClose.Enabled = False
                chkNew.Enabled = False
                If isDaily = True Then
                    lblMsg.Text = "Collecting Daily Archive..."
                ElseIf isHourly = True Then
                    lblMsg.Text = "Collecting Hourly Archive..."
                ElseIf isMinutely = True Then
                    lblMsg.Text = "Collecting Minutely Archive..."
                End If

                ' The progress bar shows activity, not a fraction done: every exchange wraps it to
                ' 0 at Maximum and then adds 5.
                Prg1.Visible = True
                Prg1.Value = 0
                If (Prg1.Value = Prg1.Maximum) Then
                    Prg1.Value = 0
                End If
                Prg1.Value += 5
                ' Lets the labels and progress bar paint before the serial exchange blocks the UI
                ' thread.
                Application.DoEvents()
                lblMsg.Visible = True
                lblrecno.Text = ""
                lblrecno.Visible = True
                lblWait.Visible = True
                Application.DoEvents()
                ' The collect methods read BSAPCommon.slaveaddress themselves rather than this
                ' argument.
                Me.collectArchive(BSAPCommon.slaveaddress)
            End If

        Catch ex
            common.SystemErrorLog(ex, Me.Name, "btnCollect_Click", Now)
            Prg1.Visible = False
            btnCollect.Enabled = True
            btnStop.Enabled = False
            btnSave.Enabled = True
            btnClose.Enabled = True
            chkNew.Enabled = True
            lblMsg.Visible = False
            lblrecno.Visible = False
            lblWait.Visible = False
            MsgBox("System Error, Generated")
        End Try
    End Sub

    ''' <summary>
    ''' Only raises the flag. The exchange in progress finishes, the paging loop exits at its next
    ''' test, and the rows gathered so far are still saved and reported as "Collected".
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        to_be_stop = True
    End Sub

    ''' <summary>
    ''' The handler doesn't test Checked, so it runs on both check and uncheck. The flags end up as
    ''' set by whichever handler fires last.
    ''' </summary>
    Private Sub RDaily_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDaily.CheckedChanged
        Dim ex As Exception
        Try
            isDaily = True
            isHourly = False
            isMinutely = False
        Catch ex
            common.SystemErrorLog(ex, Me.Name, "RDaily_CheckedChanged", Now)
        End Try
    End Sub

    Private Sub RHourly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RHourly.CheckedChanged
        Dim ex As Exception
        Try
            isDaily = False
            isHourly = True
            isMinutely = False
        Catch ex
            common.SystemErrorLog(ex, Me.Name, "RHourly_CheckedChanged", Now)
        End Try
    End Sub

    Private Sub RMinutely_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RMinutely.CheckedChanged
        Dim ex As Exception
        Try
            isDaily = False
            isHourly = False
            isMinutely = True
        Catch ex
            common.SystemErrorLog(ex, Me.Name, "RMinutely_CheckedChanged", Now)
        End Try
    End Sub

#End Region
    ''' <summary>
    ''' chkNew picks the direction: checked pages from the newest record backwards, unchecked pages
    ''' from the oldest forwards and allows a start date. Errors are rethrown so btnCollect_Click
    ''' can restore the UI.
    ''' </summary>
    Public Sub collectArchive(ByVal slave_address As String)
        Dim ex As Exception
        Try
            If chkNew.Checked = True Then
                collectNewFirst()
            Else
                collectOldFirst()
            End If
        Catch ex
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Three exchanges in order: sequence range, then field definition pages, then data pages
    ''' walked backwards from ASEQ. Each exchange sends a frame, waits, handles a possible poll and
    ''' up-ack, collapses doubled 16 bytes, and strips the first byte unless BSAPCommon.MICROFLOW is
    ''' set. A short reply or an error status shows a message, restores the UI and exits. A
    ''' completed run saves to the database when allowed and shows "Collected".
    ''' </summary>
    Public Sub collectNewFirst()
        Dim ex As Exception
        Dim c As Boolean
        Dim c1 As Boolean
        Dim archiveNo As Integer
        Dim rowCount As Integer
        Dim cmdstr As String
        Dim i As Integer
        Dim Response As String
        Dim response2 As String
        Dim ASEQ, OSEQ, RSEQ As Double
        Dim NME1 As Double
        Dim NRD As Integer
        Dim MsgNo As Integer
        Dim x As Integer
        Dim ar_no_of_rec As Integer
        Dim clear_response As String
        Dim hex_arr_no_of_rec As String
        Dim no_resp As Integer
        Dim Asc_data As String
        Dim replace_str As String
        Dim valid_analg As Boolean
        Dim j, k, ano1, nu_of_res As Integer
        Try
            ' Cleared here so a Stop pressed during an earlier run doesn't end this one at once.
            to_be_stop = False
            archiveNo = 0
            c = False
            c1 = True
            ' Each stream owns three consecutive archive numbers. For example, stream 2 hourly
            ' gives 2 + (2 - 1) * 3 = 5, and stream 1 daily gives 1.
            If isDaily Then
                archiveNo = 1 + (BSAPCommon.streamNo - 1) * 3
            ElseIf isHourly Then
                archiveNo = 2 + (BSAPCommon.streamNo - 1) * 3
            ElseIf isMinutely Then
                archiveNo = 3 + (BSAPCommon.streamNo - 1) * 3
            End If

            If (Prg1.Value = Prg1.Maximum) Then
                Prg1.Value = 0
            End If
            Prg1.Value += 5
            Application.DoEvents()
            ' The first request asks for the archive's sequence numbers. They bound the record
            ' walk below.
            cmdstr = obj.Get_Archive_no_of_rec(CInt(BSAPCommon.slaveaddress), archiveNo)
            RMISMain.objComm.Output = cmdstr

            common.LogGen(cmdstr, "Collect New First Archive number")
            Response = ""
            Response = wait_function()


            common.LogGen(Response, "Archive Response")

            G_Response = Response
            ' Poll_Bool isn't recomputed inside the loop, so a True result sends the up-ack
            ' exactly twice. UP_ACK_Routing leaves G_Response alone, so afterwards Response holds
            ' the poll reply, or the original reply when no poll was needed.
            Poll_Bool = Check_NeedPoll(Response)
            Dim t As Integer = 0
            While ((Poll_Bool = True) And (t < 2))
                Response = G_Response
                UP_ACK_Routing()
                t = t + 1
            End While

            Response = G_Response
            ' Each pair of 16 bytes is collapsed to one, so the fixed byte offsets read below
            ' count payload bytes only.
            replace_str = Chr(16) & Chr(16)
            Response = Replace(Response, replace_str, Chr(16))
            If Prg1.Value = Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value += 5
            Application.DoEvents()

            response2 = Response
            ' Unless MICROFLOW is set, the first byte is dropped so the same offsets fit both
            ' reply forms.
            If BSAPCommon.MICROFLOW = True Then
                response2 = Response
            Else
                response2 = Mid(Response, 2)
            End If
            ' The length test uses Response, not response2. A reply of 25 characters or fewer
            ' skips everything and ends at "Invalid Archive Number".
            If Len(Response) > 25 Then
                ' Each sequence number is two bytes, low byte first. For example, bytes 44 and 1
                ' give 44 + 256 * 1 = 300.
                BSAPCommon.ASEQ = Asc(Mid(response2, 21, 1)) + 256 * Asc(Mid(response2, 22, 1))
                BSAPCommon.OSEQ = Asc(Mid(response2, 23, 1)) + 256 * Asc(Mid(response2, 24, 1))
                BSAPCommon.RSEQ = Asc(Mid(response2, 25, 1)) + 256 * Asc(Mid(response2, 26, 1))
                If BSAPCommon.ASEQ = 0 Then
                    rowCount = 0
                End If

                c1 = False
                nu_of_res = 0
                ano1 = 0
                k = 0
                ' Only a placeholder during definition paging. The data phase sets NME again
                ' before using it.
                BSAPCommon.NME = 4

                ' Pages through the field definition. nu_of_res is both the start index sent in
                ' the request and the next free slot in Field_name, so each request continues
                ' where the last reply ended.
                While c1 = False And to_be_stop = False
                    cmdstr = obj.Get_Archive_Defination(CInt(BSAPCommon.slaveaddress), archiveNo, nu_of_res)
                    If (Prg1.Value = Prg1.Maximum) Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value += 5
                    Application.DoEvents()
                    ' Reading Input empties whatever is waiting in the MSComm receive buffer, so
                    ' the reply to the new frame isn't mixed with stale bytes.
                    Response = RMISMain.objComm.Input
                    RMISMain.objComm.Output = cmdstr
                    common.LogGen(cmdstr, "Collect Archive Definition")
                    Response = ""
                    Response = wait_function()
                    G_Response = Response

                    common.LogGen(Response, "Archive Definition reply")
                    Poll_Bool = Check_NeedPoll(Response)
                    t = 0
                    While ((Poll_Bool = True) And (t < 2))
                        Response = G_Response
                        UP_ACK_Routing()
                        t = t + 1
                    End While
                    Response = G_Response
                    If (Prg1.Value = Prg1.Maximum) Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value += 5
                    Application.DoEvents()

                    If BSAPCommon.MICROFLOW = True Then
                        Response = Response
                    Else
                        Response = Mid(Response, 2)
                    End If
                    ' In a definition reply, bytes 19-20 hold the total field count, byte 21 holds
                    ' how many names this reply carries, and names start at byte 43.
                    If Len(Response) > 22 Then
                        replace_str = Chr(16) & Chr(16)
                        Response = Replace(Response, replace_str, Chr(16))
                        clear_response = Response
                        File_name = Mid(Response, 22, 9)
                        no_of_field = Asc(Mid(Response, 19, 1)) + Asc(Mid(Response, 20, 1)) * 256
                        ' Paging ends when the accumulated count equals the total. For example,
                        ' with a total of 10 and a first reply of 6, the second request starts at
                        ' 6 and a reply of 4 completes it.
                        ano1 = ano1 + Asc(Mid(Response, 21, 1))

                        If ano1 = no_of_field Then
                            c1 = True
                        End If
                        ' Each name entry is 27 bytes long and its first 17 characters are kept as
                        ' the name. Names are read at 43, 70, 97 and so on.
                        k = 43
                        For i = 1 To Asc(Mid(Response, 21, 1))
                            If nu_of_res > UBound(Field_name) Then
                                ReDim Preserve Field_name(nu_of_res)
                            End If
                            Field_name(nu_of_res) = Mid(Response, k, 17)
                            k = k + 27
                            nu_of_res = nu_of_res + 1
                        Next i
                    Else
                        ' Counts short replies. The fourth one abandons the collection with
                        ' "Invalid File Defination".
                        x = x + 1
                        If x > 3 Then
                            MsgBox("Invalid File Defination")
                            Prg1.Visible = False
                            btnCollect.Enabled = True
                            btnStop.Enabled = False
                            btnSave.Enabled = True
                            btnClose.Enabled = True
                            chkNew.Enabled = True
                            lblMsg.Visible = False
                            lblrecno.Visible = False
                            lblWait.Visible = False
                            Exit Sub
                        End If
                    End If
                End While
                ' Column 0 is a zero-width blank, column 1 is the time, columns 2 and 3 are the
                ' two ids, and field columns start at 4. fill_data_grid, record_length and
                ' SaveArchive all depend on this layout.
                lsvArchive.Columns.Clear()
                lsvArchive.Items.Clear()
                lsvArchive.Columns.Add("")
                lsvArchive.Columns(0).Width = 0
                lsvArchive.Columns.Add("Time ::                               ")
                lsvArchive.Columns(1).Width = 200
                lsvArchive.Columns.Add("Globla ID       ")
                lsvArchive.Columns.Add("Local ID        ")
                For j = 0 To ano1 - 1
                    lsvArchive.Columns.Add(Field_name(j))
                    lsvArchive.Columns(j + 4).Width = 100
                Next
                ' Bytes 10 and 11 of the last definition reply carry a status. Both zero lets data
                ' collection proceed; 135 followed by 129 or 130 gives the two messages below.
                If (Asc(Mid(Response, 10, 1)) = 0) And (Asc(Mid(Response, 11, 1))) = 0 Then
                    c = False
                    x = 0
                    ' For example, ASEQ 120 and OSEQ 20 give 100 records to fetch.
                    TotalSeqNo = BSAPCommon.ASEQ - BSAPCommon.OSEQ
                    ' The walk starts at the newest sequence number and steps backwards by NME,
                    ' which starts at 3 and then becomes the record count of each reply.
                    NRD = BSAPCommon.ASEQ
                    BSAPCommon.NME = 3
                    While c = False And to_be_stop = False
                        ' For example, with NRD 120 and NME 3 the first request is for 117. If a
                        ' step would pass OSEQ, NRD is clamped to OSEQ and NME becomes the number
                        ' of records still missing.
                        If NRD > BSAPCommon.NME Then
                            NRD = NRD - BSAPCommon.NME
                            If NRD < BSAPCommon.OSEQ Then
                                NRD = BSAPCommon.OSEQ
                                BSAPCommon.NME = TotalSeqNo - rowCount
                            End If
                        Else
                            ' Near the bottom of the range the request starts at 0, asking for the
                            ' smaller of the total and the current step.
                            NRD = 0
                            If TotalSeqNo < BSAPCommon.NME Then
                                BSAPCommon.NME = TotalSeqNo
                            Else
                                BSAPCommon.NME = TotalSeqNo - rowCount
                            End If
                        End If
                        cmdstr = obj.Get_Archive_Data(CInt(BSAPCommon.slaveaddress), archiveNo, NRD)
                        If (Prg1.Value = Prg1.Maximum) Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value += 5
                        Application.DoEvents()
                        Response = RMISMain.objComm.Input
                        RMISMain.objComm.Output = cmdstr
                        common.LogGen(cmdstr, "Collect New First Archive")
                        Response = ""
                        Response = wait_function()
                        G_Response = Response
                        common.LogGen(Response, "Archive Response")
                        Poll_Bool = Check_NeedPoll(Response)
                        t = 0
                        While ((Poll_Bool = True) And (t < 2))
                            Response = G_Response
                            UP_ACK_Routing()
                            t = t + 1
                        End While
                        Response = G_Response
                        If (Prg1.Value = Prg1.Maximum) Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value += 5
                        Application.DoEvents()
                        replace_str = Chr(16) & Chr(16)
                        Response = Replace(Response, replace_str, Chr(16))
                        response2 = Response
                        If BSAPCommon.MICROFLOW = True Then
                            response2 = Response
                        Else
                            response2 = Mid(Response, 2)
                        End If
                        If Len(Response) > 20 Then
                            ' Columns.Count is 4 plus the field count, so a record is 8 header
                            ' bytes plus 4 bytes per field. For example, 5 fields give (9 - 3) * 4
                            ' + 4 = 28 bytes.
                            record_length = (lsvArchive.Columns.Count - 3) * 4 + 4
                            ' Byte 18 holds the number of records in this reply. Copying it into
                            ' NME makes the next backward step match what was just received.
                            no_of_res = Asc(Mid(Response, 18, 1))
                            BSAPCommon.NME = no_of_res
                            If no_of_res > UBound(tempLsvItem) Then
                                ReDim tempLsvItem(no_of_res)
                            End If
                            ' Records start at byte 21 and are read back to back, each
                            ' record_length bytes long.
                            j = 21
                            Ano = 0
                            For i = 1 To no_of_res
                                LsvItem = New CommonControls.ListViewItem
                                Me.fill_data_grid(Mid(Response, j, record_length))
                                j = j + record_length
                                tempLsvItem(i) = LsvItem
                                Ano = Ano + 1
                                ' rowCount stops growing at ASEQ. Together with the TotalSeqNo
                                ' test below, it ends the walk.
                                If rowCount < BSAPCommon.ASEQ Then
                                    rowCount += 1
                                End If
                            Next i
                            ' Adding the items in reverse puts the newest record of each reply
                            ' first, so the grid reads newest to oldest across pages.
                            If chkNew.Checked Then
                                For i = Ano To 1 Step -1
                                    lsvArchive.Items.Add(tempLsvItem(i))
                                    Application.DoEvents()
                                Next
                            Else
                                For i = 1 To Ano - 1
                                    lsvArchive.Items.Add(tempLsvItem(i))
                                    Application.DoEvents()
                                Next
                            End If
                            ' The walk also ends when the unit returns no records.
                            If no_of_res = 0 Then
                                c = True
                            End If
                            If rowCount >= TotalSeqNo Then
                                c = True
                            End If
                        Else
                            ' After four short data replies the link is treated as lost:
                            ' common.connected is cleared and the main status label shows OFF-LINE
                            ' in red.
                            x = x + 1
                            If x > 3 Then
                                common.connected = False
                                Prg1.Visible = False
                                btnCollect.Enabled = True
                                btnStop.Enabled = False
                                btnSave.Enabled = True
                                btnClose.Enabled = True
                                chkNew.Enabled = True
                                lblMsg.Visible = False
                                lblrecno.Visible = False
                                lblWait.Visible = False
                                MsgBox("Error occured in communication")
                                RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                                RMISMain.ToolStripStatusLabel3.BackColor = Color.Red
                                Exit Sub
                            End If
                        End If
                    End While
                    ' Stores the rows only when there are rows and columns and common.NodeId isn't
                    ' 999999, the same test the load handler uses before querying.
                    If lsvArchive.Items.Count <> 0 And lsvArchive.Columns.Count <> 0 And common.NodeId <> 999999 Then
                        SaveArchive()
                    End If
                    Prg1.Value = Prg1.Maximum
                    Prg1.Visible = False

                    lblMsg.Visible = False
                    lblrecno.Visible = False
                    lblWait.Visible = False
                    btnCollect.Enabled = True
                    btnStop.Enabled = False
                    btnSave.Enabled = True
                    btnClose.Enabled = True
                    chkNew.Enabled = True
                    MsgBox("Collected")
                    Exit Sub
                ElseIf (Asc(Mid(Response, 10, 1)) = 135) And (Asc(Mid(Response, 11, 1))) = 129 Then
                    MsgBox("Invalid File Number")
                ElseIf (Asc(Mid(Response, 10, 1)) = 135) And (Asc(Mid(Response, 11, 1))) = 130 Then
                    MsgBox("Invalid Field Number")
                End If
                Prg1.Visible = False
                btnCollect.Enabled = True
                btnStop.Enabled = False
                btnSave.Enabled = True
                btnClose.Enabled = True
                chkNew.Enabled = True
                lblMsg.Visible = False
                lblrecno.Visible = False
                lblWait.Visible = False
                Exit Sub
            End If
            ' Reached when the first reply is too short to hold the sequence numbers.
            MsgBox("Invalid Archive Number")
            Prg1.Visible = False
            btnCollect.Enabled = True
            btnStop.Enabled = False
            btnSave.Enabled = True
            btnClose.Enabled = True
            chkNew.Enabled = True
            lblMsg.Visible = False
            lblrecno.Visible = False
            lblWait.Visible = False
        Catch ex
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same three exchanges as collectNewFirst, but walks forwards from OSEQ. When
    ''' chkStartDate is ticked, the first data request is made by date rather than by sequence
    ''' number. It also shows a running record counter in lblrecno.
    ''' </summary>
    Public Sub collectOldFirst()
        Dim ex As Exception
        Dim c As Boolean
        Dim c1 As Boolean
        Dim archiveNo As Integer
        Dim rowCount As Integer
        Dim cmdstr As String
        Dim i As Integer
        Dim Response As String
        Dim response2 As String
        Dim ASEQ, OSEQ, RSEQ As Double
        Dim NME1 As Double
        Dim NRD As Integer
        Dim MsgNo As Integer
        Dim x As Integer
        Dim ar_no_of_rec As Integer
        Dim clear_response As String
        Dim hex_arr_no_of_rec As String
        Dim no_resp As Integer
        Dim Asc_data As String
        Dim replace_str As String
        Dim valid_analg As Boolean
        Dim j, k, ano1, nu_of_res As Integer
        Dim firstTime As Boolean
        Try
            to_be_stop = False
            archiveNo = 0
            c = False
            c1 = True
            ' Marks the first data request, the only one that may be made by date.
            firstTime = True

            If isDaily Then
                archiveNo = 1 + (BSAPCommon.streamNo - 1) * 3
            ElseIf isHourly Then
                archiveNo = 2 + (BSAPCommon.streamNo - 1) * 3
            ElseIf isMinutely Then
                archiveNo = 3 + (BSAPCommon.streamNo - 1) * 3
            End If
            cmdstr = obj.Get_Archive_no_of_rec(CInt(BSAPCommon.slaveaddress), archiveNo)
            If (Prg1.Value = Prg1.Maximum) Then
                Prg1.Value = 0
            End If
            Prg1.Value += 5
            Application.DoEvents()
            RMISMain.objComm.Output = cmdstr
            common.LogGen(cmdstr, "Collect Old First Archive")
            Response = ""
            Response = wait_function()
            G_Response = Response
            common.LogGen(Response, "Archive Response")
            Poll_Bool = Check_NeedPoll(Response)
            Dim t As Integer = 0
            While ((Poll_Bool = True) And (t < 2))
                Response = G_Response
                UP_ACK_Routing()
                t = t + 1
            End While
            Response = G_Response
            If (Prg1.Value = Prg1.Maximum) Then
                Prg1.Value = 0
            End If
            Prg1.Value += 5
            Response = G_Response
            replace_str = Chr(16) & Chr(16)
            Response = Replace(Response, replace_str, Chr(16))
            response2 = Response
            If BSAPCommon.MICROFLOW = True Then
                response2 = Response
            Else
                response2 = Mid(Response, 2)
            End If
            If Len(Response) > 25 Then
                BSAPCommon.ASEQ = Asc(Mid(response2, 21, 1)) + 256 * Asc(Mid(response2, 22, 1))
                BSAPCommon.OSEQ = Asc(Mid(response2, 23, 1)) + 256 * Asc(Mid(response2, 24, 1))
                BSAPCommon.RSEQ = Asc(Mid(response2, 25, 1)) + 256 * Asc(Mid(response2, 26, 1))

                If BSAPCommon.ASEQ = 0 Then
                    rowCount = 0
                End If
                c1 = False
                nu_of_res = 0
                ano1 = 0
                k = 0
                ' Reset so short replies during definition paging start from zero.
                x = 0
                BSAPCommon.NME = 4
                While c1 = False And to_be_stop = False
                    cmdstr = obj.Get_Archive_Defination(CInt(BSAPCommon.slaveaddress), archiveNo, nu_of_res)
                    If (Prg1.Value = Prg1.Maximum) Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value += 5
                    Application.DoEvents()
                    Response = RMISMain.objComm.Input
                    RMISMain.objComm.Output = cmdstr
                    common.LogGen(cmdstr, "Collect Archive Definition")
                    Response = ""
                    Response = wait_function()
                    If (Prg1.Value = Prg1.Maximum) Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value += 5
                    Application.DoEvents()
                    G_Response = Response
                    common.LogGen(Response, "Archive Response")
                    Poll_Bool = Check_NeedPoll(Response)
                    t = 0
                    While ((Poll_Bool = True) And (t < 2))
                        Response = G_Response
                        UP_ACK_Routing()
                        t = t + 1
                    End While
                    Response = G_Response
                    If BSAPCommon.MICROFLOW = True Then
                        Response = Response
                    Else
                        Response = Mid(Response, 2)
                    End If
                    If Len(Response) > 22 Then
                        replace_str = Chr(16) & Chr(16)
                        Response = Replace(Response, replace_str, Chr(16))
                        clear_response = Response
                        File_name = Mid(Response, 22, 9)
                        no_of_field = Asc(Mid(Response, 19, 1)) + Asc(Mid(Response, 20, 1)) * 256
                        ano1 = ano1 + Asc(Mid(Response, 21, 1))

                        If ano1 = no_of_field Then
                            c1 = True
                        End If
                        k = 43
                        For i = 1 To Asc(Mid(Response, 21, 1))
                            If nu_of_res > UBound(Field_name) Then
                                ReDim Preserve Field_name(nu_of_res)
                            End If
                            Field_name(nu_of_res) = Mid(Response, k, 17)
                            k = k + 27
                            nu_of_res = nu_of_res + 1
                        Next i
                    Else
                        x = x + 1
                        If x > 3 Then
                            MsgBox("Invalid File Defination")
                            Prg1.Visible = False
                            btnCollect.Enabled = True
                            btnStop.Enabled = False
                            btnSave.Enabled = True
                            btnClose.Enabled = True
                            chkNew.Enabled = True
                            lblMsg.Visible = False
                            lblrecno.Visible = False
                            lblWait.Visible = False
                            Exit Sub
                        End If
                    End If
                End While
                lsvArchive.Columns.Clear()
                lsvArchive.Items.Clear()
                lsvArchive.Columns.Add("")
                lsvArchive.Columns(0).Width = 0
                lsvArchive.Columns.Add("Time ::                               ")
                lsvArchive.Columns(1).Width = 200
                lsvArchive.Columns.Add("Globla ID       ")
                lsvArchive.Columns.Add("Local ID        ")
                For j = 0 To ano1 - 1
                    lsvArchive.Columns.Add(Field_name(j))
                    lsvArchive.Columns(j + 4).Width = 100
                Next
                If (Asc(Mid(Response, 10, 1)) = 0) And (Asc(Mid(Response, 11, 1))) = 0 Then
                    c = False
                    x = 0
                    TotalSeqNo = BSAPCommon.ASEQ - BSAPCommon.OSEQ
                    ' The forward walk starts at the oldest sequence number. NRD then advances by
                    ' each reply's record count.
                    NRD = BSAPCommon.OSEQ
                    BSAPCommon.NME = 4
                    While c = False And to_be_stop = False
                        ' Only the first request uses dtpStartDate. Later requests continue from
                        ' the sequence number that the first reply returned.
                        If chkStartDate.Checked Then
                            If firstTime Then
                                cmdstr = obj.Get_Archive_DataByDate(CInt(BSAPCommon.slaveaddress), archiveNo, NRD, dtpStartDate.Value.Date)
                            Else
                                cmdstr = obj.Get_Archive_Data(CInt(BSAPCommon.slaveaddress), archiveNo, NRD)
                            End If
                        Else
                            cmdstr = obj.Get_Archive_Data(CInt(BSAPCommon.slaveaddress), archiveNo, NRD)
                        End If
                        If (Prg1.Value = Prg1.Maximum) Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value += 5
                        Application.DoEvents()
                        Response = RMISMain.objComm.Input
                        RMISMain.objComm.Output = cmdstr
                        common.LogGen(cmdstr, "Collect Archive")
                        Response = ""
                        Response = wait_function()
                        G_Response = Response
                        common.LogGen(Response, "Archive Response")
                        Poll_Bool = Check_NeedPoll(Response)
                        t = 0
                        While ((Poll_Bool = True) And (t < 2))
                            Response = G_Response
                            UP_ACK_Routing()
                            t = t + 1
                        End While
                        Response = G_Response
                        If (Prg1.Value = Prg1.Maximum) Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value += 5
                        Application.DoEvents()
                        Response = G_Response

                        replace_str = Chr(16) & Chr(16)
                        Response = Replace(Response, replace_str, Chr(16))
                        response2 = Response
                        If BSAPCommon.MICROFLOW = True Then
                            response2 = Response
                        Else
                            response2 = Mid(Response, 2)
                        End If
                        If Len(Response) > 20 Then
                            ' Same size as in collectNewFirst, written differently: (Count - 1 -
                            ' 2) * 4 + 4 equals (Count - 3) * 4 + 4.
                            record_length = ((lsvArchive.Columns.Count - 1) - 2) * 4 + 4
                            no_of_res = Asc(Mid(Response, 18, 1))
                            ' Moves the next request past the records just received. For example,
                            ' OSEQ 20 and a reply of 4 records make the next request start at 24.
                            NRD += no_of_res
                            ' On the first by-date reply, a zero in byte 17 ends the walk, and
                            ' bytes 19-20 replace the start sequence. For example, bytes 30 and 0
                            ' make the next request start at 30.
                            If chkStartDate.Checked And firstTime = True Then
                                If Asc(Mid(Response, 17, 1)) = 0 Then
                                    c = True
                                End If
                                NRD = Asc(Mid(Response, 19, 1)) + 256 * Asc(Mid(Response, 20, 1))
                                firstTime = False
                            End If
                            If no_of_res > UBound(tempLsvItem) Then
                                ReDim tempLsvItem(no_of_res)
                            End If
                            j = 21
                            Ano = 0
                            For i = 1 To no_of_res
                                LsvItem = New CommonControls.ListViewItem
                                Me.fill_data_grid(Mid(Response, j, record_length))
                                j = j + record_length
                                Ano = Ano + 1
                                tempLsvItem(i) = LsvItem
                                ' rowCount may reach TotalSeqNo + 1 here, because the cap test is
                                ' less-than-or-equal.
                                If rowCount <= TotalSeqNo Then
                                    rowCount += 1
                                End If
                                ' Updated for every record, so the label counts up while a page is
                                ' decoded.
                                lblrecno.Text = "Record (" & rowCount & "/" & TotalSeqNo & ")"
                            Next i
                            ' Reverse order puts the newest record of the page first. Forward
                            ' order keeps the oldest first, matching the walk direction.
                            If chkNew.Checked Then

                                For i = Ano To 1 Step -1
                                    lsvArchive.Items.Add(tempLsvItem(i))
                                    Application.DoEvents()
                                Next
                            Else
                                For i = 1 To Ano Step 1
                                    lsvArchive.Items.Add(tempLsvItem(i))
                                    Application.DoEvents()
                                Next
                            End If
                            If no_of_res = 0 Then
                                c = True
                            End If
                            If rowCount >= TotalSeqNo Then
                                c = True
                            End If

                        Else
                            ' Four short data replies mark the link as off-line, as in
                            ' collectNewFirst.
                            x = x + 1
                            If x > 3 Then
                                common.connected = False
                                MsgBox("Error occured in communication")
                                RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                                RMISMain.ToolStripStatusLabel3.BackColor = Color.Red
                                Prg1.Visible = False
                                btnCollect.Enabled = True
                                btnStop.Enabled = False
                                btnSave.Enabled = True
                                btnClose.Enabled = True
                                chkNew.Enabled = True
                                lblMsg.Visible = False
                                lblrecno.Visible = False
                                lblWait.Visible = False
                                Exit Sub
                            End If
                        End If
                    End While
                    If lsvArchive.Items.Count <> 0 And lsvArchive.Columns.Count <> 0 And common.NodeId <> 999999 Then
                        SaveArchive()
                    End If
                    Prg1.Value = Prg1.Maximum
                    Prg1.Visible = False

                    lblMsg.Visible = False
                    lblrecno.Visible = False
                    lblWait.Visible = False
                    MsgBox("Collected")
                    btnCollect.Enabled = True
                    btnStop.Enabled = False
                    btnSave.Enabled = True
                    btnClose.Enabled = True
                    chkNew.Enabled = True
                    Exit Sub
                ElseIf (Asc(Mid(Response, 10, 1)) = 135) And (Asc(Mid(Response, 11, 1))) = 129 Then
                    MsgBox("Invalid File Number")
                ElseIf (Asc(Mid(Response, 10, 1)) = 135) And (Asc(Mid(Response, 11, 1))) = 130 Then
                    MsgBox("Invalid Field Number")
                End If
                Prg1.Visible = False
                btnCollect.Enabled = True
                btnStop.Enabled = False
                btnSave.Enabled = True
                btnClose.Enabled = True
                chkNew.Enabled = True
                lblMsg.Visible = False
                lblrecno.Visible = False
                lblWait.Visible = False
                Exit Sub
            End If
            MsgBox("Invalid Archive Number")
            Prg1.Visible = False
            btnCollect.Enabled = True
            btnStop.Enabled = False
            btnSave.Enabled = True
            btnClose.Enabled = True
            chkNew.Enabled = True
            lblMsg.Visible = False
            lblrecno.Visible = False
            lblWait.Visible = False
        Catch ex
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Decides whether the reply asks the master to poll: a byte of 134 at position 5 after
    ''' destuffing. In that case it sends a poll frame, waits, stores that reply in G_Response and
    ''' returns True. Otherwise it returns False and leaves G_Response unchanged.
    ''' </summary>
    Public Function Check_NeedPoll(ByVal Response As String) As Boolean
        Dim ex As Exception
        Dim cmdstr As String
        Dim Response_new As String
        Try
            ' Destuffs only its own copy. The caller's string is unchanged because the parameter
            ' is ByVal.
            Dim replace_str As String = Chr(16) & Chr(16)
            Response = Replace(Response, replace_str, Chr(16))
            Dim temp As String
            temp = Mid(Response, 5, 1)
            ' The length check keeps Asc from being called on an empty string, which would throw.
            If Len(temp) > 0 AndAlso Asc(temp) = 134 Then
                cmdstr = obj.POLL_RTU_New(CInt(BSAPCommon.slaveaddress))
                common.LogGen(cmdstr, "Check need Pol Req")
                RMISMain.objComm.Output = cmdstr
                Response = ""
                Response = wait_function()
                common.LogGen(Response, "Check need Pol Response")
                G_Response = Response
                Return True
            End If
            Return False
        Catch ex
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Sends an up-ack frame and waits for the answer. The answer is only logged; G_Response and
    ''' the callers' state are untouched.
    ''' </summary>
    Public Sub UP_ACK_Routing()
        Dim ex As Exception
        Dim cmdstr As String
        Dim Response As String
        Try
            cmdstr = obj.POLL_RTU_UpAck(CInt(BSAPCommon.slaveaddress))
            common.LogGen(cmdstr, "Up Ack Request")
            RMISMain.objComm.Output = cmdstr
            Response = ""
            Response = wait_function()
            common.LogGen(Response, "Up Ack Response")
        Catch ex
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Turns one record into sub-items of LsvItem, which the caller must already have created.
    ''' Bytes 1-2 are a day count, 3-4 a time count, 5-6 and 7-8 two ids, and each field value takes
    ''' 4 bytes from byte 9 onwards.
    ''' </summary>
    Private Sub fill_data_grid(ByVal res As String)
        Dim ex As Exception
        Dim ano As Double
        Dim abs, abs1 As Double
        Dim hr, min, sec, days As Integer
        Dim time As Double
        Dim fres As Double
        Dim i, j As Integer
        Dim j1 As Integer
        Dim dd As DateTime
        Dim Lrst As String
        Dim t As String
        Try
            'initialise variables i.e fields being displayed
            dd = New DateTime(1976, 12, 31)
            ' The day count is added to the base date. For example, 1 yields the day after it, and
            ' the DateTime-to-string conversion formats it in the current culture.
            ano = Asc(Mid(res, 1, 1)) + 256 * Asc(Mid(res, 2, 1))
            Lrst = dd.AddDays(ano)
            abs = Asc(Mid(res, 3, 1)) + 256 * Asc(Mid(res, 4, 1))
            ' The time count is in 4-second steps. For example, a raw 900 is 3600 seconds, split
            ' into hours 1, minutes 0, seconds 0, and shown unpadded as 1:0:0.
            abs = abs * 4
            hr = abs \ 3600
            abs = abs Mod 3600
            min = abs \ 60
            abs = abs Mod 60
            sec = CInt(abs)
            ' Bytes 7-8 are added first, under the "Globla ID" heading, and bytes 5-6 go under
            ' "Local ID", following the column order.
            abs = Asc(Mid(res, 5, 1)) + 256 * Asc(Mid(res, 6, 1))
            fres = Asc(Mid(res, 7, 1)) + 256 * Asc(Mid(res, 8, 1))
            t = hr & ":" & min & ":" & sec
            Lrst = Lrst & "   " & t
            LsvItem.SubItems.Add(Lrst)
            LsvItem.SubItems.Add(fres)
            LsvItem.SubItems.Add(abs)
            j1 = 9
            ' One value per field column, since four columns come before the fields. For example,
            ' with 5 fields values are read at 9, 13, 17, 21 and 25.
            For i = 1 To lsvArchive.Columns.Count - 4

                ' Values are rounded to common.Precision decimal places before display.
                ' SaveArchive stores the rounded text.
                LsvItem.SubItems.Add(Math.Round(obj.Analog_arc(Mid(res, j1, 4)), common.Precision))

                j1 = j1 + 4
            Next i
            LsvItem.Font = New Font("Verdana", 9, FontStyle.Regular)
        Catch ex
            Throw
        End Try
    End Sub

#Region "Save to Excel file"
    ''' <summary>
    ''' Does nothing when the grid is empty. Reset clears any previous name, so cancelling the
    ''' dialog leaves FileName empty and nothing is written.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim ex As Exception
        Dim savefile As String
        Try

            If lsvArchive.Items.Count > 0 Then
                SaveFileDialog1.Reset()
                SaveFileDialog1.Filter = "*.xls|*.xls"
                SaveFileDialog1.ShowDialog()
                savefile = SaveFileDialog1.FileName
                If savefile <> "" Then
                    Save_Excel_File(savefile)
                End If
            End If
        Catch ex
            common.SystemErrorLog(ex, Me.Name, "btnSave_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the grid as tab-separated text under the chosen name. Print adds no line breaks, so
    ''' the header is written as one line of tab-ended column names and each row starts with its own
    ''' CR LF.
    ''' </summary>
    Public Sub Save_Excel_File(ByVal file_name As String)
        Dim ex As Exception
        Dim filenum As Long
        Dim i, j As Integer
        Dim tempstr As Object
        Try
            filenum = FreeFile()

            ' The file is opened for Output, so choosing an existing file replaces its contents.
            FileOpen(filenum, file_name, OpenMode.Output)
            ' Starts at column 1 so the hidden blank column isn't exported. Each row's sub-items
            ' are read from the same indexes.
            For i = 1 To lsvArchive.Columns.Count - 1
                tempstr = lsvArchive.Columns(i).Text & Chr(9)
                Print(filenum, tempstr)
            Next

            For i = 0 To lsvArchive.Items.Count - 1
                tempstr = ""
                ' Each row starts with a line break, which separates it from the header or the
                ' previous row; the file therefore ends without a trailing break.
                tempstr = Chr(13) + Chr(10)
                For j = 1 To lsvArchive.Columns.Count - 1
                    tempstr = tempstr & lsvArchive.Items(i).SubItems(j).Text & Chr(9)
                Next
                tempstr = tempstr
                Print(filenum, tempstr)
            Next
            FileClose(filenum)
            MsgBox("New File is Created..")
        Catch ex
            Throw
        End Try
    End Sub
#End Region

#Region "Form Closing and Showing"
    ''' <summary>
    ''' Removes the node name that the load handler appended to the main window title.
    ''' </summary>
    Private Sub frmBsapArchive_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
    End Sub
#End Region

#Region "Load Event"
    ''' <summary>
    ''' Sets the start-date picker to the latest archive time already stored for this node, stream
    ''' and history type, so a by-date collection can resume there. It falls back to today when the
    ''' node is 999999, when no rows come back, or when MaxTime is null. It also sets Timer2's
    ''' interval.
    ''' </summary>
    Private Sub frmBsapArchive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ex As Exception
        Dim arrylist As New ArrayList
        Dim historytypeid As Integer
        Dim stDate As DateTime
        Dim ds As DataSet
        RMISMain.Text = "Remote Management Information System " & common.Node.Text
        Try
            ' History type ids: minutely 0, hourly 1, daily 2. SaveArchive uses the same mapping.
            If (isMinutely = True) Then
                historytypeid = 0
            ElseIf (isHourly = True) Then
                historytypeid = 1
            ElseIf (isDaily = True) Then
                historytypeid = 2
            End If

            If common.NodeId <> 999999 Then
                arrylist.Add("nodeId")
                arrylist.Add(common.NodeId)
                arrylist.Add("StreamNo")
                arrylist.Add(BSAPCommon.streamNo)

                arrylist.Add("HistoryTypeId")
                arrylist.Add(historytypeid)
                ' Parameters are passed as alternating name and value entries in the list.
                ds = DAL.MakeQuery(RMISConstant.Constants.QMAXTIME, arrylist)
                If ds.Tables(0).Rows.Count > 0 Then
                    If ds.Tables(0).Rows(0)("MaxTime") Is DBNull.Value Then
                        dtpStartDate.Value = Now.Date
                    Else
                        dtpStartDate.Value = CDate(ds.Tables(0).Rows(0)("MaxTime"))
                    End If
                Else
                    dtpStartDate.Value = Now.Date
                End If
            Else
                dtpStartDate.Value = Now.Date
            End If

            lsvArchive.Items.Clear()
            lsvArchive.Columns.Clear()
            ' Timer2 uses the same wait as each poll step in wait_function.
            Timer2.Interval = common.wait_time
        Catch ex
            common.SystemErrorLog(ex, Me.Name, "frmBsapArchive_Load", Now)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Stopped first so it fires only once. Otherwise the DoEvents calls during collection could
    ''' let it tick and start a second collection.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Me.btnCollect_Click(sender, New EventArgs)
    End Sub
    ''' <summary>
    ''' Writes the grid to three tables in order: missing column headers, then missing timestamps,
    ''' then values for each timestamp and column pair not yet stored. Each phase looks up ids
    ''' created by the phase before it. Only hourly and daily archives are stored.
    ''' </summary>
    Public Sub SaveArchive()
        Dim ex As Exception
        Try
            Dim historyTypeId, i, j, rowsaffected, TimeStampId As Integer
            Dim oCHead As New tROCColumnHeader
            Dim oROCData As New tROCData
            Dim oTStamp As New tROCTimeStamp
            Dim stime As Date
            Dim arr1() As DataRow
            Dim arr2() As DataRow
            Dim dtrow As DataRow
            Dim ds, ds1, ds3 As DataSet
            Dim sstime As String
            Dim columnId As Integer
            Dim oDataTable As DataTable
            Dim arr3() As DataRow
            Dim ds2 As DataSet
            If isMinutely = True Then
                historyTypeId = 0
            ElseIf isHourly = True Then
                historyTypeId = 1
            ElseIf (isDaily = True) Then
                historyTypeId = 2
            End If
            ' Minutely archives, and the case where no flag is set (both give id 0), skip the
            ' database.
            If historyTypeId = 1 Or historyTypeId = 2 Then
                oDataTable = New DataTable
                oDataTable.Columns.Add("ColumnId")
                oDataTable.Columns.Add("ColumnName")
                oDataTable.Columns.Add("HistoryTypeId")
                oDataTable.Columns.Add("NodeID")
                oDataTable.Columns.Add("StreamNo")
                ' Loaded once to find which field names already have a header row for this node,
                ' stream and history type.
                ds3 = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCCOLUMNHEADER, "HistoryTypeId = " & historyTypeId & " and nodeid = " & common.NodeId & " and StreamNo = " & BSAPCommon.streamNo & "", "")
                If Prg1.Value = Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value += 5
                Application.DoEvents()
                ' Starts at column 4 so only field columns get headers, never the time or id
                ' columns.
                For i = 4 To lsvArchive.Columns.Count - 1
                    arr1 = ds3.Tables(0).Select("columnname='" & lsvArchive.Columns(i).Text & "'")
                    If (arr1.Length <= 0) Then
                        dtrow = oDataTable.NewRow
                        dtrow(1) = lsvArchive.Columns(i).Text
                        dtrow(2) = historyTypeId
                        dtrow(3) = common.NodeId
                        dtrow(4) = BSAPCommon.streamNo
                        oDataTable.Rows.Add(dtrow)
                    End If
                Next
                oCHead.ColumnID = 0
                oCHead.ColumnName = ""
                oCHead.HistoryTypeID = 0
                oCHead.NodeID = 1
                oCHead.StreamNo = BSAPCommon.streamNo
                rowsaffected = DAL.InsertQuery(oDataTable, oCHead.FieldName, oCHead.ToArray, RMISConstant.Constants.TBLROCCOLUMNHEADER)
                oDataTable = New DataTable
                oDataTable.Columns.Add("TimeStampID")
                oDataTable.Columns.Add("Time1")
                oDataTable.Columns.Add("HistoryTypeId")
                oDataTable.Columns.Add("NodeId")
                oDataTable.Columns.Add("StreamNo")
                ' Re-queries the timestamp table for every row, so a time inserted for an earlier
                ' row is found and not inserted twice.
                For i = 0 To lsvArchive.Items.Count - 1
                    If Prg1.Value = Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value += 5
                    Application.DoEvents()
                    ds1 = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCTIMESTAMP, "HistoryTypeId = " & historyTypeId & " and nodeid = " & common.NodeId & " and StreamNo = " & BSAPCommon.streamNo & "", "")
                    ' The time text is parsed and turned back into a string, so the Select
                    ' compares text in the same format the table rows produce.
                    stime = CDate(lsvArchive.Items(i).SubItems(1).Text)
                    sstime = stime
                    arr1 = ds1.Tables(0).Select("time1='" & sstime & "'")
                    If arr1.Length <= 0 Then
                        oTStamp.TimeStampID = 0
                        oTStamp.Time1 = CDate(lsvArchive.Items(i).SubItems(1).Text)
                        oTStamp.HistoryTypeID = historyTypeId
                        oTStamp.NodeID = common.NodeId
                        oTStamp.StreamNo = BSAPCommon.streamNo
                        rowsaffected = DAL.MakeInsertQuery(RMISConstant.Constants.TBLROCTIMESTAMP, oTStamp.ToArray, oTStamp.FieldName)
                    End If
                Next
                oDataTable = New DataTable
                oDataTable.Columns.Add("DataID")
                oDataTable.Columns.Add("ColumnID")
                oDataTable.Columns.Add("TimeStampID")
                oDataTable.Columns.Add("HistoryTypeID")
                oDataTable.Columns.Add("Value1")
                ' Both tables are read again after the inserts, so new headers and timestamps now
                ' have their ids.
                ds3 = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCCOLUMNHEADER, "HistoryTypeId = " & historyTypeId & " and nodeid =" & common.NodeId & " and StreamNo = " & BSAPCommon.streamNo & "", "")
                ds1 = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCTIMESTAMP, "HistoryTypeId = " & historyTypeId & " and nodeid= " & common.NodeId & " and StreamNo = " & BSAPCommon.streamNo & "", "time1 desc")
                For i = 0 To lsvArchive.Items.Count - 1
                    If Prg1.Value = Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value += 5
                    Application.DoEvents()
                    ' Re-read for every row, so values inserted for earlier rows are seen by the
                    ' duplicate check.
                    ds2 = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCDATA, "HistoryTypeId = " & historyTypeId & "", "")
                    stime = CDate(lsvArchive.Items(i).SubItems(1).Text)
                    sstime = stime
                    arr1 = ds1.Tables(0).Select("Time1='" & sstime & "'")
                    ' Relies on the timestamp row stored in the previous phase for this time.
                    TimeStampId = arr1(0)("TimeStampID")
                    For j = 4 To lsvArchive.Columns.Count - 1
                        arr2 = ds3.Tables(0).Select("columnname='" & lsvArchive.Columns(j).Text & "'")
                        columnId = arr2(0)("ColumnID")
                        arr3 = ds2.Tables(0).Select("timestampid='" & TimeStampId & "' and columnid = '" & columnId & "'")
                        ' A value is inserted only when no row exists yet for that timestamp and
                        ' column, so collecting the same records twice adds nothing new.
                        If arr3.Length <= 0 Then
                            oROCData.DataID = 0
                            oROCData.ColumnID = columnId
                            oROCData.TimeStampID = TimeStampId
                            oROCData.HistoryTypeID = historyTypeId
                            oROCData.Value1 = lsvArchive.Items(i).SubItems(j).Text
                            rowsaffected = DAL.MakeInsertQuery(RMISConstant.Constants.TBLROCDATA, oROCData.ToArray, oROCData.FieldName)
                        End If
                    Next
                Next
            End If


        Catch ex
            Throw
        End Try
    End Sub
#Region "Start Date Checkbox"
    ''' <summary>
    ''' Single shot: it raises TimeOut and stops, so it fires once per Start.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        TimeOut = True
        Timer2.Stop()
    End Sub

    ''' <summary>
    ''' Checking new-first clears the start date. Unchecking it ticks the start date, whose handler
    ''' in turn unchecks and disables chkNew.
    ''' </summary>
    Private Sub chkNew_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNew.CheckedChanged
        If chkNew.Checked Then
            chkStartDate.Checked = False
        Else
            chkStartDate.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' A start date only applies to the oldest-first walk, so while it is ticked new-first is
    ''' forced off and disabled. Unticking it re-enables new-first and locks the picker.
    ''' </summary>
    Private Sub chkStartDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkStartDate.CheckedChanged
        If chkStartDate.Checked Then
            chkNew.Checked = False
            chkNew.Enabled = False
            dtpStartDate.Enabled = True
        Else
            chkNew.Enabled = True
            dtpStartDate.Enabled = False
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Waits for a reply by reading objComm.Input up to six times, sleeping common.wait_time before
    ''' each read, and stops at the first non-empty read. One more read is appended to catch bytes
    ''' that arrived just after. For example, a wait_time of 500 waits at most about 3000 ms, and an
    ''' empty string comes back when nothing arrived.
    ''' </summary>
    Private Function wait_function() As String
        Dim len1 As Integer
        Dim Response As String
        Dim k As Integer
        Response = ""
        k = 0
        len1 = Len(Response)
        Do While len1 <= 0 And k <= 5
            Application.DoEvents()
            Sleep(common.wait_time)
            Response = RMISMain.objComm.Input
            Application.DoEvents()
            k = k + 1
            len1 = Len(Response)
        Loop
        Response = Response & RMISMain.objComm.Input()
        Return Response
    End Function

End Class
