' Opens the child form that matches the selected tree node, and decodes serial replies from a
' device into shared parameter arrays. showForms reads shared selection state (common.Node tag,
' all_aga, common.ischild, All_Data, IsMonitor) and the MICROFLOW flag, which picks between two
' families of forms. It hands a new instance to FormShow only when the matching form is not
' already visible. MagnifyResponse walks a reply string item by item, maps each item to a
' parameter row through the shared counters Rec_Para_count, start_no and end_no, and writes value,
' MSD, unit and name into arrays indexed by that row's viewindex. Analog_Data decodes one analog
' item for it and leaves unit_desc and MSD in shared fields, which MagnifyResponse then stores.
Option Strict Off
Option Explicit On
Imports System.Management
Imports System.Data.OleDb


Partial Public Class frmBSAPMain
    Inherits System.Windows.Forms.Form
#Region "Variable declaration"
    'variable to show details of the tree node clicked.
    '-------end
#End Region
    ''' <summary>
    ''' A form opens only when the monitor flag is off and All_Data is set. Every branch also
    ''' requires all_aga True and common.ischild False, so a child node or a partial selection opens
    ''' nothing. Checking Visible before creating an instance keeps a second copy from being opened
    ''' while one is already shown.
    ''' </summary>
    Public Sub showForms()

        Try
            '---------------show the form on the basis of the node clicked in treeview
            If IsMonitor = False Then
                If All_Data = True Then
                    If common.Node.Tag.ToString = "AGA" And all_aga = True And common.ischild = False Then 'show AGA form with all data
                        ' MICROFLOW decides which form family answers the same node tag; the same
                        ' pattern repeats in most branches below.
                        If MICROFLOW Then
                            If frmBSAPMeter.Visible = False Then
                                objFrm = New frmBSAPMeter
                                FormShow(objFrm)
                            End If
                        Else
                            If frmTeleMeter.Visible = False Then
                                objFrm = New frmTeleMeter
                                FormShow(objFrm)
                            End If
                        End If
                    ElseIf common.Node.Tag.ToString = "Constants" And all_aga = True And common.ischild = False Then 'constants form with all data
                        If frmConstants.Visible = False Then
                            objFrm = New frmConstants
                            FormShow(objFrm)
                        End If

                    ElseIf common.Node.Tag.ToString = "Keypad" And all_aga = True And common.ischild = False Then 'Keypad form with all data
                        If MICROFLOW Then
                            If AgaType = "3" Then
                                If frmKeyPad.Visible = False Then
                                    objFrm = New frmKeyPad
                                    FormShow(objFrm)
                                End If
                            ElseIf AgaType = "7" Or AgaType = "9" Then
                                If frmKeypadAga7.Visible = False Then
                                    objFrm = New frmKeypadAga7
                                    FormShow(objFrm)
                                End If
                            End If
                        Else

                            If AgaType = "3" Then
                            ElseIf AgaType = "7" Or AgaType = "9" Then
                                If frmTeleKeyPadAga7.Visible = False Then
                                    objFrm = New frmTeleKeyPadAga7
                                    FormShow(objFrm)
                                End If
                            End If
                        End If
                    ElseIf common.Node.Tag.ToString = "Totalizer" And all_aga = True And common.ischild = False Then 'totalizer form with all data
                        If MICROFLOW Then
                            If frmTotalizer.Visible = False Then
                                objFrm = New frmTotalizer
                                FormShow(objFrm)
                            End If
                        Else
                            If frmTeleTotalizer.Visible = False Then
                                objFrm = New frmTeleTotalizer
                                FormShow(objFrm)
                            End If
                        End If
                    ElseIf common.Node.Tag.ToString = "AI/AO" And all_aga = True And common.ischild = False Then 'AI/AO form with all data
                        ' AI/AO and DI/DO both open frmTeleIO whatever MICROFLOW is set to.
                        If frmTeleIO.Visible = False Then
                            objFrm = New frmTeleIO
                            FormShow(objFrm)
                        End If
                    ElseIf common.Node.Tag.ToString = "DI/DO" And all_aga = True And common.ischild = False Then 'DI/DO form with all data
                        If frmTeleIO.Visible = False Then
                            objFrm = New frmTeleIO
                            FormShow(objFrm)
                        End If
                    ElseIf (common.Node.Tag.ToString = "AI/AO Slot-1" Or common.Node.Tag.ToString = "AI/AO Slot-2" Or common.Node.Tag.ToString = "HSC Input Slot-1" Or common.Node.Tag.ToString = "HSC Input Slot-2") And all_aga = True And (common.ischild = False) Then 'AI/AO Slot-1 form with all data
                        ' These four slot tags share one form and do not change start_count or
                        ' end_count, so frmIOSlot works with whatever range was last set.
                        If frmIOSlot.Visible = False Then
                            objFrm = New frmIOSlot
                            FormShow(objFrm)
                        End If
                    ElseIf common.Node.Tag.ToString = "DI/DO Slot-1" And all_aga = True And common.ischild = False Then 'DI/DO Slot1 form with all data
                        Dim dr() As DataRow
                        ' The viewindex range comes from the first and last ParaDt55 rows with
                        ' SubTag 28, in table order. At least one row must match, because dr(0) is
                        ' read without a length check and an empty result raises an exception that
                        ' the Catch rethrows.
                        dr = ParaDt55.Select("SubTag=28")
                        start_count = dr(0).Item("viewindex")
                        end_count = dr(dr.Length - 1).Item("viewindex")
                        If frmIOSlot.Visible = False Then
                            objFrm = New frmIOSlot
                            FormShow(objFrm)
                        End If
                    ElseIf common.Node.Tag.ToString = "DI/DO Slot-2" And all_aga = True And common.ischild = False Then 'DI/DO Slot2 form with all data
                        Dim dr() As DataRow
                        ' Same range lookup as Slot-1, but over the rows with SubTag 29.
                        dr = ParaDt55.Select("SubTag=29")
                        start_count = dr(0).Item("viewindex")
                        end_count = dr(dr.Length - 1).Item("viewindex")
                        If frmIOSlot.Visible = False Then
                            objFrm = New frmIOSlot
                            FormShow(objFrm)
                        End If
                    ElseIf common.Node.Tag.ToString = "PID" And all_aga = True And common.ischild = False Then 'Pid control menu form with all data
                        If MICROFLOW Then
                            If frmBsapPID.Visible = False Then
                                objFrm = New frmBsapPID
                                FormShow(objFrm)
                            End If
                        Else
                            If frmTelePID.Visible = False Then
                                objFrm = New frmTelePID
                                FormShow(objFrm)
                            End If
                        End If
                    ElseIf common.Node.Tag.ToString = "Nomination" And all_aga = True And common.ischild = False Then 'nomination form with all data
                        If MICROFLOW Then
                            If frmBsapPID.Visible = False Then
                                objFrm = New frmBsapPID
                                FormShow(objFrm)
                            End If
                        Else
                            If frmTeleNomination.Visible = False Then
                                objFrm = New frmTeleNomination
                                FormShow(objFrm)
                            End If
                        End If
                    ElseIf common.Node.Tag.ToString = "Clock" And all_aga = True And common.ischild = False Then 'clock form with all data
                        If MICROFLOW Then
                            If frmTime.Visible = False Then
                                objFrm = New frmTime
                                FormShow(objFrm)
                            End If
                        Else
                            If frmTeleclock.Visible = False Then
                                objFrm = New frmTeleclock
                                FormShow(objFrm)
                            End If
                        End If
                    ElseIf common.Node.Tag.ToString = "Curve" And all_aga = True And common.ischild = False Then 'error curve form with all data
                        ' The single condition tests the visibility of whichever form MICROFLOW
                        ' selects, so the inner If only chooses which type to create.
                        If (MICROFLOW AndAlso frmErrorCurve.Visible = False) OrElse (Not MICROFLOW AndAlso frmTeleErrorCurve.Visible = False) Then
                            If MICROFLOW Then
                                objFrm = New frmErrorCurve
                            Else
                                objFrm = New frmTeleErrorCurve
                            End If

                            FormShow(objFrm)
                        End If

                    ElseIf common.Node.Tag.ToString = "SMS config" And all_aga = True And common.ischild = False Then
                        If frmBSAPSMS.Visible = False Then
                            objFrm = New frmBSAPSMS
                            FormShow(objFrm)
                        End If
                    ElseIf common.Node.Tag.ToString = "I/O Selection" And all_aga = True And common.ischild = False Then
                        If frmIOSelection.Visible = False Then
                            objFrm = New frmIOSelection
                            FormShow(objFrm)
                        End If
                    ElseIf common.Node.Tag.ToString = "Live I/O Values" And all_aga = True And common.ischild = False Then
                        If frmLiveIOValues.Visible = False Then
                            objFrm = New frmLiveIOValues
                            FormShow(objFrm)
                        End If
                    ElseIf common.Node.Tag.ToString = "I/O Summary" And all_aga = True And common.ischild = False Then
                        If frmIOSummary.Visible = False Then
                            objFrm = New frmIOSummary
                            FormShow(objFrm)
                        End If
                    ElseIf common.Node.Tag.ToString = "Stream Selection" And all_aga = True And common.ischild = False Then
                        If frmStreamSelection.Visible = False Then
                            objFrm = New frmStreamSelection
                            FormShow(objFrm)
                        End If
                    ElseIf common.Node.Tag.ToString = "SOS" And all_aga = True And common.ischild = False Then
                        If frmAGA10.Visible = False Then
                            objFrm = New frmAGA10
                            FormShow(objFrm)
                        End If

                    End If
                End If

            ElseIf all_aga = True Then ' for monitoring
                ' In monitor mode no form is opened; the panel view is shown instead, provided
                ' all_aga is set.
                PanelShow()
            End If
        Catch ex As Exception
            ' Throw without an argument passes the original exception and its stack trace to the
            ' caller.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Each pass of the loop decodes one item, and str2 is moved inside the loop to the last
    ''' character of that item, so the Next step lands on the first character of the next item.
    ''' Rec_Para_count is advanced but never reset here, so it must be set, together with start_no
    ''' and end_no, before the call; successive frames then continue the numbering.
    ''' </summary>
    Public Sub MagnifyResponse(ByVal Response As String)
        'used for receiving all serial data.
        Try
            Dim i As Integer
            Dim index_data, varName As Integer
            Dim r_cnt As Integer 'hold the no of data count recived
            Dim logical As Boolean
            Dim reciv_values As String
            Dim reciv_md_data As String
            Dim str2 As Integer
            Dim strdi_do As String
            Dim start_rpc As Integer
            Dim k, j As Integer
            Dim loopStart As Integer = 15 'From 15th byte onwoards
            Dim passlength As Integer
            Dim dr() As DataRow
            Dim dt As DataTable
            ' The last four characters are left out of the loop range. A For bound is evaluated
            ' once, so moving str2 inside the loop never changes where the loop ends.
            passlength = Len(Response) - 4 'String without msd and crc
            r_cnt = 0
            index_data = 0
            reciv_values = Response 'we are holding below variable in this checking msd loop
            dt = New DataTable
            For str2 = loopStart To passlength
                ' In MICROFLOW mode the row is taken from ParaDr by offset; for example,
                ' Rec_Para_count 12 with start_no 10 reads ParaDr(2). Otherwise the row is
                ' searched by CTag, refno and address. refno 2, 4 and 6 fill varName for the _55
                ' arrays, and 1, 3 and 5 fill index_data.
                If MICROFLOW Then
                    If Rec_Para_count <= end_no And (refno = 2 Or refno = 4 Or refno = 6) Then
                        varName = ParaDr(Rec_Para_count - start_no).Item("viewindex")
                    End If
                    If Rec_Para_count <= end_no And (refno = 1 Or refno = 3 Or refno = 5) Then
                        index_data = ParaDr(Rec_Para_count - start_no).Item("viewindex")
                    End If
                Else
                    If Rec_Para_count <= end_no And (refno = 2 Or refno = 4 Or refno = 6) Then
                        dr = ParaDt55.Select("(SubTag=" & CTag & ") and Refno=" & refno & " and address = " & Rec_Para_count & "")
                        ' When no row matches, varName or index_data keeps its value from the
                        ' previous item.
                        If (dr.Length > 0) Then
                            varName = dr(0)("viewIndex")
                        End If
                    End If
                    If Rec_Para_count <= end_no And (refno = 1 Or refno = 3 Or refno = 5) Then
                        dr = ParaDt.Select("(SubTag=" & CTag & ") and Refno=" & refno & " and address = " & Rec_Para_count & "")
                        If (dr.Length > 0) Then
                            index_data = dr(0)("viewIndex")
                        End If
                    End If
                End If

                ' Decoding stops once every requested parameter up to end_no has been stored.
                If Rec_Para_count > end_no Then
                    Exit For
                End If
                ' Character 11 holds the number of items in the frame, and r_cnt counts the items
                ' decoded. Once r_cnt reaches that number, the remaining characters are stepped
                ' over one at a time without decoding. For example, a count byte of 3 lets three
                ' items through.
                If r_cnt < Asc(Mid(reciv_values, 11, 1)) Then 'this condtion for  the MSD(Multiple Send data) response that documetn from p03
                    ' Character 10 picks the layout. 0x80 or 0x81 selects the multiple-data
                    ' layout, where items carry a signal name after the value; any other value
                    ' uses the single-reply layout in the Else below.
                    If Hex(Asc(Mid(Response, 10, 1))) = "81" Or Hex(Asc(Mid(Response, 10, 1))) = "80" Then 'Evaluates the condition of multiple data if 0x50+0x50 bytes are sent from device side 
                        ' start_rpc keeps the item's first position so the not-found marker can
                        ' still be tested after str2 has moved.
                        start_rpc = str2
                        ' A first byte of 4 marks a missing signal. Any other first byte is
                        ' skipped, so str2 points at the type byte.
                        If Asc(Mid(reciv_values, str2, 1)) <> 4 Then
                            str2 += 1
                        End If
                        ' The item type k comes from the last two characters of the 8-character
                        ' binary text of the type byte, read in reversed order. The branches below
                        ' treat 0 as a logical, 1 as an analog and 3 as a string value.
                        reciv_md_data = obj.bin_8_bit(Asc(Mid(reciv_values, str2, 1)))
                        reciv_md_data = StrReverse(reciv_md_data) ' Reverse the String
                        k = obj.bin_to_int(Mid(reciv_md_data, 1, 2))
                        If Hex(Asc(Mid(reciv_values, str2, 1))) = "4" Then
                        ElseIf k = 0 Then
                            strdi_do = Mid(reciv_values, str2, 10)
                            ' bool_val keeps the state normalized to 1 or 0. Float_Data, which is
                            ' stored as the parameter value below, ends up holding the raw six
                            ' characters that start at str2 + 2.
                            Float_Data = Logical_Data(strdi_do)
                            If Float_Data Then
                                Float_Data = 1
                            Else
                                Float_Data = 0
                            End If
                            If Rec_Para_count <= end_no Then
                                bool_val(varName) = Float_Data
                            End If
                            Float_Data = Mid(reciv_values, str2 + 2, 6)
                            str2 = str2 + 3 + un_len
                            logical = True
                        ElseIf k = 1 Then
                            strdi_do = Mid(reciv_values, str2, 13)
                            ' Analog_Data also sets unit_desc and MSD. str2 then moves 6 + un_len
                            ' ahead, e.g. from 20 to 28 with un_len 2, which is the second MSD
                            ' byte of the item.
                            Float_Data = Analog_Data(strdi_do)
                            str2 = str2 + 6 + un_len
                            logical = False
                        ElseIf k = 3 Then 'Evaluates the condition of signal name
                            ' The value runs from str2 + 1 up to the next Chr(0). For example,
                            ' with str2 at 30 and the terminator at 36, Float_Data is characters
                            ' 31 to 35.
                            s_cnt = InStr(str2, reciv_values, Chr(0))
                            Float_Data = Mid(reciv_values, str2 + 1, s_cnt - (str2 + 1))
                            unit_desc = ""
                            ' The two bytes after the terminator form MSD low byte first, as in
                            ' the single-reply layout.
                            MSD = Asc(Mid(reciv_values, s_cnt + 1, 1)) + Asc(Mid(reciv_values, s_cnt + 2, 1)) * 256
                            ' The description follows the two MSD bytes and ends at the next
                            ' Chr(0). desc_cnt stays on that terminator, so the item can be ended
                            ' there further down.
                            desc_cnt = InStr(s_cnt + 3, reciv_values, Chr(0))
                            signal_desc = Mid(reciv_values, s_cnt + 3, desc_cnt - (s_cnt + 3))
                            logical = False
                        End If
                        ' If the item reached past the end of the reply, nothing more can be read.
                        If (str2) >= Len(reciv_values) Then
                            Exit For
                        End If
                        ' For logical and analog items the signal name follows the value and ends
                        ' at the next Chr(0) found from str2 + 3. With no terminator, the name is
                        ' taken up to passlength - 1.
                        sig_name_len = InStr(str2 + 3, reciv_values, Chr(0))
                        ' A not-found marker overrides the decoded value, unit and name with fixed
                        ' text.
                        If Hex(Asc(Mid(reciv_values, start_rpc, 1))) = "4" Then
                            signal_desc = "Signal not found"
                            Float_Data = ""
                            unit_desc = ""
                        ElseIf k <> 3 Then
                            If sig_name_len = 0 Then
                                sig_name_len = passlength - 1
                                signal_desc = Mid(reciv_values, str2 + 1, sig_name_len - (str2))
                            Else
                                signal_desc = Mid(reciv_values, str2 + 1, sig_name_len - (str2) - 1)
                            End If
                        End If
                        ' refno 1, 3 and 5 store into the arrays indexed by index_data, while 2, 4
                        ' and 6 use the _55 arrays indexed by varName. The parameter name comes
                        ' from the offset row in MICROFLOW mode or when the search found nothing.
                        ' OrElse matters here because dr is never assigned in MICROFLOW mode.
                        If (refno = 1 Or refno = 3 Or refno = 5) Then
                            If Rec_Para_count <= end_no Then
                                para_val(index_data) = Float_Data
                                msd_val(index_data) = MSD
                                unit_str(index_data) = unit_desc
                                signal_name(index_data) = If(MICROFLOW OrElse dr.Length = 0, ParaDr(Rec_Para_count - start_no), dr(0)).Item("parameter")
                            End If
                        Else
                            If Rec_Para_count <= end_no Then
                                If refno = 2 Or refno = 4 Or refno = 6 Then
                                    para_val_55(varName) = Float_Data
                                    msd_val_55(varName) = MSD
                                    unit_str_55(varName) = unit_desc
                                    signal_name_55(varName) = If(MICROFLOW OrElse dr.Length = 0, ParaDt55.Rows(Rec_Para_count - start_no), dr(0)).Item("parameter")
                                End If
                            End If

                        End If
                        ' A missing signal leaves str2 in place, so the next item starts one
                        ' character later.
                        If Hex(Asc(Mid(reciv_values, start_rpc, 1))) = "4" Then
                            str2 = str2
                        ElseIf k <> 3 Then
                            If Not logical Then
                                ' For analogs, str2 moves to the name terminator, so the Next step
                                ' passes over it.
                                str2 = sig_name_len
                            Else
                                If Rec_Para_count <= end_no Then
                                    If (logical) Then
                                        ' Logical items carry two six-character texts after the
                                        ' name terminator: the on text, then the off text. Each
                                        ' text is cut at its first Chr(0).
                                        logicalOn(varName) = Mid(reciv_values, sig_name_len + 1, 6)
                                        k = InStr(1, logicalOn(varName), Chr(0))
                                        If k <> 0 Then  'remove extra chr(0)
                                            logicalOn(varName) = Mid(logicalOn(varName), 1, k - 1)
                                        End If

                                        logicalOff(varName) = Mid(reciv_values, sig_name_len + 1 + 6, 6)
                                        j = InStr(1, logicalOff(varName), Chr(0))
                                        If j <> 0 Then  'remove extra chr(0)
                                            logicalOff(varName) = Mid(logicalOff(varName), 1, j - 1)
                                        End If
                                    End If

                                    ' CInt(True) is -1 in Visual Basic, so column 0 holds -1 for a
                                    ' logical item.
                                    logicalArr(varName, 0) = CInt(logical)
                                    If (logical = True) Then
                                        logicalArr(varName, 1) = logicalOn(varName)
                                        logicalArr(varName, 2) = logicalOff(varName)
                                    Else
                                        logicalArr(index_data, 1) = ""
                                        logicalArr(index_data, 2) = ""
                                    End If
                                End If
                                ' Skips the terminator plus the 12 characters of on and off text,
                                ' so the Next step lands on the next item.
                                str2 = sig_name_len + 12
                            End If
                        ElseIf k = 3 Then
                            ' String items end on the description terminator.
                            str2 = desc_cnt
                        End If

                    Else 'Else of the condtion of multiple data
                        ' Single-reply layout: there is no leading byte to skip and no not-found
                        ' check, so the type byte is read directly at str2.
                        reciv_md_data = obj.bin_8_bit(Asc(Mid(reciv_values, str2, 1)))
                        reciv_md_data = StrReverse(reciv_md_data) ' Reverse the String
                        k = obj.bin_to_int(Mid(reciv_md_data, 1, 2))

                        If k = 0 Then
                            strdi_do = Mid(reciv_values, str2, 10)
                            Float_Data = Logical_Data(strdi_do)
                            If Float_Data Then
                                Float_Data = 1
                            Else
                                Float_Data = 0
                            End If

                            If Rec_Para_count <= end_no Then
                                bool_val(varName) = Float_Data
                            End If
                            Float_Data = Mid(reciv_values, str2 + 2, 6)
                            str2 = str2 + 3 + un_len
                            logical = True
                        ElseIf k = 1 Then

                            strdi_do = Mid(reciv_values, str2, 13)
                            Float_Data = Analog_Data(strdi_do)
                            str2 = str2 + 6 + un_len
                            logical = False
                        ElseIf k = 3 Then 'Evaluates the condition of signal name
                            s_cnt = InStr(str2, reciv_values, Chr(0))
                            Float_Data = Mid(reciv_values, str2 + 1, s_cnt - (str2 + 1))
                            unit_desc = ""
                            MSD = Asc(Mid(reciv_values, s_cnt + 1, 1)) + Asc(Mid(reciv_values, s_cnt + 2, 1)) * 256
                            ' This layout carries no description. desc_cnt points at the second
                            ' MSD byte, so the string item ends on that byte.
                            desc_cnt = s_cnt + 2
                            logical = False
                        End If
                        If (str2) >= Len(reciv_values) Then
                            Exit For
                        End If
                        ' Only logicals carry a signal name in this layout. For analog and string
                        ' items, sig_name_len is simply str2, so no name is read and signal_desc
                        ' keeps its previous value.
                        If logical Then
                            sig_name_len = InStr(str2 + 3, reciv_values, Chr(0))
                        Else
                            sig_name_len = str2
                        End If

                        If logical Then
                            If k <> 3 Then
                                If sig_name_len = 0 Then
                                    sig_name_len = passlength - 1
                                    signal_desc = Mid(reciv_values, str2 + 1, sig_name_len - (str2))
                                Else
                                    signal_desc = Mid(reciv_values, str2 + 1, sig_name_len - (str2) - 1)
                                End If
                            End If
                        End If

                        ' Stored into the same arrays and by the same refno rule as in the
                        ' multiple-data layout.
                        If (refno = 1 Or refno = 3 Or refno = 5) Then
                            If Rec_Para_count <= end_no Then
                                para_val(index_data) = Float_Data
                                msd_val(index_data) = MSD
                                unit_str(index_data) = unit_desc
                                signal_name(index_data) = If(MICROFLOW OrElse dr.Length = 0, ParaDr(Rec_Para_count - start_no), dr(0)).Item("parameter")
                            End If
                        Else
                            If Rec_Para_count <= end_no Then
                                If refno = 2 Or refno = 4 Or refno = 6 Then

                                    para_val_55(varName) = Float_Data
                                    msd_val_55(varName) = MSD
                                    unit_str_55(varName) = unit_desc
                                    signal_name_55(varName) = If(MICROFLOW OrElse dr.Length = 0, ParaDt55.Rows(Rec_Para_count - start_no), dr(0)).Item("parameter")
                                End If
                            End If
                        End If
                        If k <> 3 Then
                            If Not logical Then
                                ' An analog item ends on its second MSD byte, because str2 is left
                                ' where the value decoding put it.
                                str2 = sig_name_len
                            Else
                                If Rec_Para_count <= end_no Then
                                    If (logical) Then
                                        ' On and off texts are read and trimmed the same way as in
                                        ' the multiple-data layout, and then str2 skips past them.
                                        logicalOn(varName) = Mid(reciv_values, sig_name_len + 1, 6)
                                        k = InStr(1, logicalOn(varName), Chr(0))
                                        If k <> 0 Then  'remove extra chr(0)
                                            logicalOn(varName) = Mid(logicalOn(varName), 1, k - 1)
                                        End If

                                        logicalOff(varName) = Mid(reciv_values, sig_name_len + 1 + 6, 6)
                                        j = InStr(1, logicalOff(varName), Chr(0))
                                        If j <> 0 Then  'remove extra chr(0)
                                            logicalOff(varName) = Mid(logicalOff(varName), 1, j - 1)
                                        End If
                                    End If
                                    logicalArr(varName, 0) = CInt(logical)
                                    If (logical = True) Then
                                        logicalArr(varName, 1) = logicalOn(varName)
                                        logicalArr(varName, 2) = logicalOff(varName)
                                    Else
                                        logicalArr(index_data, 1) = ""
                                        logicalArr(index_data, 2) = ""
                                    End If
                                    str2 = sig_name_len + 12
                                End If
                            End If
                        Else
                            ' String items end on the second MSD byte recorded in desc_cnt.
                            str2 = desc_cnt
                        End If

                    End If
                    ' Each decoded item advances the parameter counter and the frame item count
                    ' together.
                    i += 1
                    Rec_Para_count += 1
                    r_cnt += 1
                End If
            Next str2
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Decodes one analog item. Character 1 is the type byte, characters 2 to 5 are the value, then
    ''' come un_len unit characters and two MSD bytes. The unit and MSD are left in the shared
    ''' fields unit_desc and MSD rather than returned.
    ''' </summary>
    Public Function Analog_Data(ByVal strn As String) As Double

        Try
            Dim all_bin As String
            Dim dt_type As String

            If Asc(Mid(strn, 1, 1)) = 6 Then
                dt_type = "Analog Alarm(" & Asc(Mid(strn, 1, 1)) & ")"
            ElseIf Asc(Mid(strn, 1, 1)) = 2 Then
                dt_type = "Analog(" & Asc(Mid(strn, 1, 1)) & ")"
            ElseIf Asc(Mid(strn, 1, 1)) = 50 Then
                dt_type = "System Signal(" & Asc(Mid(strn, 1, 1)) & ")"
            Else
                dt_type = "Unknown(" & Asc(Mid(strn, 1, 1)) & ")"
            End If

            all_bin = ""
            ' The bit strings of bytes 5, 4, 3 and 2 are joined in that order into one
            ' 32-character string. The four value bytes are therefore reversed before IEEE_32
            ' reads them as a single-precision float.
            all_bin = obj.bin_8_bit(Asc(Mid(strn, 5, 1)))
            all_bin = all_bin & obj.bin_8_bit(Asc(Mid(strn, 4, 1)))
            all_bin = all_bin & obj.bin_8_bit(Asc(Mid(strn, 3, 1)))
            all_bin = all_bin & obj.bin_8_bit(Asc(Mid(strn, 2, 1)))

            'Changes for unit address length
            unit_desc = Mid(strn, 6, un_len)
            ' MSD is the two bytes after the unit, with the first byte low. For example, 0x34 then
            ' 0x12 gives 52 + 18 * 256 = 4660. With un_len 2, these are characters 8 and 9 of the
            ' item.
            MSD = Asc(Mid(strn, 6 + un_len, 1)) + Asc(Mid(strn, 7 + un_len, 1)) * 256
            ' The float is rounded to common.Precision decimal places before it is returned.
            Analog_Data = Math.Round(obj.IEEE_32(all_bin), common.Precision)
        Catch ex As Exception
            Throw
        End Try

    End Function

#Region "Common Procedues used for all Menu's"
#End Region
End Class
