' Reads a numbered list of signals from a remote unit over the serial port in RMISMain.objComm,
' shows each signal's address, value and units in a FlexGrid, and writes a value back to one
' signal on request. On load, fillGrid fills the grid with the list's parameter names from the
' database, and Timer2 starts collection two seconds later through btnCollect_Click, collect_list
' and getData. getData keeps requesting the list in pieces, following the continuation address in
' each reply and restarting from the first piece after the last, until Stop is pressed or the link
' fails. A double-click and OK queue a write through the pending flag; pending_request_mc then
' sends it between list requests, or at once when collection is idle, and reads the signal back.
' wait_function, Check_NeedPoll and UP_ACK_Routing carry the exchanges and share the latest reply
' through G_Response.
Imports System.Data.SqlClient
Imports MSCommLib
Imports System.Management
Imports AxMSFlexGridLib
Imports System.Collections
Imports Microsoft.Office.Interop
Imports System.Threading
Imports System.Timers


Public Class frmFetchSpecialList
    ''' <summary>
    ''' Set by btnStop_Click and checked on each pass of the getData loop; the click can only run
    ''' mid-loop because that loop calls Application.DoEvents.
    ''' </summary>
    Dim to_be_stop As Boolean
    ''' <summary>
    ''' Builds every request frame sent from this form and converts the raw analog value bytes.
    ''' </summary>
    Dim obj As New BSAP
    ''' <summary>
    ''' True once the reply chain reaches the zero continuation address or the grid is full; getData
    ''' sets it back to False right after handling that case, so collection cycles again.
    ''' </summary>
    Dim All_Data As Boolean
    ''' <summary>
    ''' Stays True until the first reply longer than 18 characters; together with loopCnt it tells a
    ''' missing list apart from a failing link.
    ''' </summary>
    Dim First_msg As Boolean
    ''' <summary>
    ''' Set by btnOk_Click when a write is queued and cleared at the end of pending_request_mc;
    ''' while it is True, double-clicks on the grid are ignored.
    ''' </summary>
    Dim pending As Boolean
    Dim poll_bool As Boolean
    ''' <summary>
    ''' is_logical chooses how pending_request_mc builds the write value; G_Response holds the
    ''' newest reply and is replaced by Check_NeedPoll whenever a poll was needed.
    ''' </summary>
    Dim is_logical As Boolean, G_Response As String
    Dim sig_name_len As Integer
    Dim count As Integer, desc_cnt As Integer, s_cnt As Integer, poll_cnt As Integer
    Dim start_no As Integer, end_no As Integer, LstNo As Integer, Lst1 As Integer, Lst2 As Integer, Lst3 As Integer
    ''' <summary>
    ''' un_len is the fixed width of the units field inside logical and analog records, so the
    ''' record lengths 10 and 13 and the skips of 9 and 12 in getData all assume 6. MSD is the
    ''' two-byte signal address of the last decoded record.
    ''' </summary>
    Dim unit_desc As String, signal_desc As String, MSD As Long, Float_Data As String, un_len As Integer = 6
    Dim writeMSD As Long
    Dim grid_row As Integer
    Dim isLogical As Boolean
    ''' <summary>
    ''' One row per list position, indexed by serial number minus one. Column 0 holds
    ''' CInt(isLogical), which is -1 for logical and 0 otherwise; columns 1 and 2 hold the ON and
    ''' OFF texts. Positions above 1500 do not fit.
    ''' </summary>
    Dim logicalArr(1500, 5) As String
    Dim logicalON As String, logicalOFF As String
    Dim write_val As Double
    Dim write_val_str As String
    ''' <summary>
    ''' 0 for a numeric write, 1 for a logical one and 2 for a text one; the value is passed on to
    ''' the BSAP write call.
    ''' </summary>
    Dim float_bool As Integer
    Dim TimeOut As Boolean = False
    Dim lDsLstPara As Data.DataSet
    ''' <summary>
    ''' Index of the last parameter row, so one less than the row count. It is also 0 for an empty
    ''' list, which is why callers check Rows.Count separately.
    ''' </summary>
    Dim LstParaCnt As Integer
    ''' <summary>
    ''' LstNum keys the parameter query, while Lst below is the list number sent in each request;
    ''' cmbList_SelectedIndexChanged takes the two from different parts of the combo.
    ''' </summary>
    Dim LstNum As Integer
    Dim Lst As Integer

    Private Sub frmFetchSpecialList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            lblListName.Text = ""
            lblListNum.Text = ""
            ' Timer1's interval follows the same wait_time that wait_function sleeps between
            ' reads.
            Timer1.Interval = common.wait_time
            fillGrid()
            ' Timer2 stops itself on its first tick, so collection starts automatically, and only
            ' once, about two seconds after load.
            Timer2.Interval = 2000
            Timer2.Enabled = True
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "frmFetchSpecialList_Load", Now)

        End Try

    End Sub
    ''' <summary>
    ''' Binds a combo box to the first table of ds. DataSource is cleared first so that the new
    ''' DisplayMember and ValueMember apply before the table is bound again.
    ''' </summary>
    Private Sub fillcombo(ByVal cmb As CommonControls.ComboBox, ByVal ds As Data.DataSet, ByVal item As String, Optional ByVal item1 As String = "")
        Try
            cmb.DataSource = Nothing
            cmb.DisplayMember = item
            cmb.ValueMember = item1
            cmb.DataSource = ds.Tables(0)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Decodes a 13-character analog record: character 1 is the type, 2 to 5 the value, 6 to 11 the
    ''' units, and 12 to 13 the signal address, low byte first. Sets unit_desc and MSD as side
    ''' effects and returns the value rounded to Precision digits.
    ''' </summary>
    Function Analog_Data(ByVal strn As String) As Double
        Try
            Dim Val_Type_des As String
            If Asc(Mid(strn, 1, 1)) = 6 Then
                Val_Type_des = "Analog Alarm(" & Asc(Mid(strn, 1, 1)) & ")"
            ElseIf Asc(Mid(strn, 1, 1)) = 2 Then
                Val_Type_des = "Analog(" & Asc(Mid(strn, 1, 1)) & ")"
            ElseIf Asc(Mid(strn, 1, 1)) = 50 Then
                Val_Type_des = "System Signal(" & Asc(Mid(strn, 1, 1)) & ")"
            Else
                Val_Type_des = "Unknown(" & Asc(Mid(strn, 1, 1)) & ")"
            End If
            Dim A_con As String = ""
            ' The value bytes are joined from character 5 down to character 2, so bytes a b c d
            ' reach IEEE_32 in the order d c b a.
            A_con = obj.bin_8_bit(Asc(Mid(strn, 5, 1)))
            A_con += obj.bin_8_bit(Asc(Mid(strn, 4, 1)))
            A_con += obj.bin_8_bit(Asc(Mid(strn, 3, 1)))
            A_con += obj.bin_8_bit(Asc(Mid(strn, 2, 1)))
            unit_desc = Mid(strn, 6, un_len)
            ' The address is the low byte plus the high byte times 256: bytes 52 and 18 give 52 +
            ' 18*256 = 4660.
            MSD = Asc(Mid(strn, 6 + un_len, 1)) + (Asc(Mid(strn, 7 + un_len, 1)) * 256)
            Analog_Data = System.Math.Round(obj.IEEE_32(A_con), Precision)
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Decodes a 10-character logical record: type, state byte, six units characters and a two-byte
    ''' address, low byte first. Any nonzero state byte reads as True; unit_desc and MSD are set as
    ''' side effects.
    ''' </summary>
    Function Logical_Data(ByVal strn As String) As Boolean
        Try
            Dim Val_Type_des As String
            If Asc(Mid(strn, 1, 1)) = 0 Then
                Val_Type_des = "Logical(" & Asc(Mid(strn, 1, 1)) & ")"
            ElseIf Asc(Mid(strn, 1, 1)) = 4 Then
                Val_Type_des = "Logical Alarm(" & Asc(Mid(strn, 1, 1)) & ")"
            End If

            Logical_Data = Not (Val(Asc(Mid(strn, 2, 1))) = 0)
            unit_desc = Mid(strn, 3, un_len)
            MSD = Asc(Mid(strn, 3 + un_len, 1)) + (Asc(Mid(strn, 4 + un_len, 1)) * 256)
        Catch ex As Exception
            Throw
        End Try
    End Function
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click

        Try
            If lsvGrid.Rows > 0 Then
                SaveFileDialog1.Reset()
                SaveFileDialog1.Filter = "*.xls|*.xls"
                SaveFileDialog1.ShowDialog()
                Dim path As String
                path = SaveFileDialog1.FileName
                ' A cancelled dialog leaves FileName empty, so nothing is written.
                If path <> "" Then
                    save_to_File(path)
                End If
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnExcel_Click", Now)

        End Try

    End Sub
    Private Sub save_to_File(ByVal file_path As String)
        ' FileMode.Append keeps any existing content and adds the rows after it; other processes
        ' may still read the file while it is open.
        Dim File_str As New System.IO.FileStream(file_path, System.IO.FileMode.Append, System.IO.FileAccess.Write, System.IO.FileShare.Read)
        Dim ora_file As New System.IO.StreamWriter(File_str)
        Dim i As Integer, j As Integer, str As String
        Try
            ora_file.BaseStream.Seek(0, System.IO.SeekOrigin.End)
            ' Writes every row, including header row 0, from column 1 on, with a tab after each
            ' cell; column 0, which holds the signal address, is left out.
            For i = 0 To lsvGrid.Rows - 1
                str = ""
                For j = 1 To lsvGrid.Cols - 1
                    str = str & lsvGrid.TextMatrix(i, j) & vbTab
                Next
                ora_file.WriteLine(str)
            Next
            ora_file.Close()
            MsgBox("New file is created")
        Catch ex As Exception
            Throw
        Finally
            ora_file.Close()
        End Try
    End Sub
    Private Sub btnCollect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollect.Click

        Dim ChoColl As New Collections.ArrayList

        Try

            ' Collection runs only on an open link and for a list with at least one parameter;
            ' otherwise the click does nothing.
            If connected = True Then
                If lDsLstPara.Tables(0).Rows.Count > 0 Then
                    collect_list()
                End If
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnCollect_Click", Now)

        End Try
    End Sub
    ''' <summary>
    ''' Collects the list held in Lst, which is set by fillGrid or by the list combo.
    ''' </summary>
    Private Sub collect_list()
        Try
            getData(Lst)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Requests the records from the continuation address, parses the reply record by record into
    ''' grid row grid_no + 1, and uses the next address from the reply for the following request.
    ''' When the chain ends, grid_no and LogicalCnt go back to 0 and the first address is requested
    ''' again, so the grid refreshes continuously. The buttons stay disabled during the loop and are
    ''' re-enabled on each exit path.
    ''' </summary>
    Private Sub getData(ByVal Lst As Integer)
        Dim LogicalCnt As Integer
        Dim row_cnt As Integer
        Dim loopCnt As Integer
        Try
            'calling function to fetch next list
            BSAPCommon.want_signal_name = False
            BSAPCommon.want_logic = True
            BSAPCommon.want_units = True
            BSAPCommon.Next_Add_Hi = 1
            BSAPCommon.Next_Add_Lo = 0

            pbUpdate.Visible = True
            All_Data = False
            to_be_stop = False
            First_msg = True
            count = 1
            btnCollect.Enabled = False
            btnStop.Enabled = True
            btnClose.Enabled = False
            cmbList.Enabled = False
            btnExcel.Enabled = False
         
            Dim grid_no As Integer = 0
            ' A queued write is sent before each list request, so it never waits for a full cycle
            ' to finish.
            While ((All_Data = False) And (to_be_stop = False) And connected)
                If pending Then
                    pending_request_mc()
                End If

                Dim fetch_LIST As String = obj.get_LIST(slaveaddress, Lst, BSAPCommon.Next_Add_Hi, BSAPCommon.Next_Add_Lo)
                LogGen(fetch_LIST, "Fetch List " & Lst & "")

                ' Reading Input before writing Output drains bytes already waiting in the receive
                ' buffer, so they are not taken as part of this reply.
                Dim Response As String = RMISMain.objComm.Input
                RMISMain.objComm.Output = fetch_LIST
                Response = ""

                Application.DoEvents()
                Response = wait_function()

                'poll routine start
                G_Response = Response
                LogGen(Response, "Reply")
                ' A reply flagged for polling is replaced by the poll's reply in G_Response. At
                ' most three poll and up-ack rounds are made before the last reply is used as it
                ' is.
                poll_bool = Check_NeedPoll(Response)
                poll_cnt = 0
                While (poll_bool And poll_cnt < 3)
                    Response = G_Response
                    UP_ACK_Routing()
                    poll_bool = Check_NeedPoll(Response)
                    poll_cnt = poll_cnt + 1
                End While


                Response = G_Response 'poll routine end
                Dim find_str As String = ""
                Dim rep_str As String = ""
                find_str = Chr(16) & Chr(16)
                rep_str = Chr(16)
                Application.DoEvents() 'replace chr(16)Chr 16
                ' Collapsing each doubled Chr(16) to one makes all the fixed offsets below count
                ' unescaped bytes.
                Response = Replace(Response, find_str, rep_str)
                Application.DoEvents()

                Dim Response_temp As String = Response
                Application.DoEvents()

                ' A reply of 18 characters or fewer carries no records and is treated as a failed
                ' exchange in the Else branch.
                If Len(Response) > 18 Then

                    ' Characters 13 and 14 give the address to request next; when both are 0, this
                    ' reply ends the list.
                    Next_Add_Hi = Asc(Mid(Response, 13, 1))
                    Next_Add_Lo = Asc(Mid(Response, 14, 1))
                    First_msg = False

                    Application.DoEvents()
                    If (Next_Add_Hi = 0 And Next_Add_Lo = 0) Then
                        All_Data = True
                    End If
                    Dim pos As Integer = 15

                    Application.DoEvents()
                    Dim i As Integer
                    ' The last four characters are never read as records.
                    Dim length As Integer = Len(Response) - 4
                    Dim j As Integer, k As Integer
                    Dim strng As String


                    j = 0
                    For i = pos To length
                        ' Character 11 is the number of records in this reply. Records are taken
                        ' while fewer than that many have been read and the grid still has a row
                        ' for them.
                        If (j < Asc(Mid(Response_temp, 11, 1))) And (grid_no <= LstParaCnt) Then
                            'check for last add
                            If Hex(Asc(Mid(Response, 10, 1))) = 81 Or Hex(Asc(Mid(Response, 10, 1))) = 80 Then
                                ' Hex returns text, so comparing it with 81 and 80 matches the
                                ' bytes 0x81 and 0x80. In that case each record is preceded by one
                                ' extra byte unless that byte is 4. k keeps the starting position
                                ' so that a 4 there can be recognised below as a missing signal.
                                k = i
                                If Asc(Mid(Response_temp, i, 1)) <> 4 Then
                                    i = i + 1
                                End If
                                If Hex(Asc(Mid(Response_temp, i, 1))) = 4 Then
                                ElseIf Asc(Mid(Response_temp, i, 1)) = 0 Or Asc(Mid(Response_temp, i, 1)) = 68 Then
                                    ' Logical record of 10 characters: the Boolean from
                                    ' Logical_Data becomes the text True or False and is then
                                    ' rewritten as 1 or 0 for the grid. i moves 9 on, to the
                                    ' record's last character.
                                    strng = Mid(Response_temp, i, 10)
                                    Float_Data = Logical_Data(strng)
                                    If Float_Data Then
                                        Float_Data = 1
                                    Else
                                        Float_Data = 0
                                    End If

                                    i = i + 3 + un_len
                                    isLogical = True
                                ElseIf Asc(Mid(Response_temp, i, 1)) = 4 Then
                                    strng = Mid(Response_temp, i, 10)

                                    Float_Data = Logical_Data(strng)
                                    If Float_Data Then
                                        Float_Data = 1
                                    Else
                                        Float_Data = 0
                                    End If
                                    i = i + 3 + un_len

                                    isLogical = True
                                ElseIf Asc(Mid(Response_temp, i, 1)) = 67 Or Asc(Mid(Response_temp, i, 1)) = 3 Then
                                    ' Text record: the value runs from the character after the
                                    ' type up to the next Chr(0), followed by two address bytes,
                                    ' low byte first. i is not moved here; it jumps to desc_cnt
                                    ' further down.
                                    s_cnt = InStr(i, Response_temp, Chr(0))
                                    Float_Data = Mid(Response_temp, i + 1, s_cnt - (i + 1))

                                    unit_desc = ""
                                    MSD = Asc(Mid(Response_temp, s_cnt + 1, 1)) + (Asc(Mid(Response_temp, s_cnt + 2, 1)) * 256)
                                    If want_signal_name Then
                                        desc_cnt = InStr(s_cnt + 3, Response_temp, Chr(0))
                                        signal_desc = Mid(Response_temp, s_cnt + 3, desc_cnt - (s_cnt + 3))
                                    Else
                                        desc_cnt = s_cnt + 2
                                    End If
                                    isLogical = False
                                Else
                                    ' Analog record: 13 characters through Analog_Data, then i
                                    ' moves 12 on, to the record's last character.
                                    strng = Mid(Response_temp, i, 13)
                                    Float_Data = Analog_Data(strng)
                                    i = i + 6 + un_len
                                    isLogical = False
                                End If
                                ' A record that reaches the end of the reply stops parsing of this
                                ' reply without filling a grid row.
                                If i >= Len(Response_temp) Then
                                    Exit For
                                End If


                                ' Searches for the next Chr(0) starting three characters on; when
                                ' none is found, the position falls back to one before the last
                                ' parsed character.
                                sig_name_len = InStr(i + 3, Response_temp, Chr(0))
                                ' When the slot started with a 4, the grid row gets an empty value
                                ' and empty units.
                                If Hex(Asc(Mid(Response_temp, k, 1))) = 4 Then
                                    signal_desc = "Signal Not Found"
                                    Float_Data = ""
                                    unit_desc = ""
                                Else
                                    If (Asc(Mid(Response_temp, i, 1)) <> 67) And (Asc(Mid(Response_temp, i, 1)) <> 3) Then
                                        If sig_name_len = 0 Then
                                            sig_name_len = length - 1
                                        End If
                                    End If
                                End If

                                


                                ' Row 0 is the header, so slot grid_no goes to row grid_no + 1.
                                ' Column 0 keeps the address that is later used for writes.
                                lsvGrid.TextMatrix(grid_no + 1, 0) = MSD
                                lsvGrid.TextMatrix(grid_no + 1, 3) = Float_Data
                                lsvGrid.TextMatrix(grid_no + 1, 4) = unit_desc
                                ' Sets where parsing resumes, before Next adds one more. A missing
                                ' signal keeps i; an analog record jumps to the Chr(0) found
                                ' above; a logical one goes 12 past it to skip its ON and OFF
                                ' texts; a text record goes to its last address byte.
                                If Hex(Asc(Mid(Response_temp, k, 1))) = 4 Then

                                    i = i
                                ElseIf (Asc(Mid(Response_temp, i, 1)) <> 67) And (Asc(Mid(Response_temp, i, 1)) <> 3) Then
                                    If isLogical = False Then
                                        i = sig_name_len
                                    Else
                                        i = sig_name_len + 12
                                    End If
                                ElseIf Asc(Mid(Response_temp, i, 1)) = 67 Or Asc(Mid(Response_temp, i, 1)) = 3 Then
                                    i = desc_cnt
                                End If
                            Else
                                ' The same decoding without the extra leading byte, used when
                                ' character 10 is neither 0x80 nor 0x81.
                                If Asc(Mid(Response_temp, i, 1)) = 0 Or Asc(Mid(Response_temp, i, 1)) = 68 Then
                                    strng = Mid(Response_temp, i, 10)

                                    Float_Data = Logical_Data(strng)
                                    If Float_Data Then
                                        Float_Data = 1
                                    Else
                                        Float_Data = 0
                                    End If
                                    i = i + 3 + un_len
                                    isLogical = True
                                ElseIf Asc(Mid(Response_temp, i, 1)) = 4 Then
                                    strng = Mid(Response_temp, i, 10)

                                    Float_Data = Logical_Data(strng)
                                    If Float_Data Then
                                        Float_Data = 1
                                    Else
                                        Float_Data = 0
                                    End If
                                    i = i + 3 + un_len

                                    isLogical = True
                                ElseIf Asc(Mid(Response_temp, i, 1)) = 67 Or Asc(Mid(Response_temp, i, 1)) = 3 Then
                                    s_cnt = InStr(i, Response_temp, Chr(0))
                                    Float_Data = Mid(Response_temp, i + 1, s_cnt - (i + 1))
                                    unit_desc = ""
                                    MSD = Asc(Mid(Response_temp, s_cnt + 1, 1)) + (Asc(Mid(Response_temp, s_cnt + 2, 1)) * 256)
                                    If want_signal_name Then
                                        desc_cnt = InStr(s_cnt + 3, Response_temp, Chr(0))
                                        signal_desc = Mid(Response_temp, s_cnt + 3, desc_cnt - (s_cnt + 3))
                                    Else
                                        desc_cnt = s_cnt + 2
                                    End If
                                    isLogical = False
                                Else
                                    strng = Mid(Response_temp, i, 13)
                                    Float_Data = Analog_Data(strng)
                                    i = i + 6 + un_len
                                    isLogical = False
                                End If
                                If i >= Len(Response_temp) Then
                                    Exit For
                                End If
                                sig_name_len = InStr(i + 3, Response_temp, Chr(0))

                                If (Asc(Mid(Response_temp, i, 1)) <> 67) And (Asc(Mid(Response_temp, i, 1)) <> 3) Then
                                    If sig_name_len = 0 Then
                                        sig_name_len = length - 1
                                    End If
                                End If

                                lsvGrid.TextMatrix(grid_no + 1, 0) = MSD
                                lsvGrid.TextMatrix(grid_no + 1, 3) = Float_Data
                                lsvGrid.TextMatrix(grid_no + 1, 4) = unit_desc
                                ' In this branch analog records continue from their last
                                ' character. Logical records read two 6-character texts after the
                                ' Chr(0), each cut at its first Chr(0), as the ON and OFF texts,
                                ' and then move i 12 on.
                                If (Asc(Mid(Response_temp, i, 1)) <> 67) And (Asc(Mid(Response_temp, i, 1)) <> 3) Then
                                    If isLogical = False Then
                                        i = i
                                    Else
                                        logicalON = Mid(Response_temp, sig_name_len + 1, 6)
                                        Dim lon As Integer = InStr(1, logicalON, Chr(0))
                                        If lon <> 0 Then
                                            logicalON = Mid(logicalON, 1, lon - 1)
                                        End If
                                        logicalOFF = Mid(Response_temp, sig_name_len + 1 + 6, 6)
                                        Dim loff As Integer = InStr(1, logicalOFF, Chr(0))
                                        If loff <> 0 Then
                                            logicalOFF = Mid(logicalOFF, 1, loff - 1)
                                        End If
                                        i = i + 12
                                    End If
                                Else
                                    i = desc_cnt
                                End If
                            End If
                            ' The ON and OFF texts stored here feed the choice list in
                            ' lsvGrid_DblClick and the 1-or-0 decision in pending_request_mc.
                            logicalArr(LogicalCnt, 0) = CInt(isLogical)
                            If isLogical = True Then
                                logicalArr(LogicalCnt, 1) = logicalON
                                logicalArr(LogicalCnt, 2) = logicalOFF
                            Else
                                logicalArr(LogicalCnt, 1) = ""
                                logicalArr(LogicalCnt, 2) = ""
                            End If
                            row_cnt = row_cnt + 1
                            count = count + 1
                            LogicalCnt = LogicalCnt + 1
                            ' The progress bar wraps to 0 at its maximum, so it shows activity
                            ' rather than completion.
                            If pbUpdate.Value = pbUpdate.Maximum Then
                                pbUpdate.Value = 0
                            End If

                            pbUpdate.Value = pbUpdate.Value + 1
                            j = j + 1

                            grid_no = grid_no + 1
                        Else
                            ' A reply that holds more records than the grid has rows ends the
                            ' cycle.
                            If grid_no > LstParaCnt Then
                                All_Data = True
                            End If
                        End If
                    Next
                    ' Marks that a good reply has been seen; the short-reply branch uses this to
                    ' tell a missing list from a failing link.
                    loopCnt = 1

                    ' At the end of the list, a queued write goes out first; then the address and
                    ' counters are reset so the next pass starts again from the first record.
                    If All_Data Then
                        If pending Then
                            pending_request_mc()
                        End If
                        All_Data = False
                        Next_Add_Hi = 1
                        Next_Add_Lo = 0
                        grid_no = 0
                        LogicalCnt = 0
                    End If
                    ' Stop is checked only after a whole reply has been parsed, so the reply in
                    ' progress still fills the grid.
                    If to_be_stop Then
                        If pending Then
                            pending_request_mc()
                        End If
                        All_Data = True
                        btnCollect.Enabled = True
                        btnStop.Enabled = False
                        btnClose.Enabled = True
                        cmbList.Enabled = True
                        btnExcel.Enabled = True
                        pbUpdate.Visible = False
                        pbUpdate.Value = 0
                        Exit Sub
                    End If
                Else
                    ' loopCnt is 0 until the first good reply and 1 after each one. A second short
                    ' reply at the start address before any good reply means the list does not exist.
                    ' Otherwise loopCnt climbs, and once it passes 3 the link is declared
                    ' off-line.
                    If First_msg And loopCnt = 1 And Next_Add_Hi = 1 And Next_Add_Lo = 0 Then
                        MsgBox("List Not Found")
                        Application.DoEvents()
                        btnCollect.Enabled = True
                        btnStop.Enabled = False
                        btnClose.Enabled = True
                        cmbList.Enabled = True
                        btnExcel.Enabled = True
                        pbUpdate.Visible = False
                        pbUpdate.Value = 0
                        Exit Sub
                    ElseIf loopCnt > 3 Then
                        MsgBox("Error Occured in Communication")
                        Application.DoEvents()
                        connected = False
                        RMISMain.ToolStripStatusLabel3.Text = "OFF-LINE"
                        RMISMain.ToolStripStatusLabel3.BackColor = Color.Red
                        ' On a modem link, "+++" followed by a 1.5-second wait, then "ath" with a
                        ' carriage return, are the Hayes escape and hang-up commands, sent before
                        ' the port is closed.
                        If modem = True Then
                            If RMISMain.objComm.PortOpen = True Then
                                RMISMain.objComm.Output = "+++"
                                Do Until Timer.wait_for_milli_seconds(1500) = True
                                Loop
                                RMISMain.objComm.Output = "ath" & Chr(13)
                                RMISMain.objComm.PortOpen = False
                                btnCollect.Enabled = True
                                btnStop.Enabled = False
                                btnClose.Enabled = True
                                cmbList.Enabled = True
                                btnExcel.Enabled = True
                                pbUpdate.Visible = False
                                pbUpdate.Value = 0
                                Exit Sub
                            End If
                        Else
                            If RMISMain.objComm.PortOpen Then
                                RMISMain.objComm.PortOpen = False
                                btnCollect.Enabled = True
                                btnStop.Enabled = False
                                btnClose.Enabled = True
                                cmbList.Enabled = True
                                btnExcel.Enabled = True
                                pbUpdate.Visible = False
                                pbUpdate.Value = 0
                                Exit Sub
                            End If
                        End If
                        ' Reached when the port was already closed; the controls are restored in
                        ' the same way.
                        btnCollect.Enabled = True
                        btnStop.Enabled = False
                        btnClose.Enabled = True
                        cmbList.Enabled = True
                        btnExcel.Enabled = True
                        pbUpdate.Visible = False
                        pbUpdate.Value = 0
                        Exit Sub
                    End If
                    loopCnt = loopCnt + 1
                    Application.DoEvents()

                End If
            End While

        Catch ex As Exception
            Throw
        End Try
        ' Restores the controls when the loop ends through its own condition rather than through
        ' an Exit Sub, such as connected turning False.
        btnCollect.Enabled = True
        btnStop.Enabled = False
        btnClose.Enabled = True
        cmbList.Enabled = True
        btnExcel.Enabled = True
        pbUpdate.Visible = False
        pbUpdate.Value = 0
    End Sub
    ''' <summary>
    ''' Sends the queued write for the signal at writeMSD, reads that signal back by address, and
    ''' puts the returned value and units in grid_row. pending is cleared even when the link is
    ''' down, which drops the write.
    ''' </summary>
    Public Sub pending_request_mc()
        Try
            lblWrite.Visible = True
            Application.DoEvents()
            Dim strn As String
            Dim Float_Data As String
            Dim s_cnt As Integer, desc_cnt As Integer

            Dim i As Integer
            Dim length1 As Integer
            Dim strng As String
            ' Text that parses as a number is written as a number; anything else goes out as text
            ' with float_bool 2.
            If (is_logical = False) Then
                If IsNumeric(txtValue.Text) Then

                    write_val = txtValue.Text
                    float_bool = 0
                Else
                    write_val_str = txtValue.Text
                    float_bool = 2
                End If

            Else
                ' Logical write: choosing the stored ON text writes 1, and any other choice writes
                ' 0. The row's serial number in column 1, minus one, indexes logicalArr.
                If cmbValue.Text = Trim(logicalArr(CInt(lsvGrid.TextMatrix(grid_row, 1) - 1), 1)) Then
                    write_val = 1
                Else
                    write_val = 0
                End If
                float_bool = 1
            End If
            If connected Then
                If is_logical = False And float_bool = 2 Then
                    strn = obj.Write_value_str(slaveaddress, write_val_str, writeMSD, float_bool)
                    LogGen(strn, "Write string Value")
                Else
                    strn = obj.Write_value(slaveaddress, write_val, writeMSD, float_bool)
                    LogGen(strn, "Write Value")
                End If

                ' As in getData, reading Input first clears stale bytes before the frame goes out.
                Dim Response1 As String = RMISMain.objComm.Input

                RMISMain.objComm.Output = strn
                Response1 = wait_function()

                'poll routine start
                G_Response = Response1
                ' Only one poll and up-ack round is made here, unlike the three allowed in
                ' getData.
                poll_bool = Check_NeedPoll(Response1)

                If poll_bool Then
                    Response1 = G_Response
                    UP_ACK_Routing()
                End If

                Response1 = G_Response
                ' The read-back uses the address of the written signal, so the grid shows what the
                ' unit now holds rather than the typed text.
                strn = obj.get_by_address(slaveaddress, writeMSD)
                LogGen(strn, "Get through address")
                Response1 = RMISMain.objComm.Input
                RMISMain.objComm.Output = strn
                Response1 = ""
                Response1 = wait_function()
                G_Response = Response1
                LogGen(Response1, "Reply")
                poll_bool = Check_NeedPoll(Response1)

                If poll_bool Then
                    Response1 = G_Response
                    UP_ACK_Routing()
                End If

                Response1 = G_Response
                Dim find_str As String = ""
                Dim rep_str As String = ""
                find_str = Chr(16) & Chr(16)
                rep_str = Chr(16)
                Response1 = Replace(Response1, find_str, rep_str)

                Dim Response_temp As String
                Response_temp = Response1

                Dim pos As Integer
                ' The single record starts at character 13 when character 10 is 0x80, and at
                ' character 12 otherwise.
                If Hex(Asc(Mid(Response_temp, 10, 1))) = 80 Then
                    pos = 13
                Else
                    pos = 12
                End If

                i = pos

                length1 = (Len(Response1) - 4)


                If Asc(Mid(Response_temp, i, 1)) = 0 Or Asc(Mid(Response_temp, i, 1)) = 68 Then
                    strng = Mid(Response_temp, i, 10)
                    Float_Data = Logical_Data(strng)
                    If (Float_Data) Then
                        Float_Data = 1
                    Else
                        Float_Data = 0
                    End If
                    i = i + 3 + un_len
                ElseIf Asc(Mid(Response_temp, i, 1)) = 4 Then
                    strng = Mid(Response_temp, i, 10)
                    Float_Data = Logical_Data(strng)
                    If (Float_Data) Then
                        Float_Data = 1
                    Else
                        Float_Data = 0
                    End If
                    i = i + 3 + un_len

                ElseIf Asc(Mid(Response_temp, i, 1)) = 67 Or Asc(Mid(Response_temp, i, 1)) = 3 Then
                    ' Here the signal name after the address is always read, whatever
                    ' want_signal_name says.
                    s_cnt = InStr(i, Response_temp, Chr(0))
                    Float_Data = Mid(Response_temp, i + 1, s_cnt - (i + 1))
                    unit_desc = ""
                    MSD = Asc(Mid(Response_temp, s_cnt + 1, 1)) + (Asc(Mid(Response_temp, s_cnt + 2, 1)) * 256)
                    desc_cnt = InStr(s_cnt + 3, Response_temp, Chr(0))
                    signal_desc = Mid(Response_temp, s_cnt + 3, desc_cnt - (s_cnt + 3))
                Else
                    strng = Mid(Response_temp, i, 13)
                    Float_Data = Analog_Data(strng)
                    i = i + 6 + un_len
                End If

                ' Unlike getData there is no early exit; the Chr(0) search is simply skipped when
                ' the record reaches the end.
                If (i < Len(Response_temp)) Then
                    sig_name_len = InStr(i + 3, Response_temp, Chr(0))
                End If

                ' signal_desc takes the text between the record and that Chr(0), or runs up to one
                ' before the last parsed character when no Chr(0) was found.
                If (Asc(Mid(Response_temp, i, 1)) <> 67) And (Asc(Mid(Response_temp, i, 1)) <> 3) Then
                    If sig_name_len = 0 Then
                        sig_name_len = length1 - 1
                        signal_desc = Mid(Response_temp, i + 1, sig_name_len - i)
                    Else
                        signal_desc = Mid(Response_temp, i + 1, sig_name_len - i - 1)
                    End If
                End If

                lsvGrid.TextMatrix(grid_row, 3) = Float_Data
                lsvGrid.TextMatrix(grid_row, 4) = unit_desc
            End If
            pending = False
            lblWrite.Visible = False
            Application.DoEvents()

            ' Setting InBufferCount to 0 discards anything still in the receive buffer, so
            ' leftovers from this exchange do not join the next list reply.
            RMISMain.objComm.InBufferCount = 0

            Application.DoEvents()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Raises TimeOut and stops, so it fires only once per start.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TimeOut = True
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Loads the parameters of the list whose number is in common.Node.Tag and rebuilds the grid
    ''' with one row per parameter.
    ''' </summary>
    Private Sub fillGrid()
        Try
            Dim i As Integer

            Dim ar As New ArrayList

            LstNum = CInt(common.Node.Tag.ToString())
            ar.Add("listNum")
            ar.Add(LstNum)
            lDsLstPara = DAL.MakeQuery(RMISConstant.Constants.QSPECIALLISTPARANAME, ar)

            If lDsLstPara.Tables(0).Rows.Count > 0 Then
                ' LstParaCnt is the last row index, so a list of 12 parameters gives 11 and the
                ' loop below runs 0 To 11.
                LstParaCnt = lDsLstPara.Tables(0).Rows.Count - 1
                lblListName.Text = lDsLstPara.Tables(0).Rows(0).Item("ListName")
                lblListNum.Text = lDsLstPara.Tables(0).Rows(0).Item("ListNum")
                Lst = lDsLstPara.Tables(0).Rows(0).Item("ListNum")
            Else
                LstParaCnt = 0
                lblListName.Text = ""
            End If

            ' Setting Rows and Cols to 1 clears the grid. The FormatString then makes five
            ' columns; the first has no title and holds the signal address.
            lsvGrid.Rows = 1
            lsvGrid.Cols = 1
            lsvGrid.FormatString = "|Sr. No.     | Signal Name                                 | Value                           | Units              "
            If lDsLstPara.Tables(0).Rows.Count > 0 Then

                For i = 0 To LstParaCnt
                    ' Each row starts with address 0 and serial number i + 1; value and units stay
                    ' blank until getData fills them.
                    lsvGrid.AddItem("0" & vbTab & i + 1 & vbTab & lDsLstPara.Tables(0).Rows(i).Item("para_name") & vbTab & "" & vbTab & "")
                Next

            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' want_logic is cleared on close only when BSAPCommon.IsUs is set.
    ''' </summary>
    Private Sub frmUFetchList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If BSAPCommon.IsUs Then
            BSAPCommon.want_logic = False
        End If
    End Sub
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Only raises the flag; getData sees it after finishing the reply it is parsing and
        ' restores the buttons itself.
        to_be_stop = True
    End Sub

    ''' <summary>
    ''' Reloads the grid for the chosen list. The selected value keys the database query, while the
    ''' displayed text becomes the list number sent to the unit.
    ''' </summary>
    Private Sub cmbList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbList.SelectedIndexChanged
        Dim ar As New ArrayList
        Try
            If (cmbList.Text <> "") Then

                LstNum = Val(cmbList.SelectedValue)
                Lst = Val(cmbList.Text)

                ar.Add("listNum")
                ar.Add(LstNum)
                lDsLstPara = DAL.MakeQuery(RMISConstant.Constants.QSPECIALLISTPARANAME, ar)

                If lDsLstPara.Tables(0).Rows.Count > 0 Then
                    LstParaCnt = lDsLstPara.Tables(0).Rows.Count - 1
                    lblListName.Text = lDsLstPara.Tables(0).Rows(0).Item("ListName")
                Else
                    LstParaCnt = 0
                    lblListName.Text = ""
                End If

                lsvGrid.Rows = 1
                lsvGrid.Cols = 1
                lsvGrid.FormatString = "|Sr. No.     | Signal Name                                 | Value                           | Units              "
                If lDsLstPara.Tables(0).Rows.Count > 0 Then
                    lblListNum.Text = lDsLstPara.Tables(0).Rows(0).Item("ListNum")
                    For i As Integer = 0 To LstParaCnt
                        lsvGrid.AddItem("0" & vbTab & i + 1 & vbTab & lDsLstPara.Tables(0).Rows(i).Item("para_name") & vbTab & "" & vbTab & "")
                    Next
                End If
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "cmbList_SelectedIndexChanged", Now)

        End Try
    End Sub
    Private Sub lsvGrid_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvGrid.DblClick
       
        Try
            ' Writing needs admin rights or right 1 in G_ListStatus; without them the double-click
            ' does nothing.
            If (G_IsAdmin = False And Check_Right(G_ListStatus, "1") = False) Then

            Else
                If pending = False Then
                    ' Needs at least one data row below the header, and a row whose column 2 does
                    ' not read Signal Not Found.
                    If (lsvGrid.Rows > 1 And Not lsvGrid.TextMatrix(lsvGrid.Row, 2) = "Signal Not Found") Then

                        writeMSD = CLng(lsvGrid.TextMatrix(lsvGrid.Row, 0))
                        grid_row = lsvGrid.Row
                        'setting write value controls on.
                        Panel8.Visible = True
                        'disable write button and list
                        Panel1.Enabled = False


                        lblParameter.Text = lsvGrid.TextMatrix(lsvGrid.Row, 2)
                        cmbValue.Items.Clear()

                        ' Rows that getData decoded as logical have -1 in column 0 of logicalArr,
                        ' so they get a choice between the ON and OFF texts; other rows get a free
                        ' text box.
                        If (logicalArr(CInt(Val(lsvGrid.TextMatrix(lsvGrid.Row, 1)) - 1), 0) = -1) Then
                            txtValue.Visible = False
                            cmbValue.Visible = True
                            cmbValue.Focus()
                            is_logical = True

                            cmbValue.Items.Add(logicalArr(CInt(Val(lsvGrid.TextMatrix(lsvGrid.Row, 1)) - 1), 1))
                            cmbValue.Items.Add(logicalArr(CInt(Val(lsvGrid.TextMatrix(lsvGrid.Row, 1)) - 1), 2))

                            ' The combo starts on the text in the row's column 4.
                            cmbValue.Text = lsvGrid.TextMatrix(lsvGrid.Row, 4)

                        Else

                            'analog
                            cmbValue.Visible = False
                            txtValue.Visible = True
                            txtValue.Focus()
                            is_logical = False
                            ' The text box starts with the value currently shown for the row.
                            txtValue.Text = lsvGrid.TextMatrix(lsvGrid.Row, 3)

                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "lsvGrid_DblClick", Now)

        End Try


    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            Panel8.Visible = False
            Panel1.Enabled = True
            pending = True
            lblWrite.Visible = True
            ' When collection is idle the write is sent at once; while getData is running, it
            ' picks up pending before its next request.
            If All_Data Or (to_be_stop And connected) Or btnCollect.Enabled Then
                pending_request_mc()
            End If
        Catch ex As Exception
            common.SystemErrorLog(ex, Me.Name, "btnOk_Click", Now)

        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Panel8.Visible = False
        Panel1.Enabled = True

    End Sub

    ''' <summary>
    ''' Stops first so that the automatic collection starts only once.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        btnCollect_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Waits up to six periods of wait_time milliseconds for any input, then appends one more read
    ''' of the buffer. Returns an empty string when nothing arrives; with wait_time at 500, that
    ''' takes about 3 seconds.
    ''' </summary>
    Private Function wait_function() As String
        Dim wait_string As String = ""
        Dim iter_for_wait_string As Integer
        While Len(wait_string) <= 0 And iter_for_wait_string <= 5
            Application.DoEvents()
            System.Threading.Thread.Sleep(wait_time)
            wait_string = RMISMain.objComm.Input
            Application.DoEvents()
            iter_for_wait_string = iter_for_wait_string + 1
        End While
        wait_string = wait_string & RMISMain.objComm.Input

        wait_function = wait_string
    End Function
    ''' <summary>
    ''' A reply whose fifth character is 134, after doubled Chr(16) are collapsed, needs a poll: a
    ''' poll frame is sent, its reply is stored in G_Response, and True is returned. The reply must
    ''' hold at least five characters, since Asc of an empty string throws and the exception is
    ''' passed on.
    ''' </summary>
    Public Function Check_NeedPoll(ByVal Response As String) As Boolean
        Try
            Dim str_poll As String
            Dim valchk As String
            Dim find_str As String = ""
            Dim rep_str As String = ""
            find_str = Chr(16) & Chr(16)
            rep_str = Chr(16)
            Response = Replace(Response, find_str, rep_str)
            valchk = Mid(Response, 5, 1)
            If (Asc(valchk) = 134) Then
                str_poll = obj.POLL_RTU_New(slaveaddress)
                LogGen(str_poll, "Check need Pol Req")
                RMISMain.objComm.Output = str_poll

                Response = ""
                Response = wait_function()
                LogGen(Response, "Check need Pol Response")
                G_Response = Response
                Check_NeedPoll = True
            Else
                Check_NeedPoll = False
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Sends the up-acknowledge frame after a poll and logs the answer. The answer does not replace
    ''' G_Response, so callers keep the poll's reply.
    ''' </summary>
    Public Sub UP_ACK_Routing()
        Try
            Dim str_poll As String = obj.POLL_RTU_UpAck(slaveaddress)
            LogGen(str_poll, "Up Ack Request")
            RMISMain.objComm.Output = str_poll

            Dim Response As String = ""
            Response = wait_function()
            LogGen(Response, "Up Ack Response")
        Catch ex As Exception
            Throw
        End Try

    End Sub


End Class
