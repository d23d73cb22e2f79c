' Scans one ROC node's I/O configuration and records a logic number for each point in the
' existing-I/O table. InsertIO407 reads the node's opcode 6 parameters, whose srno rows hold
' per-type point counts. It then fills a seven-column DataTable in a fixed order: analog inputs
' and outputs found by polling the device, pulse inputs numbered from PI.txt, fixed rows from the
' logic-number table, then digital, meter, PID, MVS and soft points numbered from zero. It reads
' common.NodeId and ROCCommon.RocType and writes the counts it finds into ROCCommon fields such as
' R_DI and R_SFP. The rows reach the database in one insert at the end.
Imports RMISConstant
Partial Public Class frmNodeDirectory
    Inherits System.Windows.Forms.Form

    Public Sub InsertIO407()
        Dim tmplocationid As New ArrayList
        Dim cnt, i, j As Integer
        Dim dtIO As DataTable = New DataTable
        Dim path As String
        Try

            ' Every block below fills these seven columns by position, dtrow(0) to dtrow(6), so
            ' their order here must stay in step with those indexes. Columns added without a type
            ' hold strings.
            dtIO.Columns.Add("fk_node_id")
            dtIO.Columns.Add("pointtype")
            dtIO.Columns.Add("type")
            dtIO.Columns.Add("logicnumber")
            dtIO.Columns.Add("slotno")
            dtIO.Columns.Add("ROCTypeID")
            dtIO.Columns.Add("IOname")

            Dim dsROCNodeOpParaAI As DataSet
            ' These are the node's opcode 6 rows, ordered by srno. The AI, AO and PI blocks pick
            ' srno 1, 3 and 5 from this set, while the later blocks query their own srno rows
            ' separately.
            dsROCNodeOpParaAI = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCNODEOPPARA, "fk_Node_Id = " & common.NodeId & " and opcode =6", "srno")

            Dim dsGetLogicNumberAI As DataSet
            ' Rows with slotno -1 for this ROC type are copied almost unchanged into dtIO after
            ' the PI block.
            dsGetLogicNumberAI = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCLOGICNUMBER, "Roctypeid=" & ROCCommon.RocType & " and slotno=-1", "")

            Dim drROCNOAnalogInput() As DataRow
            Dim drGetLogicNumberForAI() As DataRow

            drROCNOAnalogInput = dsROCNodeOpParaAI.Tables(0).Select("srno = 1")
            drGetLogicNumberForAI = dsGetLogicNumberAI.Tables(0).Select("description = 'AI'")

            Dim cntAI, j1, tmpj As Integer
            Dim cntAIIO As Integer
            Dim codetext As String
            Dim reader As System.IO.StreamReader
            Dim dtrow As DataRow
            ' AI rows are made only for counts above 9, and the count used is last_val minus 7.
            ' With last_val 12, five AI points are tried, but because probing stops at logic
            ' number 5, at most four of them can get rows.
            If drROCNOAnalogInput(0).Item("last_val") > 9 Then
                cntAI = Val(drROCNOAnalogInput(0).Item("last_val").ToString) - 7
                j1 = 2
                For i = 1 To cntAI
                    dtrow = dtIO.NewRow()
                    dtrow(0) = common.NodeId
                    dtrow(1) = RMISConstant.Constants.PtAI
                    dtrow(2) = "AI"

                    ' Probes logic numbers from j1 up to 5 and takes the first one that answers.
                    ' j1 moves past every number tried, so the next point never reuses one. For
                    ' example, if 2 is silent and 3 answers, tmpj = 3 and the next probe starts at
                    ' 4. When none answer, the point gets no row.
                    tmpj = -1
                    For j = j1 To 5
                        ' ROCOpCode167 builds the request text for this point type and logic
                        ' number, and R_ReqResp sends it. Whether the device answered is read
                        ' afterwards from ROCCommon.NoResponse.
                        codetext = obj.ROCOpCode167(RMISConstant.Constants.PtAI, j, 2, 0)
                        R_ReqResp(codetext)
                        If ROCCommon.NoResponse <> True Then
                            ' Because j1 and j advance together on every pass, j1 still equals j
                            ' here, so tmpj holds the logic number that answered.
                            tmpj = j1
                            j1 = j1 + 1
                            Exit For
                        Else
                            j1 = j1 + 1
                        End If
                    Next
                    If tmpj < 0 Then Continue For

                    dtrow(3) = tmpj
                    dtrow(4) = -1
                    dtrow(5) = ROCCommon.RocType
                    ' Once a point finds no answer, j1 is already past 5, so every later point is
                    ' skipped as well. Names built from i therefore always run from #1 with no
                    ' gaps.
                    dtrow(6) = "AI" & " #" & i
                    dtIO.Rows.Add(dtrow)
                Next
            End If

            drROCNOAnalogInput = dsROCNodeOpParaAI.Tables(0).Select("srno = 3")
            ' Any AO count above zero is used in full. Probing restarts at logic number 2 under
            ' the same rules as AI, so again at most four rows result, named FCV rather than AO.
            If drROCNOAnalogInput(0).Item("last_val") > 0 Then
                cntAIIO = Val(drROCNOAnalogInput(0).Item("last_val").ToString)
                j1 = 2
                For i = 1 To cntAIIO
                    dtrow = dtIO.NewRow()
                    dtrow(0) = common.NodeId
                    dtrow(1) = RMISConstant.Constants.PtAO
                    dtrow(2) = "AO"
                    tmpj = -1
                    For j = j1 To 5
                        codetext = obj.ROCOpCode167(RMISConstant.Constants.PtAO, j, 2, 0)
                        R_ReqResp(codetext)
                        If ROCCommon.NoResponse <> True Then
                            tmpj = j1
                            j1 = j1 + 1
                            Exit For
                        Else
                            j1 = j1 + 1
                        End If
                    Next
                    If tmpj < 0 Then Continue For
                    dtrow(3) = tmpj
                    dtrow(4) = -1
                    dtrow(5) = ROCCommon.RocType
                    dtrow(6) = "FCV" & " " & i
                    dtIO.Rows.Add(dtrow)
                Next
            End If

            drROCNOAnalogInput = dsROCNodeOpParaAI.Tables(0).Select("srno = 5")
            ' PI rows need a count above 2. When that holds, every one of the last_val points gets
            ' a row without the device being polled.
            If drROCNOAnalogInput(0).Item("last_val") > 2 Then
                cntAIIO = Val(drROCNOAnalogInput(0).Item("last_val").ToString)
                j1 = 2
                For i = 1 To cntAIIO
                    dtrow = dtIO.NewRow()
                    dtrow(0) = common.NodeId
                    dtrow(1) = RMISConstant.Constants.PtPI
                    dtrow(2) = "PI"
                    path = Application.StartupPath & "\" & "PI.txt"
                    ' PI.txt in the application folder is read again for every point, and Val
                    ' takes its leading number, or 0 if there is none, so every PI row gets the
                    ' same logic number. A missing file raises an exception that ends the method
                    ' before anything is inserted.
                    reader = New System.IO.StreamReader(path)
                    tmpj = Val(reader.ReadToEnd.ToString)
                    reader.Close()
                    dtrow(3) = tmpj
                    dtrow(4) = -1
                    dtrow(5) = ROCCommon.RocType
                    dtrow(6) = "PI" & " #" & i
                    dtIO.Rows.Add(dtrow)
                Next
            End If
            Dim dtrowTmp As DataRow
            ' Each fixed row keeps its own point type, description, logic number, slot number, ROC
            ' type and name. Only the node id comes from common.NodeId.
            For i = 0 To dsGetLogicNumberAI.Tables(0).Rows.Count - 1
                dtrowTmp = dtIO.NewRow()
                dtrowTmp(0) = common.NodeId
                dtrowTmp(1) = dsGetLogicNumberAI.Tables(0).Rows(i)("pointtype")
                dtrowTmp(2) = dsGetLogicNumberAI.Tables(0).Rows(i)("description")
                dtrowTmp(3) = dsGetLogicNumberAI.Tables(0).Rows(i)("logicnumber")
                dtrowTmp(4) = dsGetLogicNumberAI.Tables(0).Rows(i)("slotno")
                dtrowTmp(5) = dsGetLogicNumberAI.Tables(0).Rows(i)("Roctypeid")
                dtrowTmp(6) = dsGetLogicNumberAI.Tables(0).Rows(i)("name").ToString()
                dtIO.Rows.Add(dtrowTmp)
            Next


            Dim dsCountDI, dsCountDO, dsCountMI, dsCountSFP As DataSet
            dsCountDI = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=0", "")
            If dsCountDI.Tables(0).Rows.Count > 0 Then
                ' The count is kept in ROCCommon.R_DI as well as used here. If no srno 0 row
                ' exists, no DI rows are added and R_DI is left unchanged.
                ROCCommon.R_DI = dsCountDI.Tables(0).Rows(0).Item("last_val")

                For i = 0 To ROCCommon.R_DI - 1
                    Dim dtrowDI As DataRow
                    dtrowDI = dtIO.NewRow()
                    dtrowDI(0) = common.NodeId
                    dtrowDI(1) = RMISConstant.Constants.PtDI
                    dtrowDI(2) = "DI"
                    ' Logic numbers start at 0 and the slot is 0, while names are 1-based. With a
                    ' count of 3, the rows get logic numbers 0, 1 and 2 and are named DI #1 to DI
                    ' #3; a count of 0 adds nothing.
                    dtrowDI(3) = i
                    dtrowDI(4) = 0
                    dtrowDI(5) = ROCCommon.RocType
                    dtrowDI(6) = "DI" & " #" & i + 1
                    dtIO.Rows.Add(dtrowDI)
                Next
            End If

            dsCountDO = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=2", "")
            If dsCountDO.Tables(0).Rows.Count > 0 Then
                ' The same pattern applies to srno 2, which gives the DO count stored in
                ' ROCCommon.R_DO.
                ROCCommon.R_DO = dsCountDO.Tables(0).Rows(0).Item("last_val")

                For i = 0 To ROCCommon.R_DO - 1
                    Dim dtrowDo As DataRow
                    dtrowDo = dtIO.NewRow()
                    dtrowDo(0) = common.NodeId
                    dtrowDo(1) = RMISConstant.Constants.PtDO
                    dtrowDo(2) = "DO"
                    dtrowDo(3) = i
                    dtrowDo(4) = 0
                    dtrowDo(5) = ROCCommon.RocType
                    dtrowDo(6) = "DO" & " #" & i + 1
                    dtIO.Rows.Add(dtrowDo)
                Next
            End If


            dsCountMI = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=4", "")
            If dsCountMI.Tables(0).Rows.Count > 0 Then
                ' srno 4 holds the meter count, kept in ROCCommon.R_MR. These rows use PtMV1 with
                ' type MR and are named Meter #n.
                ROCCommon.R_MR = dsCountMI.Tables(0).Rows(0).Item("last_val")

                For i = 0 To ROCCommon.R_MR - 1
                    Dim dtrowMR As DataRow
                    dtrowMR = dtIO.NewRow()
                    dtrowMR(0) = common.NodeId
                    dtrowMR(1) = RMISConstant.Constants.PtMV1
                    dtrowMR(2) = "MR"
                    dtrowMR(3) = i
                    dtrowMR(4) = 0
                    dtrowMR(5) = ROCCommon.RocType
                    dtrowMR(6) = "Meter" & " #" & i + 1
                    dtIO.Rows.Add(dtrowMR)
                Next
            End If

            '------------------ insertion of Pid 
            dsCountMI = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=6", "")
            If dsCountMI.Tables(0).Rows.Count > 0 Then
                ' dsCountMI is reused for srno 6. The PID count goes to ROCCommon.R_PID, and its
                ' rows use PtPID407.
                ROCCommon.R_PID = dsCountMI.Tables(0).Rows(0).Item("last_val")

                For i = 0 To ROCCommon.R_PID - 1
                    Dim dtrowPID As DataRow
                    dtrowPID = dtIO.NewRow()
                    dtrowPID(0) = common.NodeId
                    dtrowPID(1) = RMISConstant.Constants.PtPID407
                    dtrowPID(2) = "PID"
                    dtrowPID(3) = i
                    dtrowPID(4) = 0
                    dtrowPID(5) = ROCCommon.RocType
                    dtrowPID(6) = "PID" & " #" & i + 1
                    dtIO.Rows.Add(dtrowPID)
                Next
            End If


            dsCountMI = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=39", "")
            If dsCountMI.Tables(0).Rows.Count > 0 Then
                ' srno 39 gives the MVS count. These names use a plain space without '#', as in
                ' MVS 1.
                ROCCommon.R_MVS = dsCountMI.Tables(0).Rows(0).Item("last_val")

                For i = 0 To ROCCommon.R_MVS - 1
                    Dim dtrowMVS As DataRow
                    dtrowMVS = dtIO.NewRow()
                    dtrowMVS(0) = common.NodeId
                    dtrowMVS(1) = RMISConstant.Constants.PtMVS
                    dtrowMVS(2) = "MVS"
                    dtrowMVS(3) = i
                    dtrowMVS(4) = 0
                    dtrowMVS(5) = ROCCommon.RocType
                    dtrowMVS(6) = "MVS" & " " & i + 1
                    dtIO.Rows.Add(dtrowMVS)
                Next
            End If

            dsCountSFP = DAL.MakeSelectQuery(RMISConstant.Constants.TBLROCNODEOPPARA, "fk_node_id=" & common.NodeId & " and opcode = 6 and srno=16", "")
            If dsCountSFP.Tables(0).Rows.Count > 0 Then
                ' srno 16 gives the soft-point count, stored in ROCCommon.R_SFP.
                ROCCommon.R_SFP = dsCountSFP.Tables(0).Rows(0).Item("last_val")

                For i = 0 To ROCCommon.R_SFP - 1
                    Dim dtrowSoft As DataRow
                    dtrowSoft = dtIO.NewRow()
                    dtrowSoft(0) = common.NodeId
                    dtrowSoft(1) = RMISConstant.Constants.PtSFT
                    dtrowSoft(2) = "SOFT"
                    dtrowSoft(3) = i
                    dtrowSoft(4) = 0
                    dtrowSoft(5) = ROCCommon.RocType
                    ' Three indexes get fixed names instead of numbered ones: index 10 becomes
                    ' Error Curve rather than Soft Point 11, 12 becomes Digital Ext. I/O, and 16
                    ' becomes Metering Value. Each appears only when the count is larger than that
                    ' index.
                    If (i = 10) Then
                        dtrowSoft(6) = "Error Curve"
                    ElseIf (i = 12) Then
                        dtrowSoft(6) = "Digital Ext. I/O"
                    ElseIf (i = 16) Then
                        dtrowSoft(6) = "Metering Value"
                    Else
                        dtrowSoft(6) = "Soft Point" & " " & i + 1
                    End If

                    dtIO.Rows.Add(dtrowSoft)
                Next
            End If


            ' pr is declared as Object, so its members are resolved at run time. Its fields are
            ' set to zero or empty before fieldname and toarray are passed with dtIO to
            ' DAL.InsertQuery.
            Dim pr As Object = New tROCExistIOLogicNum
            pr.pk_IO = 0
            pr.fk_node_id = 0
            pr.type = ""
            pr.logicnumber = 0
            pr.slotno = 0
            pr.Roctypeid = 0
            pr.Ioname = ""

            ' The single insert into TBLROCEXISTIOLOGICNUM comes last, so a failure anywhere above
            ' leaves that table untouched by this call.
            cnt = DAL.InsertQuery(dtIO, pr.fieldname, pr.toarray, RMISConstant.Constants.TBLROCEXISTIOLOGICNUM)
        Catch ex As Exception
            ' Throw without an argument rethrows the same exception with its stack trace intact,
            ' leaving handling to the caller.
            Throw
        End Try

    End Sub

End Class
