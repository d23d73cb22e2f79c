''' <summary>
''' Reads the audit trail from the remote unit at slaveaddress through RMISMain.objComm and shows it
''' in lsvAudit, and can export it as tab-separated text. btnCollect_Click checks the connection,
''' locks the buttons and calls collectAudit, which picks collectNewFirst when chkNew is checked and
''' collectOldFirst otherwise. Both send obj.Get_audit requests, wait for the reply using Timer2 and
''' the TimeOut flag, pass short replies to Check_NeedPoll and UP_ACK_Routing, and split each good
''' reply into records that magnify_rec turns into list rows. magnify_rec and set_Col work on the
''' shared LsvItem and No fields, so each row object must be created and No set before magnify_rec
''' is called. to_be_stop, set by btnStop, ends either loop at its next pass, because the loops keep
''' pumping messages with Application.DoEvents.
''' </summary>
Public Class frmUSBsapAudit
    ''' <summary>
    ''' Set by btnStop and cleared at the start of each collect method. Both collect loops test it
    ''' before each request, so a stop takes effect after the reply in progress is handled, and the
    ''' run still ends with the Collected message.
    ''' </summary>
    Dim to_be_stop As Boolean
    Dim obj As New BSAP
    Dim Poll_Bool As Boolean
    ''' <summary>
    ''' G_Response holds the reply that Check_NeedPoll received to its poll, and the collect methods
    ''' use it in place of their own short reply. Ano counts the records parsed from the current
    ''' reply.
    ''' </summary>
    Dim Ano As Integer, G_Response As String
    Dim File_name As String
    Dim Field_name(70) As String
    ''' <summary>
    ''' Row being built for the current record. magnify_rec adds its subitems through this field, so
    ''' it must be replaced by a new item before each magnify_rec call.
    ''' </summary>
    Dim LsvItem As CommonControls.ListViewItem
    ''' <summary>
    ''' Rows of one reply are held at indices 1 to 10 before being added to the list in the chosen
    ''' order; index 0 is never used.
    ''' </summary>
    Dim tempLsvItem(10) As CommonControls.ListViewItem
    ''' <summary>
    ''' No is the record number that magnify_rec writes as the first subitem, and temp_no counts the
    ''' records taken so far in collectNewFirst.
    ''' </summary>
    Dim No As Integer, temp_no As Integer
    ''' <summary>
    ''' Set by Timer2_Tick to end the wait for the first bytes of a reply; each request clears it
    ''' before starting Timer2.
    ''' </summary>
    Private TimeOut As Boolean = False
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        to_be_stop = True
    End Sub
    ''' <summary>
    ''' Starts a collection only when the shared connected flag is set; otherwise nothing changes.
    ''' Buttons and chkNew are disabled first because the collect loops call Application.DoEvents,
    ''' which would otherwise let the user start a second run, save or close in the middle of a
    ''' transfer.
    ''' </summary>
    Private Sub btnCollect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollect.Click
        Try
            If connected Then
                btnCollect.Enabled = False
                btnStop.Enabled = True
                btnSave.Enabled = False
                btnClose.Enabled = False
                chkNew.Enabled = False
                lblMsg.Text = "Collecting Audit..."
                lblMsg.Visible = True
                lblrecno.Text = ""
                lblrecno.Visible = True
                lblWait.Visible = False
                Prg1.Visible = True
                Prg1.Value = 0
                If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 5
                lsvAudit.Items.Clear()

                ' Lets the label and progress bar changes paint before the blocking collection
                ' starts.
                Application.DoEvents()
                collectAudit()
            End If
        Catch ex As Exception
            ' Exceptions rethrown from the collect methods end up here, and the controls are
            ' restored so the form stays usable after a failure.
            SystemErrorLog(ex, Me.Name, "btnCollect_Click", Now)
            btnCollect.Enabled = True
            btnStop.Enabled = False
            btnSave.Enabled = True
            btnClose.Enabled = True
            chkNew.Enabled = True
            lblMsg.Visible = False
            lblrecno.Visible = False
            lblWait.Visible = False
            Prg1.Visible = False
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Only dispatches on chkNew; exceptions pass to the caller unchanged.
    ''' </summary>
    Public Sub collectAudit()
        Try
            If chkNew.Checked Then
                collectNewFirst()
            Else
                collectOldFirst()
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Collects the newest records first, in two phases. The first phase asks for record 1 up to
    ''' three times until a reply longer than 20 characters arrives, then follows the
    ''' remaining-count field forward to find the end of the log. The second phase walks TR_ANS back
    ''' from there in blocks of NME, parsing each reply into rows. It stops when a reply holds no
    ''' records or when the block at 1 has been read.
    ''' </summary>
    Public Sub collectNewFirst()
        Try
            Dim str_write As String, Over_all_Response As String
            Dim ass As Integer, bnn As Integer
            Dim b_no As Integer
            Dim MY_REC(100) As String
            Dim resp_f As Boolean
            Dim Index_F2, Index_F1, Index_F3, Index_F4 As Integer
            Dim R_no, H_no As Integer
            Dim TR_ANS As Integer
            ' To_be_Collect is the total taken from the first header, and it drives the Record
            ' (n/total) label.
            Dim To_be_Collect, Temp_to_be_Collect As Integer, firstcollect As Boolean
            Dim attempt As Integer
            Dim next_pos As Integer
            resp_f = False
            to_be_stop = False

            Index_F1 = 0
            Index_F2 = 0
            R_no = 0
            TR_ANS = 1
            b_no = 0
            No = 0
            temp_no = 0
            firstcollect = True
            ' NME is shared, not local. It is the number of records asked for per request and is
            ' reset to 4 at the start of each run.
            NME = 4
            attempt = 1
            Do
                ' Splits TR_ANS into high and low bytes for the request; for example, TR_ANS = 300
                ' gives Index_F3 = 1 and Index_F4 = 44.
                Index_F3 = TR_ANS \ 256
                Index_F4 = TR_ANS - 256 * Index_F3
                If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 5

                str_write = obj.Get_audit(slaveaddress, Index_F1, Index_F2, Index_F3, Index_F4)

                LogGen(str_write, "Collect New First Audit")
                Application.DoEvents()
                Over_all_Response = ""
                ' Sends the request and waits for the first input. The loop ends when anything
                ' arrives or when Timer2, whose interval is wait_time, sets TimeOut.
                RMISMain.objComm.Output = str_write
                TimeOut = False
                Timer2.Start()
                While Len(Over_all_Response) <= 0 And TimeOut = False
                    Application.DoEvents()
                    Over_all_Response = RMISMain.objComm.Input
                End While
                ' Waits a further 250 ms and appends whatever came in, so a reply that arrives in
                ' more than one piece is read whole.
                Do While (Not wait_for_milli_seconds(50 * 5)) : Loop
                Over_all_Response = Over_all_Response & RMISMain.objComm.Input
                TimeOut = False
                Timer2.Stop()
                ' A reply of 11 to 25 characters makes Check_NeedPoll send a poll. That poll's
                ' reply then replaces this one, and an up-acknowledge follows.
                Poll_Bool = Check_NeedPoll(Over_all_Response)
                If Poll_Bool Then
                    Over_all_Response = G_Response
                    UP_ACK_Routing()
                End If
                If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 5
                LogGen(Over_all_Response, "Collect Reply")
                ' Shorter replies count as failed attempts; after the third, attempt is 4 and the
                ' offline handling below runs.
                If Len(Over_all_Response) > 20 Then
                    Dim rr As String
                    Dim t1 As String
                    rr = Chr(16) & Chr(16)
                    ' Collapses each doubled character 16 into one, so the fixed header offsets
                    ' below count single characters.
                    Over_all_Response = Replace(Over_all_Response, rr, Chr(16))
                    Application.DoEvents()
                    t1 = Over_all_Response
                    Application.DoEvents()
                    ' Remaining-record count, two bytes low first, e.g. 44 and 1 give 44 + 256
                    ' = 300. The MICROFLOW layout has every header field one character earlier
                    ' than the other layout, which lead counts.
                    Dim lead As Integer = If(MICROFLOW, 0, 1)
                    To_be_Collect = (Asc(Mid(Over_all_Response, 17 + lead, 1)) + 256 * Asc(Mid(Over_all_Response, 18 + lead, 1)))
                    H_no = Asc(Mid(Over_all_Response, 21 + lead, 1))
                    ' When this reply holds fewer records than NME, the whole log fits in the
                    ' first block. Otherwise the next request jumps ahead by the remaining count's
                    ' low byte plus NME; for example, count bytes 44 and 1 with a record byte of 4
                    ' give TR_ANS = 48.
                    If Asc(Mid(Over_all_Response, 21 + lead, 1)) < NME Then
                        TR_ANS = Asc(Mid(Over_all_Response, 21 + lead, 1))
                    Else
                        TR_ANS = Asc(Mid(Over_all_Response, 17 + lead, 1)) + NME
                    End If
                    ' Keeps requesting until the remaining count in characters 17 and 18 (plus
                    ' lead) is zero, moving TR_ANS forward by that count's low byte plus NME each pass.
                    Do Until Asc(Mid(Over_all_Response, 17 + lead, 1)) = 0 And Asc(Mid(Over_all_Response, 18 + lead, 1)) = 0
                        Index_F3 = TR_ANS \ 256
                        Index_F4 = TR_ANS - 256 * Index_F3
                        str_write = obj.Get_audit(slaveaddress, Index_F1, Index_F2, Index_F3, Index_F4)
                        If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 5

                        ' Whatever Input returns here is thrown away before the request is sent.
                        Over_all_Response = RMISMain.objComm.Input
                        RMISMain.objComm.Output = str_write
                        Over_all_Response = ""
                        TimeOut = False
                        Timer2.Start()
                        While Len(Over_all_Response) <= 0 And TimeOut = False
                            Application.DoEvents()
                            Over_all_Response = RMISMain.objComm.Input
                        End While
                        Do While (Not wait_for_milli_seconds(50 * 5)) : Loop
                        Over_all_Response = Over_all_Response & RMISMain.objComm.Input
                        TimeOut = False
                        Timer2.Stop()
                        If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0
                        Prg1.Value = Prg1.Value + 5

                        rr = Chr(16) & Chr(16)
                        Over_all_Response = Replace(Over_all_Response, rr, Chr(16))
                        Application.DoEvents()

                        TR_ANS = (Asc(Mid(Over_all_Response, 17 + lead, 1)) + NME + TR_ANS)
                    Loop
                    ' Leaves the attempt loop with attempt still 3 or less, so the error branch
                    ' below is skipped.
                    Exit Do
                End If
                attempt = attempt + 1
            Loop Until attempt > 3
            ' All three first replies were short, so the form is reset, connected is cleared and
            ' the main window shows OFF-LINE.
            If attempt > 3 Then
                MsgBox("Error In Communication")
                btnCollect.Enabled = True
                btnStop.Enabled = False
                btnSave.Enabled = True
                btnClose.Enabled = True
                chkNew.Enabled = True
                lblMsg.Visible = False
                lblrecno.Visible = False
                lblWait.Visible = False
                Prg1.Visible = False
                connected = False
                RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                RMISMain.ToolStripStatusLabel3.BackColor = Color.Red
                Exit Sub
            End If
            Index_F3 = TR_ANS \ 256
            Index_F4 = TR_ANS - 256 * Index_F3
            NME = 4
            Temp_to_be_Collect = TR_ANS

            ' From here TR_ANS walks back toward 1 in steps of NME, and NME shrinks for the last
            ' request. E.g. TR_ANS = 10 on entering the loop gives requests at 7, then 3, then 1
            ' with NME = 2. A retry after a short reply (bnn above 0) asks for the same records
            ' again.
            If TR_ANS > NME Then
                TR_ANS = TR_ANS - NME

            End If
            Do While (Not resp_f) And (Not to_be_stop)

                ' When bnn is above 0, the last reply was short, so TR_ANS is left unchanged and
                ' the same block is asked for again.
                If bnn > 0 Then
                ElseIf TR_ANS > NME Then
                    If firstcollect Then
                        TR_ANS = TR_ANS - NME + 1
                        firstcollect = False
                    Else
                        TR_ANS = TR_ANS - NME
                    End If
                ElseIf TR_ANS <= NME Then
                    If firstcollect Then
                        ' For the final block TR_ANS drops to 1. NME becomes TR_ANS on a first
                        ' pass, or TR_ANS - 1 afterwards, which limits how many rows the For loop
                        ' below lists from this reply.
                        NME = TR_ANS
                        TR_ANS = 1
                        firstcollect = False
                    Else
                        NME = TR_ANS - 1
                        TR_ANS = 1

                    End If
                End If
                Index_F3 = TR_ANS \ 256
                Index_F4 = TR_ANS - 256 * Index_F3

                str_write = obj.Get_audit(slaveaddress, Index_F1, Index_F2, Index_F3, Index_F4)
                If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 5

                LogGen(str_write, "Collect New First Archive number")
                Over_all_Response = RMISMain.objComm.Input
                RMISMain.objComm.Output = str_write
                Over_all_Response = ""
                Application.DoEvents()
                TimeOut = False
                Timer2.Start()
                While Len(Over_all_Response) <= 0 And TimeOut = False
                    Application.DoEvents()
                    Over_all_Response = RMISMain.objComm.Input
                End While
                Do While (Not wait_for_milli_seconds(50 * 5)) : Loop
                Over_all_Response = Over_all_Response & RMISMain.objComm.Input
                TimeOut = False
                Timer2.Stop()
                Poll_Bool = Check_NeedPoll(Over_all_Response)
                If Poll_Bool Then
                    Over_all_Response = G_Response
                    UP_ACK_Routing()
                End If
                If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 5

                LogGen(Over_all_Response, "Reply")

                ' Replies of 22 characters or fewer are retried, and a good reply resets the retry
                ' count.
                If Len(Over_all_Response) > 22 Then
                    bnn = 0
                    Dim rr As String
                    Dim t1 As String
                    rr = Chr(16) & Chr(16)
                    Over_all_Response = Replace(Over_all_Response, rr, Chr(16))
                    Application.DoEvents()
                    t1 = Over_all_Response
                    Application.DoEvents()

                    ' Index_F2 and Index_F1 come back from the reply and go into every later
                    ' request. R_no is the number of records the reply holds, and the record data
                    ' follows directly after it.
                    If MICROFLOW = True Then
                        Index_F2 = Asc(Mid(Over_all_Response, 19, 1))
                        Index_F1 = Asc(Mid(Over_all_Response, 20, 1))
                        R_no = Asc(Mid(Over_all_Response, 21, 1))
                        t1 = Mid(Over_all_Response, 22, Len(Over_all_Response))
                    Else
                        Index_F2 = Asc(Mid(Over_all_Response, 20, 1))
                        Index_F1 = Asc(Mid(Over_all_Response, 21, 1))
                        R_no = Asc(Mid(Over_all_Response, 22, 1))
                        t1 = Mid(Over_all_Response, 23, Len(Over_all_Response))
                    End If

                    If To_be_Collect = 0 Then
                        b_no = 0
                    End If
                    Ano = 0
                    ' With temp_no = 0 and R_no = 4, No starts at 4 and the rows get 4, 3, 2, 1;
                    ' temp_no then reaches 4, so the next full reply numbers its rows 8 down to 5.
                    ' With R_no = 2, No starts at temp_no + 2.
                    No = temp_no + 4
                    If (R_no < 4) Then
                        No = No - (4 - R_no)
                    End If
                    ' Runs once per record in the reply, at most NME times. NME must stay at 10 or
                    ' less because tempLsvItem only has indices up to 10.
                    For ass = 1 To Math.Min(NME, R_no)
                        LsvItem = New CommonControls.ListViewItem
                        If b_no < To_be_Collect Then b_no = b_no + 1
                        lblrecno.Text = "Record (" & b_no & "/" & To_be_Collect & ")"
                        ' Each record runs from here to 31 characters past the first zero after
                        ' position 1. For example, a zero at position 6 gives a 37-character
                        ' record, and the next record starts at character 38.
                        next_pos = InStr(2, t1, Chr(0))
                        next_pos = next_pos + 32
                        MY_REC(ass) = Mid(t1, 1, next_pos - 1)
                        ' LsvItem must already be the new row and No the number for this record,
                        ' because magnify_rec reads both fields.
                        magnify_rec(MY_REC(ass))
                        tempLsvItem(ass) = LsvItem
                        No = No - 1
                        temp_no = temp_no + 1
                        Ano = Ano + 1
                        t1 = Mid(t1, next_pos, Len(t1))
                    Next

                    ' Rows are buffered and added in reverse, so within one reply the last record
                    ' parsed is listed first. When this method is reached through collectAudit,
                    ' chkNew is checked here.
                    If chkNew.Checked Then
                        For ass = Ano To 1 Step -1
                            lsvAudit.Items.Add(tempLsvItem(ass))
                            Application.DoEvents()
                        Next
                        Temp_to_be_Collect = (To_be_Collect - b_no)
                    Else
                        For ass = 1 To Ano
                            lsvAudit.Items.Add(tempLsvItem(ass))
                            Application.DoEvents()
                        Next
                    End If

                    ' Either no records came back or the block starting at 1 has just been read,
                    ' so the loop ends.
                    If R_no = 0 Then resp_f = True
                    If TR_ANS = 1 Then resp_f = True
                Else
                    ' After four short replies in a row the run stops with a message; unlike the
                    ' first phase, this leaves connected set.
                    bnn = bnn + 1
                    If bnn > 3 Then
                        MsgBox("Error In response")
                        btnCollect.Enabled = True
                        btnStop.Enabled = False
                        btnSave.Enabled = True
                        btnClose.Enabled = True
                        chkNew.Enabled = True
                        lblMsg.Visible = False
                        lblrecno.Visible = False
                        lblWait.Visible = False
                        Prg1.Visible = False
                        Exit Sub
                    End If
                End If
            Loop

            MsgBox("Collected")
            btnCollect.Enabled = True
            btnStop.Enabled = False
            btnSave.Enabled = True
            btnClose.Enabled = True
            chkNew.Enabled = True
            lblMsg.Visible = False
            lblrecno.Visible = False
            lblWait.Visible = False
            Prg1.Visible = False
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Collects the oldest records first. It starts at record 1 and moves TR_ANS forward by the
    ''' number of records in each reply. When a reply reports a remaining count of zero, NME becomes
    ''' 1. Because the loop sets resp_f at its top when NME is 1, exactly one more request is made
    ''' and handled before the loop ends.
    ''' </summary>
    Public Sub collectOldFirst()
        Try
            Dim str_write As String, Over_all_Response As String
            Dim ass As Integer, bnn As Integer
            Dim b_no As Integer
            Dim MY_REC(100) As String
            Dim resp_f As Boolean
            Dim Index_F2, Index_F1, Index_F3, Index_F4 As Integer
            Dim H_no As Integer
            Dim TR_ANS As Integer
            Dim To_be_Collect As Integer, firstcollect As Boolean
            Dim next_pos As Integer


            resp_f = False
            Index_F1 = 0
            Index_F2 = 0
            H_no = 0
            to_be_stop = False
            ' b_no starts at 1 and the label is written before it grows, so the first row shows
            ' Record (1/total).
            b_no = 1
            TR_ANS = 1
            ' No counts up from 1, one per row, so rows are numbered in the order they are
            ' received.
            No = 1
            firstcollect = True
            NME = 4

            Do While (Not resp_f) And (Not to_be_stop)
                Index_F3 = TR_ANS \ 256
                Index_F4 = TR_ANS - 256 * Index_F3
                If NME = 1 Then resp_f = True
                str_write = obj.Get_audit(slaveaddress, Index_F1, Index_F2, Index_F3, Index_F4)


                If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 5
                LogGen(str_write, "Collect New First Archive number")
                Over_all_Response = RMISMain.objComm.Input
                RMISMain.objComm.Output = str_write
                Over_all_Response = ""
                TimeOut = False
                Timer2.Start()
                While Len(Over_all_Response) <= 0 And TimeOut = False
                    Application.DoEvents()
                    Over_all_Response = RMISMain.objComm.Input
                End While
                Do While (Not wait_for_milli_seconds(50 * 5)) : Loop
                Over_all_Response = Over_all_Response & RMISMain.objComm.Input
                TimeOut = False
                Timer2.Stop()
                Poll_Bool = Check_NeedPoll(Over_all_Response)
                If Poll_Bool Then
                    Over_all_Response = G_Response
                    UP_ACK_Routing()
                End If
                If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 5
                LogGen(Over_all_Response, "Reply")
                If Len(Over_all_Response) > 22 Then
                    Dim rr As String
                    Dim t1 As String
                    Dim temp_H_no As Integer
                    bnn = 0  '  For the response
                    rr = Chr(16) & Chr(16)
                    Over_all_Response = Replace(Over_all_Response, rr, Chr(16))
                    Application.DoEvents()
                    t1 = Over_all_Response
                    Application.DoEvents()
                    If Not MICROFLOW Then
                        If firstcollect Then
                            ' The total is read only from the first good reply; later headers feed
                            ' only the zero test below. For example, bytes 20 and 0 give 20
                            ' records.
                            To_be_Collect = (Asc(Mid(Over_all_Response, 18, 1)) + 256 * Asc(Mid(Over_all_Response, 19, 1)))
                            firstcollect = False
                        End If


                        Index_F2 = Asc(Mid(Over_all_Response, 20, 1))
                        Index_F1 = Asc(Mid(Over_all_Response, 21, 1))
                        H_no = Asc(Mid(Over_all_Response, 22, 1))
                        If (Asc(Mid(Over_all_Response, 18, 1)) + 256 * Asc(Mid(Over_all_Response, 19, 1))) = 0 Then NME = 1

                    Else
                        If firstcollect Then
                            To_be_Collect = (Asc(Mid(Over_all_Response, 17, 1)) + 256 * Asc(Mid(Over_all_Response, 18, 1)))
                            firstcollect = False
                        End If

                        temp_H_no = (Asc(Mid(Over_all_Response, 17, 1)) + 256 * Asc(Mid(Over_all_Response, 18, 1)))
                        If temp_H_no = 0 Then
                            NME = 1
                        End If
                        Index_F2 = Asc(Mid(Over_all_Response, 19, 1))
                        Index_F1 = Asc(Mid(Over_all_Response, 20, 1))
                        H_no = Asc(Mid(Over_all_Response, 21, 1))

                    End If

                    ' Caps the record count at 10, the highest index of tempLsvItem, and TR_ANS
                    ' advances by the capped value.
                    If H_no > UBound(tempLsvItem) Then H_no = UBound(tempLsvItem)
                    TR_ANS = TR_ANS + H_no

                    ' An empty log sets b_no to 0, and since b_no never grows past To_be_Collect,
                    ' the label reads Record (0/0).
                    If To_be_Collect = 0 Then b_no = 0

                    If Not MICROFLOW Then
                        t1 = Mid(Over_all_Response, 23, Len(Over_all_Response))
                    Else
                        t1 = Mid(Over_all_Response, 22, Len(Over_all_Response))
                    End If
                    Ano = 0
                    For ass = 1 To H_no
                        LsvItem = New CommonControls.ListViewItem
                        lblrecno.Text = "Record (" & b_no & "/" & To_be_Collect & ")"
                        If b_no < To_be_Collect Then b_no = b_no + 1
                        next_pos = InStr(2, t1, Chr(0))
                        next_pos = next_pos + 32
                        MY_REC(ass) = Mid(t1, 1, next_pos - 1)
                        magnify_rec(MY_REC(ass))
                        tempLsvItem(ass) = LsvItem
                        No = No + 1
                        Ano = Ano + 1
                        t1 = Mid(t1, next_pos, Len(t1))
                    Next
                    ' Reversed order lists the last record of each reply first; otherwise the rows
                    ' keep their reply order.
                    If chkNew.Checked Then
                        For ass = Ano To 1 Step -1
                            lsvAudit.Items.Add(tempLsvItem(ass))
                            Application.DoEvents()
                        Next
                    Else
                        For ass = 1 To Ano
                            lsvAudit.Items.Add(tempLsvItem(ass))
                        Next
                    End If


                Else
                    bnn = bnn + 1
                    ' Four short replies in a row stop the run and mark the connection OFF-LINE in
                    ' the main window.
                    If bnn > 3 Then
                        MsgBox("Error In response")
                        Prg1.Visible = False
                        btnCollect.Enabled = True
                        btnStop.Enabled = False
                        btnSave.Enabled = True
                        btnClose.Enabled = True
                        chkNew.Enabled = True
                        lblMsg.Visible = False
                        lblrecno.Visible = False
                        lblWait.Visible = False
                        connected = False
                        RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                        RMISMain.ToolStripStatusLabel3.BackColor = Color.Red
                        Exit Sub
                    End If
                End If
            Loop
            MsgBox("Collected")
            btnCollect.Enabled = True
            btnStop.Enabled = False
            btnSave.Enabled = True
            btnClose.Enabled = True
            chkNew.Enabled = True
            lblMsg.Visible = False
            lblrecno.Visible = False
            lblWait.Visible = False
            Prg1.Visible = False
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Treats a reply longer than 10 and shorter than 26 characters as a short answer that needs a
    ''' poll. It then sends obj.POLL_RTU_New, waits wait_time, stores whatever input is there in
    ''' G_Response and returns True. Any other length returns False without touching the port. After
    ''' True, the caller must use G_Response and call UP_ACK_Routing.
    ''' </summary>
    Public Function Check_NeedPoll(ByVal Response As String) As Boolean
        Try
            If Len(Response) > 10 And Len(Response) < 26 Then
                Dim temp As String
                temp = obj.POLL_RTU_New(slaveaddress)
                LogGen(temp, "Check need Pol Req")
                RMISMain.objComm.Output = temp
                Response = ""
                Do While (Not wait_for_milli_seconds(wait_time)) : Loop
                Response = RMISMain.objComm.Input
                LogGen(Response, "Check need Pol Response")
                G_Response = Response
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Sends the up-acknowledge built by obj.POLL_RTU_UpAck, waits wait_time and logs the reply
    ''' without returning it.
    ''' </summary>
    Public Sub UP_ACK_Routing()
        Try
            Dim temp As String
            temp = obj.POLL_RTU_UpAck(slaveaddress)
            LogGen(temp, "Up Ack Request")
            RMISMain.objComm.Output = temp
            Dim Response As String = ""
            Do While (Not wait_for_milli_seconds(wait_time)) : Loop
            Response = RMISMain.objComm.Input
            LogGen(Response, "Up Ack Response")
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Turns one record into five subitems of LsvItem: No, the date and time, the text from
    ''' set_Col, and two 16-bit values. The record starts with a type byte and a name that ends at a
    ''' zero byte. Every later field is read at a fixed offset after that zero byte, and two-byte
    ''' values are stored low byte first.
    ''' </summary>
    Private Sub magnify_rec(ByVal str_rec As String)
        Dim New_str As String, Temp_V, temp1 As Double, Time_Temp As Double
        Dim s_ec As Double, hh, mm, ss As Integer
        Dim TT As Double
        Dim Date_stamp As Date
        Dim New_time, sdata, New_text, P_temp As String, ret As String
        Dim index_F1 As Integer
        Dim Y_5 As Integer

        Try
            Date_stamp = #12/31/1976#
            ' When the type byte itself is zero, the first search stops at position 1, so the
            ' search is repeated from position 2 to find the end of the name.
            index_F1 = InStr(1, str_rec, Chr(0))
            If index_F1 < 4 Then
                index_F1 = InStr(2, str_rec, Chr(0))
            End If
            New_text = Asc(Mid(str_rec, 1, 1))
            If index_F1 >= 2 Then
                ' The name sits between the type byte and the zero byte.
                P_temp = Mid(str_rec, 2, index_F1 - 2)
            End If
            If Len(str_rec) >= 2 Then
                ' Day count from the base date; for example, bytes 10 and 0 add 10 days.
                s_ec = (Asc(Mid(str_rec, index_F1 + 1, 1)) + 256 * Asc(Mid(str_rec, index_F1 + 2, 1))) ' Days
            End If
            New_time = Date_stamp.AddDays(s_ec)
            'Start Seconds
            If Len(str_rec) >= 4 Then
                Y_5 = (Asc(Mid(str_rec, index_F1 + 3, 1)) + 256 * Asc(Mid(str_rec, index_F1 + 4, 1)))
            End If
            ' The stored time counts four-second steps. For example, 1000 gives 4000 seconds,
            ' which is split below into 1 h, 6 min and 40 s.
            Y_5 = Y_5 * 4
            hh = Y_5 \ 3600
            Y_5 = Y_5 Mod 3600
            mm = Y_5 \ 60
            Y_5 = Y_5 Mod 60
            If Len(str_rec) >= 5 Then
                ' The next byte adds a fraction in 20 ms units, and the sum is rounded when it is
                ' stored in the Integer ss. For example, 40 + 0.5 stores 40, because VB rounds
                ' halves to even.
                ss = Y_5 + (Asc(Mid(str_rec, index_F1 + 5, 1)) * 20 / 1000)
            End If
            ' End Seconds
            sdata = hh & ":" & mm & ":" & ss
            ' New_time is a string here: the date from AddDays in its default text form, three
            ' spaces, then h:m:s without leading zeros.
            New_time = New_time & "   " & sdata
            If Len(str_rec) >= 10 Then
                ' Two four-byte analog values, passed to set_Col as the new value and the previous
                ' value.
                Temp_V = obj.Analog_arc(Mid(str_rec, index_F1 + 6, 4)) ' 10
            End If
            If Len(str_rec) >= 14 Then
                temp1 = obj.Analog_arc(Mid(str_rec, index_F1 + 10, 4)) ' 14
            End If

            If Len(str_rec) >= 26 Then
                ret = Mid(str_rec, index_F1 + 14, 12)
            End If
            If Len(str_rec) >= 27 Then
                Time_Temp = (Asc(Mid(str_rec, index_F1 + 26, 1)) + 256 * Asc(Mid(str_rec, index_F1 + 27, 1)))
            End If
            If Len(str_rec) >= 29 Then
                TT = Asc(Mid(str_rec, index_F1 + 28, 1)) + 256 * Asc(Mid(str_rec, index_F1 + 29, 1))
            End If
            If Len(str_rec) >= 31 Then
                s_ec = Asc(Mid(str_rec, index_F1 + 30, 1)) + 256 * Asc(Mid(str_rec, index_F1 + 31, 1))
            End If

            ' Subitems are added in a fixed order; Save_Excel_File reads them back by index from
            ' 1.
            New_str = set_Col(P_temp, Temp_V, temp1, New_text)
            LsvItem.SubItems.Add(No)

            LsvItem.SubItems.Add(New_time)
            LsvItem.SubItems.Add(New_str)
            LsvItem.SubItems.Add(Time_Temp)

            LsvItem.SubItems.Add(TT)
            LsvItem.Font = New Font("Verdana", 9, FontStyle.Regular)
        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Builds the event text from the name, the new value rounded to 4 places, the event type and
    ''' the old value in brackets. The type is the low three bits of type_da, taken from characters
    ''' 6 to 8 of obj.bin_8_bit's result with the last character least significant. For example, a
    ''' result ending in 101 gives 5, Analog LowLow Alarm. A value outside 0 to 7 leaves the type
    ''' text empty.
    ''' </summary>
    Private Function set_Col(ByVal name As String, ByVal new_value As Double, ByVal old_value As Double, ByVal type_da As Integer) As String
        Dim ss As String
        Dim New_v As String
        Dim TN As Integer
        Try
            New_v = obj.bin_8_bit(type_da)
            ' Each Mid result is a one-character string that VB converts to a number implicitly,
            ' so these characters must be digits.
            TN = Mid(New_v, 8, 1) + (2 * Mid(New_v, 7, 1)) + (4 * Mid(New_v, 6, 1))
            If TN = 0 Then
                ss = "Signal Value Change"
            ElseIf TN = 1 Then
                ss = "Logical Alarm"
            ElseIf TN = 2 Then
                ss = "Logical Return To Normal"
            ElseIf TN = 3 Then
                ss = "Analog Low Alarm"
            ElseIf TN = 4 Then
                ss = "Analog High Alarm"
            ElseIf TN = 5 Then
                ss = "Analog LowLow Alarm"
            ElseIf TN = 6 Then
                ss = "Analog HighHigh Alarm"
            ElseIf TN = 7 Then
                ss = "Analog Return To Normal"
            End If
            set_Col = name & "         " & Math.Round(new_value, 4) & "  " & ss & "    [" & Math.Round(old_value, 4) & "]"

        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Offers a file name only when there are rows. A cancelled dialog leaves FileName empty, so
    ''' nothing is written, and errors are logged rather than shown.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim sfname As String
        Try
            If lsvAudit.Items.Count > 0 Then
                SaveFileDialog1.Reset()
                SaveFileDialog1.Filter = "*.xls|*.xls"

                SaveFileDialog1.ShowDialog()
                sfname = SaveFileDialog1.FileName
                If sfname <> "" Then
                    Save_Excel_File(sfname)
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnSave_Click", Now)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Writes the list as tab-separated text despite the .xls name: a header of column titles from
    ''' column 1 on, then each row on its own line. Column 0 and SubItems(0), the item text, are
    ''' left out. Each row needs at least Columns.Count - 1 subitems, and rows from magnify_rec have
    ''' five.
    ''' </summary>
    Public Sub Save_Excel_File(ByVal file_name As String)
        Dim i, j As Integer
        Dim a As Object
        Dim ff As Long
        Try
            ff = FreeFile()
            ' Output mode replaces the contents of an existing file.
            FileOpen(ff, file_name, OpenMode.Output)
            For i = 1 To lsvAudit.Columns.Count - 1
                a = lsvAudit.Columns(i).Text & vbTab
                Print(ff, a)
            Next

            For i = 0 To lsvAudit.Items.Count - 1
                a = ""
                ' Each row starts with a line break instead of ending with one, so the first row
                ' ends the header line and the file has no final line break.
                a = vbCrLf
                For j = 1 To lsvAudit.Columns.Count - 1
                    a = a & lsvAudit.Items(i).SubItems(j).Text & vbTab
                Next
                a = a
                Print(ff, a)

            Next


            FileClose(ff)
            MsgBox("New File is Created..")
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    Private Sub frmBsapAudit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "

    End Sub
    Private Sub frmBsapAudit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The title shows Node.Text while this form is open, and FormClosing puts back the
            ' plain title.
            RMISMain.Text = "Remote Management Information System " & Node.Text

            lsvAudit.Items.Clear()
            ' The first-byte wait in every collect request uses the same wait_time as the poll
            ' waits.
            Timer2.Interval = wait_time
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmBsapAudit_Load", Now)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Stops the timer first so the tick starts a single collection, which runs inside this handler
    ''' until it ends.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        btnCollect_Click(sender, New System.EventArgs)
    End Sub
    ''' <summary>
    ''' Ends the current first-byte wait; the collect code stops the timer again once the reply is
    ''' read.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        TimeOut = True
        Timer2.Stop()
    End Sub
End Class
