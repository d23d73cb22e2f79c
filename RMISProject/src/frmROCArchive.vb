' Reads ROC archive data from a node, shows it in lsvArchive, and can export it to a tab-separated
' file or store it in database tables. The archive type (minutely, daily, hourly, min/max or
' extended) comes from flags on frmROCArchiveType. On load a one-shot timer runs collect, then
' loadArchive. collect asks for the history pointers and the clock; loadArchive sends one request
' per checked point and calls a fill function that turns para_val and archive_val into rows.
' Shared form-level state carries results between the steps: the checked-point list
' HistoryPoint/totHistoryPoint, the running row number no, the min/max table dt, and stop_collect,
' which the Stop button sets and every point loop checks. The Collect button restarts the timer,
' so the whole sequence runs again.
Imports CommonLib.DAL
Imports CommonLib.Common
Imports RMISConstant.Constants

Public Class frmROCArchive
    ''' <summary>
    ''' Builds the request strings: each ROCOpcodeNNN call returns a message that is logged with
    ''' LogGen and then sent through frmmain.R_ReqResp.
    ''' </summary>
    Dim obj As New ROC
    ''' <summary>
    ''' Holds the values this form reads; nothing in this class writes them. loadArchive reads
    ''' para_val indices 0–5 (second, minute, hour, day, month, two-digit year) and 9 (century part)
    ''' as the clock. fillExtendedGrid reads timestamp bytes from para_val. archive_val(point,
    ''' index) holds per-point values: index 1 and 2+minute for minutely, 5–29 for min/max, and the
    ''' record index for daily, hourly and extended.
    ''' </summary>
    Public para_val(1000), archive_val(1000, 1000) As String
    Private Event LoadP()
    ''' <summary>
    ''' HistoryPoint(0..totHistoryPoint-1) lists the checklist indices of the checked points in the
    ''' order they were requested. The fill functions walk it in that order, so grid column 3 + n
    ''' always holds HistoryPoint(n). NextPoint is only scratch for that walk.
    ''' </summary>
    Dim totHistoryPoint, NextPoint, HistoryPoint(1000) As Integer
    ''' <summary>
    ''' y, m, d, hh, mm and ss are the zero-padded clock fields set by loadArchive and reused by
    ''' fillMinutelyGrid for its base time. no is the running row number: it is kept as a string and
    ''' converted implicitly whenever it is compared or incremented.
    ''' </summary>
    Dim year, y, m, d, hh, mm, ss, msg, no As String
    Dim dat As Date
    ''' <summary>
    ''' Rebuilt by every loadArchive call with columns "No" and "Date Time". Only the min/max branch
    ''' fills it and binds it to the grid.
    ''' </summary>
    Dim dt As DataTable
    Dim LsvItem As CommonControls.ListViewItem
    ''' <summary>
    ''' Indexed by row number (from 1), so a chunk's rows can be built first and added to the grid
    ''' together. fillExtendedGrid enlarges it with ReDim Preserve as no grows.
    ''' </summary>
    Dim tmpLsvItem(1000) As CommonControls.ListViewItem
    ''' <summary>
    ''' Set only by btnStop_Click. The point loops test it before each point, and the DoEvents calls
    ''' inside them let the click be handled while a read is in progress.
    ''' </summary>
    Dim stop_collect As Boolean
    ''' <summary>
    ''' Puts the main window's caption back to the plain title that Load had extended with the
    ''' archive type.
    ''' </summary>
    Private Sub frmROCArchive_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
    End Sub
    ''' <summary>
    ''' The first true flag in the If chain picks the caption suffix. The grid is emptied, the
    ''' buttons are laid out, and the timer is started so that reading begins only after the form
    ''' has shown.
    ''' </summary>
    Private Sub frmROCArchive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If frmROCArchiveType.daily = True Then
            RMISMain.Text = "Remote Management Information System Daily Archive"

        ElseIf frmROCArchiveType.minutely = True Then
            RMISMain.Text = "Remote Management Information System Minutely Archive"
        ElseIf frmROCArchiveType.hourly = True Then
            RMISMain.Text = "Remote Management Information System Hourly Archive"
        ElseIf frmROCArchiveType.minmax = True Then
            RMISMain.Text = "Remote Management Information System Minmax Archive"
        ElseIf frmROCArchiveType.extend = True Then
            RMISMain.Text = "Remote Management Information System Extended Archive"
        End If
        AddHandler LoadP, AddressOf loadArchive

        lsvArchive.Items.Clear()
        lsvArchive.Columns.Clear()
        ' When common.NodeId is 999999 there is no database button, so Close moves into its place
        ' at x=262. Otherwise both buttons show and Close sits at x=378.
        If common.NodeId = 999999 Then
            btnSaveToDB.Visible = False
            Dim pt As Point
            pt.X = 262
            pt.Y = 20
            btnClose.Location = pt
        Else
            btnSaveToDB.Visible = True
            Dim pt As Point
            pt.X = 378
            pt.Y = 20
            btnClose.Location = pt
        End If
        ' The tick handler stops the timer at once, so starting it here produces exactly one
        ' collect/loadArchive run.
        Timer1.Start()


    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Stopping the timer first matters: loadArchive calls DoEvents many times, and a running timer
    ''' could tick again and start a second read on top of the first.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        collect()
        Me.loadArchive()
    End Sub
    ''' <summary>
    ''' Reads the selected archive type point by point and fills lsvArchive. There are two endings.
    ''' A normal run reaches Finish, saves if chkSave is checked, and shows "Collected". If Stop is
    ''' pressed or connected is false before a point, the code jumps to the early-exit label and
    ''' skips the fill for that type and the save. Both endings restore the buttons and hide the
    ''' progress bar.
    ''' </summary>
    Public Sub loadArchive()
        Dim i As Integer
        Dim CheckDTConfig As Boolean
        Dim NoOfLog As Integer
        Dim col_name As String
        Try
            ' While a read runs, only Stop is enabled. This keeps Collect, Save, Save to DB and
            ' Close from acting on a half-filled grid.
            btnStop.Enabled = True
            btnCollect.Enabled = False
            btnSaveToDB.Enabled = False
            btnSave.Enabled = False
            btnClose.Enabled = False
            Prg1.Visible = True

            CheckDTConfig = False
            Prg1.Value = 0
            lblTime.Text = ""
            lsvArchive.Items.Clear()
            lsvArchive.Columns.Clear()
            stop_collect = False
            ' This wrap-then-add-5 step repeats throughout, so the bar keeps cycling during long
            ' reads instead of stopping at full. For example, with Maximum 100 the value goes 95
            ' to 100, and the next step resets it to 0 and then sets it to 5.
            If Prg1.Value = Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 5

            ' For these three products para_val(5) is a two-digit year, mapped into a 1930–2029
            ' window. For example, 7 becomes "07" and then "2007"; 95 becomes "1995".
            If common.Product = "FB407" Or common.Product = "FB103" Or common.Product = "FB104" Then
                If Len(para_val(5)) = 1 Then
                    year = "0" & para_val(5)
                Else
                    year = para_val(5)
                End If
                If CInt(year) >= 0 And CInt(year) <= 29 Then
                    year = "20" & year
                Else
                    year = "19" & year
                End If
            Else
                ' Other products supply the century part in para_val(9), and the padded
                ' para_val(5) is appended to it. For example, 20 and 3 give "2003".
                year = CInt(para_val(9))
                If Len(para_val(5)) = 1 Then
                    year = year & "0" & para_val(5)
                Else
                    year = year & para_val(5)
                End If
            End If


            ' Month and day are padded to two digits, so the label reads, for instance,
            ' "05/11/2007" for day 5, month 11.
            m = CInt(para_val(4))
            If Len(m) = 1 Then
                m = "0" & m
            Else
                m = m
            End If
            y = CInt(year)
            d = CInt(para_val(3))
            If Len(d) = 1 Then
                d = "0" & d
            Else
                d = d
            End If
            lblTime.Text = d & "/" & m & "/" & y & " "
            ' Hour, minute and second come from para_val indices 2, 1 and 0 and are padded the
            ' same way. For example, 9, 4 and 30 show as "09:04:30".
            hh = para_val(2)
            mm = para_val(1)
            ss = para_val(0)
            If Len(hh) = 1 Then
                hh = "0" & hh
            Else
                hh = hh
            End If
            If Len(mm) = 1 Then
                mm = "0" & mm
            Else
                mm = mm
            End If
            If Len(ss) = 1 Then
                ss = "0" & ss
            Else
                ss = ss
            End If
            lblTime.ForeColor = Color.Indigo
            lblTime.Text = "Uploaded: " & lblTime.Text & " " & hh & ":" & mm & ":" & ss


            If Prg1.Value = Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 5
            System.Windows.Forms.Application.DoEvents()

            IsExtend = False

            ' Every branch starts from three fixed grid columns. The point columns are added after
            ' them, one per checked point.
            totHistoryPoint = 0
            dt = New DataTable
            dt.Columns.Add("No")
            dt.Columns.Add("Date Time")
            lsvArchive.Columns.Add("")
            lsvArchive.Columns.Add("No")
            lsvArchive.Columns.Add("Date Time")
            ' Column 0 is hidden with width 0. That is why point columns begin at index 3, why
            ' SaveArchive starts at 3, and why Save_Excel_File starts at 1.
            lsvArchive.Columns(0).Width = 0
            lsvArchive.Columns(1).Width = 40
            lsvArchive.Columns(2).Width = 200

            If Prg1.Value = Prg1.Maximum Then
                Prg1.Value = 0
            End If
            Prg1.Value = Prg1.Value + 5
            System.Windows.Forms.Application.DoEvents()

            ' Minutely: one opcode 126 request per checked point, then fillMinutelyGrid builds 60
            ' rows from the replies.
            If frmROCArchiveType.minutely = True Then

                For i = 0 To frmROCArchiveType.chkLst.Items.Count - 1
                    If stop_collect = False And connected = True Then
                        If frmROCArchiveType.chkLst.GetItemChecked(i) = True Then
                            HistoryNumber = i

                            ' Records this point's checklist index so the fill step can find its
                            ' values in archive_val and put them in the matching column.
                            HistoryPoint(totHistoryPoint) = i
                            totHistoryPoint = totHistoryPoint + 1
                            ' The header joins tag(i) with ptName and archive_type taken at i + 1;
                            ' those two lists are indexed one above the checklist. SaveArchive
                            ' later matches stored column names against this exact text.
                            col_name = frmROCArchiveType.tag(i) & frmROCArchiveType.ptName(i + 1) & " " & frmROCArchiveType.archive_type(i + 1)
                            lsvArchive.Columns.Add(col_name)

                            ' totHistoryPoint has just been incremented, so the first point lands
                            ' at 1 + 2 = 3, right after the three fixed columns.
                            lsvArchive.Columns(totHistoryPoint + 2).Width = 150
                            lsvArchive.Columns(totHistoryPoint + 2).TextAlign = HorizontalAlignment.Right
                            System.Windows.Forms.Application.DoEvents()

                            If Prg1.Value = Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 5
                            System.Windows.Forms.Application.DoEvents()


                            msg = obj.ROCOpcode126(frmROCArchiveType.pt_No(i + 1))
                            LogGen(msg, "Get Minutely archive")


                            ' Every request in this form is preceded by these three assignments,
                            ' which reset frmmain's reply state before R_ReqResp sends the
                            ' message.
                            frmmain.All_Recd = True
                            frmmain.full_response = ""
                            frmmain.Second_Req = False
                            If Prg1.Value = Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 5

                            frmmain.R_ReqResp(msg)

                            If Prg1.Value = Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 5


                        End If
                        System.Windows.Forms.Application.DoEvents()
                    Else
                        ' Leaves all the loops at once. Any requests already sent are not shown,
                        ' because the fill call after the loop is skipped.
                        GoTo myass

                    End If
                Next
                If Prg1.Value = Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 5
                fillMinutelyGrid()

            ElseIf frmROCArchiveType.daily = True Then
                IsExtend = False
                If Prg1.Value = Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 5

                If Prg1.Value = Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 5
                System.Windows.Forms.Application.DoEvents()
                ' The record count comes from collect; a zero count falls back to 35.
                ' HistoryPointNumber is passed as the fourth argument of each opcode 130 request.
                NoOfLog = NoOfDailyArchiveLog
                Dim HistoryPointNumber As Integer
                HistoryPointNumber = DailyHistoryPointNumber
                If NoOfLog = 0 Then NoOfLog = 35
                no = 1
                ' All checked points get their columns before any request. This is why these
                ' columns are sized through Columns.Count - 1, and why a second pass through
                ' GETTime adds no new columns.
                For i = 0 To frmROCArchiveType.chkLst.Items.Count - 1
                    If frmROCArchiveType.chkLst.GetItemChecked(i) = True Then
                        col_name = frmROCArchiveType.tag(i) & frmROCArchiveType.ptName(i + 1) & " " & frmROCArchiveType.archive_type(i + 1)
                        lsvArchive.Columns.Add(col_name)
                        lsvArchive.Columns(lsvArchive.Columns.Count - 1).Width = 150
                        lsvArchive.Columns(lsvArchive.Columns.Count - 1).TextAlign = HorizontalAlignment.Right
                    End If
                Next
' Each pass sends one time request, then one data request per checked point, then appends the rows
' with fillExtendedGrid.
GETTime:

                IsDailyTime = True
                ' The two layout tables are rebuilt for the record count of this pass, because the
                ' second pass uses a different count.
                MakeDt130Time(NoOfLog)
                MakeDt130Data(NoOfLog)
                ' At this point i holds chkLst.Items.Count, the value left by the loop that just
                ' ended, so the point number is read from pt_No(Count + 1).
                msg = obj.ROCOpcode130(IsDailyTime, frmROCArchiveType.pt_No(i + 1), NoOfLog, HistoryPointNumber, IsExtend)
                LogGen(msg, "Get Daily archive Time")

                frmmain.All_Recd = True
                frmmain.full_response = ""
                frmmain.Second_Req = False

                If Prg1.Value = Prg1.Maximum Then
                    Prg1.Value = 0
                End If

                Prg1.Value = Prg1.Value + 5

                frmmain.R_ReqResp(msg)

                ' If the clock-related para_val entries 3 to 6 are all zero, the data requests are
                ' skipped and control goes straight to Finish, which still saves and reports
                ' "Collected".
                If para_val(3) = 0 And para_val(4) = 0 And para_val(5) = 0 And para_val(6) = 0 Then GoTo Finish

                If Prg1.Value = Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 5
                System.Windows.Forms.Application.DoEvents()

                ' Rebuilt on every pass, so HistoryPoint always lists this pass's checked points
                ' in column order.
                totHistoryPoint = 0
                For i = 0 To frmROCArchiveType.chkLst.Items.Count - 1
                    If stop_collect = False And connected = True Then
                        If frmROCArchiveType.chkLst.GetItemChecked(i) = True Then
                            HistoryNumber = i

                            HistoryPoint(totHistoryPoint) = i
                            totHistoryPoint = totHistoryPoint + 1
                            IsDailyTime = False
                            If Prg1.Value = Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 5
                            msg = obj.ROCOpcode130(IsDailyTime, frmROCArchiveType.pt_No(i + 1), NoOfLog, HistoryPointNumber, IsExtend)
                            LogGen(msg, "Get Daily archive")

                            frmmain.All_Recd = True
                            frmmain.full_response = ""
                            frmmain.Second_Req = False

                            If Prg1.Value = Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 5

                            frmmain.R_ReqResp(msg)

                            If Prg1.Value = Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 5

                        End If
                    Else
                        GoTo myass
                    End If
                    System.Windows.Forms.Application.DoEvents()
                Next


                ' Appends this pass's rows. no is not reset between passes, so the second pass's
                ' rows continue the numbering.
                fillExtendedGrid(NoOfLog)
                ' Allows at most one more pass, to top the rows up to 35 records. For example,
                ' with NoOfDailyArchiveLog 10 and DailyHistoryPointNumber 0, the first pass reads
                ' 10 records at 0 and the second reads 25 records at 10. A count of 0 becomes 35
                ' and so never repeats.
                If NoOfLog < 35 And CheckDTConfig = False Then
                    NoOfLog = 35 - NoOfDailyArchiveLog
                    HistoryPointNumber = DailyHistoryPointNumber + NoOfDailyArchiveLog
                    CheckDTConfig = True
                    GoTo GETTime
                End If
                If Prg1.Value = Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 5

            ElseIf frmROCArchiveType.hourly = True Then
                IsExtend = False
                Dim NoOfRecords As Integer
                Dim RecordsPerRequest As Integer
                Dim Counter As Integer
                Dim timer As Integer

                ' Hourly records are read in chunks of at most 60, newest chunk first. Each chunk
                ' has one time request and one data request per point.
                RecordsPerRequest = 60
                totHistoryPoint = 0
                System.Windows.Forms.Application.DoEvents()

                For i = 0 To frmROCArchiveType.chkLst.Items.Count - 1
                    If stop_collect = False And connected = True Then
                        If frmROCArchiveType.chkLst.GetItemChecked(i) = True Then
                            HistoryNumber = i

                            HistoryPoint(totHistoryPoint) = i
                            totHistoryPoint = totHistoryPoint + 1
                            col_name = frmROCArchiveType.tag(i) & frmROCArchiveType.ptName(i + 1) & " " & frmROCArchiveType.archive_type(i + 1)
                            lsvArchive.Columns.Add(col_name)

                            lsvArchive.Columns(totHistoryPoint + 2).Width = 150
                            lsvArchive.Columns(totHistoryPoint + 2).TextAlign = HorizontalAlignment.Right
                            If Prg1.Value = Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 5
                            System.Windows.Forms.Application.DoEvents()

                        End If
                    Else
                        GoTo myass
                    End If
                Next

                ' Row numbering restarts at 1 for the hourly read and then runs on across all
                ' chunks.
                no = 1
                NoOfRecords = NoOfHourlyArchiveLog
                'Loading First Hourly Data
                For Counter = 0 To NoOfHourlyArchiveLog - 1 Step 60
                    IsDailyTime = True
                    timer = NoOfRecords - RecordsPerRequest

                    If Prg1.Value = Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 5

                    ' A negative timer means fewer than 60 records remain. The last chunk then
                    ' asks for just those, starting at 0. RecordsPerRequest keeps that smaller
                    ' value, which only matters because this is the final chunk.
                    If timer >= 0 Then
                        NoOfRecords = NoOfRecords - RecordsPerRequest
                        MakeDt130Time(RecordsPerRequest)
                        MakeDt130Data(RecordsPerRequest)
                        ' The time request takes its point number from pt_No(Counter + 1), where
                        ' Counter steps 0, 60, 120 and so on.
                        msg = obj.ROCOpcode130(IsDailyTime, frmROCArchiveType.pt_No(Counter + 1), RecordsPerRequest, timer, IsExtend)
                    Else
                        RecordsPerRequest = NoOfRecords
                        timer = 0
                        MakeDt130Time(RecordsPerRequest)
                        MakeDt130Data(RecordsPerRequest)
                        msg = obj.ROCOpcode130(IsDailyTime, frmROCArchiveType.pt_No(Counter + 1), RecordsPerRequest, timer, IsExtend)
                    End If

                    If Prg1.Value = Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 5
                    LogGen(msg, "Get hourly archive Time")

                    frmmain.All_Recd = True
                    frmmain.full_response = ""
                    frmmain.Second_Req = False

                    If Prg1.Value = Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 5
                    frmmain.R_ReqResp(msg)

                    If Prg1.Value = Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 5

                    ' Reset for every chunk, so HistoryPoint lists the checked points again in
                    ' column order for this chunk's fill.
                    totHistoryPoint = 0
                    IsDailyTime = False
                    System.Windows.Forms.Application.DoEvents()

                    For j = 0 To frmROCArchiveType.chkLst.Items.Count - 1
                        If connected = True And stop_collect = False Then
                            If frmROCArchiveType.chkLst.GetItemChecked(j) = True Then
                                HistoryNumber = j

                                HistoryPoint(totHistoryPoint) = j
                                totHistoryPoint = totHistoryPoint + 1

                                If Prg1.Value = Prg1.Maximum Then
                                    Prg1.Value = 0
                                End If
                                Prg1.Value = Prg1.Value + 5
                                ' Each point asks for the same window as the time request
                                ' (RecordsPerRequest records at timer), so the values line up row
                                ' by row with the timestamps.
                                msg = obj.ROCOpcode130(IsDailyTime, frmROCArchiveType.pt_No(j + 1), RecordsPerRequest, timer, IsExtend)
                                LogGen(msg, "Get hourly archive")

                                frmmain.All_Recd = True
                                frmmain.full_response = ""
                                frmmain.Second_Req = False

                                frmmain.R_ReqResp(msg)
                                If Prg1.Value = Prg1.Maximum Then
                                    Prg1.Value = 0
                                End If
                                Prg1.Value = Prg1.Value + 5
                            End If
                        Else
                            GoTo myass
                        End If
                        System.Windows.Forms.Application.DoEvents()
                    Next

                    If Prg1.Value = Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 5
                    ' Appends this chunk's rows below those of the previous chunks.
                    fillExtendedGrid(RecordsPerRequest)

                    If Prg1.Value = Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 5
                Next
            ElseIf frmROCArchiveType.minmax = True Then
                System.Windows.Forms.Application.DoEvents()


                ' totHistoryPoint was zeroed near the top of loadArchive, so HistoryPoint is
                ' filled from index 0 here too. Each point gets one opcode 105 request.
                For i = 0 To frmROCArchiveType.chkLst.Items.Count - 1
                    If stop_collect = False And connected = True Then
                        If frmROCArchiveType.chkLst.GetItemChecked(i) = True Then
                            HistoryNumber = i

                            HistoryPoint(totHistoryPoint) = i
                            totHistoryPoint = totHistoryPoint + 1

                            If Prg1.Value = Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 5

                            msg = obj.ROCOpcode105(frmROCArchiveType.pt_No(i + 1))
                            LogGen(msg, "Get Min Max archive")

                            frmmain.All_Recd = True
                            frmmain.full_response = ""
                            frmmain.Second_Req = False
                            If Prg1.Value = Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 5
                            frmmain.R_ReqResp(msg)

                            If Prg1.Value = Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 5

                        End If
                        System.Windows.Forms.Application.DoEvents()
                    Else
                        GoTo myass

                    End If
                Next

                ' Unlike the other branches, min/max fills dt and binds it to the grid instead of
                ' adding ListView items. No point columns were added above because fillMinMaxGrid
                ' adds them to dt.
                fillMinMaxGrid()


                lsvArchive.DataSource = dt

                ' Right-aligns the bound point columns from index 3, sets the fixed-column widths,
                ' and blanks the headers of columns 1 and 2, which hold the row captions.
                For i = 3 To lsvArchive.Columns.Count - 1
                    lsvArchive.Columns(i).TextAlign = HorizontalAlignment.Right
                Next
                lsvArchive.Columns(0).Width = 0
                lsvArchive.Columns(1).Width = 40
                lsvArchive.Columns(2).Width = 100
                lsvArchive.Columns(1).Text = ""
                lsvArchive.Columns(2).Text = ""
                If Prg1.Value = Prg1.Maximum Then
                    Prg1.Value = 0
                End If
                Prg1.Value = Prg1.Value + 5

            ElseIf frmROCArchiveType.extend = True Then
                ' Extended works like hourly (chunks of 60, one time request, then one request per
                ' point), but with IsExtend set and chkLst1 as the point list.
                IsExtend = True
                IsDailyTime = True
                Dim NoOfRecords As Integer
                Dim RecordsPerRequest As Integer
                Dim Counter As Integer
                Dim timer As Integer

                RecordsPerRequest = 60
                totHistoryPoint = 0

                ' Extended points come from chkLst1, while the column names still come from tag,
                ' ptName and archive_type at the same index.
                For i = 0 To frmROCArchiveType.chkLst1.Items.Count - 1
                    If stop_collect = False And connected = True Then
                        If frmROCArchiveType.chkLst1.GetItemChecked(i) = True Then
                            HistoryNumber = i

                            HistoryPoint(totHistoryPoint) = i
                            totHistoryPoint = totHistoryPoint + 1
                            col_name = frmROCArchiveType.tag(i) & frmROCArchiveType.ptName(i + 1) & " " & frmROCArchiveType.archive_type(i + 1)
                            lsvArchive.Columns.Add(col_name)

                            lsvArchive.Columns(totHistoryPoint + 2).Width = 150
                            lsvArchive.Columns(totHistoryPoint + 2).TextAlign = HorizontalAlignment.Right

                            If Prg1.Value = Prg1.Maximum Then
                                Prg1.Value = 0
                            End If
                            Prg1.Value = Prg1.Value + 5
                        End If
                    Else
                        GoTo myass
                    End If
                Next

                no = 1
                NoOfRecords = NoOfExtendArchiveLog
                System.Windows.Forms.Application.DoEvents()

                For Counter = 0 To NoOfExtendArchiveLog - 1 Step 60
                    IsDailyTime = True
                    IsExtend = True
                    timer = NoOfRecords - RecordsPerRequest

                    If Prg1.Value = Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 5

                    If timer >= 0 Then
                        NoOfRecords = NoOfRecords - RecordsPerRequest

                        MakeDt130Time(RecordsPerRequest)
                        MakeDt130Data(RecordsPerRequest)
                        ' Here the chunk counter itself is passed as the point argument, not a
                        ' pt_No entry.
                        msg = obj.ROCOpcode130(IsDailyTime, Counter, RecordsPerRequest, timer, IsExtend)
                    Else
                        RecordsPerRequest = NoOfRecords
                        timer = 0
                        MakeDt130Time(RecordsPerRequest)
                        MakeDt130Data(RecordsPerRequest)
                        msg = obj.ROCOpcode130(IsDailyTime, Counter, RecordsPerRequest, timer, IsExtend)
                    End If
                    If Prg1.Value = Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 5
                    LogGen(msg, "Get hourly archive Time")

                    frmmain.All_Recd = True
                    frmmain.full_response = ""
                    frmmain.Second_Req = False

                    If Prg1.Value = Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 5
                    frmmain.R_ReqResp(msg)
                    If Prg1.Value = Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 5

                    totHistoryPoint = 0
                    IsDailyTime = False
                    System.Windows.Forms.Application.DoEvents()

                    For j = 0 To frmROCArchiveType.chkLst1.Items.Count - 1
                        System.Windows.Forms.Application.DoEvents()
                        If stop_collect = False And connected = True Then
                            If frmROCArchiveType.chkLst1.GetItemChecked(j) = True Then
                                HistoryNumber = j

                                HistoryPoint(totHistoryPoint) = j
                                totHistoryPoint = totHistoryPoint + 1


                                If Prg1.Value = Prg1.Maximum Then
                                    Prg1.Value = 0
                                End If
                                Prg1.Value = Prg1.Value + 5
                                ' The checklist index j is passed directly as the point argument.
                                msg = obj.ROCOpcode130(IsDailyTime, j, RecordsPerRequest, timer, IsExtend)
                                LogGen(msg, "Get hourly archive")


                                frmmain.All_Recd = True
                                frmmain.full_response = ""
                                frmmain.Second_Req = False

                                frmmain.R_ReqResp(msg)

                                If Prg1.Value = Prg1.Maximum Then
                                    Prg1.Value = 0
                                End If
                                Prg1.Value = Prg1.Value + 5
                            End If
                            System.Windows.Forms.Application.DoEvents()
                        Else
                            GoTo myass
                        End If
                    Next

                    fillExtendedGrid(RecordsPerRequest)
                Next
            End If
Finish:
            ' SaveArchive stores only hourly and daily grids; other types pass through it without
            ' effect.
            If frmROCArchiveType.chkSave.Checked = True Then
                SaveArchive()

            End If
            ' Restores the controls that loadArchive disabled at the start.
            MsgBox("Collected")
            btnStop.Enabled = False
            btnCollect.Enabled = True
            btnSaveToDB.Enabled = True
            btnSave.Enabled = True
            btnClose.Enabled = True
            Prg1.Visible = False
        Catch ex As Exception
            ' The exception is rethrown to the caller.
            Throw
        End Try
        Exit Sub
myass:
        ' Reached only through the jumps taken when Stop was pressed or connected became false
        ' before a point. It reports which of the two happened and never saves.
        If stop_collect = True Then
            MsgBox("Stopped")
        Else
            MsgBox("Collected")
        End If

        btnStop.Enabled = False
        btnCollect.Enabled = True
        btnSaveToDB.Enabled = True
        btnSave.Enabled = True
        btnClose.Enabled = True
        Prg1.Visible = False

    End Sub
    ''' <summary>
    ''' Appends rows for a chunk of TotLog records. Each row's time comes from four para_val bytes
    ''' and its point values from archive_val at the row's record index. Rows are added only after
    ''' the whole chunk is built, so an exception inside the empty Catch leaves none of this chunk
    ''' in the grid.
    ''' </summary>
    Private Function fillExtendedGrid(ByVal TotLog As Integer)
        Try
            Dim Log As Integer
            Const PointsPerLog As Integer = 4
            Dim TotRecords As Integer
            Dim StartingLog As Integer
            Dim tmp As Integer
            Dim ts As Long
            Dim ts1 As Long
            Dim time As DateTime

            ' para_val starts with 3 header entries (indices 0–2), followed by 4 timestamp bytes
            ' per record. This gives the index of the last byte. For example, TotLog 60 gives 60 *
            ' 4 + 2 = 242.
            TotRecords = (TotLog * PointsPerLog) + 3 - 1

            ' no keeps counting across chunks, so once the loop ends this chunk's rows are
            ' StartingLog through no - 1. tmpLsvItem grows to hold them.
            StartingLog = CInt(no)
            ReDim Preserve tmpLsvItem(StartingLog + TotLog)
            ' The row count is ROCTotPara - 3, not TotLog. Rows go from the highest record index
            ' down, each paired with the timestamp four bytes lower than the previous one.
            For Log = ROCTotPara - 1 To 3 Step -1
                LsvItem = New CommonControls.ListViewItem()
                LsvItem.SubItems.Add(no)
                ' This is DateTime(1970, 1, 1).Ticks, so the four bytes are read as seconds since
                ' that date.
                ts = 621355968000000000
                ' The bytes are little-endian. For example, bytes 16, 14, 0, 0 give 16 + 14 * 256
                ' = 3600 seconds, so the row shows 1970-01-01 01:00:00. Multiplying by 10,000,000
                ' converts seconds to ticks.
                ts1 = CInt(para_val(TotRecords - 3)) + (CInt(para_val(TotRecords - 2)) * 256) + (CInt(para_val(TotRecords - 1)) * 65536) + (CLng(para_val(TotRecords)) * 16777216)
                ts1 = ts + (ts1 * 10000000)
                time = New DateTime(ts1)
                LsvItem.SubItems.Add(time)

                ' One cell per checked point, in HistoryPoint order, which matches the column
                ' order built in loadArchive.
                For tmp = 0 To totHistoryPoint - 1
                    NextPoint = HistoryPoint(tmp)
                    LsvItem.SubItems.Add(archive_val(NextPoint, Log))
                Next
                LsvItem.Font = New System.Drawing.Font("Verdana", 9, System.Drawing.FontStyle.Regular)

                ' Rows are held by their running number and added to the grid only after the whole
                ' chunk is built.
                tmpLsvItem(CInt(no)) = LsvItem
                no = no + 1
                System.Windows.Forms.Application.DoEvents()

                ' Moves back one record so the next row reads the previous timestamp.
                TotRecords = TotRecords - PointsPerLog
            Next
            System.Windows.Forms.Application.DoEvents()

            Dim loop_no1 As Integer
            loop_no1 = CInt(no - 1)
            ' Adds exactly this chunk's rows, from StartingLog to the last number used, so rows
            ' from earlier chunks are not added twice.
            For Log = StartingLog To loop_no1
                lsvArchive.Items.Add(tmpLsvItem(Log))
            Next
            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Turns the 126 replies into 60 grid rows, newest minute first: archive_val(point, 1) is the
    ''' current minute and archive_val(point, 2 + minute) the value of that minute, timed by the clock read.
    ''' </summary>
    Private Function fillMinutelyGrid()
        Try
            Dim curMin, minute, k, tmp As Integer
            Dim baseTime, time As DateTime
            ' With no checked points there is no current minute to read, so no rows are made.
            If totHistoryPoint = 0 Then Exit Function
            ' The current minute is taken from the first checked point only; every column uses the
            ' same 60 time slots.
            curMin = CInt(archive_val(HistoryPoint(0), 1))
            ' The base time is the start of the clock hour read by loadArchive, so each row's time
            ' is that hour plus its minute slot.
            baseTime = New DateTime(CInt(y), CInt(m), CInt(d), CInt(hh), 0, 0)
            no = 1
            For k = 0 To 59
                minute = curMin - k
                time = baseTime
                ' Slots before the current minute wrap into the previous hour. For example, with
                ' curMin 5 and k 7, the minute is -2, which becomes 58, timed at hh-1:58.
                If minute < 0 Then
                    minute = minute + 60
                    time = time.AddHours(-1)
                End If
                time = time.AddMinutes(minute)
                LsvItem = New CommonControls.ListViewItem()
                LsvItem.SubItems.Add(no)
                LsvItem.SubItems.Add(time)
                For tmp = 0 To totHistoryPoint - 1
                    ' Slot minute is stored at archive_val index 2 + minute, so minutes 0–59 read
                    ' indices 2–61.
                    LsvItem.SubItems.Add(archive_val(HistoryPoint(tmp), 2 + minute))
                Next
                LsvItem.Font = New System.Drawing.Font("Verdana", 9, System.Drawing.FontStyle.Regular)
                lsvArchive.Items.Add(LsvItem)
                no = no + 1
            Next
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Fills dt (bound to the grid by loadArchive) from the 105 replies: per point, archive_val
    ''' 5 current value, 6/7 today's min/max, 8-12 and 13-17 their times (second, minute, hour,
    ''' day, month), 18/19 yesterday's min/max, 20-24 and 25-29 their times.
    ''' </summary>
    Private Function fillMinMaxGrid()
        Try
            Dim tmp, pt As Integer
            Dim col_name As String
            ' dt already holds "No" and "Date Time", so each point's column sits at index tmp + 2.
            For tmp = 0 To totHistoryPoint - 1
                pt = HistoryPoint(tmp)
                col_name = frmROCArchiveType.tag(pt) & frmROCArchiveType.ptName(pt + 1) & " " & frmROCArchiveType.archive_type(pt + 1)
                dt.Columns.Add(col_name)
            Next
            ' The rows are created only after all columns exist. Each row's caption goes in column
            ' 1, and the fixed row numbers used below follow MakeDtStruct's order.
            MakeDtStruct()
            For tmp = 0 To totHistoryPoint - 1
                pt = HistoryPoint(tmp)
                ' Row 0 is Current Value. Rows 3 to 5 are today's Min Date, Time and Value; 7 to 9
                ' today's Max; 12 to 14 yesterday's Min; 16 to 18 yesterday's Max. Rows 1, 2, 6,
                ' 10, 11 and 15 are caption or spacer rows.
                dt.Rows(0).Item(tmp + 2) = archive_val(pt, 5)
                ' Dates are shown as day/month and times as hour:minute:second, built from the
                ' separate archive_val fields.
                dt.Rows(3).Item(tmp + 2) = archive_val(pt, 11) & "/" & archive_val(pt, 12)
                dt.Rows(4).Item(tmp + 2) = archive_val(pt, 10) & ":" & archive_val(pt, 9) & ":" & archive_val(pt, 8)
                dt.Rows(5).Item(tmp + 2) = archive_val(pt, 6)
                dt.Rows(7).Item(tmp + 2) = archive_val(pt, 16) & "/" & archive_val(pt, 17)
                dt.Rows(8).Item(tmp + 2) = archive_val(pt, 15) & ":" & archive_val(pt, 14) & ":" & archive_val(pt, 13)
                dt.Rows(9).Item(tmp + 2) = archive_val(pt, 7)
                dt.Rows(12).Item(tmp + 2) = archive_val(pt, 23) & "/" & archive_val(pt, 24)
                dt.Rows(13).Item(tmp + 2) = archive_val(pt, 22) & ":" & archive_val(pt, 21) & ":" & archive_val(pt, 20)
                dt.Rows(14).Item(tmp + 2) = archive_val(pt, 18)
                dt.Rows(16).Item(tmp + 2) = archive_val(pt, 28) & "/" & archive_val(pt, 29)
                dt.Rows(17).Item(tmp + 2) = archive_val(pt, 27) & ":" & archive_val(pt, 26) & ":" & archive_val(pt, 25)
                dt.Rows(18).Item(tmp + 2) = archive_val(pt, 19)
            Next
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Rebuilds DT130Time for NoOfLog records: three 1-byte INT8 header rows, then four INT8 rows
    ''' per record. For example, 60 records give 3 + 240 = 243 rows, numbered 0 to 242 in srno.
    ''' </summary>
    Private Function MakeDt130Time(ByVal NoOfLog As Integer)
        Dim i, j As Integer
        DT130Time = Nothing

        DT130Time = New DataTable
        DT130Time.Columns.Add("Srno")
        DT130Time.Columns.Add("datatype")
        DT130Time.Columns.Add("length")

        Dim srno As Integer
        Dim dr As DataRow
        srno = 0

        For j = 0 To 2
            dr = DT130Time.NewRow()

            dr("srno") = srno
            dr("datatype") = "INT8"
            dr("length") = 1
            srno = srno + 1
            DT130Time.Rows.Add(dr)
        Next

        ' Four single bytes per record, the same 4-bytes-per-record spacing that fillExtendedGrid
        ' uses when it reads timestamps.
        For i = 1 To NoOfLog * 4
            dr = DT130Time.NewRow()

            dr("srno") = srno
            dr("datatype") = "INT8"
            dr("length") = 1
            srno = srno + 1
            DT130Time.Rows.Add(dr)
        Next
    End Function
    ''' <summary>
    ''' Rebuilds DT130Data with the same three INT8 header rows, then one 4-byte FL row per record.
    ''' For example, 60 records give 63 rows.
    ''' </summary>
    Private Function MakeDt130Data(ByVal NoOfLog As Integer)
        Dim i, j As Integer
        DT130Data = Nothing
        DT130Data = New DataTable
        DT130Data.Columns.Add("Srno")
        DT130Data.Columns.Add("datatype")
        DT130Data.Columns.Add("length")

        Dim srno As Integer
        Dim dr As DataRow
        srno = 0

        For j = 0 To 2
            dr = DT130Data.NewRow()
            dr("srno") = srno
            dr("datatype") = "INT8"
            dr("length") = 1
            srno = srno + 1
            DT130Data.Rows.Add(dr)
        Next

        For i = 1 To NoOfLog
            dr = DT130Data.NewRow()
            dr("srno") = srno
            dr("datatype") = "FL"
            dr("length") = 4
            srno = srno + 1
            DT130Data.Rows.Add(dr)
        Next
    End Function
    ''' <summary>
    ''' Adds the 19 captioned rows of the min/max table in a fixed order. fillMinMaxGrid writes to
    ''' them by row number, so inserting or removing a row here shifts every later index there.
    ''' </summary>
    Private Sub MakeDtStruct()
        Dim dr As DataRow
        dr = dt.NewRow()
        dr.Item(1) = "Current Value"
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr.Item(1) = ""
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr.Item(1) = "Today"
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr.Item(1) = "Min Date"
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr.Item(1) = "Min Time"
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr.Item(1) = "Min Value"
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr.Item(1) = ""
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr.Item(1) = "Max Date"
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr.Item(1) = "Max Time"
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr.Item(1) = "Max Value"
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr.Item(1) = ""
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr.Item(1) = "Yesterday"
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr.Item(1) = "Min Date"
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr.Item(1) = "Min Time"
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr.Item(1) = "Min Value"
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr.Item(1) = ""
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr.Item(1) = "Max Date"
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr.Item(1) = "Max Time"
        dt.Rows.Add(dr)

        dr = dt.NewRow()
        dr.Item(1) = "Max Value"
        dt.Rows.Add(dr)
    End Sub
    Private Function abc()
        Dim ts As Long = 8200
        Dim dat As Date
        dat = New DateTime(1970, 1, 1)

        ts = dat.Ticks
        ts = 621355968000000000
        ts = ts + 12055962100000000

        dat = New DateTime(ts)
        MsgBox(dat)
    End Function
    ''' <summary>
    ''' Prepares a read. It disables the controls and clears the grid, sends opcode 120, and takes
    ''' the record count for the selected type from the stored history pointer rows. It then sends
    ''' opcode 167 for the clock point type, which supplies the date and time that loadArchive
    ''' formats.
    ''' </summary>
    Private Sub collect()
        Dim msg As String
        Dim datatype As Integer
        Dim ar1 As New ArrayList
        Dim dsRocOpPara1 As New DataSet
        Dim Total_PointTable As New DataSet

        btnStop.Enabled = True
        btnCollect.Enabled = False
        btnSaveToDB.Enabled = False
        btnSave.Enabled = False
        btnClose.Enabled = False
        Prg1.Visible = True
        Prg1.Value = 0
        lblTime.Text = ""
        lsvArchive.Items.Clear()
        lsvArchive.Columns.Clear()

        ' The node's stored opcode 120 rows are cleared first, so any such row found afterwards
        ' was written after this point.
        MakeDeleteQuery(TBLROCNODEOPPARA, "fk_node_id = " & NodeId & " and opcode =120")
        msg = obj.ROCOpcode120()
        LogGen(msg, "Get archive pointer")


        frmmain.All_Recd = True
        frmmain.full_response = ""
        frmmain.Second_Req = False

        frmmain.R_ReqResp(msg)
        'dailyhistorypointer
        If frmROCArchiveType.daily = True Then
            ' Daily takes rows srno 6 and 12, ordered by srno. If neither exists,
            ' NoOfDailyArchiveLog keeps its previous value.
            Total_PointTable = MakeSelectQuery(TBLROCNODEOPPARA, "fk_node_id=" & NodeId & " and opcode=" & OpHistoryPointer & " and (srno=6 or srno=12)", "srno")
            If Total_PointTable.Tables(0).Rows.Count > 0 Then
                ' FB407 always uses the first row's last_val, even when it is zero.
                If common.Product = "FB407" Then 'This P-ID is changes in FB407
                    NoOfDailyArchiveLog = Total_PointTable.Tables(0).Rows(0).Item("last_val")
                Else
                    ' Other products use the first row when its value is nonzero, otherwise the
                    ' second. For example, last_val 0 and 35 give 35.
                    If Total_PointTable.Tables(0).Rows(0).Item("last_val") <> 0 Then
                        NoOfDailyArchiveLog = Total_PointTable.Tables(0).Rows(0).Item("last_val")
                    Else
                        NoOfDailyArchiveLog = Total_PointTable.Tables(0).Rows(1).Item("last_val")
                    End If
                End If

            End If
        End If


        If frmROCArchiveType.hourly = True Then
            ' Hourly reads its count from srno 2 and extended from srno 3. If no row exists, the
            ' previous count is kept.
            Total_PointTable = MakeSelectQuery(TBLROCNODEOPPARA, "fk_node_id=" & NodeId & " and opcode=" & OpHistoryPointer & " and srno=2", "srno")
            If Total_PointTable.Tables(0).Rows.Count > 0 Then
                NoOfHourlyArchiveLog = Total_PointTable.Tables(0).Rows(0).Item("last_val")
            End If
        End If

        If frmROCArchiveType.extend = True Then
            Total_PointTable = MakeSelectQuery(TBLROCNODEOPPARA, "fk_node_id=" & NodeId & " and opcode=" & OpHistoryPointer & " and srno=3", "srno")
            If Total_PointTable.Tables(0).Rows.Count > 0 Then
                NoOfExtendArchiveLog = Total_PointTable.Tables(0).Rows(0).Item("last_val")

            End If
        End If
        ' The request covers as many clock parameters as QGETPARAMETER returns for this RocType
        ' and point type. That count is also stored in frmmain.total_para.
        datatype = PtClock
        ar1.Add("roctypeid")
        ar1.Add(RocType)
        ar1.Add("pointtype")
        ar1.Add(datatype)

        dsRocOpPara1 = MakeQuery(QGETPARAMETER, ar1)
        frmmain.total_para = dsRocOpPara1.Tables(0).Rows.Count
        Dim loop_no1 As Integer
        loop_no1 = frmmain.total_para
        msg = obj.ROCOpCode167(datatype, 0, loop_no1, 0)
        LogGen(msg, "Get DateTime")

        frmmain.All_Recd = True
        frmmain.full_response = ""
        frmmain.Second_Req = False

        frmmain.R_ReqResp(msg)

    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Only sets the flag. The read stops at the next point check, after the request in
        ' progress has finished.
        stop_collect = True
    End Sub
    Private Sub btnCollect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollect.Click
        ' Restarts the one-shot timer, which runs collect and loadArchive again on the next tick.
        Timer1.Start()
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Exports only when the grid has rows. Errors are written to the system error log
            ' instead of being shown.
            If lsvArchive.Items.Count > 0 Then
                SaveFileDialog1.Reset()

                SaveFileDialog1.Filter = "*.xls|*.xls"
                SaveFileDialog1.ShowDialog()
                Dim file_name As String = SaveFileDialog1.FileName
                ' A cancelled dialog leaves FileName empty, so nothing is written.
                If file_name <> "" Then
                    Save_Excel_File(file_name)
                End If

            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Name, "btnSave_Click", Now)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the grid as tab-separated text, whatever extension was chosen: a header line of
    ''' column titles, then one line per row. Column 0 is skipped, and every field is followed by a
    ''' tab.
    ''' </summary>
    Public Sub Save_Excel_File(ByVal file_name As String)
        Try


            Dim lngFileNum As Long
            Dim j, k, i As Integer
            Dim strOutput As Object
            lngFileNum = FreeFile() ' Obtain next free file handle number.

            ' In Output mode, choosing an existing file replaces it.
            FileOpen(lngFileNum, file_name, OpenMode.Output)

            ' Starts at column 1 so the hidden column 0 is not exported. Print writes without a
            ' line break, so all the headers stay on one line.
            For i = 1 To lsvArchive.Columns.Count - 1
                strOutput = lsvArchive.Columns.Item(i).Text & Chr(9)
                Print(lngFileNum, strOutput)
            Next

            For j = 0 To lsvArchive.Items.Count - 1

                strOutput = ""
                ' Each row begins with CR LF, which ends the previous line. As a result, the file
                ' has no line break after its last row.
                strOutput = Chr(13) & Chr(10)
                For k = 1 To lsvArchive.Columns.Count - 1
                    strOutput = strOutput & lsvArchive.Items(j).SubItems(k).Text & Chr(9)
                Next
                Print(lngFileNum, strOutput)
            Next

            FileClose(lngFileNum)
            MsgBox("New File is Created..")
        Catch ex As Exception
            Throw

        End Try
    End Sub
    ''' <summary>
    ''' Stores an hourly or daily grid in three stages that must run in this order: column headers,
    ''' then timestamps, then values. The value stage looks up the IDs created by the first two
    ''' stages. Each stage inserts only what is not already stored for this history type, node and
    ''' stream 1, so saving the same grid twice adds nothing new.
    ''' </summary>
    Public Sub SaveArchive()
        Try
            Dim HistoryType As Integer
            Dim ColumnID, TimeStampId As Integer
            Dim rowarr1(), rowarr(), rowarr11() As DataRow
            Dim dsColumnHeader, dsTimeStamp, dsData As DataSet
            Dim Dt As DataTable
            Dim j, k, result As Integer
            Dim date_value As Date
            Dim date1 As String
            Dim ColumnHeader As New tROCColumnHeader
            Dim TimeStamp As New tROCTimeStamp
            Dim Data As tROCData
            Data = New tROCData
            Dim RowRoc As DataRow

            ' HistoryType is 0 for minutely, 1 for hourly and 2 for daily. Min/max and extended
            ' also leave it at 0.
            If frmROCArchiveType.minutely = True Then
                HistoryType = 0
            ElseIf frmROCArchiveType.hourly = True Then
                HistoryType = 1
            ElseIf frmROCArchiveType.daily = True Then
                HistoryType = 2
            End If
            ' Only hourly and daily are stored; any other type returns without touching the
            ' database.
            If HistoryType = 1 Or HistoryType = 2 Then
                Dt = New DataTable
                Dt.Columns.Add("ColumnId")
                Dt.Columns.Add("ColumnName")
                Dt.Columns.Add("HistoryTypeId")
                Dt.Columns.Add("NodeID")
                Dt.Columns.Add("streamNo")

                dsColumnHeader = MakeSelectQuery(TBLROCCOLUMNHEADER, "HistoryTypeId = " & HistoryType & " and nodeid = " & NodeId & " and StreamNo = 1", "")

                '***************COLUMNHEADER INSERTION*********
                For k = 3 To lsvArchive.Columns.Count - 1
                    If Prg1.Value = Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 5
                    ' A column name already stored for this type and node is skipped. The new
                    ' names are collected in Dt and inserted together below.
                    rowarr = dsColumnHeader.Tables(0).Select("columnname='" & lsvArchive.Columns(k).Text & "'")
                    If rowarr.Length <= 0 Then
                        RowRoc = Dt.NewRow()

                        RowRoc.Item(1) = lsvArchive.Columns(k).Text
                        RowRoc.Item(2) = HistoryType
                        RowRoc.Item(3) = NodeId
                        RowRoc.Item(4) = 1
                        Dt.Rows.Add(RowRoc)
                    End If
                Next

                ColumnHeader.ColumnID = 0
                ColumnHeader.ColumnName = ""
                ColumnHeader.HistoryTypeID = 0
                ColumnHeader.NodeID = 1
                ColumnHeader.StreamNo = 1

                ' ColumnHeader supplies the field names and value array for InsertQuery; the rows
                ' themselves come from Dt.
                result = InsertQuery(Dt, ColumnHeader.FieldName, ColumnHeader.ToArray, TBLROCCOLUMNHEADER)
                '******************************************

                '*************************TIMESTAMP INSERTION**********
                Dt = New DataTable
                Dt.Columns.Add("TimeStampID")
                Dt.Columns.Add("Time1")
                Dt.Columns.Add("HistoryTypeId")
                Dt.Columns.Add("NodeId")
                Dt.Columns.Add("StreamNo")

                For j = 0 To lsvArchive.Items.Count - 1
                    If Prg1.Value = Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 5

                    ' The stored timestamps are re-read for every row, so a time inserted for an
                    ' earlier row is seen and not inserted twice.
                    dsTimeStamp = MakeSelectQuery(TBLROCTIMESTAMP, "HistoryTypeId = " & HistoryType & " and nodeid = " & NodeId & " and streamNo=1", "")
                    ' Converting the cell text to Date and back gives the lookup string the
                    ' current culture's Date-to-String form. The stored Time1 is the cell text
                    ' itself.
                    date_value = lsvArchive.Items(j).SubItems(2).Text
                    date1 = date_value

                    rowarr = dsTimeStamp.Tables(0).Select("time1='" & date1 & "'")
                    If rowarr.Length <= 0 Then
                        TimeStamp.TimeStampID = 0
                        TimeStamp.Time1 = lsvArchive.Items(j).SubItems(2).Text
                        TimeStamp.HistoryTypeID = HistoryType
                        TimeStamp.NodeID = NodeId
                        TimeStamp.StreamNo = 1

                        result = MakeInsertQuery(TBLROCTIMESTAMP, TimeStamp.ToArray, TimeStamp.FieldName)

                    End If
                Next
                '*******************TimeStamp Insertion Ends*******************

                '*******************Data Insertion Begins**********************
                Dt = New DataTable
                Dt.Columns.Add("DataID")
                Dt.Columns.Add("ColumnID")
                Dt.Columns.Add("TimeStampID")
                Dt.Columns.Add("HistoryTypeID")
                Dt.Columns.Add("Value1")

                ' Headers and timestamps are re-read after the inserts above, so the new rows' IDs
                ' can be found.
                dsColumnHeader = MakeSelectQuery(TBLROCCOLUMNHEADER, "HistoryTypeId = " & HistoryType & " and nodeid = " & NodeId & " and streamNo = 1", "")
                dsTimeStamp = MakeSelectQuery(TBLROCTIMESTAMP, "HistoryTypeId = " & HistoryType & " and nodeid = " & NodeId & " and StreamNo = 1", "time1 desc")

                For j = 0 To lsvArchive.Items.Count - 1
                    If Prg1.Value = Prg1.Maximum Then
                        Prg1.Value = 0
                    End If
                    Prg1.Value = Prg1.Value + 5

                    dsData = MakeSelectQuery(TBLROCDATA, "HistoryTypeId = " & HistoryType & "", "")

                    date_value = lsvArchive.Items(j).SubItems(2).Text
                    date1 = date_value

                    rowarr1 = dsTimeStamp.Tables(0).Select("Time1='" & date1 & "'")
                    ' Assumes the row's time was found. If none matches, rowarr1(0) throws, and
                    ' the exception is rethrown to the caller.
                    TimeStampId = rowarr1(0).Item("TimeStampID")

                    For k = 3 To lsvArchive.Columns.Count - 1
                        rowarr = dsColumnHeader.Tables(0).Select("columnname='" & lsvArchive.Columns(k).Text & "'")
                        ColumnID = rowarr(0).Item("ColumnID")
                        ' A value already stored for this timestamp and column is left as it is;
                        ' only missing cells are inserted.
                        rowarr11 = dsData.Tables(0).Select("timestampid='" & TimeStampId & "' and columnid = '" & ColumnID & "'")
                        If rowarr11.Length <= 0 Then
                            Data.DataID = 0
                            Data.ColumnID = ColumnID
                            Data.TimeStampID = TimeStampId
                            Data.HistoryTypeID = HistoryType
                            ' Val reads the leading number of the cell text, so blank or
                            ' non-numeric text is stored as 0.
                            Data.Value1 = Val(lsvArchive.Items(j).SubItems(k).Text)
                            result = MakeInsertQuery(TBLROCDATA, Data.ToArray, Data.FieldName)

                        End If
                    Next
                Next
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnSaveToDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveToDB.Click
        Try
            ' Runs only when the grid has both rows and columns. The save uses the same
            ' SaveArchive that loadArchive calls when chkSave is checked.
            If lsvArchive.Items.Count <> 0 And lsvArchive.Columns.Count <> 0 Then
                ' DoEvents lets the wait cursor appear before the save blocks the form.
                Me.UseWaitCursor = True
                Application.DoEvents()

                Call SaveArchive()
                Me.UseWaitCursor = False
                Application.DoEvents()
                MsgBox("Data is saved")
            End If

        Catch ex As Exception
            ' A failed save is logged with the form name and handler name, and "Data is saved" is
            ' not shown.
            common.SystemErrorLog(ex, Name, "btnSaveToDB_Click", Now)
        End Try
    End Sub

End Class
