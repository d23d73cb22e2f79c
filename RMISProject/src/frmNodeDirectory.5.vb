' Builds database rows that describe the I/O channels and logic points of the current node
' (NodeId, RocType) and writes them in bulk through DAL.InsertQuery. InsertIoLogicNum turns each
' I/O slot's stored value into channel labels. It uses findSlotWiseIO for slot 0 (six positions)
' and findSlotWiseIO1 for other slots (eight positions), then looks up each label's logic number.
' It then adds fixed-slot points and counted MR, MVS, PID and soft-point rows, and does a single
' insert into TBLROCEXISTIOLOGICNUM. InsertSystemFlag writes one zero-valued TBLROCNODEPOINTPARA
' row for each system-flag parameter of the ROC type. Both methods read parameters already stored
' for the node, and every exception is rethrown to the caller.
Imports AxMSFlexGridLib
Imports System.IO.Ports
Imports System.Management
Imports System.ComponentModel


Imports RMISProject.DAL
Imports RMISProject.RMISConstant.Constants
Imports RMISProject.ROCCommon
Imports System.Net.Dns

Partial Public Class frmNodeDirectory
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Collects all rows for the node in the in-memory table DtRocExistLogicNum_ and inserts them
    ''' in one call at the end, so a failure part way leaves nothing inserted by this method.
    ''' </summary>
    Public Sub InsertIoLogicNum()
        Dim pt_value As String
        Dim rowSelect() As DataRow

        Dim DSRocIO As DataSet
        Dim DSRocIOPointPara As DataSet

        Dim DtRocExistLogicNum_ As New DataTable
        Dim ioslot(10) As String
        Dim i, j, iLopCnt, m, index_ As Integer
        Dim logicNum As Integer
        Dim DSRocIOLogicNum As DataSet
        Dim DSMR, DSMVS As DataSet

        Dim LID, PID, ftp As DataSet
        Dim ptid As Integer
        Dim nodeid_ As Integer
        Dim tROCEXISTIOLOGICNUMOBJ As New Object
        Dim ioname As String


        Dim rowIO, rowMR, rowMVS, rowPid, rowLid, rowSoft As DataRow

        Try
            ' The first query lists the node's slot rows (pointtype 20, srno 0) whose last_val is
            ' 23, 25 or 29. The second gives, per logic number, the srno 11 value that
            ' obj.MagnifyIO expands into one character per channel.
            DSRocIOPointPara = DAL.MakeSelectQuery(TBLROCNODEPOINTPARA, "fk_node_id= " & NodeId & " and pointtype=20 and srno=0 and (last_val = '23' or last_val = '25'  or last_val = '29' )", "logicnumber")
            DSRocIO = DAL.MakeSelectQuery(TBLROCNODEPOINTPARA, "fk_node_id= " & NodeId & " and pointtype=20 and srno=11", "logicnumber")
            nodeid_ = NodeId

            ' This column order fixes the positional indexes 0 to 6 used by every row built below.
            DtRocExistLogicNum_.Columns.Add("fk_node_id")
            DtRocExistLogicNum_.Columns.Add("pointtype")
            DtRocExistLogicNum_.Columns.Add("type")
            DtRocExistLogicNum_.Columns.Add("logicnumber")
            DtRocExistLogicNum_.Columns.Add("slotno")
            DtRocExistLogicNum_.Columns.Add("ROCTypeID")
            DtRocExistLogicNum_.Columns.Add("IOname")

            For i = 0 To DSRocIOPointPara.Tables(0).Rows.Count - 1
                nodeid_ = NodeId
                j = DSRocIOPointPara.Tables(0).Rows(i)("logicNumber").ToString
                ' Assumes a srno 11 row exists for each listed slot. If there is none,
                ' rowSelect(0) raises an exception, which the Catch rethrows.
                rowSelect = DSRocIO.Tables(0).Select("logicnumber=" & j & "")

                pt_value = obj.MagnifyIO(rowSelect(0)("last_val"))
                ' After reversal, character k (1-based) drives entry k-1 of the slot array.
                pt_value = StrReverse(pt_value)

                ' Slot number is the logic number minus 4. For example, logic number 4 gives slot
                ' 0, which is cut to six characters so the loop bound matches the six entries
                ' findSlotWiseIO fills. Logic number 6 gives slot 2, decoded by findSlotWiseIO1.
                m = CInt(DSRocIOPointPara.Tables(0).Rows(i)("logicnumber")) - 4
                If m = 0 Then
                    pt_value = Mid(pt_value, 1, 6)
                    ioslot = findSlotWiseIO(pt_value)
                Else
                    ioslot = findSlotWiseIO1(pt_value)
                End If


                ' Each entry such as "DI3" splits into type "DI" (characters 1–2) and channel 3
                ' (character 3). "NOTHING" marks an unused position and yields no row.
                For iLopCnt = 0 To Len(pt_value) - 1
                    If ioslot(iLopCnt) = "NOTHING" Then Continue For
                    ioname = Mid(ioslot(iLopCnt), 1, 2)
                    index_ = Mid(ioslot(iLopCnt), 3, 1)
                    ' Finds the logic number by type, channel, slot and ROC type. Row 0 of the
                    ' result is used, so a missing match raises an exception.
                    DSRocIOLogicNum = DAL.MakeSelectQuery(TBLROCLOGICNUMBER, "description='" & ioname & "' and srno=" & index_ & " and slotno=" & m & " and ROCtypeid=" & RocType & "", "")
                    ' Maps the two-letter type to its point-type constant, which is stored in the
                    ' pointtype column.
                    If ioname = "AI" Then
                        ptid = PtAI
                    ElseIf ioname = "AO" Then
                        ptid = PtAO
                    ElseIf ioname = "DI" Then
                        ptid = PtDI
                    ElseIf ioname = "DO" Then
                        ptid = PtDO
                    ElseIf ioname = "PI" Then
                        ptid = PtPI

                    End If

                    logicNum = DSRocIOLogicNum.Tables(0).Rows(0)("logicNumber").ToString
                    rowIO = DtRocExistLogicNum_.NewRow()
                    rowIO(0) = nodeid_
                    rowIO(1) = ptid
                    rowIO(2) = ioname
                    rowIO(3) = logicNum
                    rowIO(4) = m
                    rowIO(5) = RocType
                    rowIO(6) = DSRocIOLogicNum.Tables(0).Rows(0)("name").ToString
                    DtRocExistLogicNum_.Rows.Add(rowIO)



                Next iLopCnt
            Next

            ' Rows with slotno -1 belong to the ROC type itself. They are copied as-is, whatever
            ' modules are fitted.
            LID = DAL.MakeSelectQuery(TBLROCLOGICNUMBER, "Roctypeid=" & RocType & " and slotno=-1", "")
            For i = 0 To LID.Tables(0).Rows.Count - 1
                rowLid = DtRocExistLogicNum_.NewRow()
                rowLid(0) = nodeid_
                rowLid(1) = LID.Tables(0).Rows(i)("pointtype")
                rowLid(2) = LID.Tables(0).Rows(i)("description")
                rowLid(3) = LID.Tables(0).Rows(i)("logicnumber")
                rowLid(4) = LID.Tables(0).Rows(i)("slotno")
                rowLid(5) = RocType
                rowLid(6) = LID.Tables(0).Rows(i)("name").ToString
                DtRocExistLogicNum_.Rows.Add(rowLid)
            Next

            ' opcode 6 srno 4 holds the meter-run count. A value of 3 adds logic numbers 0, 1 and
            ' 2 named "Meter #1" to "Meter #3". If no row is found, no rows are added and R_MR
            ' keeps its earlier value.
            DSMR = DAL.MakeSelectQuery(TBLROCNODEOPPARA, "fk_node_id=" & NodeId & " and opcode = 6 and srno=4", "")
            If DSMR.Tables.Item(0).Rows.Count > 0 Then

                ' R_MR, R_MVS, R_PID and R_SFP are form members, so the counts read here stay set
                ' after the call.
                R_MR = DSMR.Tables.Item(0).Rows(0).Item("last_val")
                For iLopCnt = 0 To R_MR - 1
                    rowMR = DtRocExistLogicNum_.NewRow()
                    rowMR(0) = nodeid_
                    rowMR(1) = PtMRV
                    rowMR(2) = "MR"
                    rowMR(3) = iLopCnt
                    rowMR(4) = 0
                    rowMR(5) = RocType
                    rowMR(6) = "Meter #" & iLopCnt + 1
                    DtRocExistLogicNum_.Rows.Add(rowMR)
                Next
            End If

            ' Same pattern for MVS rows, counted by opcode 6 srno 39.
            DSMVS = DAL.MakeSelectQuery(TBLROCNODEOPPARA, "fk_node_id=" & NodeId & " and opcode = 6 and srno=39", "")
            If DSMVS.Tables.Item(0).Rows.Count > 0 Then

                R_MVS = DSMVS.Tables.Item(0).Rows(0).Item("last_val")
                For iLopCnt = 0 To R_MVS - 1
                    rowMVS = DtRocExistLogicNum_.NewRow()
                    rowMVS(0) = nodeid_
                    rowMVS(1) = PtMVS
                    rowMVS(2) = "MVS"
                    rowMVS(3) = iLopCnt
                    rowMVS(4) = 0
                    rowMVS(5) = RocType
                    rowMVS(6) = "MVS " & iLopCnt + 1
                    DtRocExistLogicNum_.Rows.Add(rowMVS)
                Next
            End If

            'write for no of pid exist in parameter and attach
            PID = DAL.MakeSelectQuery(TBLROCNODEOPPARA, "fk_node_id=" & NodeId & " and opcode = 6 and srno=6", "")
            ' Same pattern for PID rows, counted by opcode 6 srno 6.
            If PID.Tables.Item(0).Rows.Count > 0 Then


                R_PID = PID.Tables.Item(0).Rows(0).Item("last_val")
                For iLopCnt = 0 To R_PID - 1
                    rowPid = DtRocExistLogicNum_.NewRow()
                    rowPid(0) = nodeid_
                    rowPid(1) = PtPID
                    rowPid(2) = "PID"
                    rowPid(3) = iLopCnt
                    rowPid(4) = 0
                    rowPid(5) = RocType
                    rowPid(6) = "PID #" & iLopCnt + 1
                    DtRocExistLogicNum_.Rows.Add(rowPid)
                Next
            End If
            'write for soft points


            ftp = DAL.MakeSelectQuery(TBLROCNODEOPPARA, "fk_node_id=" & NodeId & " and opcode = 6 and srno=16", "")
            ' Same pattern for soft points, counted by opcode 6 srno 16. The rows are labelled
            ' "Soft Point 1" onward.
            If ftp.Tables.Item(0).Rows.Count > 0 Then

                R_SFP = ftp.Tables.Item(0).Rows(0).Item("last_val")
                For iLopCnt = 0 To R_SFP - 1
                    rowSoft = DtRocExistLogicNum_.NewRow()
                    rowSoft(0) = NodeId
                    rowSoft(1) = PtSFT
                    rowSoft(2) = "SOFT"
                    rowSoft(3) = iLopCnt
                    rowSoft(4) = 0
                    rowSoft(5) = RocType
                    rowSoft(6) = "Soft Point " & iLopCnt + 1
                    DtRocExistLogicNum_.Rows.Add(rowSoft)
                Next
            End If

            ' The template's FieldName and ToArray supply the column mapping DAL.InsertQuery uses
            ' for DtRocExistLogicNum_.
            tROCEXISTIOLOGICNUMOBJ = New tROCExistIOLogicNum
            With tROCEXISTIOLOGICNUMOBJ
                .pk_IO = 0
                .fk_node_id = 0
                .type = ""
                .logicnumber = 0
                .slotno = 0
                .Roctypeid = 0
                .Ioname = ""
            End With
            iLopCnt = DAL.InsertQuery(DtRocExistLogicNum_, tROCEXISTIOLOGICNUMOBJ.fieldname, tROCEXISTIOLOGICNUMOBJ.toarray, TBLROCEXISTIOLOGICNUM)

        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Inserts one parameter row per system-flag parameter defined for RocType, all with logic
    ''' number 0 and value "0".
    ''' </summary>
    Public Sub InsertSystemFlag()
        Dim tROCNodePointParaObj As New tROCNodePointPara()
        Dim DSParam As DataSet
        Dim paraid, ptid, Qty, iLopCnt, lid As Integer
        Dim ArrL As New ArrayList
        Dim ArrL1 As New ArrayList
        Dim DtRocIo_ As New DataTable


        Dim sRowFlag As DataRow
        Try
            ArrL = New ArrayList
            ArrL.Add("@roctypeid")
            ArrL.Add(RocType)
            ArrL.Add("@pointtype")
            ArrL.Add(PtSysFlag)
            ' QGETPARAMETER takes @roctypeid and @pointtype. Its result columns are read by
            ' position: 0 is the parameter id, 1 the point type, 2 the quantity.
            DSParam = DAL.MakeQuery(QGETPARAMETER, ArrL)
            ' With no parameters returned, no table is built and nothing is inserted.
            If DSParam.Tables(0).Rows.Count > 0 Then


                DtRocIo_.Columns.Add("fk_node_id")
                DtRocIo_.Columns.Add("pointtype")
                DtRocIo_.Columns.Add("logicnumber")
                DtRocIo_.Columns.Add("srno")
                DtRocIo_.Columns.Add("fk_para_id")
                DtRocIo_.Columns.Add("last_val")
                DtRocIo_.Columns.Add("lastupdate")


                ' writing parameter for every sysflag
                For iLopCnt = 0 To DSParam.Tables(0).Rows.Count - 1
                    lid = DSParam.Tables(0).Rows(iLopCnt)(1)
                    paraid = DSParam.Tables(0).Rows(iLopCnt)(0)
                    Qty = DSParam.Tables(0).Rows(iLopCnt)(2)
                    sRowFlag = DtRocIo_.NewRow()
                    sRowFlag(0) = NodeId
                    sRowFlag(1) = lid
                    sRowFlag(2) = 0
                    ' The quantity read from the parameter row goes into srno.
                    sRowFlag(3) = Qty
                    sRowFlag(4) = paraid
                    sRowFlag(5) = "0"
                    ' Every row gets the same local timestamp from the moment it is built.
                    sRowFlag(6) = Now
                    DtRocIo_.Rows.Add(sRowFlag)


                Next iLopCnt
                ' These fields take the values from the last loop pass. They give DAL.InsertQuery
                ' the field list and array for DtRocIo_.
                tROCNodePointParaObj.fk_node_id = NodeId
                tROCNodePointParaObj.PointType = lid
                tROCNodePointParaObj.srno = Qty 'Qty = total parameter exist
                tROCNodePointParaObj.logicNumber = 0
                tROCNodePointParaObj.fk_Para_id = paraid
                tROCNodePointParaObj.last_val = "0"
                tROCNodePointParaObj.lastupdate = Now
                iLopCnt = DAL.InsertQuery(DtRocIo_, tROCNodePointParaObj.FieldName, tROCNodePointParaObj.ToArray, TBLROCNODEPOINTPARA)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Maps a slot-0 channel string to labels by position. Positions 1–2 give AI or DI, 3 gives AO
    ''' or DO, 4 gives DO2 or "NOTHING", and 5–6 give PI or DI. For example, "100110" gives DI1,
    ''' AI2, AO1, NOTHING, DI3, PI2.
    ''' </summary>
    Public Function findSlotWiseIO(ByVal bit_val As String) As String()
        Dim ioslotarray(10) As String

        Try
            ' Each character is compared as a number, so bit_val needs at least six numeric
            ' characters. A digit other than 0 or 1 leaves that entry Nothing.
            If Mid(bit_val, 1, 1) = 0 Then
                ioslotarray(0) = "AI1"
            ElseIf Mid(bit_val, 1, 1) = 1 Then
                ioslotarray(0) = "DI1"

            End If
            If Mid(bit_val, 2, 1) = 0 Then
                ioslotarray(1) = "AI2"
            ElseIf Mid(bit_val, 2, 1) = 1 Then
                ioslotarray(1) = "DI2"

            End If

            If Mid(bit_val, 3, 1) = 0 Then
                ioslotarray(2) = "AO1"
            ElseIf Mid(bit_val, 3, 1) = 1 Then
                ioslotarray(2) = "DO1"

            End If
            ' Position 4 has a single channel type. A 1 there yields "NOTHING", which
            ' InsertIoLogicNum skips.
            If Mid(bit_val, 4, 1) = 0 Then
                ioslotarray(3) = "DO2"

            End If
            If Mid(bit_val, 4, 1) = 1 Then
                ioslotarray(3) = "NOTHING"

            End If

            ' In positions 5 and 6, a 0 selects a pulse input and a 1 selects a digital input
            ' numbered 3 or 4.
            If Mid(bit_val, 5, 1) = 0 Then
                ioslotarray(4) = "PI1"
            ElseIf Mid(bit_val, 5, 1) = 1 Then
                ioslotarray(4) = "DI3"
            End If

            If Mid(bit_val, 6, 1) = 0 Then
                ioslotarray(5) = "PI2"
            ElseIf Mid(bit_val, 6, 1) = 1 Then
                ioslotarray(5) = "DI4"
            End If

            Return ioslotarray

        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Maps an eight-character channel string for slots other than 0. Each position n gives AIn for
    ''' 0 or DIn for 1. For example, "10100000" gives DI1, AI2, DI3, AI4, AI5, AI6, AI7, AI8.
    ''' </summary>
    Public Function findSlotWiseIO1(ByVal bit_val As String) As String()
        Dim ioslotarray1(10) As String

        Try
            If Mid(bit_val, 1, 1) = 0 Then
                ioslotarray1(0) = "AI1"
            ElseIf Mid(bit_val, 1, 1) = 1 Then
                ioslotarray1(0) = "DI1"

            End If
            If Mid(bit_val, 2, 1) = 0 Then
                ioslotarray1(1) = "AI2"
            ElseIf Mid(bit_val, 2, 1) = 1 Then
                ioslotarray1(1) = "DI2"

            End If
            If Mid(bit_val, 3, 1) = 0 Then
                ioslotarray1(2) = "AI3"
            ElseIf Mid(bit_val, 3, 1) = 1 Then
                ioslotarray1(2) = "DI3"

            End If
            If Mid(bit_val, 4, 1) = 0 Then
                ioslotarray1(3) = "AI4"
            ElseIf Mid(bit_val, 4, 1) = 1 Then
                ioslotarray1(3) = "DI4"

            End If
            If Mid(bit_val, 5, 1) = 0 Then
                ioslotarray1(4) = "AI5"
            ElseIf Mid(bit_val, 5, 1) = 1 Then
                ioslotarray1(4) = "DI5"
            End If

            If Mid(bit_val, 6, 1) = 0 Then
                ioslotarray1(5) = "AI6"
            ElseIf Mid(bit_val, 6, 1) = 1 Then
                ioslotarray1(5) = "DI6"
            End If

            ' Positions 7 and 8 are read here, so bit_val needs at least eight numeric characters.
            ' Entries from index 8 up are never set.
            If Mid(bit_val, 7, 1) = 0 Then
                ioslotarray1(6) = "AI7"
            ElseIf Mid(bit_val, 7, 1) = 1 Then
                ioslotarray1(6) = "DI7"
            End If

            If Mid(bit_val, 8, 1) = 0 Then
                ioslotarray1(7) = "AI8"
            ElseIf Mid(bit_val, 8, 1) = 1 Then
                ioslotarray1(7) = "DI8"
            End If
            Return ioslotarray1
        Catch ex As Exception
            Throw
        End Try
    End Function


End Class
