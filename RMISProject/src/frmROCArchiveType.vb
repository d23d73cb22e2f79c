' Lets the user choose which configured history (archive) points of the current ROC node to
' retrieve, and gathers per-point details for the archive form. On load, LoadPoints reads the
' point definitions and labels each point through findArchiveType. For FB407 it reads
' ROCCommon.DtHistory/DtExtHistory; otherwise it reads the node's parameter rows from the
' database. It fills chkLst (standard) and chkLst1 (extended), stores archive type, name and
' number in the shared arrays, then sends opcode 107 requests in batches of 15 to fill tag(). The
' radio buttons set the shared minutely/hourly/daily/minmax/extend flags, and ItemCheck counters
' keep btnOk enabled only while the visible list has a checked item.
#Region " Imports "
Imports CommonLib.Utility
Imports System.Runtime.InteropServices
Imports RMISConstant
#End Region
Public Class frmROCArchiveType

#Region " Declaration "
    ''' <summary>
    ''' Flags passed to RemoveMenu by DisableMove: the item is removed by its position in the system
    ''' menu and shown disabled.
    ''' </summary>
    Public Const MF_DISABLED As Integer = &H2
    Public Const MF_BYPOSITION As Integer = &H400
    ''' <summary>
    ''' Read by LoadPoints after each opcode 107 request; the index m used there assumes entries are
    ''' numbered like the srno column of ROCCommon.DT107Data.
    ''' </summary>
    Public para_val(200) As String
    ''' <summary>
    ''' Per-listed-point data, filled by LoadPoints from slot 1 upward (slot 0 stays unused):
    ''' standard points first, then extended ones. For FB407, list item k is slot k + 1; for other
    ''' products, chkLst1 item k follows after all chkLst slots.
    ''' </summary>
    Public Shared archive_type(1000) As String
    Public Shared archive_type_ext(1000) As String
    Public Shared ptName(1000) As String
    Public Shared ptName_ext(1000) As String
    ''' <summary>
    ''' Zero-based history number of the point (srno - 1); it counts skipped entries too and
    ''' restarts at 0 for the extended set on non-FB407 products.
    ''' </summary>
    Public Shared pt_No(1000) As String
    ''' <summary>
    ''' Indexed from 0 in history request order, not by list slot; only points counted before the
    ''' opcode 107 loop get a tag.
    ''' </summary>
    Public Shared tag(1000) As String
    ''' <summary>
    ''' Mirror the radio buttons; set together by RMinute_CheckedChanged and shared, so they can be
    ''' read without an instance of this form.
    ''' </summary>
    Public Shared minutely As Boolean
    Public Shared hourly As Boolean
    Public Shared daily As Boolean
    Public Shared minmax As Boolean
    Public Shared extend As Boolean
    Private obj As New ROC
    ''' <summary>
    ''' Counts of checked items in chkLst and chkLst1, kept by the ItemCheck handlers; btnOk depends
    ''' on the count of the visible list.
    ''' </summary>
    Dim chklstItemCount As Integer = 0
    Dim chklst1Itemcount As Integer = 0
    ''' <summary>
    ''' Batching state for the opcode 107 loop in LoadPoints: total count plus one, size of the
    ''' current batch, points still to request, and the next tag index.
    ''' </summary>
    Dim TotPoint As Integer
    Dim ReqPoint As Integer
    Dim RemPoint As Integer
    Dim LastCollectedPoint As Integer
#End Region
#Region " Connected Events to DLL "


#End Region

    ''' <summary>
    ''' Removes the item at position 1 of the window's system menu (Move in a standard system menu)
    ''' and redraws the menu bar so the change shows at once.
    ''' </summary>
    Function DisableMove(ByRef oForm As Form)
        RemoveMenu(GetSystemMenu(oForm.Handle, 0).ToInt32, 1, MF_BYPOSITION Or MF_DISABLED)
        DrawMenuBar(oForm.Handle.ToInt32)
    End Function
    ''' <summary>
    ''' Clears the flag that Load sets after loading points, so it is true only while this form is
    ''' open.
    ''' </summary>
    Private Sub frmROCArchiveType_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ROCCommon.IsArchive = False
    End Sub
    Private Sub frmROCArchiveType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Top = 200
        Me.Left = 350

        ' Code to disable system menu of forms, when move window is not allowed
        DisableMove(Me)

        ' Lists are emptied before LoadPoints so a reload does not duplicate items.
        chkLst.Items.Clear()
        chkLst1.Items.Clear()

        LoadPoints()
        ROCCommon.IsArchive = True
        ' FB407 has no separate extended list: LoadPoints adds its extended points to chkLst, so
        ' chkLst1 and its radio button are hidden.
        If common.Product = "FB407" Then
            chkLst1.Visible = False
            RExtended.Visible = False
        Else
            chkLst1.Visible = True
            RExtended.Visible = True
        End If

        btnOk.Enabled = False
        chklstItemCount = 0
        chklst1Itemcount = 0
        If common.NodeId = 999999 Then
            chkSave.Checked = False
            chkSave.Visible = False
        Else
            chkSave.Checked = True
            chkSave.Visible = True
        End If

        ' Both counters were just reset to zero, so this leaves btnOk disabled whichever list is
        ' visible; only checking an item enables it.
        If chkLst.Visible = True Then
            If chklstItemCount > 0 Then
                btnOk.Enabled = True

            Else
                btnOk.Enabled = False

            End If
        ElseIf chkLst1.Visible = True Then
            If chklst1Itemcount > 0 Then
                btnOk.Enabled = True

            Else
                btnOk.Enabled = False

            End If

        End If
    End Sub
    ''' <summary>
    ''' Builds the point lists and the shared arrays, then queries tags with opcode 107. Any
    ''' exception ends the method silently; items already added stay and later steps are skipped.
    ''' </summary>
    Private Sub LoadPoints()
        Try
            Dim ds As DataSet
            Dim dtpoint As New DataTable
            Dim i As Integer
            Dim j As Integer
            Dim m As Integer
            Dim firstArray As ArrayList
            Dim srno As Integer
            Dim ct2 As Integer
            Dim dsPoint As DataSet
            Dim findRows() As DataRow
            Dim pointtype As Integer

            If common.Product = "FB407" Then

                firstArray = New ArrayList
                firstArray.Add("roctypeid")
                firstArray.Add(ROCCommon.RocType)
                dsPoint = DAL.MakeQuery(Constants.QARCHIVEPOINTDEFINITION, firstArray)
                srno = 1
                dtpoint.Columns.Add("number")
                dtpoint.Columns.Add("points")
                ct2 = 1
                ' Each FB407 history entry spans two rows: row i holds the archive type code and
                ' row i + 1 the combined "type,logical,parameter" string. srno counts entries and
                ' stops past STDHistory.
                For i = 0 To ROCCommon.DtHistory.Rows.Count - 1 Step 2
                    If srno > ROCCommon.STDHistory Then
                        Exit For
                    End If

                    ' A null archive type skips the entry without using a srno number.
                    If ROCCommon.DtHistory.Rows(i).Item("last_val") Is DBNull.Value Then
                        Continue For
                    Else
                        If ROCCommon.DtHistory.Rows(i).Item("last_val") <> "0" Or ROCCommon.DtHistory.Rows(i).Item("last_val") <> "" Then
                            ' The same code is passed as both arguments; for FB407, code 129 maps
                            ' to "ACCUMULATE" regardless of the averaging type.
                            archive_type(ct2) = findArchiveType(ROCCommon.DtHistory.Rows(i).Item("last_val"), ROCCommon.DtHistory.Rows(i).Item("last_val"))

                            Dim combinedPara As String
                            Dim point As String
                            combinedPara = ROCCommon.DtHistory.Rows(i + 1).Item("last_val")

                            Dim pStr As String = combinedPara
                            Dim Ppos1, Ppos2, findpoint, poffset As Integer
                            ' Splits the combined string at its two commas: "3,2,10" gives
                            ' findpoint 3, pointtype 2, poffset 10. Without a comma, Mid gets a
                            ' negative length and throws, which ends loading through the Catch.
                            Ppos1 = InStr(pStr, ",")
                            findpoint = CInt(Mid(pStr, 1, Ppos1 - 1))
                            pStr = Mid(pStr, Ppos1 + 1)
                            Ppos2 = InStr(pStr, ",")

                            pointtype = CInt(Mid(pStr, 1, Ppos2 - 1))
                            poffset = CInt(Mid(pStr, Ppos2 + 1))

                            ' The definition lookup matches only the point type and parameter
                            ' offset; the logical number plays no part in the name.
                            findRows = dsPoint.Tables(0).Select("pointtype=" & findpoint & " and parameter =" & poffset & "")
                            ' Display text example: srno 4, combined "3,2,10", archive type "Avg"
                            ' gives "Point #4,3,2,10,Avg".
                            point = "Point #" & srno & "," & ROCCommon.DtHistory.Rows(i + 1).Item("last_val") & "," & archive_type(ct2)
                            ' findArchiveType returns Nothing for unmapped codes, which equals ""
                            ' in VB string comparison. Such entries are not listed and ct2 does
                            ' not advance, but they still use up a srno number.
                            If archive_type(ct2) = "" Then

                            Else
                                ptName(ct2) = ""
                                If findRows.Length > 0 Then
                                    ptName(ct2) = findRows(0)("abbrev").ToString
                                End If
                                pt_No(ct2) = srno - 1
                                chkLst.Items.Add(point)
                                ct2 = ct2 + 1

                            End If
                            srno = srno + 1
                        End If
                    End If
                Next

                ' FB407 extended entries continue the same srno, so numbering and the cap span
                ' STDHistory + EXTDHistory, and they share chkLst and the opcode 107 batches.
                For i = 0 To ROCCommon.DtExtHistory.Rows.Count - 1 Step 2
                    If srno > ROCCommon.STDHistory + ROCCommon.EXTDHistory Then
                        Exit For
                    End If

                    If ROCCommon.DtExtHistory.Rows(i).Item("last_val") Is DBNull.Value Then
                        Continue For
                    Else
                        If ROCCommon.DtExtHistory.Rows(i).Item("last_val") <> "0" Or ROCCommon.DtExtHistory.Rows(i).Item("last_val") <> "" Then
                            archive_type(ct2) = findArchiveType(ROCCommon.DtExtHistory.Rows(i).Item("last_val"), ROCCommon.DtExtHistory.Rows(i).Item("last_val"))

                            Dim combinedPara As String
                            Dim point As String
                            combinedPara = ROCCommon.DtExtHistory.Rows(i + 1).Item("last_val")

                            Dim pStr As String = combinedPara
                            Dim Ppos1, Ppos2, findpoint, poffset As Integer
                            Ppos1 = InStr(pStr, ",")
                            findpoint = CInt(Mid(pStr, 1, Ppos1 - 1))
                            pStr = Mid(pStr, Ppos1 + 1)
                            Ppos2 = InStr(pStr, ",")

                            pointtype = CInt(Mid(pStr, 1, Ppos2 - 1))
                            poffset = CInt(Mid(pStr, Ppos2 + 1))
                            findRows = dsPoint.Tables(0).Select("pointtype=" & findpoint & " and parameter =" & poffset & "")
                            point = "Point #" & srno & "," & ROCCommon.DtExtHistory.Rows(i + 1).Item("last_val") & "," & archive_type(ct2)
                            If archive_type(ct2) = "" Then

                            Else
                                ptName(ct2) = ""
                                If findRows.Length > 0 Then
                                    ptName(ct2) = findRows(0)("abbrev").ToString
                                End If
                                pt_No(ct2) = srno - 1
                                chkLst.Items.Add(point)
                                ct2 = ct2 + 1

                            End If
                            srno = srno + 1
                        End If
                    End If
                Next
            Else
                ' Other products read the node's history parameters from the database, ordered by
                ' logicnumber and srno so that each point's four parameter rows are consecutive.
                ds = DAL.MakeSelectQuery(Constants.TBLROCNODEPOINTPARA, "fk_node_id=" & common.NodeId & " and pointtype=" & Constants.PtHistory & "", "logicnumber,srno")


                firstArray = New ArrayList
                firstArray.Add("roctypeid")
                firstArray.Add(ROCCommon.RocType)
                dsPoint = DAL.MakeQuery(Constants.QARCHIVEPOINTDEFINITION, firstArray)
                srno = 1
                dtpoint.Columns.Add("number")
                dtpoint.Columns.Add("points")
                ct2 = 1
                ' Step 4 per point: row i + 1 holds the combined string, i + 2 the archive type
                ' and i + 3 the averaging type; row i is not read. An archive type of "0" skips
                ' the point without using a srno number.
                For i = 0 To ds.Tables(0).Rows.Count - 1 Step 4
                    If srno > ROCCommon.STDHistory Then
                        Exit For
                    End If

                    If ds.Tables(0).Rows(i + 2).Item("last_val") <> "0" Then
                        archive_type(ct2) = findArchiveType(ds.Tables(0).Rows(i + 2).Item("last_val"), ds.Tables(0).Rows(i + 3).Item("last_val"))

                        Dim combinedPara As String
                        Dim point As String
                        combinedPara = ds.Tables(0).Rows(i + 1).Item("last_val")

                        Dim pStr As String = combinedPara
                        Dim Ppos1, Ppos2, findpoint, poffset As Integer
                        Ppos1 = InStr(pStr, ",")
                        findpoint = CInt(Mid(pStr, 1, Ppos1 - 1))
                        pStr = Mid(pStr, Ppos1 + 1)
                        Ppos2 = InStr(pStr, ",")

                        pointtype = CInt(Mid(pStr, 1, Ppos2 - 1))
                        poffset = CInt(Mid(pStr, Ppos2 + 1))
                        findRows = dsPoint.Tables(0).Select("pointtype=" & findpoint & " and parameter =" & poffset & "")
                        point = "Point #" & srno & "," & ds.Tables(0).Rows(i + 1).Item("last_val") & "," & archive_type(ct2)
                        If archive_type(ct2) = "" Then

                        Else
                            ' Every listed item takes the next slot, so list index i stays at slot
                            ' i + 1; a point without a definition row gets an empty name. The
                            ' extended loop below does the same.
                            ptName(ct2) = ""
                            If findRows.Length > 0 Then
                                ptName(ct2) = findRows(0)("abbrev").ToString
                            End If
                            pt_No(ct2) = srno - 1
                            ct2 = ct2 + 1

                            chkLst.Items.Add(point)
                        End If
                        srno = srno + 1
                    End If
                Next
            End If
            ' srno is one past the last counted point, so ReqPoint starts at the number of counted
            ' points.
            TotPoint = srno
            ReqPoint = TotPoint - 1
            RemPoint = ReqPoint
            LastCollectedPoint = 0
            ' Batches of at most 15. With 20 points (TotPoint 21): i = 0 requests 15, fills
            ' tag(0..14), then RemPoint 5. i = 15 requests 5 and fills tag(15..19). i = 30 exceeds
            ' 20 and ends the loop.
            For i = 0 To TotPoint - 1 Step 15
                If ReqPoint > 15 Then
                    ReqPoint = 15
                End If
                ' The shared response layout is rebuilt for each batch, so it matches the point
                ' count in the request sent just after.
                MakeDt107Data(ReqPoint)

                Dim req As String = obj.ROCOpcode107(ReqPoint)
                ' Clears the previous response and the second-request flag before sending, so this
                ' batch's reply starts from empty state.
                frmmain.full_response = ""
                frmmain.Second_Req = False
                common.LogGen(req, "Request")
                frmmain.R_ReqResp(req)
                ' In the DT107Data layout, srno 0-1 are header bytes and srno 2 to ReqPoint + 1
                ' are one INT8 per point. AC/INT16 pairs follow, so the first AC is ReqPoint + 2
                ' and each next one is 2 later; ReqPoint 3 reads 5, 7, 9.
                m = ReqPoint + 2
                For j = LastCollectedPoint To LastCollectedPoint + ReqPoint - 1
                    tag(j) = para_val(m)
                    m = m + 2
                Next
                LastCollectedPoint = LastCollectedPoint + ReqPoint
                ' Subtracts a full 15 even for a short final batch; the loop bound ends the loop
                ' once i passes TotPoint - 1.
                RemPoint = RemPoint - 15
                ReqPoint = RemPoint
            Next

            If common.Product <> "FB407" Then
                'Extended history
                ds = DAL.MakeSelectQuery(Constants.TBLROCNODEPOINTPARA, "fk_node_id=" & common.NodeId & " and pointtype=" & Constants.PtExtendedHistory & " and srno<>0 and srno<>1", "logicnumber,srno")

                ' srno restarts for the extended numbering while ct2 continues, so these slots
                ' follow the standard ones in the shared arrays.
                srno = 1
                For i = 0 To ds.Tables(0).Rows.Count - 1 Step 4
                    If srno > ROCCommon.EXTDHistory Then
                        Exit For
                    End If

                    If ds.Tables(0).Rows(i + 2).Item("last_val") <> "0" Then
                        archive_type(ct2) = findArchiveType(ds.Tables(0).Rows(i + 2).Item("last_val"), ds.Tables(0).Rows(i + 3).Item("last_val"))

                        Dim combinedPara As String
                        Dim point As String
                        combinedPara = ds.Tables(0).Rows(i + 1).Item("last_val")

                        Dim pStr As String = combinedPara
                        Dim Ppos1, Ppos2, findpoint, poffset As Integer
                        Ppos1 = InStr(pStr, ",")
                        findpoint = CInt(Mid(pStr, 1, Ppos1 - 1))
                        pStr = Mid(pStr, Ppos1 + 1)
                        Ppos2 = InStr(pStr, ",")

                        pointtype = CInt(Mid(pStr, 1, Ppos2 - 1))
                        poffset = CInt(Mid(pStr, Ppos2 + 1))
                        findRows = dsPoint.Tables(0).Select("pointtype=" & findpoint & " and parameter =" & poffset & "")
                        point = "Point #" & srno & "," & ds.Tables(0).Rows(i + 1).Item("last_val") & "," & archive_type(ct2)
                        If archive_type(ct2) = "" Then

                        Else
                            ptName(ct2) = ""
                            If findRows.Length > 0 Then
                                ptName(ct2) = findRows(0)("abbrev").ToString
                            End If
                            pt_No(ct2) = srno - 1
                            ct2 = ct2 + 1

                            chkLst1.Items.Add(point)
                        End If
                        srno = srno + 1
                    End If
                Next
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Maps a numeric archive type code, and for code 129 on non-FB407 products the averaging type,
    ''' to a display label. Any unmatched code or averaging type returns Nothing, which LoadPoints
    ''' treats as "do not list". Arguments arrive as cell values and are converted to Integer;
    ''' non-numeric text throws.
    ''' </summary>
    Private Function findArchiveType(ByVal ArchiveType As Integer, ByVal AveragingType As Integer) As String
        If ArchiveType = 64 Then
            findArchiveType = "FST Time"
        ElseIf ArchiveType = 65 Then
            findArchiveType = "FST Data"
        ElseIf ArchiveType = 66 Then
            findArchiveType = "FST Time"
        ElseIf ArchiveType = 128 Then
            findArchiveType = "Avg"
        ElseIf ArchiveType = 129 Then
            If common.Product <> "FB407" Then
                If AveragingType = 10 Then
                    findArchiveType = "ACCUM/Sec"
                ElseIf AveragingType = 11 Then
                    findArchiveType = "ACCUM/Min"
                ElseIf AveragingType = 12 Then
                    findArchiveType = "ACCUM/Hour"
                ElseIf AveragingType = 13 Then
                    findArchiveType = "ACCUM/Day"
                End If
            Else
                findArchiveType = "ACCUMULATE"
            End If
        ElseIf ArchiveType = 130 Then
            findArchiveType = "CUR VAL"
        ElseIf ArchiveType = 134 Then
            findArchiveType = "TOTAL"
        End If
    End Function
    ''' <summary>
    ''' Checks every item of the list selected by RExtended; each change raises ItemCheck, which
    ''' updates the counter and btnOk.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click

        Dim i As Integer
        If RExtended.Checked = True Then
            For i = 0 To chkLst1.Items.Count - 1
                chkLst1.SetItemChecked(i, True)
            Next
        Else
            For i = 0 To chkLst.Items.Count - 1
                chkLst.SetItemChecked(i, True)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Unchecking raises ItemCheck for each changed item, so the counter has already dropped when
    ''' btnOk is re-evaluated below.
    ''' </summary>
    Private Sub btnDeselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeselect.Click
        Dim i As Integer
        If RExtended.Checked = True Then
            For i = 0 To chkLst1.Items.Count - 1
                chkLst1.SetItemChecked(i, False)
            Next
            If chklst1Itemcount > 0 Then
                btnOk.Enabled = True

            Else
                btnOk.Enabled = False

            End If
        Else
            For i = 0 To chkLst.Items.Count - 1
                chkLst.SetItemChecked(i, False)
            Next
            If chklstItemCount > 0 Then
                btnOk.Enabled = True

            Else
                btnOk.Enabled = False

            End If
        End If
    End Sub

    Private Sub chkLst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLst.Click

    End Sub

    ''' <summary>
    ''' One handler for all five radio buttons: it refreshes every shared flag from the current
    ''' state rather than only the one that changed.
    ''' </summary>
    Private Sub RMinute_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    RMinute.CheckedChanged, RHourly.CheckedChanged, RDaily.CheckedChanged, RMinMax.CheckedChanged, RExtended.CheckedChanged
        If RMinute.Checked Then
            minutely = True
        Else
            minutely = False
        End If
        If RDaily.Checked Then
            daily = True
        Else
            daily = False
        End If
        If RHourly.Checked Then
            hourly = True
        Else
            hourly = False
        End If
        If RMinMax.Checked Then
            minmax = True
        Else
            minmax = False
        End If
        ' RExtended decides which list is shown; btnOk then follows the checked count of the list
        ' that is now visible.
        If RExtended.Checked Then
            extend = True
            chkLst1.Visible = True
            chkLst.Visible = False
        Else
            extend = False
            chkLst1.Visible = False
            chkLst.Visible = True
        End If

        If chkLst.Visible = True Then
            If chklstItemCount > 0 Then
                btnOk.Enabled = True

            Else
                btnOk.Enabled = False

            End If
        ElseIf chkLst1.Visible = True Then
            If chklst1Itemcount > 0 Then
                btnOk.Enabled = True

            Else
                btnOk.Enabled = False

            End If

        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' ShowDialog on a form that is already visible throws, so the archive form opens modally
        ' only when it is hidden.
        If frmROCArchive.Visible = False Then
            frmROCArchive.ShowDialog()
        End If

    End Sub

    Private Sub chkLst1_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chkLst1.ItemCheck

        ' ItemCheck fires before the state changes, and NewValue is the state about to apply;
        ' Indeterminate leaves the count unchanged.
        If e.NewValue = CheckState.Checked Then
            chklst1Itemcount = chklst1Itemcount + 1
        ElseIf e.NewValue = CheckState.Unchecked Then
            chklst1Itemcount = chklst1Itemcount - 1
        End If
        If chklst1Itemcount > 0 Then
            btnOk.Enabled = True

        Else
            btnOk.Enabled = False

        End If
    End Sub

    Private Sub chkLst_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chkLst.ItemCheck

        ' Same counting as chkLst1_ItemCheck, for the standard list.
        If e.NewValue = CheckState.Checked Then
            chklstItemCount = chklstItemCount + 1
        ElseIf e.NewValue = CheckState.Unchecked Then
            chklstItemCount = chklstItemCount - 1
        End If
        If chklstItemCount > 0 Then
            btnOk.Enabled = True

        Else
            btnOk.Enabled = False

        End If
    End Sub
    ''' <summary>
    ''' Replaces ROCCommon.DT107Data with the response layout for NoOfLog points. It holds 2 INT8
    ''' header fields, NoOfLog INT8 fields, then NoOfLog pairs of a 10-byte AC and an INT16,
    ''' numbered by srno from 0. NoOfLog 3 gives 11 rows, with the AC fields at srno 5, 7 and 9.
    ''' </summary>
    Private Function MakeDt107Data(ByVal NoOfLog As Integer)
        'Declare Data type
        ROCCommon.DT107Data = Nothing
        ROCCommon.DT107Data = New DataTable
        ROCCommon.DT107Data.Columns.Add("Srno")
        ROCCommon.DT107Data.Columns.Add("datatype")
        ROCCommon.DT107Data.Columns.Add("length")

        Dim srno As Integer
        Dim i As Integer
        Dim rowDt107 As DataRow
        srno = 0
        For i = 0 To 1
            rowDt107 = ROCCommon.DT107Data.NewRow()
            rowDt107("srno") = srno
            rowDt107("datatype") = "INT8"
            rowDt107("length") = 1
            srno = srno + 1
            ROCCommon.DT107Data.Rows.Add(rowDt107)
        Next
        For i = 1 To NoOfLog
            rowDt107 = ROCCommon.DT107Data.NewRow()
            rowDt107("srno") = srno
            rowDt107("datatype") = "INT8"
            rowDt107("length") = 1
            srno = srno + 1
            ROCCommon.DT107Data.Rows.Add(rowDt107)
        Next
        For i = 1 To NoOfLog
            rowDt107 = ROCCommon.DT107Data.NewRow()
            rowDt107("srno") = srno
            rowDt107("datatype") = "AC"
            rowDt107("length") = 10
            srno = srno + 1
            ROCCommon.DT107Data.Rows.Add(rowDt107)
            rowDt107 = ROCCommon.DT107Data.NewRow()
            rowDt107("srno") = srno
            rowDt107("datatype") = "INT16"
            rowDt107("length") = 2
            srno = srno + 1
            ROCCommon.DT107Data.Rows.Add(rowDt107)
        Next
        'end datatype
    End Function

End Class
