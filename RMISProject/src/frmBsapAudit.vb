''' <summary>
''' Reads the audit log from the unit at slaveaddress, one request at a time through
''' RMISMain.objComm, and shows each record as a row in lsvAudit that btnSave can write out as
''' tab-separated text. btnCollect_Click, or a single Timer1 tick, locks the controls and calls
''' collectAudit, which chooses collectNewFirst or collectOldFirst from chkNew. Each request is
''' built by obj.Get_audit, sent by writing Output and answered through wait_function.
''' Check_NeedPoll and UP_ACK_Routing may send extra polls, and the reply to use is left in the
''' shared G_Response. Each reply is split into records, which magnify_rec and set_Col turn into the
''' shared LsvItem and which are held in tempLsvItem before they are added to the list.
''' </summary>
Public Class frmBsapAudit

    ''' <summary>
    ''' Set by btnStop and cleared at the start of each collect routine; the backward loop in
    ''' collectNewFirst and the loop in collectOldFirst test it before each pass, and
    ''' Application.DoEvents lets the click get through.
    ''' </summary>
    Dim to_be_stop As Boolean
    Dim obj As New BSAP

    Dim Poll_Bool As Boolean
    Dim Ano As Integer
    Dim G_Response As String
    Dim Export_file_name As String
    Dim Field_name(70) As String

    Dim LsvItem As CommonControls.ListViewItem
    ''' <summary>
    ''' Holds the rows parsed from one reply at indices from 1 upward, so they can be added to the
    ''' list in either order.
    ''' </summary>
    Dim tempLsvItem(10) As CommonControls.ListViewItem
    ''' <summary>
    ''' No is the row number written into the first column; temp_no counts rows across replies in
    ''' collectNewFirst.
    ''' </summary>
    Dim No, temp_no As Integer
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        to_be_stop = True
    End Sub

    Private Sub btnCollect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollect.Click
        Try
            ' When not connected, the click does nothing.
            If connected Then
                ' The controls are disabled before any DoEvents call, so a click during collection
                ' cannot start a second run, save, close the form or change the direction; only
                ' Stop stays active.
                btnCollect.Enabled = False
                btnStop.Enabled = True
                btnSave.Enabled = False
                btnClose.Enabled = False
                chkNew.Enabled = False
                lblMsg.Text = "Collecting Audit..."
                lblMsg.Visible = True
                lblrecno.Text = ""
                lblWait.Visible = False
                Prg1.Visible = True
                Prg1.Value = 0
                If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 5
                lsvAudit.Items.Clear()
                Application.DoEvents()
                collectAudit()
            End If
        Catch ex As Exception
            ' Errors rethrown by the collect routines end up here: they are logged, and the
            ' controls are restored as they are after a finished run.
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
        End Try
    End Sub
    Public Sub collectAudit()
        Try
            ' chkNew is disabled during a run, so the direction chosen here holds to the end.
            If chkNew.Checked = True Then 'Collect New First
                collectNewFirst()
            Else 'Collect Old First
                collectOldFirst()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Collects in two phases: it first walks forward from record 1 until a reply reports no more
    ''' records, then walks back down to record 1, adding the rows of each reply in reverse.
    ''' </summary>
    Public Sub collectNewFirst()
        Try
            Dim loops As Boolean = False

            to_be_stop = False
            Dim rela_recno As Integer
            Dim start_f As Integer
            Dim d_next As String

            Dim audit_recno As Integer
            Dim seq_no As Integer
            Dim total_recno As Integer
            Dim total_day As Integer

            Dim i As Integer
            Dim RecType(100) As String

            Dim new_day As Boolean
            Dim day As Integer
            Dim os_poll As String
            Dim Counter0 As Integer
            Dim int_c1 As Integer

            start_f = 0
            rela_recno = 0
            day = 0
            audit_recno = 1
            seq_no = 0
            No = 0
            temp_no = 1

            new_day = True

            NME = 4

            Dim int_c As Integer
            int_c = 1
            ' Makes up to three attempts to get a reply longer than 20 characters. A good reply
            ' leaves through Exit Do with int_c still at most 3, which is how the check after the
            ' loop tells success from failure.
            Do
                Dim Hbyte As Integer
                Dim Lbyte As Integer
                ' Splits the record number into two request bytes: 300 gives Hbyte 1 and Lbyte 44.
                Hbyte = audit_recno \ 256
                Lbyte = audit_recno - (256 * Hbyte)

                ' The bar moves by 5 per step and wraps to 0 at Maximum, so it shows activity
                ' rather than progress.
                If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 5

                os_poll = obj.Get_audit(slaveaddress, start_f, rela_recno, Hbyte, Lbyte)
                LogGen(os_poll, "Collect New First Audit")
                Application.DoEvents()
                d_next = ""

                ' Writing Output sends the request, and wait_function then gathers whatever
                ' arrives.
                RMISMain.objComm.Output = os_poll
                d_next = wait_function()
                G_Response = d_next
                LogGen(d_next, "collect Response")
                ' Afterwards G_Response holds the reply to use: either the raw reply or the reply
                ' to the poll Check_NeedPoll sent. Poll_Bool does not change inside the loop, so
                ' when it is True, UP_ACK_Routing runs exactly twice, and it leaves G_Response
                ' alone.
                Poll_Bool = Check_NeedPoll(d_next)
                Counter0 = 0
                Do While (Poll_Bool And (Counter0 < 2))
                    d_next = G_Response
                    UP_ACK_Routing()
                    Counter0 = Counter0 + 1
                Loop
                d_next = G_Response
                If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 5
                If Len(d_next) > 20 Then
                    ' Doubled Chr(16) bytes are collapsed to one before any offset is read, so
                    ' every offset counts positions in the unescaped reply.
                    Dim s_sr As String = Chr(16) + Chr(16)
                    d_next = Replace(d_next, s_sr, Chr(16))
                    Application.DoEvents()
                    Dim next_rec As String
                    next_rec = d_next
                    Application.DoEvents()


                    ' MICROFLOW replies put every header field one byte earlier than other
                    ' devices: count at 17, not 18, which lead counts.
                    Dim lead As Integer = If(MICROFLOW, 0, 1)
                    ' This part walks forward page by page. Each page adds its byte 17 (plus
                    ' lead) count plus NME to audit_recno, and the walk stops when bytes 17 and
                    ' 18 (plus lead) are both zero. The GoTo to utilisation makes that test before the first
                    ' extra request.
                    ' Little-endian total: byte 18 = 44 and byte 19 = 1 give 300 records.
                    total_recno = Asc(Mid(d_next, 17 + lead, 1)) + (256 * Asc(Mid(d_next, 18 + lead, 1)))
                    total_day = Asc(Mid(d_next, 21 + lead, 1))
                    ' When the byte at 21 (22 on other units) is below NME, audit_recno becomes
                    ' that byte and the code jumps straight to the end test. Example: with NME 4
                    ' and a byte of 2, audit_recno is 2.
                    If Asc(Mid(d_next, 21 + lead, 1)) < NME Then
                        audit_recno = Asc(Mid(d_next, 21 + lead, 1))
                        GoTo utilisation
                    End If
                    audit_recno = Asc(Mid(d_next, 17 + lead, 1)) + NME
                    GoTo utilisation

' Follow-up requests here go straight to wait_function, without Check_NeedPoll or the up-ack loop.
Continue0:
                    Hbyte = audit_recno \ 256
                    Lbyte = audit_recno - (256 * Hbyte)

                    os_poll = obj.Get_audit(slaveaddress, start_f, rela_recno, Hbyte, Lbyte)
                    If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0
                    Prg1.Value = Prg1.Value + 5
                    d_next = RMISMain.objComm.Input
                    RMISMain.objComm.Output = os_poll
                    d_next = ""

                    d_next = wait_function()
                    If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0
                    Prg1.Value = Prg1.Value + 5
                    s_sr = Chr(16) + Chr(16)
                    d_next = Replace(d_next, s_sr, Chr(16))
                    Application.DoEvents()
                    ' Example: a first reply with count 6 sets audit_recno to 6 + 4 = 10; a next
                    ' page with count 4 gives 4 + 4 + 10 = 18.
                    audit_recno = Asc(Mid(d_next, 17 + lead, 1)) + NME + audit_recno
utilisation:
                    If Not (Asc(Mid(d_next, 17 + lead, 1)) = 0 And Asc(Mid(d_next, 18 + lead, 1)) = 0) Then GoTo Continue0
                    Exit Do
                End If
                int_c = int_c + 1
            Loop While int_c <= 3

            ' Three short replies: a communication error is shown, the controls are restored and
            ' the link is marked off-line.
            If int_c > 3 Then
                MsgBox("Error In Communication")
                btnCollect.Enabled = True
                btnStop.Enabled = False
                btnSave.Enabled = True
                btnClose.Enabled = True
                chkNew.Enabled = True
                lblMsg.Visible = False
                lblWait.Visible = False
                Prg1.Visible = False
                connected = False
                RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                RMISMain.ToolStripStatusLabel3.BackColor = Color.Red
                Exit Sub
            End If
            Dim Hbyte1 As Integer
            Dim Lbyte1 As Integer
            Hbyte1 = audit_recno \ 256
            Lbyte1 = audit_recno - (256 * Hbyte1)

            Dim temp_audit_recno As Integer
            NME = 4

            temp_audit_recno = audit_recno
            ' From here the walk goes backward, NME records per request. The first step goes back
            ' NME - 1 and later steps go back NME. When fewer than NME records remain, NME shrinks
            ' to fit and the last request starts at record 1. A retry after a short reply (int_c1
            ' above 0) asks for the same records again.
            If audit_recno > NME Then
                audit_recno = audit_recno - NME
            End If

            ' Example with NME 4 and audit_recno 20 after the forward walk: the step above gives
            ' 16, the requests then start at 13, 9, 5 and 1, and the pass at record 1 ends the
            ' loop.
            Do While (Not loops And Not to_be_stop)
                If int_c1 > 0 Then
                ElseIf audit_recno > NME Then
                    If new_day Then
                        audit_recno = audit_recno - NME + 1
                        new_day = False
                    Else
                        audit_recno = audit_recno - NME
                    End If
                ElseIf audit_recno <= NME Then
                    If new_day Then
                        NME = audit_recno
                        audit_recno = 1
                        new_day = False
                    Else
                        ' Example: audit_recno 3 on a later pass makes NME 2, and the request
                        ' starts at record 1.
                        NME = audit_recno - 1
                        audit_recno = 1
                    End If
                End If
                Hbyte1 = audit_recno \ 256
                Lbyte1 = audit_recno - (256 * Hbyte1)

                ' start_f and rela_recno come from the previous good reply, or are 0 on the first
                ' pass, so each request carries back the values the unit last returned.
                os_poll = obj.Get_audit(slaveaddress, start_f, rela_recno, Hbyte1, Lbyte1)
                If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 5
                LogGen(os_poll, "Collect New First Audit")
                d_next = RMISMain.objComm.Input
                RMISMain.objComm.Output = os_poll
                d_next = ""
                d_next = wait_function()

                G_Response = d_next
                LogGen(d_next, "collect Response")
                Poll_Bool = Check_NeedPoll(d_next)
                Counter0 = 0
                Do While (Poll_Bool And (Counter0 < 2))
                    d_next = G_Response
                    UP_ACK_Routing()
                    Counter0 = Counter0 + 1
                Loop
                d_next = G_Response
                If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 5
                Dim s_sr1 As String = Chr(16) + Chr(16)
                ' A reply of 22 characters or fewer counts as a failure; four failures in a row
                ' end the run.
                If Len(d_next) > 22 Then

                    int_c1 = 0
                    d_next = Replace(d_next, s_sr1, Chr(16))
                    Application.DoEvents()
                    Dim next_rec As String

                    next_rec = d_next
                    Application.DoEvents()


                    ' On MICROFLOW units the header fields sit one byte earlier, and on both kinds
                    ' the records begin right after the day byte.
                    If MICROFLOW Then 'this instruction is valid for micro flow 
                        rela_recno = Asc(Mid(d_next, 19, 1))
                        start_f = Asc(Mid(d_next, 20, 1))
                        day = Asc(Mid(d_next, 21, 1))

                        next_rec = Mid(d_next, 22, Len(d_next))
                    Else

                        rela_recno = Asc(Mid(d_next, 20, 1))
                        start_f = Asc(Mid(d_next, 21, 1))
                        day = Asc(Mid(d_next, 22, 1))

                        next_rec = Mid(d_next, 23, Len(d_next))
                    End If
                    If total_recno = 0 Then seq_no = 0


                    Ano = 0

                    ' No is the row number of the first record in this reply and counts down by
                    ' one per record. Examples: temp_no 1 and day 2 give 5 - 2 = 3; day 4 becomes
                    ' 3 and gives 4; day 5 becomes 4 and leaves No at 5.
                    No = temp_no + 4


                    If day >= 4 Then
                        day = day - 1
                    End If

                    If day < 4 Then
                        No = No - (4 - day)
                    End If

                    ' Reads at most NME records, or fewer when the day byte read from the reply is
                    ' smaller.
                    For i = 1 To Math.Min(NME, Asc(Mid(d_next, If(MICROFLOW, 21, 22), 1)))
                        LsvItem = New CommonControls.ListViewItem
                        If seq_no < total_recno Then seq_no = seq_no + 1
                        Dim next_f1 As Integer
                        ' A record runs from its first byte to the first Chr(0) found from
                        ' position 2, plus 31 more bytes; the search skips position 1, which
                        ' magnify_rec reads as the type byte. Example: a zero at position 8 gives
                        ' a 39-byte record, and the next record starts at 40.
                        next_f1 = InStr(2, next_rec, Chr(0)) + 32
                        RecType(i) = Mid(next_rec, 1, next_f1 - 1)
                        magnify_rec(RecType(i))
                        tempLsvItem(i) = LsvItem
                        No = No - 1
                        temp_no = temp_no + 1
                        Ano = Ano + 1
                        next_rec = Mid(next_rec, next_f1, Len(next_rec))
                    Next 'i
                    ' The rows of one reply are added last first when chkNew is checked, and in
                    ' received order otherwise.
                    If chkNew.Checked = True Then
                        i = Ano
                        Do While i >= 1
                            lsvAudit.Items.Add(tempLsvItem(i))
                            i = i - 1
                            Application.DoEvents()
                        Loop
                        temp_audit_recno = total_recno - seq_no
                    Else
                        For i = 1 To Ano
                            lsvAudit.Items.Add(tempLsvItem(i))
                            Application.DoEvents()
                        Next
                    End If

                    ' The run ends after a reply whose day byte is 0, or after the request that
                    ' started at record 1 has been shown.
                    If day = 0 Then loops = True
                    If audit_recno = 1 Then loops = True

                Else
                    int_c1 = int_c1 + 1
                    If int_c1 > 3 Then
                        MsgBox("Error In response")

                        btnCollect.Enabled = True
                        btnStop.Enabled = False
                        btnSave.Enabled = True
                        btnClose.Enabled = True
                        chkNew.Enabled = True
                        lblMsg.Visible = False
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
            lblWait.Visible = False
            Prg1.Visible = False
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Walks forward from record 1, moving on by the record count each reply reports. It stops one
    ''' request after a reply whose 16-bit total is zero, when Stop is pressed, or after four short
    ''' replies in a row.
    ''' </summary>
    Public Sub collectOldFirst()
        Try
            Dim loops As Boolean = False

            Dim rela_recno As Integer
            Dim start_f As Integer
            Dim d_next As String
            Dim audit_recno As Integer
            Dim seq_no As Integer
            Dim oth_quer As Integer
            Dim int_c1 As Integer


            Dim i As Integer
            Dim RecType(100) As String

            Dim new_day As Boolean
            Dim day As Integer

            rela_recno = 0
            start_f = 0
            oth_quer = 0

            to_be_stop = False
            seq_no = 1
            audit_recno = 1

            ' Unlike collectNewFirst, row numbers here count up from 1, one per record.
            No = 1
            new_day = True
            NME = 4
            Do While (Not loops And Not to_be_stop)

                Dim Hbyte As Integer
                Dim Lbyte As Integer
                Hbyte = audit_recno \ 256
                Lbyte = audit_recno - (256 * Hbyte)

                ' NME is set to 1 below when a reply has bytes 17 and 18 (18 and 19 on other units) both
                ' zero. The next pass then sends one more request and ends the loop.
                If NME = 1 Then
                    loops = True
                End If
                Dim os_poll As String

                os_poll = obj.Get_audit(slaveaddress, start_f, rela_recno, Hbyte, Lbyte)
                If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 5
                LogGen(os_poll, "Collect Old First Audit")

                d_next = RMISMain.objComm.Input
                RMISMain.objComm.Output = os_poll
                d_next = ""
                d_next = wait_function()

                G_Response = d_next
                LogGen(d_next, "collect Response")
                Poll_Bool = Check_NeedPoll(d_next)
                Dim Counter0 As Integer
                Counter0 = 0
                Do While (Poll_Bool And (Counter0 < 2))
                    d_next = G_Response
                    UP_ACK_Routing()
                    Counter0 = Counter0 + 1
                Loop
                d_next = G_Response
                If Prg1.Value = Prg1.Maximum Then Prg1.Value = 0
                Prg1.Value = Prg1.Value + 5
                Dim s_sr As String = Chr(16) + Chr(16)

                If Len(d_next) > 22 Then
                    int_c1 = 0
                    d_next = Replace(d_next, s_sr, Chr(16))

                    Dim next_rec As String
                    next_rec = d_next

                    If MICROFLOW = False Then 'this instruction is valid for non-micro flow 
                        ' The 16-bit total from the first good reply is kept in day and caps
                        ' seq_no. Example: bytes 10 and 0 give 10.
                        If new_day Then
                            day = Asc(Mid(d_next, 18, 1)) + (256 * Asc(Mid(d_next, 19, 1)))
                            new_day = False

                        End If
                        rela_recno = Asc(Mid(d_next, 20, 1))
                        start_f = Asc(Mid(d_next, 21, 1))
                        ' oth_quer is the number of records in this reply; it sets both the next
                        ' request number and how many records are parsed below.
                        oth_quer = Asc(Mid(d_next, 22, 1))
                        If Asc(Mid(d_next, 18, 1)) + (256 * Asc(Mid(d_next, 19, 1))) = 0 Then NME = 1
                    Else
                        If new_day Then
                            day = Asc(Mid(d_next, 17, 1)) + (256 * Asc(Mid(d_next, 18, 1)))
                            new_day = False

                        End If
                        Dim int_nu As Integer
                        int_nu = Asc(Mid(d_next, 17, 1)) + (256 * Asc(Mid(d_next, 18, 1)))
                        If int_nu = 0 Then NME = 1
                        rela_recno = Asc(Mid(d_next, 19, 1))
                        start_f = Asc(Mid(d_next, 20, 1))
                        oth_quer = Asc(Mid(d_next, 21, 1))
                    End If

                    ' Example: audit_recno 1 and oth_quer 4 make the next request start at record
                    ' 5.
                    audit_recno = audit_recno + oth_quer

                    If day = 0 Then seq_no = 0
                    If MICROFLOW = False Then

                        next_rec = Mid(d_next, 23, Len(d_next))
                    Else

                        next_rec = Mid(d_next, 22, Len(d_next))

                    End If

                    Ano = 0

                    ' Each record is split the same way as in collectNewFirst: up to the first
                    ' Chr(0) from position 2, plus 31 bytes.
                    For i = 1 To oth_quer
                        LsvItem = New CommonControls.ListViewItem
                        If seq_no < day Then seq_no = seq_no + 1
                        Dim next_f1 As Integer
                        next_f1 = InStr(2, next_rec, Chr(0)) + 32
                        RecType(i) = Mid(next_rec, 1, next_f1 - 1)
                        magnify_rec(RecType(i))
                        tempLsvItem(i) = LsvItem
                        No = No + 1
                        Ano = Ano + 1
                        next_rec = Mid(next_rec, next_f1, Len(next_rec))

                    Next

                    ' The rows of one reply are added last first when chkNew is checked, and in
                    ' received order otherwise.
                    If chkNew.Checked = True Then
                        i = Ano
                        Do While i >= 1

                            lsvAudit.Items.Add(tempLsvItem(i))
                            i = i - 1
                            Application.DoEvents()
                        Loop
                    Else
                        For i = 1 To Ano
                            lsvAudit.Items.Add(tempLsvItem(i))
                        Next
                    End If
                Else
                    ' A short reply leaves audit_recno, start_f and rela_recno unchanged, so the
                    ' same request is sent again; the fourth short reply in a row marks the link
                    ' off-line.
                    int_c1 = int_c1 + 1
                    If int_c1 > 3 Then
                        MsgBox("Error In response")
                        Prg1.Visible = False
                        btnCollect.Enabled = True
                        btnStop.Enabled = False
                        btnSave.Enabled = True
                        btnClose.Enabled = True
                        chkNew.Enabled = True
                        lblMsg.Visible = False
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
            lblWait.Visible = False
            Prg1.Visible = False
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Public Function Check_NeedPoll(ByVal Response As String) As Boolean
        Try
            Dim Poll_req As String
            Dim index As String
            Dim s_sr1 As String = Chr(16) + Chr(16)

            ' Response is passed by value, so collapsing the escapes here does not change the
            ' caller's string.
            Response = Replace(Response, s_sr1, Chr(16))


            ' If the fifth byte after collapsing is 134, a new poll is sent and its reply goes
            ' into G_Response. Callers must read G_Response, not their own copy. A reply shorter
            ' than 5 characters asks for no poll.
            index = Mid(Response, 5, 1)
            If index <> "" AndAlso Asc(index) = 134 Then
                Poll_req = obj.POLL_RTU_New(slaveaddress)
                LogGen(Poll_req, "Check need Pol Req")

                RMISMain.objComm.Output = Poll_req
                Response = ""
                Response = wait_function()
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
    ''' Sends one up-ack request and waits for the reply, which is only logged; G_Response is not
    ''' touched.
    ''' </summary>
    Public Sub UP_ACK_Routing()
        Try
            Dim os_Arch As String
            Dim d_Arch As String

            os_Arch = obj.POLL_RTU_UpAck(slaveaddress)
            LogGen(os_Arch, "Up Ack Request")
            RMISMain.objComm.Output = os_Arch
            d_Arch = ""
            d_Arch = wait_function()
            LogGen(d_Arch, "Up Ack Response")

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Decodes one record into LsvItem. After the name and its Chr(0) at f2 come: days at f2+1 and
    ''' f2+2, time at f2+3 to f2+5, current and previous values at f2+6 and f2+10, and local and
    ''' global ids at f2+26 to f2+29.
    ''' </summary>
    Private Sub magnify_rec(ByVal str_rec As String)
        Dim date_rec As Double
        Dim temp1 As Integer
        Dim itemp As Integer
        Dim val_cha As Double
        Dim get_prev1 As Double
        Dim get_curr1 As Double
        Dim unit_name As String
        Dim ini_date As New Date(1976, 12, 31)
        Dim f22 As String
        Dim i22 As Integer
        Dim f2, f3 As Integer
        Dim d1, d2 As String
        Dim m1 As Double
        Dim v As Double
        Dim ParameterName As String

        Try
            ' A zero found before position 4 is ignored by searching again from position 2; if no
            ' zero is present, f2 ends as 0.
            f2 = InStr(1, str_rec, Chr(0))
            If f2 < 4 Then
                f2 = InStr(2, str_rec, Chr(0))
            End If
            ' f22 is the record's first byte, which set_Col uses to choose the event text.
            f22 = Asc(Mid(str_rec, 1, 1))

            If f2 >= 2 Then

                ParameterName = Mid(str_rec, 2, f2 - 2)
            End If

            If Len(str_rec) >= f2 + 2 Then
                ' Days since 31 Dec 1976, low byte first: a value of 1 gives 1 Jan 1977.
                date_rec = Asc(Mid(str_rec, f2 + 1, 1)) + (256 * Asc(Mid(str_rec, f2 + 2, 1)))
            End If

            d1 = ini_date.AddDays(date_rec)

            If Len(str_rec) >= f2 + 4 Then
                temp1 = Asc(Mid(str_rec, f2 + 3, 1)) + (256 * Asc(Mid(str_rec, f2 + 4, 1)))
            End If
            ' The time is stored in 4-second units: 1000 gives 4000 s, shown as 1:6:40 because the
            ' parts are not zero-padded.
            temp1 = temp1 * 4
            i22 = temp1 \ 3600
            temp1 = temp1 Mod 3600
            f3 = temp1 \ 60
            temp1 = temp1 Mod 60
            If Len(str_rec) >= 5 Then
                ' The byte at f2+5 adds 20 ms per unit, but the sum is stored in an Integer, so
                ' the fraction is rounded away.
                itemp = temp1 + ((Asc(Mid(str_rec, f2 + 5, 1)) * 20) / 1000)
            End If
            d2 = CStr(i22) + ":" + CStr(f3) + ":" + CStr(itemp)
            d1 = d1 + "   " + d2
            If Len(str_rec) >= f2 + 10 Then
                ' The four bytes at f2+6 give the current value and those at f2+10 the previous
                ' one; set_Col shows both.
                get_curr1 = obj.Analog_arc(Mid(str_rec, f2 + 6, 4))
            End If
            If Len(str_rec) >= f2 + 14 Then
                get_prev1 = obj.Analog_arc(Mid(str_rec, f2 + 10, 4))
            End If

            If Len(str_rec) >= f2 + 26 Then
                unit_name = Mid(str_rec, f2 + 14, 12)
            End If
            If Len(str_rec) >= f2 + 27 Then
                val_cha = Asc(Mid(str_rec, f2 + 26, 1)) + 256 * Asc(Mid(str_rec, f2 + 27, 1))
            End If

            If Len(str_rec) >= f2 + 29 Then
                v = Asc(Mid(str_rec, f2 + 28, 1)) + 256 * Asc(Mid(str_rec, f2 + 29, 1))
            End If
            If Len(str_rec) >= f2 + 31 Then
                m1 = Asc(Mid(str_rec, f2 + 30, 1)) + 256 * Asc(Mid(str_rec, f2 + 31, 1))
            End If

            ParameterName = set_Col(ParameterName, get_curr1, get_prev1, f22)

            ' Subitems are added in column order: row number, date and time, event text, local id
            ' and global id. Save_Excel_File reads them from index 1.
            LsvItem.SubItems.Add(No)
            LsvItem.SubItems.Add(d1)                ' DATE/TIME
            LsvItem.SubItems.Add(ParameterName)
            LsvItem.SubItems.Add(val_cha)   'LOCAL ID
            LsvItem.SubItems.Add(v)     ' Global ID
            LsvItem.Font = New System.Drawing.Font("Verdana", 9, FontStyle.Regular)
        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Builds the event text: the name, the new value rounded to 4 decimals, the event kind taken
    ''' from characters 6 to 8 of obj.bin_8_bit(type_da), and the old value in brackets.
    ''' </summary>
    Private Function set_Col(ByVal par_name As String, ByVal new_value As Double, ByVal old_value As Double, ByVal type_da As Integer) As String
        Dim str_new, flag_name As String
        Dim flag_dis As String
        Dim i As Integer
        Try
            flag_name = obj.bin_8_bit(type_da)

            ' Characters 8, 7 and 6 carry weights 1, 2 and 4: the text 00000101 gives i = 1 + 0 +
            ' 4 = 5, which is Analog LowLow Alarm.
            i = CStr(Mid(flag_name, 8, 1)) + (2 * CStr(Mid(flag_name, 7, 1))) + (4 * CStr(Mid(flag_name, 6, 1)))

            If i = 0 Then
                flag_dis = "Signal Value Change"
            ElseIf i = 1 Then
                flag_dis = "Logical Alarm"
            ElseIf i = 2 Then
                flag_dis = "Logical Return To Normal"
            ElseIf i = 3 Then
                flag_dis = "Analog Low Alarm"
            ElseIf i = 4 Then
                flag_dis = "Analog High Alarm"
            ElseIf i = 5 Then
                flag_dis = "Analog LowLow Alarm"
            ElseIf i = 6 Then
                flag_dis = "Analog HighHigh Alarm"
            ElseIf i = 7 Then
                flag_dis = "Analog Return To Normal"
            End If

            str_new = par_name + "         " + CStr(Math.Round(new_value, 4)) + "  " + flag_dis + "    [" + CStr(Math.Round(old_value, 4)) + "]"
            Return str_new
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Acts only when there are rows; Reset clears any earlier name, so a cancelled dialog leaves
    ''' FileName empty and nothing is written.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If lsvAudit.Items.Count > 0 Then
                SaveFileDialog1.Reset()
                SaveFileDialog1.Filter = "*.xls|*.xls"
                SaveFileDialog1.ShowDialog()
                Dim file_name As String = SaveFileDialog1.FileName
                If file_name <> "" Then Save_Excel_File(file_name)
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnSave_Click", Now)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the list as tab-separated text: one header line of column titles, then one line per
    ''' row, with column 0 left out of both.
    ''' </summary>
    Public Sub Save_Excel_File(ByVal file_name As String)
        Try
            Dim fn1 As Long
            Dim i, j As Integer
            Dim RowStr As Object
            fn1 = FreeFile()
            ' Output mode replaces the contents of an existing file.
            FileOpen(fn1, file_name, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)

            For i = 1 To lsvAudit.Columns.Count - 1
                RowStr = lsvAudit.Columns(i).Text & Chr(9)
                Print(fn1, RowStr)
            Next i

            For i = 0 To lsvAudit.Items.Count - 1
                RowStr = ""
                ' Each row begins with a newline instead of ending with one, which separates it
                ' from the line before and leaves no newline after the last row.
                RowStr = vbNewLine
                For j = 1 To lsvAudit.Columns.Count - 1
                    RowStr = RowStr & lsvAudit.Items.Item(i).SubItems(j).Text & Chr(9)
                Next j
                RowStr = RowStr
                Print(fn1, RowStr)

            Next i
            FileClose(fn1)
            MsgBox("New File is Created..")
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub frmBsapAudit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        RMISMain.Text = "Remote Management Information System "
    End Sub

    Private Sub frmBsapAudit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title shows the current node; FormClosing puts back the plain title.
        RMISMain.Text = "Remote Management Information System " + Node.Text
        lsvAudit.Items.Clear()
        Timer2.Interval = wait_time
    End Sub

    ''' <summary>
    ''' Stops itself first, so one tick starts exactly one collection.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        btnCollect_Click(sender, New System.EventArgs)
    End Sub
    Dim TimeOut As Boolean = False
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        TimeOut = True
        Timer2.Stop()
    End Sub
    ''' <summary>
    ''' Reads Input up to six times (C_Count 0 to 5), sleeping wait_time ms before each read, and
    ''' stops at the first read that is not empty; one more read is then appended. With wait_time
    ''' 500 and no reply, it returns an empty string after about 3 s, and DoEvents between sleeps
    ''' lets clicks such as Stop through.
    ''' </summary>
    Private Function wait_function() As String
        Dim C_Count As Integer
        Dim TempResp As String = ""
        While (Len(TempResp) <= 0 And C_Count <= 5)
            Application.DoEvents()
            System.Threading.Thread.Sleep(wait_time)
            TempResp = RMISMain.objComm.Input
            Application.DoEvents()
            C_Count = C_Count + 1
        End While
        TempResp = TempResp & RMISMain.objComm.Input
        Return TempResp
    End Function

End Class
