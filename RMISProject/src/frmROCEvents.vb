' Reads a device's event log and shows it in a list that can be saved as tab-separated text.
' Opening the form or pressing Collect starts Timer1, whose tick runs LoadEvents. LoadEvents reads
' the device clock into lblTime and gets the event count (and, for FB407/FB103/FB104, a pointer
' from opcode 120). It then requests events ten at a time with opcode 122 and passes each response
' to fillDataGrid. fillDataGrid decodes the shared para_val array into rows of DtEvents, and
' UpdateLisView sorts DtEvents by date and rebuilds lsvEvents from it. The fields stop_collect,
' All_Recd and no are shared by these methods, and before each request frmmain's request state is
' reset and then frmmain.R_ReqResp is called.
Imports System.Management
Imports System.IO
Imports RMISConstant.Constants
Public Class frmROCEvents
    ''' <summary>
    ''' Builds the command strings for opcodes 167, 120 and 122 that are sent through
    ''' frmmain.R_ReqResp.
    ''' </summary>
    Dim obj As New ROC
    Dim LsvItem As CommonControls.ListViewItem
    Dim tmpLsvItem(10) As CommonControls.ListViewItem
    Dim FormatDs As DataSet
    ''' <summary>
    ''' LoadTime and fillDataGrid read this right after a frmmain.R_ReqResp call: indexes 0–5 and 9
    ''' for the clock, 3 for the event total, and 3 onward for event records.
    ''' </summary>
    Public Shared para_val(20) As String
    Dim ParaDs As DataSet
    ''' <summary>
    ''' Running event counter kept by fillDataGrid and reset to 0 by LoadEvents. UpdateLisView
    ''' numbers the rows itself, so this value only reaches DtEvents' No column, which the list does
    ''' not show.
    ''' </summary>
    Dim no As Integer = 0
    Dim ptDs As DataSet
    ''' <summary>
    ''' Set by Stop and cleared at the start of LoadEvents. It is only checked at the top of each
    ''' pass of the main For loop, so a click takes effect after the current group, and the FB Do
    ''' loop never checks it.
    ''' </summary>
    Dim stop_collect As Boolean
    ''' <summary>
    ''' Set True by fillDataGrid when an event slot holds an all-zero timestamp, which can end the
    ''' main loop. This is a separate flag from frmmain.All_Recd.
    ''' </summary>
    Dim All_Recd As Boolean
    Dim DrEvents As DataRow
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub btnCollect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollect.Click
        ' Runs LoadEvents through the timer, the same way Load does. The button stays disabled
        ' while a collection is running.
        Timer1.Start()
    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim Name_file As String
            ' Does nothing when the list is empty.
            If lsvEvents.Items.Count > 0 Then
                SaveFileDialog1.Reset()
                SaveFileDialog1.Filter = "*.xls|*.xls"
                SaveFileDialog1.ShowDialog()
                Name_file = SaveFileDialog1.FileName
                ' After Reset, a cancelled dialog leaves FileName empty, so nothing is written.
                If Name_file <> "" Then
                    Save_Excel_File(Name_file)
                End If
            End If
        Catch ex As Exception
            ' Save_Excel_File rethrows its errors, so they are logged here.
            SystemErrorLog(ex, Me.Name, "btnSave_Click", Now)
        End Try
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        stop_collect = True
    End Sub

    ''' <summary>
    ''' Writes the clock read by the opcode 167 request into lblTime as "Uploaded: MM/DD/YYYY
    ''' hh:mm:ss". There are two spaces because the date part already ends in one. It uses para_val
    ''' 0–2 for second, minute and hour, 3 for month, 4 for day and 5 for a two-digit year.
    ''' </summary>
    Private Sub LoadTime()

        Dim hour As String
        Dim minute As String

        Dim second As String
        Dim day As String
        Dim month As String
        Dim year As String
        Dim yearSt As String


        ' FB products give only a two-digit year: 00–29 become 20xx and the rest 19xx. For example
        ' "7" becomes "07" and then 2007, and "95" becomes 1995.
        If Product = "FB407" Or Product = "FB103" Or Product = "FB104" Then
            If Len(para_val(5)) = 1 Then
                yearSt = "0" + para_val(5)
            Else
                yearSt = para_val(5)
            End If
            If yearSt >= 0 And yearSt <= 29 Then
                yearSt = "20" + yearSt
            Else
                yearSt = "19" + yearSt

            End If
        Else
            ' On other products para_val(9) supplies the leading digits and the two-digit year is
            ' appended, so 20 and "7" give "2007".
            yearSt = CInt(para_val(9))
            If Len(para_val(5)) = 1 Then
                yearSt = yearSt + "0" + para_val(5)
            Else
                yearSt = yearSt + para_val(5)
            End If
        End If

        ' CInt normalises the text before padding, so "7" and "07" both end up as "07". The time
        ' parts below skip CInt and are padded as the text stands.
        day = CInt(para_val(4))
        If Len(day) = 1 Then
            day = "0" + day
        Else
            day = day
        End If
        year = CInt(yearSt)
        month = CInt(para_val(3))
        If Len(month) = 1 Then
            month = "0" + month
        Else
            month = month
        End If


        lblTime.Text = month + "/" + day + "/" + year + " "

        hour = para_val(2)
        minute = para_val(1)
        second = para_val(0)
        If Len(hour) = 1 Then
            hour = "0" + hour
        Else
            hour = hour
        End If
        If Len(minute) = 1 Then
            minute = "0" + minute
        Else
            minute = minute
        End If
        If Len(second) = 1 Then
            second = "0" + second
        Else
            second = second
        End If
        lblTime.ForeColor = Color.Indigo

        lblTime.Text = "Uploaded: " + lblTime.Text + " " + hour + ":" + minute + ":" + second

        ' Lets the label repaint while LoadEvents keeps the UI thread busy.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Rebuilds the DT122Data table, declared outside this class, as a field layout of four rows
    ''' with srno 0–3. The rows are INT8 (1 byte), two INT16 (2 bytes each) and AC (22 bytes), 27
    ''' bytes in all. LoadEvents rebuilds it before the event requests.
    ''' </summary>
    Private Function MakeDt122Data()
        DT122Data = Nothing
        DT122Data = New DataTable

        DT122Data.Columns.Add("Srno")
        DT122Data.Columns.Add("datatype")
        DT122Data.Columns.Add("length")

        Dim dr As DataRow
        Dim srno As Integer = 0

        dr = DT122Data.NewRow
        dr("srno") = srno
        dr("datatype") = "INT8"
        dr("length") = 1
        srno = srno + 1
        DT122Data.Rows.Add(dr)


        dr = DT122Data.NewRow
        dr("srno") = srno
        dr("datatype") = "INT16"
        dr("length") = 2
        srno = srno + 1
        DT122Data.Rows.Add(dr)

        dr = DT122Data.NewRow
        dr("srno") = srno
        dr("datatype") = "INT16"
        dr("length") = 2
        srno = srno + 1
        DT122Data.Rows.Add(dr)


        dr = DT122Data.NewRow
        dr("srno") = srno
        dr("datatype") = "AC"
        dr("length") = 22
        srno = srno + 1
        DT122Data.Rows.Add(dr)



    End Function
    ''' <summary>
    ''' Rebuilds DT122LogNumber as three INT8 rows (srno 0–2) and one INT16 row. The INT16 row gets
    ''' srno 3 because srno is not incremented after it. LoadEvents builds this before the opcode
    ''' 122 (0, 0) request and then reads the event total from para_val(3).
    ''' </summary>
    Private Function MakeDt122Log()
        DT122LogNumber = Nothing
        DT122LogNumber = New DataTable
        DT122LogNumber.Columns.Add("Srno")
        DT122LogNumber.Columns.Add("datatype")
        DT122LogNumber.Columns.Add("length")

        Dim dr As DataRow
        Dim srno As Integer = 0
        Dim i As Integer


        i = 0
        Do While i <= 2
            dr = DT122LogNumber.NewRow
            dr("srno") = srno
            dr("datatype") = "INT8"
            dr("length") = 1
            srno = srno + 1
            DT122LogNumber.Rows.Add(dr)
            i = i + 1
        Loop

        dr = DT122LogNumber.NewRow
        dr("srno") = srno
        dr("datatype") = "INT16"
        dr("length") = 2
        DT122LogNumber.Rows.Add(dr)


    End Function
    ''' <summary>
    ''' Writes the list as tab-separated plain text even though the filter says .xls: the lblTime
    ''' line, then the header cells, then one line per item. Column 0 is skipped in both, matching
    ''' the zero-width column. Errors are rethrown to the caller.
    ''' </summary>
    Public Sub Save_Excel_File(ByVal file_name As String)
        Try
            Dim fno As Long
            Dim col_count As Integer
            Dim row_count As Integer
            Dim ln As Object


            ' FreeFile gives an unused file number for the FileOpen/Print/FileClose calls.
            fno = FreeFile()
            FileOpen(fno, file_name, OpenMode.Output)
            ln = lblTime.Text & vbCrLf
            Print(fno, ln)





            ' Print adds no line ends, so every header cell ends with a tab and the headers share
            ' one line.
            For col_count = 1 To lsvEvents.Columns.Count - 1
                ln = lsvEvents.Columns(col_count).Text + vbTab

                Print(fno, ln)
            Next
            For row_count = 0 To lsvEvents.Items.Count - 1
                ln = ""

                ' Starting each row with vbCrLf is what ends the previous line, including the
                ' header line.
                ln = vbCrLf
                For col_count = 1 To lsvEvents.Columns.Count - 1
                    ln = ln & lsvEvents.Items(row_count).SubItems(col_count).Text & vbTab
                Next col_count
                ln = ln
                Print(fno, ln)
            Next row_count
            FileClose(fno)
            MsgBox("New File is Created..")
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Sorts DtEvents by its typed DateTime column and rebuilds lsvEvents from the sorted copy.
    ''' Column 0 stays as the item's empty text, and the No column is replaced by a countdown: with
    ''' 25 rows the earliest gets 25 and the latest gets 1. This runs at the end of every
    ''' collection, whether it finished or was stopped.
    ''' </summary>
    Private Function UpdateLisView()
        Dim j As Integer
        Dim dtSort As DataTable = New DataTable
        lsvEvents.Items.Clear()
        DtEvents.AcceptChanges()


        Dim dvSort As DataView = New DataView(DtEvents)
        dvSort.Sort = "DateTime ASC"
        ' DtEvents now refers to the sorted copy, not the table that fillDataGrid filled.
        DtEvents = dvSort.ToTable


        Dim NoValue As Integer
        NoValue = DtEvents.Rows.Count

        Dim dr As DataRow
        Dim dc As DataColumn
        For Each dr In DtEvents.Rows

            LsvItem = New CommonControls.ListViewItem
            LsvItem.Font = New Font("Verdana", 9, FontStyle.Regular)
            j = 0
            For Each dc In DtEvents.Columns

                If j <> 0 Then

                    If j = 1 Then

                        LsvItem.SubItems.Add(NoValue)
                    Else
                        LsvItem.SubItems.Add(dr(j).ToString)

                    End If

                End If
                j = j + 1
            Next
            lsvEvents.Items.Add(LsvItem)
            NoValue = NoValue - 1

        Next
    End Function



    ''' <summary>
    ''' Clears the flags raised by LoadEvents and restores the main window title when the form goes
    ''' away.
    ''' </summary>
    Private Sub frmROCEvents_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        RMISMain.Text = "Remote Management Information System "
        IsRocEventsNumber = False
        IsAudit = False
    End Sub

    Private Sub frmROCEvents_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        RMISMain.Text = "Remote Management Information System Events"


        lsvEvents.Items.Clear()
        lsvEvents.Columns.Clear()

        ' Starting the timer instead of calling LoadEvents lets Load return before collection
        ' begins.
        Timer1.Start()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped first because LoadEvents calls Application.DoEvents. Without this,
        ' later ticks could start a second collection inside the first.
        Timer1.Stop()
        LoadEvents()

    End Sub
    Private Function LoadEvents()
        Try
            All_Recd = False
            ' Only Stop stays usable during a collection. The other buttons are enabled again on
            ' every way out: the normal end, the aa label and the Catch.
            btnStop.Enabled = True
            btnCollect.Enabled = False
            btnSave.Enabled = False
            btnClose.Enabled = False
            Prg1.Visible = True
            Prg1.Value = 0
            lblTime.Text = ""
            lsvEvents.Items.Clear()
            lsvEvents.Columns.Clear()
            Dim command As String
            Dim itemcount As Integer
            Dim total_paras As Integer
            Dim LastRead_No As Integer
            Dim total_logs As Integer
            Dim groupcount As Integer
            Dim logcount As Integer
            Dim startChkRec As Integer
            Dim FirstEvent As Boolean
            Dim exit_loop As Boolean
            Dim LastCount As Integer
            stop_collect = False
            Dim start As Boolean = True
            ' Before every +5 step the bar is wrapped back to 0 once it is full, so it keeps
            ' cycling however many requests are sent.
            If Prg1.Value = Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 5
            Dim log_status As Integer
            ' check events buffer
            IsAudit = True
            Dim pointtype As Integer = PtClock
            Dim alParaMonitoring As ArrayList
            alParaMonitoring = New ArrayList

            alParaMonitoring.Add("roctypeid")
            alParaMonitoring.Add(RocType)
            alParaMonitoring.Add("pointtype")
            alParaMonitoring.Add(pointtype)

            ParaDs = MakeQuery(QGETPARAMETER, alParaMonitoring)
            ' The number of clock parameters for this ROC type is kept on frmmain as total_para
            ' and passed to opcode 167 as the count.
            frmmain.total_para = ParaDs.Tables(0).Rows.Count
            total_paras = frmmain.total_para
            If Prg1.Value = Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 5
            command = obj.ROCOpCode167(pointtype, 0, total_paras, 0) ' for date/time
            LogGen(command, "Get DateTime")
            ' Every request follows the same order: log the command, reset frmmain's All_Recd,
            ' full_response and Second_Req, then call R_ReqResp.
            frmmain.All_Recd = True
            frmmain.full_response = ""
            frmmain.Second_Req = False
            If Prg1.Value = Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 5
            frmmain.R_ReqResp(command)
            If Prg1.Value = Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 5


            ' LoadTime reads para_val straight after the clock request, before any other request
            ' is sent.
            LoadTime()
            ' IsRocEventsNumber is raised only around the event-count request and is cleared again
            ' after it.
            IsRocEventsNumber = True

            If Product = "FB407" Or Product = "FB103" Or Product = "FB104" Then

                ' Old opcode 120 rows for this node are deleted before the request, so the select
                ' below cannot pick up values from an earlier read.
                MakeDeleteQuery(TBLROCNODEOPPARA, "fk_node_id = " & NodeId & " and opcode =120")



                If Prg1.Value = Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 5
                command = obj.ROCOpcode120
                LogGen(command, "Get archive pointer")
                frmmain.All_Recd = True
                frmmain.full_response = ""
                frmmain.Second_Req = False
                frmmain.R_ReqResp(command)


                Dim DS As DataSet
                DS = MakeSelectQuery(TBLROCNODEOPPARA, "fk_node_id = " & NodeId & " and opcode =120", "srno")
                Dim Dr() As DataRow
                ' The rows are ordered by srno, so Dr(0) is srno 1, used as LastCount, and Dr(1)
                ' is srno 11, used as total_logs.
                Dr = DS.Tables(0).Select("srno = 1 or srno = 11")
                LastCount = CInt(Dr(0).Item("last_val"))
                total_logs = CInt(Dr(1).Item("last_val"))

            Else
                MakeDt122Log()
                If Prg1.Value = Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 5
                command = obj.ROCOpcode122(0, 0)
                LogGen(command, "Get Total Events")
                frmmain.All_Recd = True
                frmmain.full_response = ""
                frmmain.Second_Req = False
                If Prg1.Value = Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 5
                frmmain.R_ReqResp(command)


                If Prg1.Value = Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 5
                ' The total comes from para_val(3), the same position as the INT16 row in
                ' DT122LogNumber.
                total_logs = CInt(para_val(3))

            End If
            IsRocEventsNumber = False

            ' Reading starts at the top position and walks down by groupcount.
            LastRead_No = total_logs
            no = 0


            exit_loop = False

            ' Each opcode 122 request asks for ten events, matching the ten passes in
            ' fillDataGrid.
            groupcount = 10


            MakeDt122Data()
            Application.DoEvents()

            '''1 . event format table
            Dim param As ArrayList
            param = New ArrayList

            ' FormatDs holds the format rows per point type and ptDs the point-type abbreviations.
            ' Both are loaded once here and used by fillDataGrid for every event.
            FormatDs = MakeQuery(QEVENTFORMAT, param)
            ptDs = MakeSelectQuery(TBLROCEVENTPOINTTYPES, "", "")



            ' Column 0 has zero width: items leave their text empty and carry columns 1–7 as
            ' subitems, which is why Save and UpdateLisView skip index 0.
            lsvEvents.Columns.Add("")
            lsvEvents.Columns(0).Width = 0

            lsvEvents.Columns.Add("No")
            lsvEvents.Columns(1).Width = 40


            lsvEvents.Columns.Add("DateTime")
            lsvEvents.Columns(2).Width = 170

            lsvEvents.Columns.Add("Type")
            lsvEvents.Columns(3).Width = 200

            lsvEvents.Columns.Add("ID")
            lsvEvents.Columns(4).Width = 40


            lsvEvents.Columns.Add("Old Value")
            lsvEvents.Columns(5).Width = 100

            lsvEvents.Columns.Add("New Value")
            lsvEvents.Columns(6).Width = 100

            lsvEvents.Columns.Add("Description")
            lsvEvents.Columns(7).Width = 200
            If Prg1.Value = Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 5

            Application.DoEvents()

            log_status = 0
            ' A new DtEvents is made for each collection, so events from an earlier run are
            ' dropped.
            MakeDtEventsLogs()
            If Product = "FB407" Or Product = "FB103" Or Product = "FB104" Then

                ' Only a 240-entry log goes through this loop. It steps LastCount down by 10,
                ' requesting ten events from LastCount - 10 each time, until fewer than 10 remain.
                ' It then sets LastRead_No to 230 + LastCount and leaves with FirstEvent True. For
                ' example, LastCount 35 gives requests at 25, 15 and 5, log_status 30 and
                ' LastRead_No 235.
                If total_logs = 240 Then
                    Do While LastCount >= 0 And Not exit_loop
                        FirstEvent = True
                        logcount = 10
                        If start Then
                            ' If the pointer is already below 10, no request is sent here and
                            ' log_status stays 0.
                            If LastCount < 10 Then
                                startChkRec = LastCount

                                LastRead_No = 230 + LastCount
                                exit_loop = True
                                Exit Do
                            Else
                                startChkRec = LastCount - 10
                                LastCount = LastCount - 10
                                start = False
                            End If
                        Else
                            If LastCount < 10 Then
                                LastRead_No = 230 + LastCount
                                exit_loop = True
                                Exit Do
                            Else
                                startChkRec = LastCount - 10
                                LastCount = LastCount - 10
                            End If
                        End If

                        ROCTotPara = logcount

                        If Prg1.Value = Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 5
                        command = obj.ROCOpcode122(groupcount, startChkRec) 'opcode 122
                        Application.DoEvents()

                        LogGen(command, "Get Events")
                        frmmain.All_Recd = True
                        frmmain.full_response = ""
                        frmmain.Second_Req = False
                        If Prg1.Value = Prg1.Maximum Then
                            Prg1.Value = 0
                        End If
                        Prg1.Value = Prg1.Value + 5

                        frmmain.R_ReqResp(command)

                        Application.DoEvents()

                        ' log_status counts the events already requested, so the For loop below
                        ' starts after them.
                        log_status = log_status + 10

                        fillDataGrid(logcount)

                    Loop

                End If
            End If
            ' Runs once for each remaining group of ten. FirstEvent is True only when the FB Do
            ' loop ran, so on other products the first pass already takes the Else branch.
            For itemcount = log_status To (total_logs - 1) Step 10

                ' Stop, a lost connection or an empty slot leaves through aa. That path also
                ' calls UpdateLisView, so rows gathered so far are shown.
                If Not stop_collect And connected And Not All_Recd Then
                    ' Continues downward from the position where the Do loop stopped.
                    If FirstEvent Then
                        startChkRec = LastRead_No
                        LastRead_No = LastRead_No - groupcount
                        logcount = 10
                        FirstEvent = False
                    Else

                        ' For example, a count of 35 on other products gives starts at 25, 15, 5
                        ' and then -5, which is clamped to 0. The logcount values are 35, 25, 15
                        ' and 5, and the last call makes fillDataGrid begin at para_val(73).
                        LastRead_No = LastRead_No - groupcount
                        startChkRec = LastRead_No
                        logcount = LastRead_No + groupcount

                    End If

                    ROCTotPara = logcount
                    If Prg1.Value = Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 5

                    If startChkRec < 0 Then
                        startChkRec = 0
                    End If
                    command = obj.ROCOpcode122(groupcount, startChkRec) 'opcode 122
                    Application.DoEvents()
                    LogGen(command, "Get Events")
                    frmmain.All_Recd = True
                    frmmain.full_response = ""
                    frmmain.Second_Req = False
                    If Prg1.Value = Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 5

                    frmmain.R_ReqResp(command)
                    If Prg1.Value = Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 5
                    Application.DoEvents()

                    fillDataGrid(logcount)
                    Application.DoEvents()
                    ' The flag set by an all-zero slot is cleared while lower records remain. So
                    ' it only ends the loop after a request that started at 0.
                    If startChkRec > 0 Then
                        All_Recd = False
                    End If

                Else
                    GoTo aa
                End If
            Next

            UpdateLisView()

            MsgBox("Collected")
            btnStop.Enabled = False
            btnCollect.Enabled = True
            btnSave.Enabled = True
            btnClose.Enabled = True
            Prg1.Visible = False
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "LoadEvents", Now)
            MsgBox(ex.Message)
            btnStop.Enabled = False
            btnCollect.Enabled = True
            btnSave.Enabled = True
            btnClose.Enabled = True
            Prg1.Visible = False
        End Try
        ' An exception in LoadEvents is logged and shown, and the buttons are reset.
        Exit Function
' Shows "Stopped" only when stop_collect is set; a lost connection or an empty slot also ends with
' "Collected".
aa:
        UpdateLisView()
        If stop_collect Then
            MsgBox("Stopped")
        Else
            MsgBox("Collected")
        End If

        btnStop.Enabled = False
        btnCollect.Enabled = True
        btnSave.Enabled = True
        btnClose.Enabled = True
        Prg1.Visible = False
    End Function
    ''' <summary>
    ''' Decodes one response of ten event records from para_val into DtEvents rows. Each record
    ''' holds point type, parameter and six time fields at offsets 0–7, then further fields. The
    ''' next record starts after as many slots as FormatDs has rows for that point type, plus one.
    ''' Any exception ends the group without a message, and rows added before it stay.
    ''' </summary>
    Private Function fillDataGrid(ByVal no_of_log As Integer)
        Try
            Dim num_para As Integer
            Dim drFormat() As DataRow
            Dim drNew As DataRow

            Dim drTypeName() As DataRow
            num_para = 3
            ' Fewer than ten events moves the start by 14 slots for each missing event, so 7
            ' events give 3 + 3 * 14 = 45.
            If no_of_log < 10 Then
                num_para = num_para + (10 - no_of_log) * 14
            End If
            no = no + no_of_log

            Dim strSec As String
            Dim strMin As String
            Dim strHour As String
            Dim strDay As String
            Dim strMonth As String
            Dim ptId As Integer
            Dim paraId As Integer
            Dim yt2500_year As String
            Dim dt As DateTime
            Dim idx As Integer

            Dim noVal As Integer
            noVal = no_of_log
            Application.DoEvents()
            ' Ten passes, idx 0 to 9, one for each event of the group.
            For idx = 0 To 9

                LsvItem = New CommonControls.ListViewItem
                drNew = DtEvents.NewRow


                ' Val turns non-numeric text into 0, while CInt on the next line throws, which
                ' ends the group through the empty Catch.
                ptId = CInt(Val(para_val(num_para)))
                paraId = CInt(para_val(num_para + 1))
                ' The first matching format row decides how the rest of the record is shown, and
                ' the number of matching rows sets where the next record starts.
                drFormat = FormatDs.Tables(0).Select("pointtype=" & ptId & "")
                LsvItem.SubItems.Add(no)
                drNew.Item("No") = no
                ' CInt removes leading zeros so the padding below always yields two digits.
                strSec = CInt(para_val(num_para + 2))
                strMin = CInt(para_val(num_para + 3))
                strHour = CInt(para_val(num_para + 4))
                strDay = CInt(para_val(num_para + 5))
                strMonth = CInt(para_val(num_para + 6))
                yt2500_year = CInt(para_val(num_para + 7))
                If Len(strHour) = 1 Then
                    strHour = "0" + strHour
                End If
                If Len(strMin) = 1 Then
                    strMin = "0" + strMin
                End If
                If Len(strSec) = 1 Then
                    strSec = "0" + strSec
                End If
                If Len(strDay) = 1 Then
                    strDay = "0" + strDay
                End If
                If Len(strMonth) = 1 Then
                    strMonth = "0" + strMonth
                End If
                If Len(yt2500_year) = 1 Then
                    yt2500_year = "0" + yt2500_year
                End If
                ' FB products pivot the two-digit year at 29, so "95" becomes 1995. Other products
                ' always get 20xx, so "95" becomes 2095.
                If Product = "FB407" Or Product = "FB103" Or Product = "FB104" Then
                    If yt2500_year >= 0 And yt2500_year <= 29 Then
                        yt2500_year = "20" + yt2500_year
                    Else
                        yt2500_year = "19" + yt2500_year
                    End If
                Else
                    yt2500_year = "20" + yt2500_year
                End If

                ' Mid from position 3 takes the last two year digits, so 2000 with every other
                ' field 0 counts as an empty slot. That record is not added, but num_para still
                ' moves on.
                If CDbl(Mid(CInt(yt2500_year), 3)) = 0 And strMonth = 0 And strDay = 0 And strHour = 0 And strMin = 0 And strSec = 0 Then
                    All_Recd = True
                Else

                    ' A record whose fields give no date (month 13, day 0) is listed with an empty
                    ' DateTime.
                    Try
                        dt = New DateTime(CInt(yt2500_year), CInt(strMonth), CInt(strDay), CInt(strHour), CInt(strMin), CInt(strSec))
                        LsvItem.SubItems.Add(dt)
                        drNew.Item("DateTime") = dt
                    Catch ex As ArgumentOutOfRangeException
                        LsvItem.SubItems.Add("")
                    End Try

                    'Datalog type
                    drTypeName = ptDs.Tables(0).Select("pointtype=" & ptId & "")

                    If drTypeName.Length > 0 Then
                        ' Format 2 appends the next slot plus one to the abbreviation, so abbrev
                        ' "XY" with a slot value of 3 gives "XY 4".
                        If drFormat(0).Item("format").ToString = "2" Then
                            LsvItem.SubItems.Add(drTypeName(0).Item("abbrev").ToString & " " & CDbl(para_val(num_para + 8) + 1))
                            drNew.Item("Type") = drTypeName(0).Item("abbrev").ToString & " " & CDbl(para_val(num_para + 8) + 1)


                        Else
                            LsvItem.SubItems.Add(drTypeName(0).Item("abbrev").ToString)
                            drNew.Item("Type") = drTypeName(0).Item("abbrev").ToString

                        End If
                    Else
                        LsvItem.SubItems.Add("")
                        drNew.Item("Type") = ""
                    End If


                    '' Point/Parameter ID
                    If drFormat.Length > 1 Then

                        ' Only formats 1 and 2 carry an ID, taken from offset 9.
                        If drFormat(0).Item("Format").ToString = "1" Or drFormat(0).Item("Format").ToString = "2" Then

                            LsvItem.SubItems.Add(para_val(num_para + 9))
                            drNew.Item("ID") = para_val(num_para + 9)
                        Else

                            LsvItem.SubItems.Add("")
                            drNew.Item("ID") = ""

                        End If


                        ' Format 4 shows a second timestamp from offsets 8–13 as the Description,
                        ' always placed in the 2000s. If it is not a valid date, the Description
                        ' is blank.
                        If drFormat(0).Item("Format").ToString = "4" Then


                            LsvItem.SubItems.Add("")
                            LsvItem.SubItems.Add("")
                            drNew.Item("Old Value") = ""
                            drNew.Item("New Value") = ""

                            strSec = CInt(para_val(num_para + 8))
                            strMin = CInt(para_val(num_para + 9))
                            strHour = CInt(para_val(num_para + 10))
                            strDay = CInt(para_val(num_para + 11))
                            strMonth = CInt(para_val(num_para + 12))
                            yt2500_year = CInt(para_val(num_para + 13))

                            If Len(strHour) = 1 Then
                                strHour = "0" + strHour
                            End If
                            If Len(strMin) = 1 Then
                                strMin = "0" + strMin
                            End If
                            If Len(strSec) = 1 Then
                                strSec = "0" + strSec
                            End If
                            If Len(strDay) = 1 Then
                                strDay = "0" + strDay
                            End If
                            If Len(strMonth) = 1 Then
                                strMonth = "0" + strMonth
                            End If
                            If Len(yt2500_year) = 1 Then
                                yt2500_year = "0" + yt2500_year
                            End If
                            yt2500_year = "20" + yt2500_year
                            Try
                                dt = New DateTime(CInt(yt2500_year), CInt(strMonth), CInt(strDay), CInt(strHour), CInt(strMin), CInt(strSec))

                                LsvItem.SubItems.Add(dt)
                                drNew.Item("Description") = dt
                            Catch ex As ArgumentOutOfRangeException
                                LsvItem.SubItems.Add("")
                                drNew.Item("Description") = ""
                            End Try


                        ElseIf drFormat(0).Item("Format").ToString = "5" Then

                            LsvItem.SubItems.Add("")
                            LsvItem.SubItems.Add("")
                            LsvItem.SubItems.Add("")
                            drNew.Item("Old Value") = ""
                            drNew.Item("New Value") = ""
                            drNew.Item("Description") = ""

                        ElseIf drFormat(0).Item("format").ToString = "2" Then

                            ' Format 2 takes the old and new values from offsets 10 and 11. The
                            ' Description is the parameter name that matches paraId, and it is
                            ' blank when none matches.
                            LsvItem.SubItems.Add(para_val(num_para + 10))
                            LsvItem.SubItems.Add(para_val(num_para + 11))
                            drNew.Item("Old Value") = para_val(num_para + 10)
                            drNew.Item("New Value") = para_val(num_para + 11)
                            Dim alParam As ArrayList
                            alParam = New ArrayList
                            alParam.Add("roctypeid")
                            alParam.Add(RocType)
                            alParam.Add("pointype")
                            alParam.Add(ptId)

                            ' ParaDs is reused here; the clock parameters it held are not needed
                            ' any more.
                            ParaDs = MakeQuery(QEVENTPARAMETER, alParam)

                            Dim drEventPara() As DataRow
                            drEventPara = ParaDs.Tables(0).Select("parameter =" & paraId & "")

                            If drEventPara.Length > 0 Then

                                LsvItem.SubItems.Add(drEventPara(0).Item("Name").ToString)
                                drNew.Item("Description") = drEventPara(0).Item("Name").ToString
                            Else
                                LsvItem.SubItems.Add("")
                                drNew.Item("Description") = ("")

                            End If

                        ElseIf drFormat(0).Item("format").ToString = "1" Then

                            ' Format 1 puts offset 15 in the Description and leaves Old Value and
                            ' New Value blank.
                            LsvItem.SubItems.Add("")
                            LsvItem.SubItems.Add("")
                            LsvItem.SubItems.Add(para_val(num_para + 15))
                            drNew.Item("Old Value") = ""
                            drNew.Item("New Value") = ""
                            drNew.Item("Description") = (para_val(num_para + 15))
                        ElseIf drFormat(0).Item("format").ToString = "3" Then

                            ' Format 3 fills New Value from offset 9 and Description from offset
                            ' 8, and leaves Old Value blank.
                            LsvItem.SubItems.Add("")
                            LsvItem.SubItems.Add(para_val(num_para + 9)) 'new value
                            LsvItem.SubItems.Add(para_val(num_para + 8)) 'old value
                            drNew.Item("Old Value") = ""
                            drNew.Item("New Value") = (para_val(num_para + 9))
                            drNew.Item("Description") = (para_val(num_para + 8))

                        End If

                        LsvItem.Font = New Font("Verdana", 9, FontStyle.Regular)
                        ' The item only goes into tmpLsvItem, because UpdateLisView rebuilds the
                        ' visible list from DtEvents. The row is added only when the point type
                        ' has more than one format row.
                        tmpLsvItem(idx) = LsvItem
                        DtEvents.Rows.Add(drNew)
                        Application.DoEvents()

                    End If
                End If
                ' Moves past this record even when it was empty or skipped. For example, 14 format
                ' rows move num_para on by 15.
                num_para = num_para + drFormat.Length + 1
                no = no - 1
                noVal = noVal - 1
            Next
            Application.DoEvents()
            ' Together with the decrement in the loop, no changes by 2 * no_of_log - 10 per call,
            ' so 10 events adds 10.
            no = no + no_of_log

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Creates a fresh DtEvents whose columns mirror lsvEvents, with an unnamed first column for
    ''' the hidden one. DateTime is typed so that UpdateLisView sorts by time rather than by text.
    ''' </summary>
    Private Function MakeDtEventsLogs()
        DtEvents = New DataTable
        DtEvents.Columns.Add("")
        DtEvents.Columns.Add("No")
        DtEvents.Columns.Add("DateTime", Type.GetType("System.DateTime"))
        DtEvents.Columns.Add("Type")
        DtEvents.Columns.Add("ID")
        DtEvents.Columns.Add("Old Value")
        DtEvents.Columns.Add("New Value")
        DtEvents.Columns.Add("Description")

    End Function
End Class
