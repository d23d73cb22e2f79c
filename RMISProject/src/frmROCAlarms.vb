' Collects alarm log records from a ROC device through frmmain's request/response calls, lists
' them newest first and can save the list to a tab-separated file. Loading the form or pressing
' Collect starts Timer1, whose tick runs loadAlarms once. loadAlarms requests the clock point's
' parameters and shows them as the upload time, then finds the event count: from the opcode 120
' archive pointer for FB407, FB103 and FB104, or from an opcode 121 header for other products. It
' then asks for records ten at a time with opcode 121. After each reply, fillDataGrid reads
' para_val into rows of ROCCommon.DtAlarms, and UpdateLisView rebuilds lsvAlarms from that table
' sorted by DateTime. The stop_collect and All_Recd flags and the para_val slots are the state
' these methods share.
Option Explicit On
Public Class frmROCAlarms
    ''' <summary>
    ''' Value slots read by index after each request: LoadTime reads 0 to 9, loadAlarms reads 3, and
    ''' fillDataGrid reads sno to sno+9 for each record.
    ''' </summary>
    Public Shared para_val(20) As String
    Dim obj As New ROC
    Dim LsvItem As CommonControls.ListViewItem
    ''' <summary>
    ''' Holds the items of the latest batch by position j; the list view itself is rebuilt from
    ''' ROCCommon.DtAlarms in UpdateLisView.
    ''' </summary>
    Dim tmpLsvItem(10) As CommonControls.ListViewItem
    Dim FormatDs As DataSet
    Dim NblDs As DataSet
    ''' <summary>
    ''' Running record number; fillDataGrid counts it down within a batch and then moves it up by
    ''' the batch size.
    ''' </summary>
    Dim no As Integer = 0
    Dim ptDs As DataSet
    Dim ParaDs As DataSet
    ''' <summary>
    ''' Set by the Stop button and checked before each request in the main loop of loadAlarms.
    ''' </summary>
    Dim stop_collect As Boolean
    ''' <summary>
    ''' Set by fillDataGrid when it meets an all-zero record; loadAlarms clears it again while
    ''' log_no is still above 0.
    ''' </summary>
    Dim All_Recd As Boolean
    ''' <summary>
    ''' Clears both ROCCommon flags that loadAlarms raises, so neither stays set after the form is
    ''' gone, and puts back the main window's title.
    ''' </summary>
    Private Sub frmROCAlarms_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        RMISMain.Text = "Remote Management Information System "
        ROCCommon.IsAlarm = False
        ROCCommon.IsRocEventsNumber = False
    End Sub

    ''' <summary>
    ''' Collection is started through Timer1 instead of here, so Load returns and the form is shown
    ''' before the first blocking request.
    ''' </summary>
    Private Sub frmROCAlarms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RMISMain.Text = "Remote Management Information System Alarms"
        lsvAlarms.Items.Clear()
        lsvAlarms.Columns.Clear()
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopping the timer first makes each start run loadAlarms only once; btnCollect starts it
        ' again.
        Timer1.Stop()
        loadAlarms()
    End Sub

    ''' <summary>
    ''' Runs one whole collection on the UI thread. The Application.DoEvents calls let the Stop
    ''' click run while the loop is busy. Every path ends with the buttons restored and the progress
    ''' bar hidden.
    ''' </summary>
    Private Function loadAlarms()
        Dim response, ParaOpcode As String
        Dim log_no, new_log_no, last_archive_pointer, total_events As Integer
        Dim ascii_val, length As Integer
        Dim PtCount As Integer
        Dim no_of_log As Integer
        Dim use_pointer, pointer_done, failed As Boolean
        Try
            All_Recd = False
            ' Only Stop stays enabled while collecting, so Collect cannot start a second run
            ' during the DoEvents calls.
            btnStop.Enabled = True
            btnCollect.Enabled = False
            btnSave.Enabled = False
            btnClose.Enabled = False
            Prg1.Visible = True
            Prg1.Value = 0
            lsvAlarms.Items.Clear()
            lsvAlarms.Columns.Clear()
            lblTime.Text = ""
            stop_collect = False
            Dim first_time As Boolean
            Dim i, j As Integer
            first_time = True
            ' The progress bar returns to 0 at Maximum before each +5 step, so a long collection
            ' keeps cycling instead of staying full.
            If Prg1.Value = Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 5
            ROCCommon.IsAlarm = True
            ' The request covers parameters 0 to total_para of the clock point type, where
            ' total_para is the number of parameter rows the database holds for this ROC type.
            PtCount = RMISConstant.Constants.PtClock
            Dim vals As New ArrayList
            vals.Add("roctypeid")
            vals.Add(ROCCommon.RocType)
            vals.Add("pointtype")
            vals.Add(PtCount)
            ParaDs = DAL.MakeQuery(RMISConstant.Constants.QGETPARAMETER, vals)
            frmmain.total_para = ParaDs.Tables(0).Rows.Count
            ParaOpcode = obj.ROCOpCode167(PtCount, 0, frmmain.total_para, 0)
            common.LogGen(ParaOpcode, "Get DateTime")
            ' These three frmmain fields are reset before every R_ReqResp call in this form.
            frmmain.All_Recd = True
            frmmain.full_response = ""
            frmmain.Second_Req = False
            If Prg1.Value = Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 5
            frmmain.R_ReqResp(ParaOpcode)
            If Prg1.Value = Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 5
            ' LoadTime reads para_val straight after the clock request, before the next request
            ' replaces it.
            LoadTime()
            If Prg1.Value = Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 5
            ROCCommon.IsRocEventsNumber = True
            If common.Product = "FB407" Or common.Product = "FB103" Or common.Product = "FB104" Then
                ' Old opcode 120 rows for this node are deleted first, so the select after the
                ' request cannot return rows from an earlier collection.
                DAL.MakeDeleteQuery(RMISConstant.Constants.TBLROCNODEOPPARA, "fk_node_id = " & common.NodeId & " and opcode =120")
                If Prg1.Value = Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 5
                ParaOpcode = CStr(obj.ROCOpcode120)
                common.LogGen(ParaOpcode, "Get archive pointer")
                frmmain.All_Recd = True
                frmmain.full_response = ""
                frmmain.Second_Req = False
                frmmain.R_ReqResp(ParaOpcode)
                ptDs = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCNODEOPPARA, "fk_node_id = " & common.NodeId & " and opcode =120", "srno")
                Dim dr() As DataRow
                ' The select is sorted by srno, so dr(0) is taken as srno 0 (the last archive
                ' pointer) and dr(1) as srno 11 (total events). With fewer than two rows, dr(1)
                ' throws and the Catch below logs it.
                dr = ptDs.Tables(0).Select("srno = 0 or srno = 11")
                last_archive_pointer = CInt(dr(0)("last_val"))
                total_events = CInt(dr(1)("last_val"))
            Else
                ' Sets the reply layout used by the header request below.
                MakeDt121Log()
                If Prg1.Value = Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 5
                ParaOpcode = CStr(obj.ROCOpcode121(0, 0))
                common.LogGen(ParaOpcode, "Get Total Events")
                frmmain.All_Recd = True
                frmmain.full_response = ""
                frmmain.Second_Req = False
                If Prg1.Value = Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 5
                frmmain.R_ReqResp(ParaOpcode)
                If Prg1.Value = Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 5
                ' para_val(3) is the INT16 field at srno 3 of the DT121LogNumber layout.
                total_events = CInt(para_val(3))
            End If
            ' IsRocEventsNumber is raised only around the event-count request.
            ROCCommon.IsRocEventsNumber = False
            ' new_log_no starts at the event count and is moved down by length for each batch in
            ' the loop below.
            new_log_no = total_events
            no = 0
            length = 10
            ' The record layout must exist before the first opcode 121 record request.
            MakeDt121Data()
            Application.DoEvents()
            ' The nibble table is loaded once here and searched by fillDataGrid for every record.
            NblDs = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCNIBBLE, "", "")

            lsvAlarms.Columns.Add("")
            ' fillDataGrid never sets the item's own text, only subitems from index 1, so column 0
            ' is given no width to hide that empty text.
            lsvAlarms.Columns(0).Width = 0
            lsvAlarms.Columns.Add("No")
            lsvAlarms.Columns(1).Width = 40

            lsvAlarms.Columns.Add("DateTime")
            lsvAlarms.Columns(2).Width = 170
            lsvAlarms.Columns.Add("Tag")
            lsvAlarms.Columns(3).Width = 200

            lsvAlarms.Columns.Add("Set/Clear")
            lsvAlarms.Columns(4).Width = 100
            lsvAlarms.Columns.Add("Value")
            lsvAlarms.Columns(5).Width = 100

            lsvAlarms.Columns.Add("Description")
            lsvAlarms.Columns(6).Width = 200

            If Prg1.Value = Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 5
            Application.DoEvents()
            Dim count As Integer = 0
            ' A fresh table is made each collection, so rows from an earlier run are dropped.
            MakeDtAlarmsLogs()
            If common.Product = "FB407" Or common.Product = "FB103" Or common.Product = "FB104" Then
                ' The pointer walk runs only when exactly 240 events are reported; otherwise
                ' use_pointer stays False and only the For loop below requests records.
                If total_events = 240 Then
                    ' Walks down from the pointer in steps of 10. Example: a pointer of 35
                    ' requests log_no 25, 15 and 5, then stops at pointer 5 with new_log_no = 235
                    ' and count = 30.
                    While last_archive_pointer >= 0 And Not pointer_done
                        use_pointer = True
                        no_of_log = 10
                        If first_time Then
                            If last_archive_pointer < 10 Then
                                log_no = last_archive_pointer
                                new_log_no = 230 + last_archive_pointer
                                pointer_done = True
                                Exit While
                            Else
                                log_no = last_archive_pointer - 10
                                last_archive_pointer = last_archive_pointer - 10
                                first_time = False
                            End If
                        Else
                            If last_archive_pointer < 10 Then
                                new_log_no = 230 + last_archive_pointer
                                pointer_done = True
                                Exit While
                            Else
                                log_no = last_archive_pointer - 10
                                last_archive_pointer = last_archive_pointer - 10
                            End If
                        End If
                        ROCCommon.ROCTotPara = no_of_log
                        If Prg1.Value = Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 5
                        ParaOpcode = obj.ROCOpcode121(length, log_no)
                        Application.DoEvents()
                        common.LogGen(ParaOpcode, "Get Alarms")
                        frmmain.All_Recd = True
                        frmmain.full_response = ""
                        frmmain.Second_Req = False
                        If Prg1.Value = Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 5
                        frmmain.R_ReqResp(ParaOpcode)
                        Application.DoEvents()
                        ' count lets the For loop below start after the batches this loop has
                        ' already fetched.
                        count = count + 10
                        fillDataGrid(no_of_log)
                    End While
                End If
            End If
            ' Each pass fetches one batch of length (10) records.
            For i = count To total_events - 1 Step 10
                ' A Stop click, a lost connection or an all-zero record ends collection before the
                ' next request.
                If Not stop_collect And common.connected And Not All_Recd Then
                    ' After the pointer walk, log_no follows new_log_no down from 230 plus the
                    ' remaining pointer. Otherwise new_log_no moves down first. Example: 25 events
                    ' give log_no 15, 5 and -5 with no_of_log 25, 15 and 5.
                    If use_pointer Then
                        log_no = new_log_no
                        new_log_no = new_log_no - length
                        no_of_log = 10
                    Else
                        new_log_no = new_log_no - length
                        log_no = new_log_no
                        no_of_log = new_log_no + length
                    End If
                    ROCCommon.ROCTotPara = no_of_log
                    If Prg1.Value = Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 5
                    ' A negative start, as in -5 above, is raised to 0, so the last request starts
                    ' at the first log.
                    If log_no < 0 Then
                        log_no = 0
                    End If
                    ParaOpcode = obj.ROCOpcode121(length, log_no)
                    Application.DoEvents()
                    common.LogGen(ParaOpcode, "Get Alarms")
                    frmmain.All_Recd = True
                    frmmain.full_response = ""
                    frmmain.Second_Req = False
                    If Prg1.Value = Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 5
                    frmmain.R_ReqResp(ParaOpcode)
                    If Prg1.Value = Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 5
                    Application.DoEvents()
                    fillDataGrid(no_of_log)
                    Application.DoEvents()
                    ' An all-zero record ends collection only once log_no has reached 0; at any
                    ' higher log_no the flag is cleared again.
                    If log_no > 0 Then
                        All_Recd = False
                    End If
                Else
                    ' The rows fetched so far are still sorted and listed before stopping early.
                    UpdateLisView()
                    Exit Try
                End If
            Next
            UpdateLisView()
            MsgBox("Collected")
            btnStop.Enabled = False
            btnCollect.Enabled = True
            btnSave.Enabled = True
            btnClose.Enabled = True
            Prg1.Visible = False
            ' Exit Function skips the shared code after End Try, which would otherwise show a
            ' second message.
            Exit Function
        Catch ex As Exception
            common.SystemErrorLog(ex, Name, "loadAlarms", Now)
            MsgBox(ex.Message)
            failed = True
        End Try
        ' Reached after Exit Try or a caught exception; the buttons and progress bar are restored
        ' here whichever way collection ends, and a collection an exception ended is not reported
        ' as collected.
        If stop_collect Then
            MsgBox("Stopped")
        ElseIf Not failed Then
            MsgBox("Collected")
        End If
        btnStop.Enabled = False
        btnCollect.Enabled = True
        btnSave.Enabled = True
        btnClose.Enabled = True
        Prg1.Visible = False
    End Function
    ''' <summary>
    ''' Builds the "Uploaded:" label from para_val as day/month/year followed by entries 2, 1 and 0
    ''' as the time.
    ''' </summary>
    Private Sub LoadTime()
        Dim Mdate, mm, mhhm, mss, mmm, myr, mhh As String
        If common.Product = "FB407" Or common.Product = "FB103" Or common.Product = "FB104" Then
            If Len(para_val(5)) = 1 Then
                myr = "0" & para_val(5)
            Else
                myr = para_val(5)
            End If
            ' A two-digit year from 00 to 29 gets 20 in front, and any other gets 19. Example: 7
            ' becomes "07" and then "2007", while 95 becomes "1995".
            If CInt(myr) >= 0 And CInt(myr) <= 29 Then
                myr = "20" & myr
            Else
                myr = "19" & myr
            End If
        Else
            ' For other products para_val(9) gives the leading digits and para_val(5) the padded
            ' last two. Example: 20 and 7 give "2007".
            myr = CStr(CInt(para_val(9)))
            If Len(para_val(5)) = 1 Then
                myr = myr & "0" & para_val(5)
            Else
                myr = myr & para_val(5)
            End If
        End If

        mm = CStr(CInt(para_val(4)))
        If Len(mm) = 1 Then
            mm = "0" & mm
        Else
            mm = mm
        End If

        ' The CInt round trip drops any leading zeros in the year.
        Mdate = CStr(CInt(myr))

        mss = CStr(CInt(para_val(3)))
        If Len(mss) = 1 Then
            mss = "0" & mss
        Else
            mss = mss
        End If
        lblTime.Text = mss & "/" & mm & "/" & Mdate & " "

        ' Each part of the time is padded to two digits separately.
        mmm = para_val(2)
        mhhm = para_val(1)
        mhh = para_val(0)

        If Len(mmm) = 1 Then
            mmm = "0" & mmm
        Else
            mmm = mmm
        End If
        If Len(mhhm) = 1 Then
            mhhm = "0" & mhhm
        Else
            mhhm = mhhm
        End If
        If Len(mhh) = 1 Then
            mhh = "0" & mhh
        Else
            mhh = mhh
        End If
        lblTime.ForeColor = System.Drawing.Color.Indigo
        lblTime.Text = "Uploaded: " & lblTime.Text & " " & mmm & ":" & mhhm & ":" & mhh
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Reply layout for the event-count request: three one-byte INT8 fields (srno 0 to 2) and then
    ''' an INT16 at srno 3, five bytes in all.
    ''' </summary>
    Private Function MakeDt121Log()

        ROCCommon.DT121LogNumber = Nothing
        ROCCommon.DT121LogNumber = New DataTable
        Dim row As DataRow
        Dim i As Integer
        ROCCommon.DT121LogNumber.Columns.Add("Srno")
        ROCCommon.DT121LogNumber.Columns.Add("datatype")
        ROCCommon.DT121LogNumber.Columns.Add("length")
        Dim no As Integer = 0
        'SOE Number
        For i = 0 To 2
            row = ROCCommon.DT121LogNumber.NewRow
            row.Item("srno") = no
            row.Item("datatype") = "INT8"
            row.Item("length") = 1
            no = no + 1
            ROCCommon.DT121LogNumber.Rows.Add(row)
        Next
        row = ROCCommon.DT121LogNumber.NewRow
        row.Item("srno") = no
        row.Item("datatype") = "INT16"
        row.Item("length") = 2
        ROCCommon.DT121LogNumber.Rows.Add(row)
    End Function
    ''' <summary>
    ''' Reply layout for a record request: an INT8 and two INT16 fields at srno 0 to 2, then srno 3
    ''' to 12 (two BIN, six INT8, a 10-byte AC and a 4-byte FL) in the order of fillDataGrid's
    ''' offsets sno to sno+9.
    ''' </summary>
    Private Function MakeDt121Data()

        ROCCommon.DT121Data = Nothing
        ROCCommon.DT121Data = New DataTable
        Dim row As DataRow
        Dim i As Integer
        ROCCommon.DT121Data.Columns.Add("Srno")
        ROCCommon.DT121Data.Columns.Add("datatype")
        ROCCommon.DT121Data.Columns.Add("length")
        Dim no As Integer = 0
        'SOE Number
        row = ROCCommon.DT121Data.NewRow
        row.Item("srno") = no
        row.Item("datatype") = "INT8"
        row.Item("length") = 1
        no = no + 1
        ROCCommon.DT121Data.Rows.Add(row)
        row = ROCCommon.DT121Data.NewRow
        row.Item("srno") = no
        row.Item("datatype") = "INT16"
        row.Item("length") = 2
        no = no + 1
        ROCCommon.DT121Data.Rows.Add(row)
        row = ROCCommon.DT121Data.NewRow
        row.Item("srno") = no
        row.Item("datatype") = "INT16"
        row.Item("length") = 2
        no = no + 1
        ROCCommon.DT121Data.Rows.Add(row)
        row = ROCCommon.DT121Data.NewRow
        row.Item("srno") = no
        row.Item("datatype") = "BIN"
        row.Item("length") = 1
        no = no + 1
        ROCCommon.DT121Data.Rows.Add(row)
        row = ROCCommon.DT121Data.NewRow
        row.Item("srno") = no
        row.Item("datatype") = "BIN"
        row.Item("length") = 1
        no = no + 1
        ROCCommon.DT121Data.Rows.Add(row)
        For i = 0 To 5
            row = ROCCommon.DT121Data.NewRow
            row.Item("srno") = no
            row.Item("datatype") = "INT8"
            row.Item("length") = 1
            no = no + 1
            ROCCommon.DT121Data.Rows.Add(row)

        Next
        row = ROCCommon.DT121Data.NewRow
        row.Item("srno") = no
        row.Item("datatype") = "AC"
        row.Item("length") = 10
        no = no + 1
        ROCCommon.DT121Data.Rows.Add(row)
        row = ROCCommon.DT121Data.NewRow
        row.Item("srno") = no
        row.Item("datatype") = "FL"
        row.Item("length") = 4
        no = no + 1
        ROCCommon.DT121Data.Rows.Add(row)
    End Function
    ''' <summary>
    ''' Turns the last no_of_log of up to ten records in para_val into rows of ROCCommon.DtAlarms.
    ''' Records are 10 slots apart, and the first one starts at slot 3.
    ''' </summary>
    Private Function fillDataGrid(ByVal no_of_log As Integer)
        Dim j, i As Integer
        Dim mdate, m_State, m_MM, mss, mmm, myr, mhh, mhhm, temp_string, product_code, log_state, str_high_byte, str_low_byte As String
        Dim rows() As DataRow
        Dim row As DataRow
        Dim AlmDs As DataSet
        Dim MDateTime As DateTime
        Dim no_of_parameters As Integer
        Try
            Dim sno As Integer = 3
            ' A short batch skips the leading records. Example: no_of_log 4 gives sno 3 + 6 × 10 =
            ' 63, so only the last four of ten records are read.
            If no_of_log < 10 Then
                sno = sno + (10 - no_of_log) * 10
            End If
            no = no + no_of_log
            no_of_parameters = no_of_log
            Application.DoEvents()
            ' The Min keeps a no_of_log above 10, such as 25, to ten records.
            For j = 0 To Math.Min(no_of_log, 10) - 1
                LsvItem = New CommonControls.ListViewItem

                row = ROCCommon.DtAlarms.NewRow()
                LsvItem.SubItems.Add(CStr(no))
                row("No") = no


                ' In this method mss holds the year, m_MM the month and m_State the day.
                mmm = CStr(CInt(para_val(sno + 2)))
                mhhm = CStr(CInt(para_val(sno + 3)))
                mhh = CStr(CInt(para_val(sno + 4)))
                m_State = CStr(CInt(para_val(sno + 5)))
                m_MM = CStr(CInt(para_val(sno + 6)))
                mss = CStr(CInt(para_val(sno + 7)))
                If Len(mhh) = 1 Then
                    mhh = "0" & mhh
                End If
                If Len(mhhm) = 1 Then
                    mhhm = "0" & mhhm
                End If
                If Len(mmm) = 1 Then
                    mmm = "0" & mmm
                End If
                If Len(m_State) = 1 Then
                    m_State = "0" & m_State
                End If
                If Len(m_MM) = 1 Then
                    m_MM = "0" & m_MM
                End If
                If Len(mss) = 1 Then
                    mss = "0" & mss
                End If
                ' FB407, FB103 and FB104 years use the same 00-29 / 19xx split as LoadTime; other
                ' products always get 20 in front.
                If common.Product = "FB407" Or common.Product = "FB103" Or common.Product = "FB104" Then
                    If CInt(mss) >= 0 And CInt(mss) <= 29 Then
                        mss = "20" & mss
                    Else
                        mss = "19" & mss
                    End If
                Else
                    mss = "20" & mss
                End If

                ' Mid from the third character drops the added century, so "2000" counts as zero.
                ' A record whose date and time fields are all zero marks the end of the log and is
                ' not listed.
                If CDbl(Mid(CStr(CInt(mss)), 3)) = 0 And CInt(m_MM) = 0 And CInt(m_State) = 0 And CInt(mhh) = 0 And CInt(mhhm) = 0 And CInt(mmm) = 0 Then
                    All_Recd = True
                Else


                    ' The DateTime arguments fix the record layout: sno+7 year, sno+6 month, sno+5
                    ' day, sno+4 hour, sno+3 minute and sno+2 second, with sno+8 the tag and sno+9
                    ' the value. A record whose fields give no date (month 13, day 0) is listed with
                    ' an empty DateTime.
                    Try
                        MDateTime = New DateTime(CInt(mss), CInt(m_MM), CInt(m_State), CInt(mhh), CInt(mhhm), CInt(mmm))
                        LsvItem.SubItems.Add(CStr(MDateTime))
                        row("DateTime") = MDateTime
                    Catch ex As ArgumentOutOfRangeException
                        LsvItem.SubItems.Add("")
                    End Try
                    LsvItem.SubItems.Add(para_val(sno + 8))
                    row("Tag") = para_val(sno + 8)
                    ' The first four characters of the BIN field give the high nibble and the rest
                    ' give the low nibble; both are converted by bin_to_int.
                    temp_string = Mid(para_val(sno), 1, 4)
                    temp_string = obj.bin_to_int(temp_string)
                    str_high_byte = temp_string
                    str_low_byte = Mid(para_val(sno), 5)
                    str_low_byte = obj.bin_to_int(str_low_byte)
                    product_code = para_val(sno + 1)
                    log_state = obj.bin_to_int(product_code)
                    ' A low nibble with no row in the nibble table leaves Set/Clear empty.
                    rows = NblDs.Tables(0).Select("abbrev='L' and alarmtype=" & CInt(str_low_byte) & "")
                    If rows.Length > 0 Then
                        LsvItem.SubItems.Add(rows(0)("description").ToString)
                        row("Set/Clear") = rows(0)("description").ToString
                    Else
                        LsvItem.SubItems.Add("")
                        row("Set/Clear") = ""
                    End If

                    LsvItem.SubItems.Add(para_val(sno + 9))
                    row("Value") = para_val(sno + 9)
                    Dim vals As New ArrayList
                    vals.Add("Highnibble")
                    vals.Add(str_high_byte)
                    vals.Add("alarmcode")
                    vals.Add(log_state)
                    ' The description is looked up by high nibble and the second BIN field's
                    ' value; if nothing matches, the row shows "Invalid Alarms".
                    AlmDs = DAL.MakeQuery(RMISConstant.Constants.QALARMS, vals)
                    If AlmDs.Tables(0).Rows.Count > 0 Then
                        LsvItem.SubItems.Add(AlmDs.Tables(0).Rows(0)("alarm").ToString)
                        row("Description") = AlmDs.Tables(0).Rows(0)("alarm").ToString
                    Else
                        LsvItem.SubItems.Add("Invalid Alarms")
                        row("Description") = "Invalid Alarms"
                    End If
                    LsvItem.Font = New Font("Verdana", 9, FontStyle.Regular)
                    tmpLsvItem(j) = LsvItem
                    ROCCommon.DtAlarms.Rows.Add(row)
                    Application.DoEvents()
                End If
                ' sno and no move on for skipped all-zero records too, so the offsets stay aligned
                ' with the reply.
                sno = sno + 10
                no = no - 1
                no_of_parameters = no_of_parameters - 1
            Next
            Application.DoEvents()
            ' After the loop, no is back at its starting value; adding no_of_log moves it to the
            ' top of this batch.
            no = no + no_of_log
        Catch ex As Exception
            ' Rethrown so that loadAlarms logs it and does not report the collection as done.
            Throw
        End Try
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub btnCollect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollect.Click
        Timer1.Start()
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        stop_collect = True
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim file_name As String
            If lsvAlarms.Items.Count > 0 Then
                ' Reset clears any earlier FileName, so a cancelled dialog leaves it empty and
                ' nothing is saved.
                SaveFileDialog1.Reset()
                SaveFileDialog1.Filter = "*.xls|*.xls"
                SaveFileDialog1.ShowDialog()
                file_name = SaveFileDialog1.FileName
                If file_name <> "" Then
                    Save_Excel_File(file_name)
                End If
            End If
        Catch ex As Exception
            ' Errors from Save_Excel_File are logged here without a message to the user.
            common.SystemErrorLog(ex, Name, "btnSave_Click", Now)
        End Try
    End Sub
    ''' <summary>
    ''' Writes tab-separated text, not a workbook. It writes the upload label, then the column
    ''' headers, then one line per item, always leaving out the hidden column 0.
    ''' </summary>
    Public Sub Save_Excel_File(ByVal file_name As String)
        Try
            Dim p, c As Integer
            Dim varVal As Object
            p = FreeFile()
            ' Output mode replaces an existing file. Print writes no line break, so each row
            ' starts with vbCrLf and the file ends without one.
            FileOpen(p, file_name, OpenMode.Output)
            varVal = lblTime.Text & vbCrLf
            Print(p, varVal)
            For c = 1 To lsvAlarms.Columns.Count - 1
                varVal = lsvAlarms.Columns(c).Text & vbTab
                Print(p, varVal)
            Next
            For i As Integer = 0 To lsvAlarms.Items.Count - 1
                varVal = ""
                varVal = vbCrLf
                For c = 1 To lsvAlarms.Columns.Count - 1
                    varVal = varVal & lsvAlarms.Items.Item(i).SubItems(c).Text & vbTab
                Next
                varVal = varVal
                Print(p, varVal)
            Next
            FileClose(p)
            MsgBox("New File is Created..")
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' DateTime is typed so that UpdateLisView sorts by time rather than by text. The column names
    ''' must match the keys fillDataGrid writes.
    ''' </summary>
    Private Function MakeDtAlarmsLogs()
        ROCCommon.DtAlarms = New DataTable
        ROCCommon.DtAlarms.Columns.Add("")
        ROCCommon.DtAlarms.Columns.Add("No")
        ROCCommon.DtAlarms.Columns.Add("DateTime", System.Type.GetType("System.DateTime"))

        ROCCommon.DtAlarms.Columns.Add("Tag")
        ROCCommon.DtAlarms.Columns.Add("Set/Clear")
        ROCCommon.DtAlarms.Columns.Add("Value")
        ROCCommon.DtAlarms.Columns.Add("Description")
    End Function
    ''' <summary>
    ''' Replaces ROCCommon.DtAlarms with a copy sorted newest first and rebuilds lsvAlarms from it.
    ''' Column 0 is skipped to match the hidden column, and column 1 shows a new number counting
    ''' from 1 instead of the stored No.
    ''' </summary>
    Private Function UpdateLisView()
        Dim cellvalue, dr, drX As DataRow
        Dim columns, rows, drY As DataColumn
        Dim DtTempAlarms As DataTable
        Dim col As Integer
        Dim no As Integer
        DtTempAlarms = New DataTable
        lsvAlarms.Items.Clear()
        ROCCommon.DtAlarms.AcceptChanges()
        Dim DV As New DataView(ROCCommon.DtAlarms)
        DV.Sort = "DateTime DESC"
        ROCCommon.DtAlarms = DV.ToTable
        no = 1
        For Each dr In ROCCommon.DtAlarms.Rows
            LsvItem = New CommonControls.ListViewItem
            LsvItem.Font = New Font("Verdana", 9, FontStyle.Regular)
            col = 0
            For Each drY In ROCCommon.DtAlarms.Columns
                If col = 0 Then
                ElseIf col = 1 Then
                    LsvItem.SubItems.Add(CStr(no))
                Else
                    LsvItem.SubItems.Add(dr.Item(col).ToString)
                End If
                col = col + 1
            Next
            lsvAlarms.Items.Add(LsvItem)
            no = no + 1
        Next
    End Function
End Class
