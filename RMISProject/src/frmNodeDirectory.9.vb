' Records a ROC node's I/O points and connection settings in the database, and waits for replies
' on the serial link. InsertIO107 reads the opcode 6 point counts already stored for the current
' NodeId. It probes the device with opcode 167 requests through R_ReqResp to find analog logical
' numbers that answer. It then gathers one row per point into an in-memory table and bulk inserts
' that table into the existing-I/O logic number table. SaveNewConfig rebuilds the node record from
' form-level settings plus the stored node row and updates it in place, while wait_function polls
' the comm control's input.
Imports System.IO
Imports System.Data
Imports System.Math
Imports System.Threading
Imports System.Data.SqlClient
Imports RMIS.DAL_Access
Imports RMIS.DAL
Imports RMIS.BSAPCommon
Imports System.Drawing
Imports System.Collections

Imports RMIS.frmOptions
Imports RMIS.clsCAAccum

Imports MSCommLib
Imports RMISConstant
Imports System.Deployment.Application

Partial Public Class frmNodeDirectory
    Inherits System.Windows.Forms.Form
#Region "Global Variables"

#End Region
#Region "Insert  ROC Node IO Extended Point MVOL System Para to DB"

    ''' <summary>
    ''' Needs NodeId and ROCCommon.RocType set, and opcode 6 rows with srno 1, 3 and 5 stored for
    ''' the node, because those rows are read through dr(0) without a count check; a missing row
    ''' throws and the Catch rethrows it.
    ''' </summary>
    Public Sub InsertIO107()
        Dim a As New ArrayList
        Dim i As Integer
        Dim tblNode As New DataTable
        Dim r2 As DataRow
        Dim Path As String
        Dim Reader As StreamReader
        Dim share As Integer
        Dim aa, c As Integer
        Dim drRocExistIOLogicNo(), dr() As DataRow
        Dim dsROCExistIOLogicNo, dsROC, dsROCMeterRunMode, dsROCPIDNo, dsROCMVSNo, dsROCSFTNo As DataSet
        Dim myExistIOLogic As Object
        Dim ExistIOCnt, returnValue As Integer
        Dim query As String
        Try
            ' Rows are filled by position with Item(0) to Item(6), so this column order must match
            ' every assignment below.
            tblNode.Columns.Add("fk_node_id")
            tblNode.Columns.Add("pointtype")
            tblNode.Columns.Add("type")
            tblNode.Columns.Add("logicnumber")
            tblNode.Columns.Add("slotno")
            tblNode.Columns.Add("ROCTypeID")
            tblNode.Columns.Add("IOname")

            ' Each srno row of opcode 6 holds, in last_val, the count of one point type for this
            ' node.
            dsROC = MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_Node_Id = " & NodeId & " and opcode =6", "srno")
            dsROCExistIOLogicNo = MakeSelectQuery(Constants.TBLROCLOGICNUMBER, "Roctypeid=" & ROCCommon.RocType & " and slotno=-1", "")
            dr = dsROC.Tables(0).Select("srno = 1")
            drRocExistIOLogicNo = dsROCExistIOLogicNo.Tables(0).Select("description = 'AI'")
            ' The AI count is last_val minus 7, and only applies above 9; for example, last_val 12
            ' asks for 5 AI points.
            If dr(0).Item("last_val") > 9 Then
                ExistIOCnt = Val(dr(0)("last_val").ToString()) - 7
                ' aa carries over between points, so each AI takes a distinct logical number from
                ' 2 to 5. That caps the result at four rows: with 5 wanted, the fifth point finds
                ' no candidates left and is skipped.
                aa = 2
                For ExistIO = 1 To ExistIOCnt
                    r2 = tblNode.NewRow
                    r2.Item(0) = NodeId
                    r2.Item(1) = Constants.PtAI
                    r2.Item(2) = "AI"
                    returnValue = -1
                    ' Tries each remaining logical number with an opcode 167 read of the point and
                    ' takes the first one that answers; numbers that get no reply are passed over
                    ' for good.
                    For i = aa To 5
                        query = obj.ROCOpCode167(Constants.PtAI, i, 2, 0)
                        R_ReqResp(query)
                        If Not NoResponse Then
                            returnValue = aa
                            aa += 1
                            Exit For
                        End If
                        aa += 1
                    Next
                    ' A point whose probes all failed gets no row, so its number in the name is
                    ' simply missing from the sequence.
                    If returnValue < 0 Then Continue For
                    r2.Item(3) = returnValue
                    r2.Item(4) = -1
                    r2.Item(5) = ROCCommon.RocType
                    r2.Item(6) = "AI #" & ExistIO
                    tblNode.Rows.Add(r2)
                Next
            End If

            dr = dsROC.Tables(0).Select("srno = 3")
            ' AO uses last_val directly as its count and the same shared-counter probing over
            ' logical numbers 2 to 5.
            If dr(0).Item("last_val") > 0 Then
                ExistIOCnt = Val(dr(0)("last_val").ToString())
                aa = 2
                For ExistIO = 1 To ExistIOCnt
                    r2 = tblNode.NewRow
                    r2.Item(0) = NodeId
                    r2.Item(1) = Constants.PtAO
                    r2.Item(2) = "AO"
                    returnValue = -1
                    For i = aa To 5
                        query = obj.ROCOpCode167(Constants.PtAO, i, 2, 0)
                        R_ReqResp(query)
                        If Not NoResponse Then
                            returnValue = aa
                            aa += 1
                            Exit For
                        End If
                        aa += 1
                    Next
                    If returnValue < 0 Then Continue For
                    r2.Item(3) = returnValue
                    r2.Item(4) = -1
                    r2.Item(5) = ROCCommon.RocType
                    r2.Item(6) = "FCV " & ExistIO
                    tblNode.Rows.Add(r2)
                Next

            End If
            dr = dsROC.Tables(0).Select("srno = 5")
            ' PI rows are only built when the count is above 2.
            If dr(0).Item("last_val") > 2 Then
                ExistIOCnt = Val(dr(0)("last_val").ToString())
                aa = 2
                For ExistIO = 1 To ExistIOCnt
                    r2 = tblNode.NewRow
                    r2.Item(0) = NodeId
                    r2.Item(1) = Constants.PtPI
                    r2.Item(2) = "PI"

                    ' The file is read again for every PI point, so all PI rows get the same
                    ' logical number. Val yields 0 for text that does not start with a number, and
                    ' a missing file throws.
                    Path = System.Windows.Forms.Application.StartupPath & "\PI.txt"
                    Reader = New StreamReader(Path)
                    share = Val(Reader.ReadToEnd.ToString())
                    Reader.Close()
                    r2.Item(3) = share
                    r2.Item(4) = -1
                    r2.Item(5) = ROCCommon.RocType
                    r2.Item(6) = "PI #" & ExistIO

                    tblNode.Rows.Add(r2)
                Next
            End If

            ' Adds the configured fixed points for this ROC type, taken as stored with their own
            ' point type, logical number and slot of -1.
            For i = 0 To dsROCExistIOLogicNo.Tables(0).Rows.Count - 1
                r2 = tblNode.NewRow
                r2.Item(0) = NodeId
                r2.Item(1) = dsROCExistIOLogicNo.Tables(0).Rows(i)("pointtype")
                r2.Item(2) = dsROCExistIOLogicNo.Tables(0).Rows(i)("description")
                r2.Item(3) = dsROCExistIOLogicNo.Tables(0).Rows(i)("logicnumber")
                r2.Item(4) = dsROCExistIOLogicNo.Tables(0).Rows(i)("slotno")
                r2.Item(5) = dsROCExistIOLogicNo.Tables(0).Rows(i)("Roctypeid")
                r2.Item(6) = dsROCExistIOLogicNo.Tables(0).Rows(i)("name").ToString()
                tblNode.Rows.Add(r2)
            Next

            Dim dsROCdi As DataSet
            Dim dsROCdo As DataSet
            ' From here on, each count row is checked for existence first, so a missing count adds
            ' no rows instead of throwing.
            dsROCdi = MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & NodeId & " and opcode = 6 and srno=0", "")
            If dsROCdi.Tables(0).Rows.Count > 0 Then
                R_DI = dsROCdi.Tables(0).Rows(0)!last_val
                ' Logical numbers are zero based and names one based; R_DI of 3 gives numbers 0 to
                ' 2, named DI #1 to DI #3, all in slot 0.
                For i = 0 To R_DI - 1
                    r2 = tblNode.NewRow
                    r2.Item(0) = NodeId
                    r2.Item(1) = Constants.PtDI
                    r2.Item(2) = "DI"
                    r2.Item(3) = i
                    r2.Item(4) = 0
                    r2.Item(5) = ROCCommon.RocType
                    r2.Item(6) = "DI #" & i + 1
                    tblNode.Rows.Add(r2)
                Next
            End If

            dsROCdo = MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & NodeId & " and opcode = 6 and srno=2", "")
            If dsROCdo.Tables(0).Rows.Count > 0 Then
                R_DO = dsROCdo.Tables(0).Rows(0)!last_val
                For i = 0 To R_DO - 1
                    r2 = tblNode.NewRow
                    r2.Item(0) = NodeId
                    r2.Item(1) = Constants.PtDO
                    r2.Item(2) = "DO"
                    r2.Item(3) = i
                    r2.Item(4) = 0
                    r2.Item(5) = ROCCommon.RocType
                    r2.Item(6) = "DO #" & i + 1
                    tblNode.Rows.Add(r2)
                Next
            End If
            ' Meter-run count is srno 4; each run becomes one row of the PtMV1 point type.
            dsROCMeterRunMode = MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & NodeId & " and opcode = 6 and srno=4", "")
            If dsROCMeterRunMode.Tables(0).Rows.Count > 0 Then
                ROCCommon.R_MR = dsROCMeterRunMode.Tables(0).Rows(0)!last_val
                For i = 0 To R_MR - 1
                    r2 = tblNode.NewRow
                    r2.Item(0) = NodeId
                    r2.Item(1) = Constants.PtMV1
                    r2.Item(2) = "MR"
                    r2.Item(3) = i
                    r2.Item(4) = 0
                    r2.Item(5) = ROCCommon.RocType
                    r2.Item(6) = "Meter #" & i + 1
                    tblNode.Rows.Add(r2)
                Next
            End If
            ' PID count is srno 6, MVS count srno 39 and soft point count srno 16, all built the
            ' same way as DI.
            dsROCPIDNo = MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & NodeId & " and opcode = 6 and srno=6", "")
            If dsROCPIDNo.Tables(0).Rows.Count > 0 Then
                ROCCommon.R_PID = dsROCPIDNo.Tables(0).Rows(0)!last_val
                For i = 0 To R_PID - 1
                    r2 = tblNode.NewRow
                    r2.Item(0) = NodeId
                    r2.Item(1) = Constants.PtPID407
                    r2.Item(2) = "PID"
                    r2.Item(3) = i
                    r2.Item(4) = 0
                    r2.Item(5) = ROCCommon.RocType
                    r2.Item(6) = "PID #" & i + 1
                    tblNode.Rows.Add(r2)
                Next
            End If
            dsROCMVSNo = MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & NodeId & " and opcode = 6 and srno=39", "")
            If dsROCMVSNo.Tables(0).Rows.Count > 0 Then
                ROCCommon.R_MVS = dsROCMVSNo.Tables(0).Rows(0)!last_val
                For i = 0 To R_MVS - 1
                    r2 = tblNode.NewRow
                    r2.Item(0) = NodeId
                    r2.Item(1) = Constants.PtMVS
                    r2.Item(2) = "MVS"
                    r2.Item(3) = i
                    r2.Item(4) = 0
                    r2.Item(5) = ROCCommon.RocType
                    r2.Item(6) = "MVS " & i + 1
                    tblNode.Rows.Add(r2)
                Next
            End If
            dsROCSFTNo = MakeSelectQuery(Constants.TBLROCNODEOPPARA, "fk_node_id=" & NodeId & " and opcode = 6 and srno=16", "")
            If dsROCSFTNo.Tables(0).Rows.Count > 0 Then
                ROCCommon.R_SFP = dsROCSFTNo.Tables(0).Rows(0)!last_val
                For i = 0 To R_SFP - 1
                    r2 = tblNode.NewRow
                    r2.Item(0) = NodeId
                    r2.Item(1) = Constants.PtSFT
                    r2.Item(2) = "SOFT"
                    r2.Item(3) = i
                    r2.Item(4) = 0
                    r2.Item(5) = ROCCommon.RocType
                    ' A few soft point indexes get fixed names: index 10 is "Error Curve", while
                    ' index 11 becomes "Soft Point 12".
                    If i = 10 Then
                        r2.Item(6) = "Error Curve"
                    ElseIf i = 12 Then
                        r2.Item(6) = "Digital Ext. I/O"
                    ElseIf i = 16 Then
                        r2.Item(6) = "Metering Value"
                    Else
                        r2.Item(6) = "Soft Point " & i + 1
                    End If
                    tblNode.Rows.Add(r2)
                Next
            End If
            ''insert point to insert rocexistIOlogicnum table
            myExistIOLogic = New tROCExistIOLogicNum

            ' This object only supplies the field list and value layout for InsertQuery; the
            ' inserted values all come from tblNode.
            myExistIOLogic.pk_IO = 0
            myExistIOLogic.fk_node_id = 0
            myExistIOLogic.type = ""
            myExistIOLogic.logicnumber = 0
            myExistIOLogic.slotno = 0
            myExistIOLogic.Roctypeid = 0
            myExistIOLogic.Ioname = ""
            ' Writes every gathered row into the existing-I/O logic number table in one call.
            c = DAL.InsertQuery(tblNode, myExistIOLogic.fieldname, myExistIOLogic.toarray, Constants.TBLROCEXISTIOLOGICNUM)

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace for the caller.
            Throw
        End Try
    End Sub

#End Region
#Region "Save New Connection Configuration"
    ''' <summary>
    ''' Rewrites the node record keyed on NodeId from form-level values, keeping the retries,
    ''' timeout, modem strings and ROC addresses from the stored row. Nothing is written when the
    ''' make name has no match.
    ''' </summary>
    Private Sub SaveNewConfig()
        Dim rsNode, rsMake As DataSet
        Dim t As tNode = New tNode
        Dim i As Integer
        ' The stored row is read through Rows(0) below without a count check, so it must exist or
        ' the method throws.
        rsNode = DAL.MakeSelectQuery(Constants.TBLNODE, "pk_node_id=" & node_id & "", "")
        If rsNode.Tables(0).Rows.Count > 0 Then

        End If
        ' Single quotes in the make name are doubled so the name stays one SQL string literal.
        rsMake = DAL.MakeSelectQuery(Constants.TBLMAKE, "Make='" & Replace(Product_make, "'", "''") & "'", "")
        If rsMake.Tables(0).Rows.Count > 0 Then
            t.pk_node_id = NodeId
            t.node_name = NodeName
            t.protocol = Protocol
            t.fk_make_id = rsMake.Tables(0).Rows(0)!pk_make_id
            ' Bristol nodes take their product id from BristolType; every other make uses the
            ' current ROC type.
            If Product_make = "Bristol" Then
                t.fk_product_id = BristolType
            Else
                t.fk_product_id = ROCCommon.RocType
            End If
            t.comm_no = CommNo
            t.commsettings = CommSettings
            ' An empty comm type is saved as a direct serial port.
            If CommType = "" Then
                t.comm_type = "Direct Comport"
            Else
                t.comm_type = CommType
            End If
            ' Bristol nodes use a slave address; other makes keep the device and source address
            ' and group from the stored row.
            If Product_make = "Bristol" Then
                t.slaveaddress = BSAPCommon.slaveaddress
                t.deviceaddress = 0
                t.devicegroup = 0
                t.sourceaddress = 0
                t.sourcegroup = 0
            Else
                t.slaveaddress = 0
                t.deviceaddress = rsNode.Tables(0).Rows(0)!deviceaddress
                t.devicegroup = rsNode.Tables(0).Rows(0)!devicegroup
                t.sourceaddress = rsNode.Tables(0).Rows(0)!sourceaddress
                t.sourcegroup = rsNode.Tables(0).Rows(0)!sourcegroup
            End If
            Dim part As String
            Dim place As Integer
            Dim strSetting As String

            ' CommSettings is parsed as baud,parity,databits,stopbits; for example "9600,N,8,1"
            ' gives 9600, None, 8 and 1. A string missing a comma makes Mid get a negative length,
            ' which throws.
            strSetting = CommSettings
            place = InStr(strSetting, ",")
            part = Mid(strSetting, 1, place - 1)
            t.baudrate = part

            strSetting = Mid(strSetting, place + 1)
            place = InStr(strSetting, ",")
            part = Mid(strSetting, 1, place - 1)
            ' A parity letter other than N, E or O leaves parity at the tNode default.
            If part = "N" Then

                t.parity = "None"
            ElseIf part = "E" Then
                t.parity = "Even"
            ElseIf part = "O" Then
                t.parity = "Odd"
            End If

            strSetting = Mid(strSetting, place + 1)
            place = InStr(strSetting, ",")
            part = Mid(strSetting, 1, place - 1)
            t.databits = part
            strSetting = Mid(strSetting, place + 1)
            t.stopbits = strSetting
            t.phone_no = Phone_No
            t.initstring = rsNode.Tables(0).Rows(0)!initstring
            t.hangupstring1 = rsNode.Tables(0).Rows(0)!hangupstring1
            t.hangupstring2 = rsNode.Tables(0).Rows(0)!hangupstring2
            ' Bristol takes its stream count and four AGA streams from BSAPCommon and Aga_stream.
            ' FCD gets one stream with all streams "0", and other makes keep the tNode defaults.
            If Product_make = "Bristol" Then
                t.no_of_stream = BSAPCommon.no_of_stream
                t.stream1 = CInt(Aga_stream(0))
                t.stream2 = CInt(Aga_stream(1))
                t.stream3 = CInt(Aga_stream(2))
                t.stream4 = CInt(Aga_stream(3))
                If BSAPCommon.IsUs Then
                    t.Us = True
                Else
                    t.Us = False
                End If
            ElseIf Product_make = "FCD" Then
                t.no_of_stream = 1
                t.stream1 = "0"
                t.stream2 = "0"
                t.stream3 = "0"
                t.stream4 = "0"
            End If
            ' The reply delay saved for the node is the same wait_time that wait_function sleeps
            ' between polls.
            t.delaytime = wait_time
            t.no_of_retries = rsNode.Tables(0).Rows(0)!no_of_retries
            t.timeout = rsNode.Tables(0).Rows(0)!timeout
            i = DAL.MakeUpdateQuery(Constants.TBLNODE, t.FieldName, t.ToArray, "pk_node_id = " & NodeId & "")
        End If
    End Sub
#End Region
#Region "wait function to take care of delay from rom"
    ''' <summary>
    ''' Returns whatever the comm control received, polling until something arrives or the tries run
    ''' out; the result is empty if nothing ever came.
    ''' </summary>
    Private Function wait_function() As String
        Dim s As String = ""
        Dim i As Integer
        ' Polls at most six times, i from 0 to 5, and stops at the first non-empty read; with
        ' wait_time 200 it waits about 1.2 seconds before giving up.
        While (Len(s) <= 0) And i <= 5
            ' DoEvents around the sleep keeps the form responsive while waiting.
            Application.DoEvents()

            Thread.Sleep(CInt(wait_time))
            s = objComm.Input
            Application.DoEvents()
            i += 1
        End While

        ' One more read is appended so bytes that arrived just after the first non-empty read are
        ' included in the reply.
        s = s & objComm.Input
        wait_function = s
    End Function

#End Region
#Region "Deleget"
    ''' <summary>
    ''' Handlers of this type receive a status message as plain text.
    ''' </summary>
    Public Delegate Sub EvnCurrentStatusEventHandler(ByVal Msg As String)
#End Region
End Class
