' Reads the full I/O point list of a remote unit over the shared RMISMain.objComm port, decodes
' each point into a list view row, and lets an authorised user write a new value to one point.
' getData requests list 105 page by page, each time passing back the next address from the
' previous reply. It decodes points with Analog_Data and Logical_Data, which also leave the unit
' and MSD in shared fields for the row being built. A double click stores the point's MSD and row,
' and btnOk marks the write pending. pending_request_mc then sends it, either between list
' requests inside getData or at once when collection has ended. Replies are collected by
' wait_function, list and read-back replies go through the Check_NeedPoll and UP_ACK_Routing
' follow-up, and G_Response holds the latest reply.
Imports System.IO
Public Class frmIOSummary
#Region "Declaration"
    ''' <summary>
    ''' Set by btnStop to end the collection loop in getData; it also lets btnOk send a write at
    ''' once after collection has stopped.
    ''' </summary>
    Private to_be_stop As Boolean
    Private obj As New BSAP
    ''' <summary>
    ''' Becomes True when a reply carries a next address of zero, meaning there are no more list
    ''' pages.
    ''' </summary>
    Private All_Data As Boolean
    Private First_msg As Boolean
    ''' <summary>
    ''' Set by btnOk while a write is waiting. getData checks it before each list request so a write
    ''' never overlaps a list exchange, and a double click is ignored while it is True.
    ''' </summary>
    Private pending As Boolean
    Private poll_bool As Boolean
    ''' <summary>
    ''' True when the point chosen for writing uses the ON/OFF combo rather than the text box; it
    ''' decides how pending_request_mc builds the value.
    ''' </summary>
    Private is_logical As Boolean
    ''' <summary>
    ''' Latest reply from the unit. Check_NeedPoll overwrites it with the poll response, so callers
    ''' reread it after polling instead of trusting their own reply variable.
    ''' </summary>
    Private G_Response As String
    Private sig_name_len, count, desc_cnt As Integer
    Private s_cnt, poll_cnt As Integer
    Private start_no, end_no, LstNo As Integer
    Private Lst1, Lst2, Lst3 As Integer
    Private unit_desc, signal_desc As String
    ''' <summary>
    ''' Address of the point being decoded, built as low byte plus high byte times 256; it is set by
    ''' the decoders and read afterwards when the row is added.
    ''' </summary>
    Private MSD As Long
    Private Float_Data As String
    ''' <summary>
    ''' Width of the unit field inside each point record; the logical offset 3 and the analog offset
    ''' 6 are added to it to reach the record's last byte.
    ''' </summary>
    Private un_len As Integer = 6
    ''' <summary>
    ''' MSD and grid row of the point picked for writing, copied from the grid on double click and
    ''' used by pending_request_mc.
    ''' </summary>
    Private writeMSD As Long
    Private grid_row As Integer
    Private isLogical As Boolean
    ''' <summary>
    ''' One row per grid row, in the same order. Column 0 holds CInt(isLogical), which is -1 for a
    ''' logical point and 0 otherwise, and columns 1 and 2 hold the ON and OFF texts; rows 0 to 1500
    ''' exist.
    ''' </summary>
    Private logicalArr(1500, 5) As String
    Private logicalON As String
    Private logicalOFF As String
    Private write_val As Double
    Private write_val_str As String
    ''' <summary>
    ''' Write mode passed to the BSAP write calls: 0 numeric, 1 logical, 2 text.
    ''' </summary>
    Private float_bool As Integer
    Private flex As New MSFlexGridLib.MSFlexGrid
    Private TimeOut As Boolean = False

#End Region

    ''' <summary>
    ''' Raises the timeout flag and stops itself, so it fires once per start.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TimeOut = True
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Selecting the whole text on focus means the first key typed replaces the old value instead
    ''' of adding to it.
    ''' </summary>
    Private Sub txtValue_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtValue.GotFocus
        SendKeys.Send("{Home}+{End}")
    End Sub


    ''' <summary>
    ''' Restores the main window title and clears the child flag that Load set.
    ''' </summary>
    Private Sub frmIOSummary_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISMain.Text = "Remote Management Information System "
        ischild = False
    End Sub


    ''' <summary>
    ''' Marks the form as a child, shows its name in the main title, hides the write panel and
    ''' starts Timer2, whose first tick starts a collection.
    ''' </summary>
    Private Sub frmIOSummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ischild = True
            RMISMain.Text = "Remote Management Information System " & Me.Text
            Panel1.Enabled = True
            Panel8.Visible = False

            Me.UseWaitCursor = False
            ' Timer1 uses the same wait_time that wait_function sleeps for on each attempt.
            Timer1.Interval = wait_time
            Timer2.Start()
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmUFetchList_Load", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the write panel without sending anything; pending is left as it was.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Panel8.Visible = False
        Panel1.Enabled = True
    End Sub

    ''' <summary>
    ''' Sends the pending write for the point at grid_row, then reads the point back so the grid
    ''' shows the value the unit now holds rather than the typed one.
    ''' </summary>
    Public Sub pending_request_mc()
        Dim i As Integer
        Try
            lblWrite.Visible = True
            Application.DoEvents()
            Dim int_no As Integer = 1, j As Integer = 1
            ' Numeric text gives float_bool 0 and a Double, and other text gives 2 and is sent as
            ' a string. A logical point gives 1, with value 1 when the combo text equals the row's
            ' ON text in logicalArr and 0 for anything else; for example, ON text "OPEN" chosen
            ' gives write_val 1.
            If Not (is_logical) Then
                If (IsNumeric(txtValue.Text)) Then
                    write_val = CDbl(txtValue.Text)
                    float_bool = 0
                Else
                    write_val_str = txtValue.Text
                    float_bool = 2
                End If
            Else
                If cmbValue.Text = Trim(logicalArr(grid_row, 1)) Then
                    write_val = 1
                Else
                    write_val = 0
                End If
                float_bool = 1
            End If
            Dim response As String
            Dim acc_code, message_part, old_message As String
            Dim Card_No, Latch_no, lst_str_len As Integer
            Dim locationReg, bin_locationReg As String
            Dim point_address As Integer
            ' Nothing is sent while offline, but pending is still cleared below so later edits are
            ' not blocked.
            If common.connected Then
                Dim request, reply As String
                If (is_logical = False) And (float_bool = 2) Then
                    request = obj.Write_value_str(CInt(slaveaddress), write_val_str, writeMSD, float_bool)
                    LogGen(request, "Write string Value")
                Else
                    request = obj.Write_value(CInt(slaveaddress), write_val, writeMSD, float_bool)
                    LogGen(request, "Write Value")
                End If
                ' Reading Input before setting Output discards whatever is already buffered, so
                ' wait_function sees only the answer to this request.
                reply = RMISMain.objComm.Input
                RMISMain.objComm.Output = request
                reply = wait_function()
                '******************For CHeck Write Value**********************
                request = obj.get_by_address(CInt(slaveaddress), writeMSD)
                ' The point is read back by the same MSD, so the grid is refreshed from the unit's
                ' own answer.
                LogGen(request, "Get through address")
                reply = RMISMain.objComm.Input
                RMISMain.objComm.Output = request
                reply = ""
                reply = wait_function()
                G_Response = reply
                LogGen(reply, "Reply")
                ' Check_NeedPoll may send a poll and replace G_Response. Because poll_bool is not
                ' re-evaluated inside the loop, a True result leads to exactly two UP_ACK_Routing
                ' exchanges.
                poll_bool = Check_NeedPoll(reply)
                poll_cnt = 0
                While poll_bool And poll_cnt < 2
                    reply = G_Response
                    UP_ACK_Routing()
                    poll_cnt += 1
                End While
                reply = G_Response
                Dim search, replace_str As String
                ' Doubled character 16 is collapsed to one before any offsets are counted, so
                ' every position below refers to the unescaped message.
                search = ChrW(16) & ChrW(16)
                replace_str = ChrW(16)
                reply = Replace(reply, search, replace_str)
                old_message = reply

                ' The record offset depends on the code at position 10: hex 80 places it at 13,
                ' and any other code one position earlier at 12.
                If Hex(Asc(Mid(old_message, 10, 1))) = 80 Then
                    point_address = 13
                Else
                    point_address = 12
                End If
                Dim type_tag As Integer
                Dim message_end As Integer = Len(reply) - 4
                ' The type tag is the first two characters of the reversed obj.bin_8_bit string of
                ' the record's first byte. Tag 0 is a logical record, 1 analog and 3 a text value;
                ' any other tag leaves Value unset.
                locationReg = obj.bin_8_bit(Asc(Mid(old_message, point_address, 1)))
                locationReg = StrReverse(locationReg)
                type_tag = obj.bin_to_int(Mid(locationReg, 1, 2))
                Dim Value, comparestr, signalName As String
                If type_tag = 0 Then
                    Dim encoding_status As String
                    Dim espionage As Integer
                    ' if the point is logical (code = 0) Then this code is executed. 
                    comparestr = Mid(old_message, point_address, 10)
                    Value = Logical_Data(comparestr)
                    If Value = True Then
                        Value = 1
                    Else
                        Value = 0
                    End If
                    point_address += 3 + un_len
                ElseIf type_tag = 1 Then
                    Dim location As String
                    'if the point is analog ( code = 1 ) then this code is executed .
                    comparestr = Mid(old_message, point_address, 13)
                    Value = Analog_Data(comparestr)
                    point_address += 6 + un_len
                ElseIf type_tag = 3 Then
                    ' In a text record, the value runs from the byte after the tag up to the next
                    ' character 0. Two MSD bytes follow, then a description ending in character 0,
                    ' and the unit is cleared.
                    Dim indexString As Integer
                    indexString = InStr(point_address, old_message, Chr(0))
                    Value = Mid(old_message, point_address + 1, indexString - (point_address + 1))
                    unit_desc = ""
                    MSD = Asc(Mid(old_message, indexString + 1, 1)) + (Asc(Mid(old_message, indexString + 2, 1))) * 256
                    Dim descIndex As Integer
                    descIndex = InStr(indexString + 3, old_message, Chr(0))
                    signal_desc = Mid(old_message, indexString + 3, descIndex - (indexString + 3))
                End If
                ' The name ends at the first character 0 found from three past the record end.
                ' When none exists, InStr gives 0 and the name runs to message_end - 1, leaving
                ' the last four characters out; past the message end, sig_name_len keeps its
                ' previous value.
                If point_address < Len(old_message) Then
                    sig_name_len = InStr(point_address + 3, old_message, Chr(0))
                End If
                If type_tag <> 3 Then
                    If (sig_name_len = 0) Then
                        sig_name_len = message_end - 1
                        signalName = Mid(old_message, point_address + 1, (sig_name_len - (point_address)))
                        signal_desc = signalName
                    Else
                        signalName = Mid(old_message, point_address + 1, (sig_name_len - (point_address) - 1))
                        signal_desc = signalName
                    End If
                End If
                ' Only the Value column of the written row is refreshed; name and unit stay as
                ' collected.
                lsvGrid.Items(grid_row).SubItems(4).Text = Value
            End If
            ' Setting InBufferCount to 0 empties the receive buffer, so leftovers from this
            ' exchange cannot be read as the next list reply.
            pending = False
            lblWrite.Visible = False
            Application.DoEvents()
            RMISMain.objComm.InBufferCount = 0
            Application.DoEvents()
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' The write is always marked pending. And binds tighter than Or, so it is sent here when
    ''' All_Data is True, or when collection was stopped and the port is connected; during a running
    ''' collection getData sends it before its next list request.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            Panel8.Visible = False
            Panel1.Enabled = True
            pending = True
            lblWrite.Visible = True
            If All_Data Or to_be_stop And common.connected Then
                pending_request_mc()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnOk_Click", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Only writes when the dialog produced a file name; the dialog result itself is not checked.
    ''' </summary>
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Try
            If lsvGrid.Items.Count > 0 Then
                SaveFileDialog1.Reset()
                SaveFileDialog1.Filter = "*.xls|*.xls"
                SaveFileDialog1.ShowDialog()
                Dim fname As String
                fname = SaveFileDialog1.FileName
                If fname <> "" Then Save_Excel_File(fname)
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnExcel_Click", Now)
        End Try
    End Sub
    ''' <summary>
    ''' Appends the grid as tab-separated text: a header line of column titles, then one line per
    ''' row, each started by CR LF. Columns 0 and 1, the hidden Sr and MSD columns, are skipped, and
    ''' an existing file is added to at its end.
    ''' </summary>
    Public Sub Save_Excel_File(ByVal file_name As String)
        Dim DFile As Long
        Try
            Dim StrC As Object
            Dim i As Integer
            Dim k As Integer
            DFile = FreeFile()
            FileOpen(DFile, file_name, OpenMode.Append)
            For i = 2 To (lsvGrid.Columns.Count) - 1
                StrC = lsvGrid.Columns(i).Text & Chr(9)
                Print(DFile, StrC)
            Next i

            For i = 0 To lsvGrid.Items.Count - 1
                StrC = ""
                StrC = vbCrLf
                For k = 2 To lsvGrid.Columns.Count - 1
                    StrC = StrC & lsvGrid.Items(i).SubItems(k).Text & Chr(9)
                Next k
                StrC = StrC
                Print(DFile, StrC)
            Next i
            FileClose(DFile)
            MsgBox("New File is Created..")
        Catch ex As Exception
            ' Closes the file handle before rethrowing so a failed write does not leave it open.
            If DFile <> 0 Then FileClose(CInt(DFile))
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Reads list Lst page by page: bytes 13 and 14 of each reply give the next page address, which
    ''' the next request passes back, and zero in both ends the list. Each decoded point becomes one
    ''' grid row and one logicalArr row at the same index arr_row.
    ''' </summary>
    Private Sub getData(ByVal Lst As Integer)
        Dim arr_row, end_cnt, times As Integer
        Try
            ' These shared values are used when the request is built; a next address of 1 and 0
            ' asks for the first page.
            want_signal_name = True
            want_logic = True
            want_units = True
            Next_Add_Hi = 1
            Next_Add_Lo = 0
            pbUpdate.Visible = True
            All_Data = False
            to_be_stop = False
            count = 1
            btnCollect.Enabled = False
            btnStop.Enabled = True
            btnExcel.Enabled = False
            ' The loop ends on the last page, on Stop, or when the link drops. btnStop and btnOk
            ' can run during it because the body calls Application.DoEvents.
            Do While All_Data = False And to_be_stop = False And common.connected
                ' A write queued by btnOk is sent here, between two list exchanges, so the two
                ' never share the port at the same time.
                If pending = True Then
                    pending_request_mc()
                End If
                Dim request As String = obj.get_LIST(CInt(slaveaddress), Lst, Next_Add_Hi, Next_Add_Lo)
                LogGen(request, "Fetch List " & Lst & "")
                Dim reply As String
                reply = RMISMain.objComm.Input
                RMISMain.objComm.Output = request
                reply = ""
                Dim search As String
                Application.DoEvents()
                reply = wait_function()
                G_Response = reply
                LogGen(reply, "Reply")
                poll_bool = Check_NeedPoll(reply)
                poll_cnt = 0


                While poll_bool And poll_cnt < 2
                    reply = G_Response
                    UP_ACK_Routing()
                    poll_cnt += 1
                End While

                reply = G_Response
                search = ChrW(16) & ChrW(16)
                Application.DoEvents()
                reply = Replace(reply, search, ChrW(16))
                Application.DoEvents()

                Dim old_message As String
                old_message = reply
                Dim point_address As Integer
                Application.DoEvents()
                ' A reply of 18 characters or fewer is treated as carrying no points and goes to
                ' the retry logic below.
                If Len(reply) > 18 Then
                    Next_Add_Hi = Asc(Mid(reply, 13, 1))
                    Next_Add_Lo = Asc(Mid(reply, 14, 1))
                    First_msg = False
                    Application.DoEvents()
                    If Next_Add_Hi = 0 And Next_Add_Lo = 0 Then
                        All_Data = True
                    End If
                    point_address = 15
                    Application.DoEvents()
                    Dim message_end As Integer = Len(reply) - 4
                    Dim x As Integer = 0
                    Dim comparestr As String
                    ' The code changes k inside the loop so that, after each record, k rests on
                    ' the record's last character and the For step moves it to the next record.
                    For k = point_address To message_end ' start to find parameter name

                        ' Position 11 holds the number of points in this message. x counts those
                        ' decoded, so bytes after the last point are ignored.
                        If x < Asc(Mid(old_message, 11, 1)) Then
                            ' For replies whose position-10 code is hex 80 or 81, each record has
                            ' a one-byte prefix. Code 4 there marks a missing signal, and any
                            ' other prefix is skipped by moving k one place.
                            If Hex(Asc(Mid(reply, 10, 1))) = 81 Or Hex(Asc(Mid(reply, 10, 1))) = 80 Then
                                Dim search_no As Integer = k
                                If Asc(Mid(old_message, k, 1)) <> 4 Then
                                    k = k + 1
                                End If
                                Dim locationReg, bin_locationReg As String
                                Dim type_tag As Integer
                                locationReg = obj.bin_8_bit(Asc(Mid(old_message, k, 1)))
                                locationReg = StrReverse(locationReg)
                                type_tag = obj.bin_to_int(Mid(locationReg, 1, 2))
                                ' A code 4 prefix leaves all decoding to the missing-signal branch
                                ' below.
                                If Hex(Asc(Mid(old_message, k, 1))) = 4 Then
                                ElseIf type_tag = 0 Then
                                    Dim encoding_status As String
                                    Dim espionage As Integer
                                    ' if the point is logical (code = 0) Then this code is executed. 
                                    comparestr = Mid(old_message, k, 10)
                                    Float_Data = Logical_Data(comparestr)
                                    If Float_Data = True Then
                                        Float_Data = 1
                                    Else
                                        Float_Data = 0
                                    End If

                                    k = k + 3 + un_len
                                    isLogical = True
                                ElseIf type_tag = 1 Then
                                    Dim location As String
                                    '  if the point is analog ( code = 1 ) then this code is executed .
                                    comparestr = Mid(old_message, k, 13)
                                    Float_Data = Analog_Data(comparestr)

                                    k = k + 6 + un_len
                                    isLogical = False
                                ElseIf type_tag = 3 Then
                                    s_cnt = InStr(k, old_message, Chr(0))
                                    Float_Data = Mid(old_message, k + 1, s_cnt - (k + 1)) 'v value
                                    unit_desc = ""
                                    MSD = Asc(Mid(old_message, s_cnt + 1, 1)) + (Asc(Mid(old_message, s_cnt + 2, 1))) * 256
                                    desc_cnt = InStr(s_cnt + 3, old_message, Chr(0))
                                    signal_desc = Mid(old_message, s_cnt + 3, desc_cnt - (s_cnt + 3))
                                    isLogical = False
                                End If
                                ' Leaving once k reaches the message end stops the name search
                                ' from reading past the reply.
                                If k >= Len(old_message) Then
                                    Exit For
                                    'If Exit will nt be called then I/O summary can not be generated the related point may be iol 3499
                                End If
                                sig_name_len = InStr(k + 3, old_message, Chr(0))
                                ' A missing signal gives a row with "Signal Not Found" and empty
                                ' value and unit; the double-click handler refuses to edit such
                                ' rows.
                                If Hex(Asc(Mid(old_message, search_no, 1))) = 4 Then
                                    signal_desc = "Signal Not Found"
                                    Float_Data = ""
                                    unit_desc = ""
                                ElseIf type_tag <> 3 Then
                                    If (sig_name_len = 0) Then

                                        sig_name_len = message_end - 1
                                        signal_desc = Mid(old_message, k + 1, (sig_name_len - (k)))
                                    Else
                                        signal_desc = Mid(old_message, k + 1, (sig_name_len - (k) - 1))

                                    End If
                                End If
                                ' SubItems(0) is the empty Sr text, so MSD, serial number, name,
                                ' value and unit land in columns 1 to 5, matching the headers set
                                ' in collect_list.
                                Dim itemx = New CommonControls.ListViewItem
                                itemx.SubItems.Add(CStr(MSD))
                                itemx.SubItems.Add(count)
                                itemx.SubItems.Add(signal_desc)
                                itemx.SubItems.Add(Float_Data)
                                itemx.SubItems.Add(unit_desc)
                                itemx.Font = New Drawing.Font("Verdana", 9.25, FontStyle.Regular)
                                lsvGrid.Items.Add(itemx)
                                Application.DoEvents()
                                ' After a missing signal, k stays on the prefix and the For step
                                ' moves to the next byte.
                                If Hex(Asc(Mid(old_message, search_no, 1))) = 4 Then
                                    k = k
                                Else
                                    ' Unless the byte at k has code 67, a non-logical point
                                    ' continues at the end of its name. A logical point reads two
                                    ' 6-character fields after the name, ON then OFF, each cut at
                                    ' its first character 0, and continues at OFF's last
                                    ' character; with the name ending at 40, ON is 41 to 46, OFF
                                    ' is 47 to 52 and k becomes 52. With code 67, only a text
                                    ' record moves k, to the end of its description.
                                    If Asc(Mid(old_message, k, 1)) <> 67 Then
                                        If Not (isLogical) Then
                                            k = sig_name_len
                                        Else
                                            logicalON = Mid(old_message, sig_name_len + 1, 6)
                                            If InStr(1, logicalON, Chr(0)) <> 0 Then logicalON = Mid(logicalON, 1, InStr(1, logicalON, Chr(0)) - 1)
                                            logicalOFF = Mid(old_message, sig_name_len + 1 + 6, 6)
                                            If InStr(1, logicalOFF, Chr(0)) <> 0 Then logicalOFF = Mid(logicalOFF, 1, InStr(1, logicalOFF, Chr(0)) - 1)
                                            k = sig_name_len + 12
                                        End If
                                    Else
                                        If type_tag = 3 Then
                                            k = desc_cnt
                                        End If
                                    End If
                                End If
                            Else
                                ' Other reply codes carry records back to back with no prefix
                                ' byte; decoding otherwise matches the branch above.
                                Dim locationReg, bin_locationReg As String
                                Dim type_tag As Integer
                                locationReg = obj.bin_8_bit(Asc(Mid(old_message, k, 1)))
                                locationReg = StrReverse(locationReg)
                                type_tag = obj.bin_to_int(Mid(locationReg, 1, 2))

                                If type_tag = 0 Then
                                    Dim encoding_status As String
                                    Dim espionage As Integer
                                    ' if the point is logical (code = 0) Then this code is executed. 
                                    comparestr = Mid(old_message, k, 10)
                                    Float_Data = Logical_Data(comparestr)
                                    If Float_Data = True Then
                                        Float_Data = 1
                                    Else
                                        Float_Data = 0
                                    End If

                                    k = k + 3 + un_len
                                    isLogical = True
                                ElseIf type_tag = 1 Then
                                    Dim location As String
                                    '  if the point is analog ( code = 1 ) then this code is executed .
                                    comparestr = Mid(old_message, k, 13)
                                    Float_Data = Analog_Data(comparestr)

                                    k = k + 6 + un_len
                                    isLogical = False
                                ElseIf type_tag = 3 Then
                                    s_cnt = InStr(k, old_message, Chr(0))
                                    Float_Data = Mid(old_message, k + 1, s_cnt - (k + 1)) 'v value
                                    unit_desc = ""
                                    MSD = Asc(Mid(old_message, s_cnt + 1, 1)) + (Asc(Mid(old_message, s_cnt + 2, 1))) * 256
                                    desc_cnt = InStr(s_cnt + 3, old_message, Chr(0))
                                    signal_desc = Mid(old_message, s_cnt + 3, desc_cnt - (s_cnt + 3))
                                    isLogical = False
                                End If
                                If k >= Len(old_message) Then
                                    Exit For
                                End If
                                sig_name_len = InStr(k + 3, old_message, Chr(0))

                                If type_tag <> 3 Then
                                    If (sig_name_len = 0) Then
                                        sig_name_len = message_end - 1
                                        signal_desc = Mid(old_message, k + 1, (sig_name_len - k))
                                    Else
                                        signal_desc = Mid(old_message, k + 1, (sig_name_len - k - 1))
                                    End If
                                End If
                                Dim itemx = New CommonControls.ListViewItem
                                itemx.SubItems.Add(CStr(MSD))

                                itemx.SubItems.Add(count)
                                itemx.SubItems.Add(signal_desc)
                                itemx.SubItems.Add(Float_Data)
                                itemx.SubItems.Add(unit_desc)
                                itemx.Font = New Drawing.Font("Verdana", 9.25, FontStyle.Regular)
                                lsvGrid.Items.Add(itemx)
                                Application.DoEvents()
                                ' A text record ends at its description's character 0, so k jumps
                                ' there; other records continue after the name as above.
                                If type_tag <> 3 Then
                                    If Not (isLogical) Then
                                        k = sig_name_len
                                    Else
                                        logicalON = Mid(old_message, sig_name_len + 1, 6)

                                        Dim index As Integer
                                        index = InStr(1, logicalON, Chr(0))
                                        If index <> 0 Then
                                            logicalON = Mid(logicalON, 1, index - 1)
                                        End If
                                        logicalOFF = Mid(old_message, sig_name_len + 1 + 6, 6)
                                        Dim index2 As Integer
                                        index2 = InStr(1, logicalOFF, Chr(0))
                                        If index2 <> 0 Then
                                            logicalOFF = Mid(logicalOFF, 1, index2 - 1)
                                        End If
                                        k = sig_name_len + 12
                                    End If
                                Else
                                    k = desc_cnt
                                End If
                            End If
                            'Add-ins on 11 july 2011...........
                            logicalArr(arr_row, 0) = CInt(isLogical)
                            ' The kind and ON/OFF texts are stored at the same index as the grid
                            ' row just added, so the double-click handler finds them by row
                            ' number.
                            If isLogical Then
                                logicalArr(arr_row, 1) = logicalON
                                logicalArr(arr_row, 2) = logicalOFF
                            Else
                                logicalArr(arr_row, 1) = ""
                                logicalArr(arr_row, 2) = ""
                            End If
                            'end..............
                            end_cnt += 1
                            ' count is the visible serial number and arr_row the zero-based row
                            ' index; both rise once per point.
                            count = count + 1
                            arr_row = arr_row + 1
                            ' The bar wraps to zero when full, so it shows activity rather than
                            ' progress through the list.
                            If pbUpdate.Value = pbUpdate.Maximum Then
                                pbUpdate.Value = 0
                            End If
                            pbUpdate.Value = pbUpdate.Value + 1
                            x += 1

                        End If
                    Next
                    ' times is set to 1 after every usable reply; afterwards it counts short
                    ' replies.
                    times = 1
                    ' A write still waiting is sent before leaving, so the user's value is not
                    ' dropped.
                    If All_Data = True Or to_be_stop = True Then
                        If pending = True Then
                            pending_request_mc()
                        End If
                        GoTo exit_loop
                    End If


                ElseIf times = 1 And Next_Add_Hi = 1 And Next_Add_Lo = 0 Then
                    ' Two short replies in a row before any usable page mean the list is empty.
                    ' The first raises times from 0 to 1, and the second finds times 1 with the
                    ' next address still 1 and 0.
                    MsgBox("There is no I/O summary")
                    Application.DoEvents()
                    GoTo exit_loop
                ElseIf times > 3 Then
                    ' After a usable page, short replies raise times to 2, 3 and 4, and the next
                    ' short reply ends in a communication error that marks the link offline.
                    MsgBox("Error Occured in Communication")
                    Application.DoEvents()
                    connected = False
                    RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                    RMISMain.ToolStripStatusLabel3.BackColor = Color.Red
                    ' On a modem link, the modem escape sequence is sent, then after a 1500
                    ' millisecond pause the hang-up command, before the port is closed.
                    If modem Then
                        If RMISMain.objComm.PortOpen = True Then
                            RMISMain.objComm.Output = "+++"
                            Do While wait_for_milli_seconds(1500) = False
                            Loop
                            RMISMain.objComm.Output = "ath" & Chr(13)
                            RMISMain.objComm.PortOpen = False
                        End If
                        GoTo exit_loop
                    Else
                        If RMISMain.objComm.PortOpen = True Then
                            RMISMain.objComm.PortOpen = False
                        End If
                    End If
                    GoTo exit_loop
                Else
                    times = times + 1
                    Application.DoEvents()
                End If
            Loop
        Catch ex As Exception
            Throw
        Finally
            ' These resets run on every exit from the Try; the GoTo jumps then repeat them at
            ' exit_loop.
            btnCollect.Enabled = True
            btnStop.Enabled = False
            btnExcel.Enabled = True
            pbUpdate.Visible = False
            pbUpdate.Value = 0
        End Try
        Exit Sub
exit_loop:
        btnCollect.Enabled = True
        btnStop.Enabled = False
        btnExcel.Enabled = True
        pbUpdate.Visible = False
        pbUpdate.Value = 0
    End Sub
#Region "Functions"
    ''' <summary>
    ''' Decodes a 13-character analog record: bytes 2 to 5 hold the value, 6 to 11 the unit and 12
    ''' and 13 the MSD. Besides returning the value, it sets unit_desc and MSD, which the caller
    ''' reads when adding the row.
    ''' </summary>
    Public Function Analog_Data(ByVal strn As String) As Double
        Try
            'strn is the main string that is proccessed in this function.
            Dim temp As String
            If Asc(Mid(strn, 1, 1)) = 6 Then
                temp = "Analog Alarm(" & Asc(Mid(strn, 1, 1)) & ")"
            ElseIf Asc(Mid(strn, 1, 1)) = 2 Then
                temp = "Analog(" & Asc(Mid(strn, 1, 1)) & ")"
            ElseIf Asc(Mid(strn, 1, 1)) = 50 Then
                temp = "System Signal(" & Asc(Mid(strn, 1, 1)) & ")"
            Else
                temp = "Unknown(" & Asc(Mid(strn, 1, 1)) & ")"
            End If
            Dim multisource As String = ""
            ' The bit strings of bytes 5, 4, 3 and 2 are joined in that order and passed to
            ' obj.IEEE_32. The result is rounded to Precision decimal places.
            multisource = obj.bin_8_bit(Asc(Mid(strn, 5, 1)))
            multisource = multisource + obj.bin_8_bit(Asc(Mid(strn, 4, 1)))
            multisource = multisource + obj.bin_8_bit(Asc(Mid(strn, 3, 1)))
            multisource = multisource + obj.bin_8_bit(Asc(Mid(strn, 2, 1)))
            unit_desc = Mid(strn, 6, un_len)
            ' The MSD is low byte first: bytes 52 and 18 give 52 + 18 * 256 = 4660.
            MSD = Asc(Mid(strn, 6 + un_len, 1)) + (Asc(Mid(strn, 7 + un_len, 1))) * 256
            Analog_Data = Math.Round(obj.IEEE_32(multisource), Precision)

        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Decodes a 10-character logical record: byte 2 is the state, and any non-zero code gives
    ''' True. Bytes 3 to 8 become unit_desc and bytes 9 and 10 the MSD, both left in the shared
    ''' fields for the caller.
    ''' </summary>
    Public Function Logical_Data(ByVal strn As String) As Boolean
        Try
            'strn is the main string that is proccessed in this function.
            Dim temp As String
            If Asc(Mid(strn, 1, 1)) = 0 Then
                temp = "Logical(" & Asc(Mid(strn, 1, 1)) & ")"
            ElseIf Asc(Mid(strn, 1, 1)) = 4 Then
                temp = "Logical Alarm(" & Asc(Mid(strn, 1, 1)) & ")"
            End If
            Logical_Data = Val(Asc(Mid(strn, 2, 1)))
            unit_desc = Mid(strn, 3, un_len)
            MSD = Asc(Mid(strn, 3 + un_len, 1)) + (Asc(Mid(strn, 4 + un_len, 1))) * 256
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Collapses doubled character 16 on a local copy and checks position 5. Code 134 there makes
    ''' it send a poll, wait for the answer, store it in G_Response and return True; a reply shorter
    ''' than 5 characters gives False.
    ''' </summary>
    Public Function Check_NeedPoll(ByVal Response As String) As Boolean
        Try
            Dim search As String
            Dim reply, request As String
            search = ChrW(16) & ChrW(16)
            Response = Replace(Response, search, ChrW(16))
            Dim ctrl As String = (Mid(Response, 5, 1))
            If ctrl <> "" AndAlso Asc(ctrl) = 134 Then
                request = obj.POLL_RTU_New(CInt(slaveaddress))
                LogGen(request, "Check need Pol Req")
                RMISMain.objComm.Output = request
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
    ''' Sends the request built by obj.POLL_RTU_UpAck and waits for the answer, which is only
    ''' logged; G_Response is not changed.
    ''' </summary>
    Public Sub UP_ACK_Routing()
        Try
            Dim up_ack_request As String = obj.POLL_RTU_UpAck(CInt(slaveaddress))
            LogGen(up_ack_request, "Up Ack Request")
            RMISMain.objComm.Output = up_ack_request
            Dim up_ack_response As String = ""
            up_ack_response = wait_function()
            LogGen(up_ack_response, "Up Ack Response")
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "Validation"
    ''' <summary>
    ''' Digits and backspace (code 8) pass at once. A '.' or '-' is accepted only while the current
    ''' text has none, whatever the caret position, and any other key is swallowed by setting
    ''' KeyChar to character 0.
    ''' </summary>
    Private Sub textbox_validation(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValue.KeyPress
        Try
            Dim chararray() As Char = sender.text
            Dim len As Integer = sender.text.length
            Dim ip As Integer = 0
            Dim plus As Integer = 0
            Dim i As Integer
            For i = 0 To len - 1 Step 1
                If chararray(i) = "." Then
                    ip = ip + 1
                End If
            Next
            For i = 0 To len - 1 Step 1
                If chararray(i) = "-" Then
                    plus = plus + 1
                End If
            Next
            If (e.KeyChar.ToString >= "0" And e.KeyChar.ToString <= "9") Or Asc(e.KeyChar.ToString) = 8 Then
                Exit Sub
            ElseIf e.KeyChar = "." Then
                If ip >= 1 Then
                    e.KeyChar = Chr(0)
                    Exit Sub
                End If
            ElseIf e.KeyChar = "-" Then
                If plus >= 1 Then
                    e.KeyChar = Chr(0)
                    Exit Sub
                End If


            Else
                e.KeyChar = Chr(0)
                Exit Sub
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "textbox_validation", Now)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Starts a collection only when connected; otherwise the click does nothing.
    ''' </summary>
    Private Sub btnCollect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollect.Click
        Try
            If common.connected Then
                collect_list()
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnCollect_Click", Now)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the six columns on every collection, then reads list 105. Sr and MSD get width 0,
    ''' so they are hidden but still hold the MSD used for writes.
    ''' </summary>
    Private Sub collect_list()

        Try
            lsvGrid.Items.Clear()
            lsvGrid.Columns.Clear()
            lsvGrid.Columns.Add("Sr", 0, HorizontalAlignment.Left)
            lsvGrid.Columns.Add("MSD", 0, HorizontalAlignment.Left)
            lsvGrid.Columns.Add("Sr. No", 60, HorizontalAlignment.Left)
            lsvGrid.Columns.Add("Parameter", 250, HorizontalAlignment.Left)
            lsvGrid.Columns.Add("Value", 150, HorizontalAlignment.Right)
            lsvGrid.Columns.Add("Unit", 150, HorizontalAlignment.Left)
            getData(105)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Only sets the flag; getData sees it at the top of its next loop pass.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        to_be_stop = True
    End Sub

    ''' <summary>
    ''' Users who are neither admin nor granted right "10" in G_IOStatus cannot open the write
    ''' panel.
    ''' </summary>
    Private Sub lsvGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvGrid.DoubleClick
        Try
            If (Not (G_IsAdmin) And Check_Right(G_IOStatus, "10") = False) Then
                Exit Sub
            End If
            ' Editing is refused while a write is pending, when nothing is selected, and for a
            ' missing signal.
            If pending = False AndAlso (lsvGrid.Items.Count > 0 And lsvGrid.SelectedItems.Count > 0 And lsvGrid.SelectedItems(0).SubItems(3).Text <> "Signal Not Found") Then
                writeMSD = lsvGrid.SelectedItems(0).SubItems(1).Text
                ' grid_row is the grid index and also the logicalArr row, since both were filled
                ' in the same order.
                grid_row = lsvGrid.SelectedIndices.Item(0).ToString
                Panel8.Visible = True
                Panel1.Enabled = False
                lblParameter.Text = lsvGrid.SelectedItems(0).SubItems(3).Text
                cmbValue.Items.Clear()

                ' -1 is CInt(True), stored for logical points during collection. Such points offer
                ' their ON and OFF texts in the combo, and all others use the text box.
                If logicalArr(Val(grid_row), 0) = -1 Then 'logical
                    ' this happens when txtValue is logical.
                    txtValue.Visible = False
                    cmbValue.Visible = True
                    cmbValue.Focus()
                    is_logical = True
                    cmbValue.Items.Add(logicalArr(Val(grid_row), 1))
                    cmbValue.Items.Add(logicalArr(Val(grid_row), 2))
                    ' The combo starts with the text of column 5, the row's Unit column.
                    cmbValue.Text = lsvGrid.SelectedItems(0).SubItems(5).Text
                Else
                    'this happens when txtValue is analog
                    cmbValue.Visible = False
                    txtValue.Visible = True
                    txtValue.Focus()
                    is_logical = False
                    txtValue.Text = lsvGrid.SelectedItems(0).SubItems(4).Text
                End If
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "lsvGrid_DblClick", Now)
        End Try
    End Sub

    Private Sub lsvGrid_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvGrid.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The timer stops itself first, so the form collects automatically only once after loading.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        btnCollect_Click(sender, New System.EventArgs)
    End Sub
    ''' <summary>
    ''' Makes up to six attempts, keeping the message pump running and sleeping wait_time before
    ''' each read, until some input arrives. One more read is then appended to catch the rest of the
    ''' message; if nothing arrives, it returns after about six times wait_time with whatever that
    ''' last read gives.
    ''' </summary>
    Private Function wait_function() As String
        Dim reply As String = ""
        Dim count As Integer
        Do While Len(reply) <= 0 And count <= 5
            Application.DoEvents()
            System.Threading.Thread.Sleep(wait_time)
            reply = RMISMain.objComm.Input
            Application.DoEvents()
            count = count + 1
        Loop
        reply = reply & RMISMain.objComm.Input
        Return reply
    End Function
End Class
